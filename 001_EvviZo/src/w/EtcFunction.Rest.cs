using System;
using System.Collections.Generic;
using System.IO;
using System.Net.NetworkInformation;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace w
{
	// The rest of w.EtcFunction: members the other pieces and their callers use.
	static partial class EtcFunction
	{
		// Run log files and helper programs (hidden names).
		private static string rqe = Conversions.ToString(kk.bzic());

		private static string rqp = Conversions.ToString(kk.bzid());

		private static string rqa = Conversions.ToString(kk.bzie());

		private static string rqb = Conversions.ToString(kk.bzif());

		private static string rqc = Conversions.ToString(kk.bzig());

		private static string rqd = Conversions.ToString(kk.bzih());

		private static string rqh = Conversions.ToString(kk.bzii());

		internal static string rqi = Conversions.ToString(kk.bzij());

		private static string rpc = Conversions.ToString(kk.bzik());

		private static Regex rqf = new Regex(Conversions.ToString(kk.bzil()));

		private static Regex rqg = new Regex(Conversions.ToString(kk.bzim()));

		// Field count of the spec import file: the columns of CreateDataTable.
		private static int spec_import_field_count = 26;

		// The master rows LoadSys reads.
		internal static System.Data.DataTable sys_table;

		// The notice shown by ShowNotice and the wait form of ShowWaitForm.
		private static EvviZo.FormNotice frm_notice_print;

		private static ProgressForm frm_wait;

		// Text saved on entering a text box, restored on leaving it.
		private static string text_amount_on_enter;

		private static string text_date_on_enter;

		private static PictureBox pic_cover;

		// Calendar shown by ShowCalender.
		private static EvviZo.FormCalendar _frm_calendar;

		// Form being animated by SetAnimation / SetAnimationBottomUp: target height, step, final place.
		private static Form frm_animation;

		private static int animation_step;

		private static int animation_height;

		private static System.Drawing.Point animation_location;

		internal static EvviZo.FormNotice frm_notice;

		internal static string GetRegValue(string key, string name, string defaultValue)
		{
			return Impl.ReadRegistrySubKeyValue(key, name, defaultValue);
		}

		internal static void SetRegValue(string key, string name, string value)
		{
			Impl.WriteRegistrySubKeyValue(key, name, value);
		}

		internal static string GetRegValue_System(string name, string defaultValue)
		{
			return Impl.ReadRegistryValue(name, defaultValue);
		}

		internal static void SetRegValue_System(string name, string value)
		{
			Impl.WriteRegistryValue(name, value);
		}

		/// <summary>
		/// Waits ms milliseconds in 100 ms steps, letting the window handle its messages meanwhile.
		/// </summary>
		internal static void Sleep(long ms)
		{
			for (long i = 0; i < ms; i += 100)
			{
				Thread.Sleep(100);
				Application.DoEvents();
			}
		}

		/// <summary>
		/// Writes one line to the text log (see WriteTextLog).
		/// </summary>
		internal static void WriteLog(string text)
		{
			WriteTextLog(text);
		}

		internal static void DeleteFiles(List<string> paths)
		{
			foreach (string path in paths)
			{
				if (File.Exists(path))
				{
					File.Delete(path);
				}
			}
		}

		/// <summary>
		/// Name of this PC.
		/// </summary>
		internal static string GetPcName()
		{
			return Environment.MachineName;
		}

		/// <summary>
		/// MAC address of the first working network adapter; empty when there is none.
		/// </summary>
		internal static string GetMacAddress()
		{
			foreach (NetworkInterface adapter in NetworkInterface.GetAllNetworkInterfaces())
			{
				if (adapter.OperationalStatus == OperationalStatus.Up && adapter.NetworkInterfaceType != NetworkInterfaceType.Loopback)
				{
					string address = adapter.GetPhysicalAddress().ToString();
					if (address != "")
					{
						return address;
					}
				}
			}
			return "";
		}

		/// <summary>
		/// IPv4 address of this PC.
		/// </summary>
		internal static string GetIpAddress()
		{
			return Impl.GetLocalIPv4Address();
		}

		/// <summary>
		/// Number of bytes the text takes in Shift_JIS.
		/// </summary>
		internal static int GetByteSizeFromString(string text)
		{
			return Encoding.GetEncoding((string)kk.zzp()).GetByteCount(text);
		}

		/// <summary>
		/// Licence check before a registered-only function: true while the licence is in force
		/// (licensed or in its grace period). Otherwise false, with a message when showMessage.
		/// </summary>
		internal static bool CheckLicense(bool showMessage)
		{
			bool ret = false;
			try
			{
				switch (Peaks.Common64.License.CheckLicense(2))
				{
					case Peaks.Common64.License.ResultCode.OK_LICENSED:
					case Peaks.Common64.License.ResultCode.WARNING_GRACE_PERIOD:
						ret = true;
						break;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ret = false;
				ProjectData.ClearProjectError();
			}
			if (!ret && showMessage)
			{
				MessageBox.Show((string)kk.bzin(), (string)kk.bzio(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			return ret;
		}

		/// <summary>
		/// Edition of this installation. Trial unless the licence is in force and its product data
		/// names an edition.
		/// </summary>
		internal static ac.ProductType xet()
		{
			ac.ProductType ret = ac.ProductType.Trial;
			try
			{
				switch (Peaks.Common64.License.CheckLicense(2))
				{
					case Peaks.Common64.License.ResultCode.OK_LICENSED:
					case Peaks.Common64.License.ResultCode.WARNING_GRACE_PERIOD:
						string regValue = GetRegValue((string)kk.abou(), (string)kk.abov(), "");
						string data = Peaks.Common64.License.GetProductData(regValue);
						string[] parts = (data == null) ? new string[0] : data.Split(new char[] { ',' });
						int code;
						if (parts.Length == 3 && int.TryParse(parts[1], out code) && Enum.IsDefined(typeof(ac.ProductType), code))
						{
							ret = (ac.ProductType)code;
						}
						break;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ret = ac.ProductType.Trial;
				ProjectData.ClearProjectError();
			}
			return ret;
		}

		internal static ac.ProductType GetProductType()
		{
			return xet();
		}

		internal static void BlinkLabel(Label label)
		{
			Impl.BlinkLabel(label);
		}

		internal static void ShowNotice(string message, Form owner)
		{
			Impl.ShowCenteredNotice(message, owner);
		}

		internal static void EraseNotice()
		{
			Impl.CloseNotice();
		}

		// Settings of the record export (set by CreateRecordInfoFile(petId, hokenMode)): quote the fields, and the file layout.
		internal static bool record_quote_values;

		internal static int record_sex_text_style;

		/// <summary>
		/// Left part of a text up to byte_pos bytes of Shift_JIS, never cutting a double-byte
		/// character in two.
		/// </summary>
		internal static string GetLeftBString(string str_target, int byte_pos)
		{
			Encoding sjis = Encoding.GetEncoding((string)kk.zzp());
			byte[] bytes = sjis.GetBytes(str_target);
			if (bytes.Length <= byte_pos || byte_pos <= 0)
			{
				return str_target;
			}
			if (IsSplitZenkaku(bytes[byte_pos - 1]))
			{
				byte_pos -= 1;
			}
			return sjis.GetString(bytes, 0, byte_pos);
		}

		/// <summary>
		/// True for a Shift_JIS lead byte (0x81-0x9F, 0xE1-0xFB).
		/// </summary>
		internal static bool IsSplitZenkaku(byte b)
		{
			return (b >= 129 && b <= 159) || (b > 224 && b < 252);
		}

		/// <summary>
		/// Part of a text by Shift_JIS byte position (1-based start) and byte length.
		/// </summary>
		internal static string MidB(string text, int start, int length)
		{
			Encoding sjis = Encoding.GetEncoding((string)kk.zzp());
			byte[] bytes = sjis.GetBytes(text);
			int from = Math.Max(start - 1, 0);
			if (from >= bytes.Length || length <= 0)
			{
				return "";
			}
			int count = Math.Min(length, bytes.Length - from);
			return sjis.GetString(bytes, from, count);
		}

		/// <summary>
		/// Age in whole years and remaining months at today's date, as {years, months}.
		/// </summary>
		internal static string[] GetAgeAndMonth(DateTime birthday)
		{
			return GetAgeAndMonth(birthday, DateTime.Today);
		}

		internal static string[] GetAgeAndMonth(DateTime birthday, DateTime targetdate)
		{
			int months = (targetdate.Year - birthday.Year) * 12 + targetdate.Month - birthday.Month;
			if (targetdate.Day < birthday.Day)
			{
				months -= 1;
			}
			if (months < 0)
			{
				return new string[] { "", "" };
			}
			return new string[] { Conversions.ToString(months / 12), Conversions.ToString(months % 12) };
		}

		/// <summary>
		/// Keeps a text box within its MaxLength counted in Shift_JIS bytes, with single quotes
		/// replaced.
		/// </summary>
		internal static void TextBoxTextChangedCheck(object sender, EventArgs e)
		{
			TextBox txt = (TextBox)sender;
			Encoding sjis = Encoding.GetEncoding((string)kk.zzp());
			string new_str = txt.Text.Replace("'", "\u2019");
			int curlen = sjis.GetByteCount(new_str);
			int sellen = sjis.GetByteCount(txt.SelectedText);
			if (curlen - sellen > txt.MaxLength)
			{
				new_str = GetLeftBString(new_str, txt.MaxLength);
			}
			txt.TextChanged -= TextBoxTextChangedCheck;
			int pos = txt.SelectionStart;
			if (pos > new_str.Length)
			{
				pos = new_str.Length;
			}
			txt.Text = new_str;
			txt.SelectionStart = pos;
			txt.TextChanged += TextBoxTextChangedCheck;
		}

		internal static void ComboBoxTextChangedCheck(object sender, EventArgs e)
		{
			ComboBox cmb = (ComboBox)sender;
			Encoding sjis = Encoding.GetEncoding((string)kk.zzp());
			string new_str = cmb.Text.Replace("'", "\u2019");
			int curlen = sjis.GetByteCount(new_str);
			int sellen = sjis.GetByteCount(cmb.SelectedText);
			if (curlen - sellen > cmb.MaxLength)
			{
				new_str = GetLeftBString(new_str, cmb.MaxLength);
			}
			cmb.TextChanged -= ComboBoxTextChangedCheck;
			int pos = cmb.SelectionStart;
			if (pos > new_str.Length)
			{
				pos = new_str.Length;
			}
			cmb.Text = new_str;
			cmb.SelectionStart = pos;
			cmb.TextChanged += ComboBoxTextChangedCheck;
		}

		/// <summary>
		/// Shortens f from the end until it fits width when drawn with font.
		/// </summary>
		internal static string AjustLengthString(string f, int width, ref System.Drawing.Graphics g, System.Drawing.Font font)
		{
			string text = f;
			System.Drawing.StringFormat format = new System.Drawing.StringFormat();
			while (text.Length > 0 && g.MeasureString(text, font, 1000, format).Width > width)
			{
				text = text.Substring(0, text.Length - 1);
			}
			return text;
		}

		/// <summary>
		/// The number in a money text ("1,234" gives 1234); a text that is no number comes back as
		/// it is.
		/// </summary>
		internal static object CastNumericFromCurrencyStr(string text)
		{
			string number = text.Replace(",", "").Replace("\u00a5", "").Replace("\uffe5", "").Trim();
			if (Versioned.IsNumeric(number))
			{
				return Conversions.ToDecimal(number);
			}
			return text;
		}

		/// <summary>
		/// Place of a control in its form's client area.
		/// </summary>
		internal static System.Drawing.Point GetClientLocation(Control f)
		{
			Form form = f.FindForm();
			System.Drawing.Point screen = (f.Parent == null) ? f.Location : f.Parent.PointToScreen(f.Location);
			return (form == null) ? screen : form.PointToClient(screen);
		}

		/// <summary>
		/// Releases the lock of a spec held by any PC (after the user confirmed it).
		/// </summary>
		internal static void ReleaseSpecLock(int id)
		{
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
			{
				connection.Open();
				System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
				command.CommandText = (string)kk.yyl() + ac.TBL_SPEC_LOCK + (string)kk.yxq() + "@id";
				command.Parameters.AddWithValue("@id", id);
				command.ExecuteNonQuery();
			}
		}

		// Brings another program's window to the front.
		[System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint = "SwitchToThisWindow")]
		private static extern void SwitchToThisWindow(IntPtr hWnd, bool fAltTab);

		/// <summary>
		/// Writes an error text to the run log, as given.
		/// </summary>
		internal static void LogError(string text)
		{
			WriteTextLog(text);
		}

		/// <summary>
		/// Removes the work file the external tool wrote once it has been read.
		/// </summary>
		internal static void DeleteWorkFile(string path)
		{
			File.Delete(path);
		}

		/// <summary>
		/// Makes sure the run log folder exists before the log is written.
		/// </summary>
		internal static void CreateRunLogFolder()
		{
			string path = System.Reflection.Assembly.GetExecutingAssembly().Location;
			Directory.CreateDirectory(Path.GetDirectoryName(Path.GetDirectoryName(path)) + kk.aaql());
		}

		internal static int GetClinicNo()
		{
			return Conversions.ToInteger(ClinicSettings.Impl.GetClinicNumber());
		}

		internal static decimal GetRoundValueByOutTax(decimal amount)
		{
			return Impl.RoundByOutTaxType(amount);
		}

		/// <summary>
		/// The licence key stored in the registry (the value FormHome reads for the product code).
		/// </summary>
		private static string v()
		{
			return GetRegValue((string)kk.abou(), (string)kk.abov(), "");
		}

		/// <summary>
		/// Issue code of a licence key for a program version: a SHA-256 digest of both, in hex.
		/// It only identifies the installation; it grants nothing.
		/// </summary>
		internal static string CreateLicenseIssueCode(string licenseKey, Version version)
		{
			using (System.Security.Cryptography.SHA256 sha = System.Security.Cryptography.SHA256.Create())
			{
				byte[] hash = sha.ComputeHash(Encoding.UTF8.GetBytes(licenseKey + "|" + version.ToString()));
				return BitConverter.ToString(hash).Replace("-", "");
			}
		}
	}
}
