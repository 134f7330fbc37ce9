/*
 * Reads and writes string settings in the Windows registry, and finds and loads layout files, each
 * keyed by a category or a layout value. A category picks its own subkey under the REG_PATH +
 * abej() root. A read that finds no value there falls back to a group key under the same root, and
 * a write is also copied to a group key under the aber() root. GetLayoutByPaper turns a paper
 * format into a layout value. LoadLayoutFile uses the two path builders to find a layout file, the
 * per-layout one first and then the group one, and returns its bytes in unmanaged memory.
 * Categories and layouts are sorted into the same groups in the getter's fallback, the setter's
 * second write and GetSharedLayoutFilePath, so changing one group needs matching changes in the
 * other two.
 */
using System;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
namespace w
{
	static partial class EtcFunction
	{

		/// <summary>
		/// Returns the string stored under valueName for a category, or defaultValue when nothing
		/// usable is found. The lookup has two steps: the category's own key, then a group key.
		/// Only a missing value (null) moves on to the second step. An empty string found in the
		/// first step returns defaultValue at once, and the group key is not tried.
		/// </summary>
		static internal string GetRegistrySetting(string category, string valueName, string defaultValue)
		{
			string result = "";
			string subKey = "";
			// The comparisons are binary and case-sensitive, as the third argument is false. Most
			// categories map to xpx() plus a layout suffix; ac.pn alone uses abei() with nothing
			// appended. Some categories share a subkey: ps and uf both give oq, and pw and ug both
			// give ot.
			if (Operators.CompareString(category, ac.pj, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wf;
			}
			else if (Operators.CompareString(category, ac.pk, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wC;
			}
			else if (Operators.CompareString(category, ac.pl, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.w4;
			}
			else if (Operators.CompareString(category, ac.pm, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wk;
			}
			else if (Operators.CompareString(category, ac.pn, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.abei());
			}
			else if (Operators.CompareString(category, ac.po, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wI;
			}
			else if (Operators.CompareString(category, ac.pp, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wY;
			}
			else if (Operators.CompareString(category, ac.pq, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wn;
			}
			else if (Operators.CompareString(category, ac.wi, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wi;
			}
			else if (Operators.CompareString(category, ac.wl, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wl;
			}
			else if (Operators.CompareString(category, ac.wu, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wu;
			}
			else if (Operators.CompareString(category, ac.wm, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wm;
			}
			else if (Operators.CompareString(category, ac.wP, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wP;
			}
			else if (Operators.CompareString(category, ac.uc, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.om;
			}
			else if (Operators.CompareString(category, ac.ud, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.oo;
			}
			else if (Operators.CompareString(category, ac.ps, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.oq;
			}
			else if (Operators.CompareString(category, ac.ue, false) == 0 || Operators.CompareString(category, ac.pu, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.op;
			}
			else if (Operators.CompareString(category, ac.uf, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.oq;
			}
			else if (Operators.CompareString(category, ac.pw, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.ot;
			}
			else if (Operators.CompareString(category, ac.ug, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.ot;
			}
			else if (Operators.CompareString(category, ac.uh, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.ou;
			}
			else if (Operators.CompareString(category, ac.pv, false) == 0)
			{
				subKey = Conversions.ToString(global::g.kk.xpx()) + ac.os;
			}
			else
			{
				// An unmatched category leaves subKey empty. The first read below is then skipped,
				// and the fallback picks the group key, which is abes() when nothing matches there
				// either.
				subKey = "";
			}

			object value = null;
			string keyPath;
			if (Operators.CompareString(subKey, "", false) != 0)
			{
				// Exceptions thrown by Registry.GetValue, such as for a path without a valid root
				// key or a denied read, are not caught in this method and reach the caller.
				keyPath = ac.REG_PATH + Conversions.ToString(global::g.kk.abej()) + subKey;
				// Registry.GetValue returns null when the key itself is missing. If the key
				// exists but valueName does not, it returns the null default given here. In that
				// case the shared fallback below is tried.
				value = RuntimeHelpers.GetObjectValue(Microsoft.Win32.Registry.GetValue(keyPath, valueName, null));
			}
			else
			{
				value = null;
			}

			if (value == null)
			{
				// ac.pr has no branch in the first mapping, so a read for it always starts here,
				// at the abes() group key.
				if (Operators.CompareString(category, ac.pj, false) == 0
					|| Operators.CompareString(category, ac.pn, false) == 0
					|| Operators.CompareString(category, ac.po, false) == 0
					|| Operators.CompareString(category, ac.pq, false) == 0
					|| Operators.CompareString(category, ac.wi, false) == 0
					|| Operators.CompareString(category, ac.pr, false) == 0
					|| Operators.CompareString(category, ac.uc, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abes());
				}
				else if (Operators.CompareString(category, ac.pp, false) == 0 || Operators.CompareString(category, ac.wl, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abet());
				}
				else if (Operators.CompareString(category, ac.pk, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abeu());
				}
				else if (Operators.CompareString(category, ac.pl, false) == 0 || Operators.CompareString(category, ac.pm, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abev());
				}
				else if (Operators.CompareString(category, ac.wu, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abew());
				}
				else if (Operators.CompareString(category, ac.wm, false) == 0)
				{
					// For wm and wP the fallback path is the same key as the first read, so a miss
					// reads that key again and ends on defaultValue.
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wm;
				}
				else if (Operators.CompareString(category, ac.wP, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wP;
				}
				else if (Operators.CompareString(category, ac.ud, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abet());
				}
				else if (Operators.CompareString(category, ac.ps, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abet());
				}
				else if (Operators.CompareString(category, ac.ue, false) == 0
					|| Operators.CompareString(category, ac.pw, false) == 0
					|| Operators.CompareString(category, ac.ug, false) == 0
					|| Operators.CompareString(category, ac.pu, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abes());
				}
				else if (Operators.CompareString(category, ac.uf, false) == 0 || Operators.CompareString(category, ac.uh, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abet());
				}
				else if (Operators.CompareString(category, ac.pv, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abew());
				}
				else
				{
					subKey = Conversions.ToString(global::g.kk.abes());
				}

				string defaultSubKey = ac.REG_PATH + Conversions.ToString(global::g.kk.abej()) + subKey;
				value = RuntimeHelpers.GetObjectValue(Microsoft.Win32.Registry.GetValue(defaultSubKey, valueName, ""));
				// Here null means the fallback key is missing, and a present
				// key with no such value gives "".
				if (value == null)
				{
					result = defaultValue;
				}
				else
				{
					string defaultText = Conversions.ToString(value);
					// Example: if the group key holds an empty string, this returns defaultValue,
					// the same as when the value is absent, so callers cannot tell the two apart.
					if (Operators.CompareString(defaultText, "", false) == 0)
					{
						result = defaultValue;
					}
					else
					{
						result = defaultText;
					}
				}
			}
			else
			{
				string text = Conversions.ToString(value);
				// A stored empty string counts as no setting and gives defaultValue, without
				// trying the group key.
				if (Operators.CompareString(text, "", false) == 0)
				{
					result = defaultValue;
				}
				else
				{
					result = text;
				}
			}

			return result;
		}

		/// <summary>
		/// Writes value under the category's own key, then copies it to a group key under aber().
		/// Registry.SetValue creates any missing key in the path and stores the string as a REG_SZ
		/// value.
		/// </summary>
		static internal void SetRegistrySetting(string category, string valueName, string value)
		{
			try
			{
				string subKey = "";
				if (Operators.CompareString(category, ac.pj, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wf;
				}
				else if (Operators.CompareString(category, ac.pk, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wC;
				}
				else if (Operators.CompareString(category, ac.pl, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.w4;
				}
				else if (Operators.CompareString(category, ac.pm, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wk;
				}
				else if (Operators.CompareString(category, ac.pn, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.abei());
				}
				else if (Operators.CompareString(category, ac.po, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wI;
				}
				else if (Operators.CompareString(category, ac.pp, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wY;
				}
				else if (Operators.CompareString(category, ac.pq, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wn;
				}
				else if (Operators.CompareString(category, ac.wi, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wi;
				}
				else if (Operators.CompareString(category, ac.wl, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wl;
				}
				else if (Operators.CompareString(category, ac.wu, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wu;
				}
				else if (Operators.CompareString(category, ac.wm, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wm;
				}
				else if (Operators.CompareString(category, ac.wP, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.wP;
				}
				else if (Operators.CompareString(category, ac.uc, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.om;
				}
				else if (Operators.CompareString(category, ac.ud, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.oo;
				}
				else if (Operators.CompareString(category, ac.ue, false) == 0 || Operators.CompareString(category, ac.pu, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.op;
				}
				else if (Operators.CompareString(category, ac.uf, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.oq;
				}
				else if (Operators.CompareString(category, ac.ug, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.ot;
				}
				else if (Operators.CompareString(category, ac.uh, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.ou;
				}
				else if (Operators.CompareString(category, ac.pv, false) == 0)
				{
					subKey = Conversions.ToString(global::g.kk.xpx()) + ac.os;
				}
				else
				{
					// Unlisted categories return here, so neither the category key nor the group
					// key is written, and no message is shown.
					return;
				}

				string keyPath = ac.REG_PATH + Conversions.ToString(global::g.kk.abej()) + subKey;
				Microsoft.Win32.Registry.SetValue(keyPath, valueName, value);
			}
			catch (Exception ex)
			{
				// A failure in the first write is shown to the user and ends the method, so the
				// group key is left unchanged.
				ProjectData.SetProjectError(ex);
				MessageBox.Show(Conversions.ToString(global::g.kk.abek()) + ex.Message, Conversions.ToString(global::g.kk.abel()), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
				return;
			}

			try
			{
				string sharedSubKey = "";
				// The groups follow the getter's fallback, but the keys come from abem() to abeq()
				// instead of abes() to abew().
				if (Operators.CompareString(category, ac.pl, false) == 0 || Operators.CompareString(category, ac.pm, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abem());
				}
				else if (Operators.CompareString(category, ac.pk, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.aben());
				}
				else if (Operators.CompareString(category, ac.pj, false) == 0
					|| Operators.CompareString(category, ac.pn, false) == 0
					|| Operators.CompareString(category, ac.po, false) == 0
					|| Operators.CompareString(category, ac.pq, false) == 0
					|| Operators.CompareString(category, ac.wi, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeo());
				}
				else if (Operators.CompareString(category, ac.pp, false) == 0 || Operators.CompareString(category, ac.wl, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abep());
				}
				else if (Operators.CompareString(category, ac.wu, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeq());
				}
				else if (Operators.CompareString(category, ac.wm, false) == 0)
				{
					sharedSubKey = ac.wm;
				}
				else if (Operators.CompareString(category, ac.wP, false) == 0)
				{
					sharedSubKey = ac.wP;
				}
				else if (Operators.CompareString(category, ac.ol, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeo());
				}
				else if (Operators.CompareString(category, ac.uc, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeo());
				}
				else if (Operators.CompareString(category, ac.ud, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abep());
				}
				else if (Operators.CompareString(category, ac.ue, false) == 0
					|| Operators.CompareString(category, ac.pw, false) == 0
					|| Operators.CompareString(category, ac.ug, false) == 0
					|| Operators.CompareString(category, ac.pu, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeo());
				}
				else if (Operators.CompareString(category, ac.uf, false) == 0 || Operators.CompareString(category, ac.uh, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abep());
				}
				else if (Operators.CompareString(category, ac.pv, false) == 0)
				{
					sharedSubKey = Conversions.ToString(global::g.kk.abeq());
				}
				else
				{
					return;
				}

				// The group key is built on aber() rather than on the abej() root used by the
				// first write and by GetRegistrySetting.
				string defaultSubKey = ac.REG_PATH + Conversions.ToString(global::g.kk.aber()) + sharedSubKey;
				Microsoft.Win32.Registry.SetValue(defaultSubKey, valueName, value);
			}
			catch (Exception ex)
			{
				// A failure in the group write is swallowed without a message; the category key
				// has already been written by then.
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Maps a paper format to a layout value. Any format other than the three listed gets wf,
		/// the same as A4PORT.
		/// </summary>
		static internal string GetLayoutByPaper(string paperFormat)
		{
			string layout = "";
			if (Operators.CompareString(paperFormat, ac.A4PORT, false) == 0)
			{
				layout = ac.wf;
			}
			else if (Operators.CompareString(paperFormat, ac.B5PORT, false) == 0)
			{
				layout = ac.wC;
			}
			else if (Operators.CompareString(paperFormat, ac.B6LAND, false) == 0)
			{
				layout = ac.w4;
			}
			else
			{
				layout = ac.wf;
			}

			return layout;
		}

		/// <summary>
		/// Returns a pointer to an unmanaged copy of the whole file, allocated with
		/// Marshal.AllocHGlobal, or IntPtr.Zero when neither path exists or the read fails. The
		/// caller owns the buffer and must release it with Marshal.FreeHGlobal. The length is not
		/// returned, so the caller has to learn it elsewhere.
		/// </summary>
		static internal IntPtr LoadLayoutFile(string name, string layout)
		{
			string path = EtcFunction.GetLayoutFilePath(name, layout);
			// The per-layout file takes priority; the group file is tried only when the per-layout
			// file does not exist.
			if (!File.Exists(path))
			{
				path = EtcFunction.GetSharedLayoutFilePath(name, layout);
			}

			IntPtr buffer = global::System.IntPtr.Zero;
			if (File.Exists(path))
			{
				try
				{
					using (FileStream fileStream = new FileStream(path, FileMode.Open, FileAccess.Read))
					{
						// The checked cast throws OverflowException for a file longer than
						// int.MaxValue bytes, and the catch below turns that into IntPtr.Zero.
						byte[] array = new byte[checked((int)fileStream.Length)];
						fileStream.Read(array, 0, checked((int)fileStream.Length));
						buffer = Marshal.AllocHGlobal(array.Length);
						Marshal.Copy(array, 0, buffer, array.Length);
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					// Any exception from opening, reading or copying yields IntPtr.Zero instead of
					// reaching the caller.
					buffer = global::System.IntPtr.Zero;
					ProjectData.ClearProjectError();
				}
			}

			return buffer;
		}

		/// <summary>
		/// Builds the per-layout file path, name + aazi() + layout + aazj(), inside the abea()
		/// folder under the application's startup directory. Calling it creates that folder if it
		/// is missing, so even a plain lookup changes the disk.
		/// </summary>
		static internal string GetLayoutFilePath(string name, string layout)
		{
			string text = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, Conversions.ToString(global::g.kk.abea()));
			if (!Directory.Exists(text))
			{
				Directory.CreateDirectory(text);
			}

			string text2 = name + Conversions.ToString(global::g.kk.aazi()) + layout + Conversions.ToString(global::g.kk.aazj());
			// The folder and the file name are joined by concatenation, not Path.Combine, so any
			// separator between them has to come from abea() or from the name parts. GetFullPath
			// then normalises the result to an absolute path.
			string fullPath = Path.GetFullPath(text + text2);
			return fullPath;
		}

		/// <summary>
		/// Builds the group file path, name plus a suffix chosen by layout group, in the same
		/// folder as GetLayoutFilePath. The layout value itself is not part of the file name, so
		/// every layout in a group resolves to the same file.
		/// </summary>
		static internal string GetSharedLayoutFilePath(string name, string layout)
		{
			string text = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, Conversions.ToString(global::g.kk.abea()));
			if (!Directory.Exists(text))
			{
				Directory.CreateDirectory(text);
			}

			string text2 = "";
			// Example: layout w4 or wk gives name + abeb(). Layouts whose categories share a group
			// key in the registry methods share a suffix here too, so om, op and ot all land on
			// abed(), like wf.
			if (Operators.CompareString(layout, ac.w4, false) == 0 || Operators.CompareString(layout, ac.wk, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abeb());
			}
			else if (Operators.CompareString(layout, ac.wC, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abec());
			}
			else if (Operators.CompareString(layout, ac.wf, false) == 0
				|| Operators.CompareString(layout, ac.wI, false) == 0
				|| Operators.CompareString(layout, ac.wn, false) == 0
				|| Operators.CompareString(layout, ac.wi, false) == 0
				|| Operators.CompareString(layout, ac.oj, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abed());
			}
			else if (Operators.CompareString(layout, ac.wY, false) == 0 || Operators.CompareString(layout, ac.wl, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abee());
			}
			else if (Operators.CompareString(layout, ac.wu, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abef());
			}
			else if (Operators.CompareString(layout, ac.wm, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abeg());
			}
			else if (Operators.CompareString(layout, ac.wP, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abeh());
			}
			else if (Operators.CompareString(layout, ac.ol, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abed());
			}
			else if (Operators.CompareString(layout, ac.om, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abed());
			}
			else if (Operators.CompareString(layout, ac.oo, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abee());
			}
			else if (Operators.CompareString(layout, ac.op, false) == 0 || Operators.CompareString(layout, ac.ot, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abed());
			}
			else if (Operators.CompareString(layout, ac.oq, false) == 0 || Operators.CompareString(layout, ac.ou, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abee());
			}
			else if (Operators.CompareString(layout, ac.os, false) == 0)
			{
				text2 = name + Conversions.ToString(global::g.kk.abef());
			}
			else
			{
				// For a layout not listed above, this gives the same path as c. In that case the
				// fallback in LoadLayoutFile tries the same file twice.
				text2 = name + Conversions.ToString(global::g.kk.aazi()) + layout + Conversions.ToString(global::g.kk.aazj());
			}

			string fullPath = Path.GetFullPath(text + text2);
			return fullPath;
		}

	}
}
