/*
 * Static helpers for grid styling and row selection, distinct item counts from spec queries, a
 * lazily loaded system table, shell command lookup by file extension, and writing patient exchange
 * files for two output targets. `sys_table` is shared state: `LoadSysTable` replaces and fills it,
 * and `IsSysFlagZero` calls it only while the field is still null. `WriteFcrFile` and
 * `WriteRegiusFile` follow the same path. They check or resolve the output folder according to
 * `IsServerPC` and the configured output mode, optionally strip zero padding from the patient id,
 * build the content, then write it in one encoding. Folder and write failures show a message box
 * and return false instead of throwing.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Net;
using System.Reflection;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using g;
using w;

namespace w
{
	internal partial class EtcFunction
	{
		internal partial class Impl
		{
			/// <summary>
			/// Sets whole-row selection, no focus rectangle, and colours for the fixed header
			/// cells, highlighted rows and normal versus alternate rows.
			/// </summary>
			internal static void SetGridStyle(ref C1.Win.C1FlexGrid.C1FlexGrid grid)
			{
				grid.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row;
				grid.Styles.Fixed.BackColor = ac.colorB4;
				grid.Styles.Fixed.ForeColor = Color.White;
				grid.Styles.Fixed.Border.Color = SystemColors.ControlDarkDark;
				grid.Styles.Highlight.BackColor = ac.colorG2;
				grid.Styles.Highlight.ForeColor = Color.Black;
				grid.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None;
				grid.Styles.Alternate.BackColor = Color.White;
				grid.Styles.Alternate.Border.Color = SystemColors.ControlDark;
				grid.Styles.Normal.BackColor = ac.colorG1;
				grid.Styles.Normal.Border.Color = SystemColors.ControlDark;
			}

			/// <summary>
			/// Moves the grid's current row to the visible row nearest to `row`, searching backward
			/// first and forward only as a fallback. Example: with 10 rows, 1 fixed and `row` = 10,
			/// `row` becomes 9 and rows 9 down to 1 are tried. A row that is 2 or more past the end
			/// is not clamped.
			/// </summary>
			internal static void SelectVisibleRow(int row, C1.Win.C1FlexGrid.C1FlexGrid grid)
			{
				if (row >= grid.Rows.Count)
				{
					row = checked(row - 1);
				}
				// A `row` of 0 or less skips the backward pass; the forward pass below still
				// starts from it.
				if (row > 0)
				{
					int start = row;
					int fixedRows = grid.Rows.Fixed;
					int index = start;
					for (; index >= fixedRows; index = checked(index + -1))
					{
						if (grid.Rows[index].Visible)
						{
							grid.Row = index;
							break;
						}
					}
				}
				// The forward pass runs only while `grid.Row` is -1, so a selection the grid
				// already had before this call also suppresses it.
				if (grid.Row == -1)
				{
					int start = row;
					int lastRow = checked(grid.Rows.Count - 1);
					int index = start;
					for (; index <= lastRow; index = checked(index + 1))
					{
						if (grid.Rows[index].Visible)
						{
							grid.Row = index;
							break;
						}
					}
				}
				// The forward pass can land on a fixed header row when `row` started inside the
				// header; header rows are not data, so the selection is cleared.
				if (grid.Row < grid.Rows.Fixed)
				{
					grid.Row = -1;
				}
			}

			/// <summary>
			/// Maps the first character of `code` to one of three names by ordinal comparison.
			/// Null, empty or an unmatched first character all yield an empty string.
			/// </summary>
			internal static string GetNameByFirstChar(string code)
			{
				string name;
				if (code == null || Operators.CompareString(code, "", false) == 0)
				{
					name = "";
				}
				else
				{
					string firstChar = code.Substring(0, 1);
					if (Operators.CompareString(firstChar, (string)kk.yhg(), false) == 0)
					{
						name = (string)kk.zaf();
					}
					else if (Operators.CompareString(firstChar, (string)kk.yhh(), false) == 0)
					{
						name = (string)kk.zag();
					}
					else if (Operators.CompareString(firstChar, (string)kk.yhi(), false) == 0)
					{
						name = (string)kk.yzq();
					}
					else
					{
						name = "";
					}
				}
				return name;
			}

			/// <summary>
			/// Waits by sleeping in 50 ms steps and pumping the message queue after each step, so
			/// UI event handlers can run during the wait. Example: 120 ms gives steps at 0, 50 and
			/// 100, so three sleeps total 150 ms; zero or negative waits return at once.
			/// </summary>
			internal static void WaitWithEvents(long milliseconds)
			{
				long start = 0L;
				long last = checked(milliseconds - 1L);
				long elapsed = start;
				for (; elapsed <= last; elapsed = checked(elapsed + 50L))
				{
					Thread.Sleep(50);
					Application.DoEvents();
				}
			}

			/// <summary>
			/// Runs a query over the spec and spec detail tables filtered by `specId`, then counts
			/// the distinct integer values of one column. Duplicate ids count once and an empty
			/// result gives 0.
			/// </summary>
			internal static int CountSpecItems(int specId)
			{
				List<int> itemIds = new List<int>();
				DataTable table = new DataTable();
				SqlDataAdapter adapter = new SqlDataAdapter(string.Concat(new string[] { (string)kk.abkr(), ac.TBL_SPEC, (string)kk.abks(), ac.TBL_SPEC_DETAIL, (string)kk.abku(), Conversions.ToString(specId) }), ac.ConnectionString1);
				try
				{
					adapter.Fill(table);
				}
				finally
				{
					if (adapter != null)
					{
						((IDisposable)adapter).Dispose();
					}
				}
				IEnumerator rows = table.Rows.GetEnumerator();
				try
				{
					while (rows.MoveNext())
					{
						DataRow row = (DataRow)rows.Current;
						int itemId = Conversions.ToInteger(row[(string)kk.yhl()]);
						// `List.Contains` is a linear scan, so deduplication is quadratic in the
						// number of rows.
						if (!itemIds.Contains(itemId))
						{
							itemIds.Add(itemId);
						}
					}
				}
				finally
				{
					if (rows is IDisposable)
					{
						(rows as IDisposable).Dispose();
					}
				}
				int count = itemIds.Count;
				int result = count;
				return result;
			}

			/// <summary>
			/// Same count as the integer overload, but the filter value is a quoted text `code`
			/// instead of a number.
			/// </summary>
			internal static int CountSpecItems(string code)
			{
				List<int> itemIds = new List<int>();
				DataTable table = new DataTable();
				SqlDataAdapter adapter = new SqlDataAdapter(string.Concat(new string[]
				{
					(string)kk.abkr(),
					ac.TBL_SPEC,
					(string)kk.abks(),
					ac.TBL_SPEC_DETAIL,
					(string)kk.abkt(),
					(code ?? "").Replace("'", "''"),
					(string)kk.aapp()
				}), ac.ConnectionString1);
				try
				{
					adapter.Fill(table);
				}
				finally
				{
					if (adapter != null)
					{
						((IDisposable)adapter).Dispose();
					}
				}
				IEnumerator rows = table.Rows.GetEnumerator();
				try
				{
					while (rows.MoveNext())
					{
						DataRow row = (DataRow)rows.Current;
						int itemId = Conversions.ToInteger(row[(string)kk.yhl()]);
						if (!itemIds.Contains(itemId))
						{
							itemIds.Add(itemId);
						}
					}
				}
				finally
				{
					if (rows is IDisposable)
					{
						(rows as IDisposable).Dispose();
					}
				}
				int count = itemIds.Count;
				int result = count;
				return result;
			}

			/// <summary>
			/// Formats the major, minor and revision parts of the version of the assembly that
			/// declares the `MDIParentStart` form's type; the build number is not used.
			/// </summary>
			internal static string GetVersionText()
			{
				string text = "";
				Version version = global::EvviZo.My.MyProject.Forms.MDIParentStart.GetType().Assembly.GetName().Version;
				text = string.Format((string)kk.abkq(), version.Major, version.Minor, version.Revision);
				string result = text;
				return result;
			}

			internal static void LoadSysTable()
			{
				// A new empty table is assigned before the fill. A failed query therefore leaves
				// sys_table empty but not null, and IsSysFlagZero will not reload it.
				EtcFunction.sys_table = new DataTable();
				try
				{
					SqlDataAdapter adapter = new SqlDataAdapter(string.Concat((string)kk.ypv(), ac.w9, (string)kk.yqa()), ac.ConnectionString1);
					try
					{
						adapter.Fill(EtcFunction.sys_table);
					}
					finally
					{
						if (adapter != null)
						{
							((IDisposable)adapter).Dispose();
						}
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception error = ex;
					// The error is only shown, not rethrown, so callers continue with the empty
					// table.
					MessageBox.Show((string)kk.abko() + error.Message, (string)kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
			}

			/// <summary>
			/// Returns whether the flag column of the first `sys_table` row is 0, loading the table
			/// first when the field is null.
			/// </summary>
			internal static bool IsSysFlagZero()
			{
				if (EtcFunction.sys_table == null)
				{
					LoadSysTable();
				}
				// Defaults to true: an empty table, a missing column or a non-numeric value lands
				// in the catch and the method reports true after showing the error.
				bool isZero = true;
				try
				{
					isZero = (Conversions.ToInteger(EtcFunction.sys_table.Rows[0][(string)kk.abkp()]) == 0);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception error = ex;
					MessageBox.Show((string)kk.abko() + error.Message, (string)kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
				bool result = isZero;
				return result;
			}

			internal static string GetHostName()
			{
				string hostName = Dns.GetHostName();
				return hostName;
			}

			/// <summary>
			/// Replaces every character that `Path.GetInvalidFileNameChars` reports with
			/// `replacement`, then also replaces each occurrence of one extra string fragment.
			/// </summary>
			internal static string ReplaceInvalidFileNameChars(string fileName, char replacement)
			{
				char[] invalidChars = Path.GetInvalidFileNameChars();
				char[] chars = invalidChars;
				for (int index = 0; index < chars.Length; index = checked(index + 1))
				{
					char invalidChar = chars[index];
					fileName = fileName.Replace(invalidChar, replacement);
				}
				string result = fileName.Replace((string)kk.xpx(), Conversions.ToString(replacement));
				return result;
			}

			/// <summary>
			/// Returns the command registered for `fileName`'s extension and `verb`, or an empty
			/// string when there is no extension or no command can be found.
			/// </summary>
			internal static string FindCommandForFile(string fileName, string verb)
			{
				string extension = Path.GetExtension(fileName);
				string command;
				// `Path.GetExtension` returns an empty string for a name without an extension; the
				// dot test guards any other form.
				if (extension.Length == 0 || extension[0] != '.')
				{
					command = string.Empty;
				}
				else if (ClassesRootKeyExists(extension + (string)kk.abjr()))
				{
					command = GetClassesRootCommand(extension, verb);
				}
				else
				{
					string progId = GetProgId(extension);
					if (progId.Length == 0)
					{
						command = string.Empty;
					}
					else
					{
						command = GetClassesRootCommand(progId, verb);
					}
				}
				return command;
			}

			/// <summary>
			/// Looks up the command for one fixed verb through `FindCommandForFile`.
			/// </summary>
			internal static string FindOpenCommand(string fileName)
			{
				string command = FindCommandForFile(fileName, (string)kk.abjp());
				return command;
			}

			/// <summary>
			/// Writes one patient record file to the folder configured for this target and returns
			/// true on success. Every message box uses this target's title, so `WriteRegiusFile`
			/// can report its own errors separately.
			/// </summary>
			internal static bool WriteFcrFile(string patientId, string lastName, string lastNameKana, string firstName, string firstNameKana, string note, string detail)
			{
				string outputPath = ClinicSettings.GetFcrOutputPath();
				// On the server PC, modes 0 and 2 create a missing folder, except for paths with
				// the prefix below, which are reported instead; mode 1 requires the folder to
				// exist. Any other mode value skips the check.
				if (IsServerPC())
				{
					try
					{
						switch (ClinicSettings.GetFcrOutput())
						{
						case 0:
						case 2:
							if (!Directory.Exists(outputPath))
							{
								if (outputPath.StartsWith((string)kk.xul()))
								{
									string networkMessage = (string)kk.abhq() + outputPath + (string)kk.abib();
									MessageBox.Show(networkMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
									return false;
								}
								try
								{
									Directory.CreateDirectory(outputPath);
								}
								catch (Exception createError)
								{
									ProjectData.SetProjectError(createError);
									string createMessage = (string)kk.abip() + createError.Message;
									MessageBox.Show(createMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
									ProjectData.ClearProjectError();
									return false;
								}
							}
							break;
						case 1:
							if (!Directory.Exists(outputPath))
							{
								string missingMessage = (string)kk.abhq() + outputPath + (string)kk.abhu();
								MessageBox.Show(missingMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
					}
					catch (Exception pathError)
					{
						ProjectData.SetProjectError(pathError);
						string pathMessage = (string)kk.abhq() + outputPath + (string)kk.abhv();
						MessageBox.Show(pathMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ProjectData.ClearProjectError();
						return false;
					}
				}
				else
				{
					try
					{
						switch (ClinicSettings.GetFcrOutput())
						{
						case 0:
						case 2:
						{
							// On other PCs, modes 0 and 2 replace the drive root of the running
							// assembly's location in the configured path with a prefix, `ac.a` and
							// a separator. The existence check and the later write then both use
							// that rewritten path.
							string pathRoot = Path.GetPathRoot(Assembly.GetExecutingAssembly().Location);
							outputPath = outputPath.Replace(pathRoot, Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(kk.xul(), ac.a), kk.xpx())));
							if (!Directory.Exists(outputPath))
							{
								string sharedMessage = (string)kk.abhq() + outputPath + (string)kk.abhr();
								MessageBox.Show(sharedMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
						case 1:
							if (!Directory.Exists(outputPath))
							{
								string missingMessage = (string)kk.abhq() + outputPath + (string)kk.abhu();
								MessageBox.Show(missingMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
					}
					catch (Exception pathError)
					{
						ProjectData.SetProjectError(pathError);
						string pathMessage = (string)kk.abhq() + outputPath + (string)kk.abhv();
						MessageBox.Show(pathMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ProjectData.ClearProjectError();
						return false;
					}
				}
				// Without zero padding, both parts of the id around the separator are parsed and
				// rejoined, so parts "0012" and "0034" become "12" and "34". This code sits
				// outside any try, so an id with fewer than two parts or a non-numeric part throws
				// to the caller.
				if (!ClinicSettings.IsFcrIdZeroPadded())
				{
					int idFirst = Conversions.ToInteger(Strings.Split(patientId, (string)kk.yif(), -1, CompareMethod.Binary)[0]);
					int idSecond = Conversions.ToInteger(Strings.Split(patientId, (string)kk.yif(), -1, CompareMethod.Binary)[1]);
					patientId = Conversions.ToString(idFirst) + (string)kk.yif() + Conversions.ToString(idSecond);
				}
				StringBuilder content = new StringBuilder();
				try
				{
					string narrowLast = "";
					// Kana names are converted to narrow katakana under locale 1041, then passed
					// through `NarrowKanaMarks` before being joined.
					narrowLast = Strings.StrConv(lastNameKana, VbStrConv.Narrow | VbStrConv.Katakana, 1041);
					narrowLast = NarrowKanaMarks(narrowLast);
					string narrowFirst = "";
					narrowFirst = Strings.StrConv(firstNameKana, VbStrConv.Narrow | VbStrConv.Katakana, 1041);
					narrowFirst = NarrowKanaMarks(narrowFirst);
					string displayName = narrowLast + (string)kk.xtr() + narrowFirst;
					// The content is a fixed sequence of fragments, with the id, kana name, full
					// name, detail and note inserted in that order.
					content.Append((string)kk.abiq());
					content.Append((string)kk.abir());
					content.Append((string)kk.abis());
					content.Append((string)kk.abit());
					content.Append((string)kk.abiu());
					content.Append((string)kk.abiv() + patientId + (string)kk.abiw());
					content.Append((string)kk.abix() + displayName + (string)kk.abiy());
					content.Append((string)kk.abiz() + JoinName(lastName, firstName) + (string)kk.abja());
					content.Append((string)kk.abjb() + detail + (string)kk.abjc());
					content.Append((string)kk.abjd() + note + (string)kk.abje());
					content.Append((string)kk.abjf());
					content.Append((string)kk.abjg());
				}
				catch (Exception buildError)
				{
					ProjectData.SetProjectError(buildError);
					MessageBox.Show((string)kk.abjh() + buildError.Message, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				// The file name is a prefix, the patient id, a separator, the current time in a
				// fixed format and a suffix. Because the writer does not append, a second write
				// for the same id within the same formatted time replaces the first file.
				string[] nameParts = new string[5];
				nameParts[0] = (string)kk.abji();
				nameParts[1] = patientId;
				nameParts[2] = (string)kk.aazi();
				DateTime now = DateAndTime.Now;
				nameParts[3] = now.ToString((string)kk.abdt());
				nameParts[4] = (string)kk.abjj();
				string fileName = string.Concat(nameParts);
				string filePath = outputPath + fileName;
				try
				{
					// The encoding named by the `kk.zcx()` fragment must match the one that
					// `GetWideNameText` uses to measure widths.
					StreamWriter writer = new StreamWriter(filePath, false, Encoding.GetEncoding((string)kk.zcx()));
					try
					{
						writer.Write(content.ToString());
						writer.Close();
					}
					finally
					{
						if (writer != null)
						{
							((IDisposable)writer).Dispose();
						}
					}
				}
				catch (IOException ioError)
				{
					ProjectData.SetProjectError(ioError);
					string ioMessage = (string)kk.abjk();
					MessageBox.Show(ioMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				catch (UnauthorizedAccessException accessError)
				{
					ProjectData.SetProjectError(accessError);
					string accessMessage = (string)kk.abhq() + outputPath + (string)kk.abhz();
					MessageBox.Show(accessMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				catch (Exception writeError)
				{
					ProjectData.SetProjectError(writeError);
					string writeMessage = (string)kk.abjl() + writeError.Message;
					MessageBox.Show(writeMessage, (string)kk.abio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				return true;
			}

			/// <summary>
			/// Writes one patient record for the second target with the same folder checks as
			/// `WriteFcrFile`, using that target's settings and titles. The content is a
			/// fixed-width record rather than tagged fragments.
			/// </summary>
			internal static bool WriteRegiusFile(string patientId, string lastName, string lastNameKana, string firstName, string firstNameKana, string note, string detail)
			{
				string outputPath = ClinicSettings.GetRegiusOutputPath();
				if (IsServerPC())
				{
					try
					{
						switch (ClinicSettings.GetRegiusOutput())
						{
						case 0:
						case 2:
							if (!Directory.Exists(outputPath))
							{
								if (outputPath.StartsWith((string)kk.xul()))
								{
									string networkMessage = (string)kk.abhq() + outputPath + (string)kk.abib();
									MessageBox.Show(networkMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
									return false;
								}
								try
								{
									Directory.CreateDirectory(outputPath);
								}
								catch (Exception createError)
								{
									ProjectData.SetProjectError(createError);
									string createMessage = (string)kk.abid() + createError.Message;
									MessageBox.Show(createMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
									ProjectData.ClearProjectError();
									return false;
								}
							}
							break;
						case 1:
							if (!Directory.Exists(outputPath))
							{
								string missingMessage = (string)kk.abhq() + outputPath + (string)kk.abhu();
								MessageBox.Show(missingMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
					}
					catch (Exception pathError)
					{
						ProjectData.SetProjectError(pathError);
						string pathMessage = (string)kk.abie() + outputPath + (string)kk.abif();
						MessageBox.Show(pathMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ProjectData.ClearProjectError();
						return false;
					}
				}
				else
				{
					try
					{
						switch (ClinicSettings.GetRegiusOutput())
						{
						case 0:
						case 2:
						{
							string pathRoot = Path.GetPathRoot(Assembly.GetExecutingAssembly().Location);
							outputPath = outputPath.Replace(pathRoot, Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(kk.xul(), ac.a), kk.xpx())));
							if (!Directory.Exists(outputPath))
							{
								string sharedMessage = (string)kk.abhq() + outputPath + (string)kk.abhr();
								MessageBox.Show(sharedMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
						case 1:
							if (!Directory.Exists(outputPath))
							{
								string missingMessage = (string)kk.abhq() + outputPath + (string)kk.abhu();
								MessageBox.Show(missingMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
								return false;
							}
							break;
						}
					}
					catch (Exception pathError)
					{
						ProjectData.SetProjectError(pathError);
						// Unlike the server branch, this message does not include the path.
						string pathMessage = (string)kk.abig();
						MessageBox.Show(pathMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						ProjectData.ClearProjectError();
						return false;
					}
				}
				if (!ClinicSettings.IsRegiusIdZeroPadded())
				{
					int idFirst = Conversions.ToInteger(Strings.Split(patientId, (string)kk.yif(), -1, CompareMethod.Binary)[0]);
					int idSecond = Conversions.ToInteger(Strings.Split(patientId, (string)kk.yif(), -1, CompareMethod.Binary)[1]);
					patientId = Conversions.ToString(idFirst) + (string)kk.yif() + Conversions.ToString(idSecond);
				}
				DateTime now = DateAndTime.Now;
				// The name holds only the timestamp and a suffix, so any two writes within the
				// same formatted time overwrite each other whatever the patient.
				string fileName = now.ToString((string)kk.abdt()) + (string)kk.abih();
				string filePath = outputPath + fileName;
				StringBuilder content = new StringBuilder();
				content.Append((string)kk.abii());
				// Ids shorter than 16 characters are padded to 16; longer ids are written in full,
				// which shifts the fields after them.
				content.Append(patientId.PadRight(16, ' '));
				content.Append((string)kk.abij());
				content.Append(GetWideNameText(lastName, firstName));
				content.Append(GetNarrowNameText(lastNameKana, firstNameKana));
				content.Append(detail);
				string noteText;
				// VB string comparison treats null as equal to the empty string, so a null note
				// also gets the default fragment.
				if (Operators.CompareString(note, "", false) == 0)
				{
					noteText = (string)kk.abik();
				}
				else
				{
					noteText = note;
				}
				content.Append(noteText);
				content.Append((string)kk.abil());
				content.Append((string)kk.ypq());
				try
				{
					StreamWriter writer = new StreamWriter(filePath, false, Encoding.GetEncoding((string)kk.zcx()));
					try
					{
						writer.Write(content.ToString());
						writer.Close();
					}
					finally
					{
						if (writer != null)
						{
							((IDisposable)writer).Dispose();
						}
					}
				}
				catch (IOException ioError)
				{
					ProjectData.SetProjectError(ioError);
					string ioMessage = (string)kk.abhy();
					MessageBox.Show(ioMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				catch (UnauthorizedAccessException accessError)
				{
					ProjectData.SetProjectError(accessError);
					string accessMessage = (string)kk.abhq() + outputPath + (string)kk.abhz();
					MessageBox.Show(accessMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				catch (Exception writeError)
				{
					ProjectData.SetProjectError(writeError);
					string writeMessage = (string)kk.abim() + writeError.Message;
					MessageBox.Show(writeMessage, (string)kk.abic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
					return false;
				}
				return true;
			}

			/// <summary>
			/// Builds the full-width name field and sizes it by its byte count in the file
			/// encoding. Under 24 bytes, one fragment is appended per missing byte: 20 bytes gives
			/// four appends. Exactly 24 bytes is left unchanged, and 25 or more is cut to its first
			/// 12 characters.
			/// </summary>
			internal static string GetWideNameText(string lastName, string firstName)
			{
				string text = lastName + (string)kk.yly() + firstName;
				text = Strings.StrConv(text, VbStrConv.Wide, 1041);
				int byteCount = Encoding.GetEncoding((string)kk.zcx()).GetBytes(text).Length;
				if (byteCount < 24)
				{
					int start = byteCount;
					int end = 23;
					for (int j = start; j <= end; j = checked(j + 1))
					{
						text += (string)kk.xtr();
					}
				}
				else if (byteCount >= 25)
				{
					text = text.Substring(0, 12);
				}
				string result = text;
				return result;
			}

			/// <summary>
			/// Builds the narrow kana name field, sized in characters rather than bytes. Shorter
			/// than 24 characters appends one fragment per missing character, exactly 24 is
			/// unchanged, and longer text is cut to 24 characters.
			/// </summary>
			internal static string GetNarrowNameText(string lastName, string firstName)
			{
				string narrowLast = "";
				narrowLast = Strings.StrConv(lastName, VbStrConv.Narrow | VbStrConv.Katakana, 1041);
				narrowLast = NarrowKanaMarks(narrowLast);
				string narrowFirst = "";
				narrowFirst = Strings.StrConv(firstName, VbStrConv.Narrow | VbStrConv.Katakana, 1041);
				narrowFirst = NarrowKanaMarks(narrowFirst);
				string text = narrowLast + (string)kk.xtr() + narrowFirst;
				if (text.Length < 24)
				{
					int start = text.Length;
					int end = 23;
					for (int j = start; j <= end; j = checked(j + 1))
					{
						text += (string)kk.xtr();
					}
				}
				else if (text.Length >= 25)
				{
					text = text.Substring(0, 24);
				}
				string result = text;
				return result;
			}
		}
	}
}
