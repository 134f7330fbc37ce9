using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	static partial class EtcFunction
	{
		// Control that takes the focus after a date was picked (see ShowCalender).
		private static Control ctrl_after_calendar;

		[DllImport("kernel32.dll", EntryPoint = "GetShortPathNameA", CharSet = CharSet.Ansi)]
		private static extern int GetShortPathName([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpszLongPath, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpszShortPath, ref int cchBuffer);

		static void frm_calendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			// After a pick the focus moves on to the control given to ShowCalender.
			if (_frm_calendar != null && _frm_calendar.is_select && ctrl_after_calendar != null)
			{
				ctrl_after_calendar.Focus();
			}
			ctrl_after_calendar = null;
		}

		// The bodies behind the wrappers of EtcFunction.cs (which calls them as Impl). Those that
		// e holds under other names (same order and types) are joined to them here.
		internal partial class Impl
		{
			internal static void ShowCalender(TextBox tbx, Form parent)
			{
				ShowCalender(tbx, parent, null);
			}

			/// <summary>
			/// Opens the date picker under the text box; the picked date goes into the box.
			/// </summary>
			internal static void ShowCalender(TextBox tbx, Form parent, Control ctrl)
			{
				ctrl_after_calendar = ctrl;
				Point position = tbx.PointToScreen(new Point(0, tbx.Height));
				frm_calendar = new EvviZo.FormCalendar(position, ref tbx);
				frm_calendar.Show(parent);
			}

			internal static void ShowCalenderWithAge(TextBox tbx, Form parent)
			{
				ctrl_after_calendar = null;
				Point position = tbx.PointToScreen(new Point(0, tbx.Height));
				frm_calendar = new EvviZo.FormCalendar(position, ref tbx, DateTime.Today, true);
				frm_calendar.Show(parent);
			}

			internal static bool IsCustEmpty()
			{
				return IsCustomerDataEmpty();
			}

			internal static int GetPetCount()
			{
				return GetCurrentPetCount();
			}

			internal static int GetPetCount(object contain_exclusion)
			{
				return CountPets(contain_exclusion);
			}

			internal static string GetTypicalCategory(string kind, DateTime birthday, DateTime chk_date)
			{
				return GetLifeStage(kind, birthday, chk_date);
			}

			internal static string GetSexString(int sex_int)
			{
				return GetCategoryText(sex_int);
			}

			internal static int GetSexInt(string sex_str)
			{
				return GetCategoryIndex(sex_str);
			}

			internal static int GetVitaCR_VFile_Sex(int sex)
			{
				return MapSexCode(sex);
			}

			internal static string GetRegiusSex(int sex)
			{
				return GetFcrSexText(sex);
			}

			internal static string GetSexStr(int sex_int)
			{
				return GetCategoryText(sex_int);
			}

			/// <summary>
			/// Sex code of the FCR file: 1 and 3 male, 2 and 4 female, else unknown.
			/// </summary>
			internal static string GetFcrSex(int sex)
			{
				string ret;
				switch (sex)
				{
					case 1:
					case 3:
						ret = (string)global::g.kk.bzjq();
						break;
					case 2:
					case 4:
						ret = (string)global::g.kk.bzjr();
						break;
					default:
						ret = (string)global::g.kk.bzjs();
						break;
				}
				return ret;
			}

			/// <summary>
			/// True when a pet with this karte number exists.
			/// </summary>
			internal static bool ExistKarteNo(string karte_no)
			{
				using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
				{
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					command.CommandText = (string)global::g.kk.yxz() + ac.TBL_PETDATA + (string)global::g.kk.bzjt();
					command.Parameters.AddWithValue("@karte_no", karte_no);
					connection.Open();
					return Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
			}

			internal static bool IsHiragana(char c)
			{
				return c >= '\u3041' && c <= '\u309F';
			}

			internal static bool IsHiragana(string str)
			{
				foreach (char c in str)
				{
					if (!IsHiragana(c))
					{
						return false;
					}
				}
				return true;
			}

			// 1440 twips per inch, 25.4 mm per inch: 56.6929 twips per mm.
			internal static double MmToTwips(double mm)
			{
				return mm * 56.6929;
			}

			internal static double TwipsToMm(double twips)
			{
				return twips / 56.6929;
			}

			// In hundredths of an inch.
			internal static double TwipsToIn(double twips)
			{
				return twips / 56.6929 / 0.254;
			}

			internal static Image CreateImage(string filepath)
			{
				Image image = null;
				try
				{
					using (FileStream fs = new FileStream(filepath, FileMode.Open, FileAccess.Read))
					{
						image = Image.FromStream(fs);
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				return image;
			}

			internal static Metafile CreateMetafile(string filepath)
			{
				Metafile meta = null;
				if (File.Exists(filepath))
				{
					try
					{
						using (FileStream fs = new FileStream(filepath, FileMode.Open, FileAccess.Read))
						{
							meta = (Metafile)Image.FromStream(fs);
						}
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						ProjectData.ClearProjectError();
					}
				}
				return meta;
			}

			// EXIF tag of the date a picture was taken.
			private const int PropertyTagDateTimeOriginal = 0x9003;

			internal static string GetShootDate(Image image)
			{
				foreach (PropertyItem item in image.PropertyItems)
				{
					if (item.Id == PropertyTagDateTimeOriginal)
					{
						return Encoding.ASCII.GetString(item.Value).TrimEnd('\0');
					}
				}
				return "";
			}

			internal static string GetShootDate(string path)
			{
				using (Image image = CreateImage(path))
				{
					return (image == null) ? "" : GetShootDate(image);
				}
			}

			internal static void SetShootDate(Bitmap bmp, string shoot_date)
			{
				PropertyItem item = (PropertyItem)System.Runtime.Serialization.FormatterServices.GetUninitializedObject(typeof(PropertyItem));
				item.Id = PropertyTagDateTimeOriginal;
				item.Type = 2;
				item.Value = Encoding.ASCII.GetBytes(shoot_date + "\0");
				item.Len = item.Value.Length;
				bmp.SetPropertyItem(item);
			}

			internal static void SetShootDate(string path_src, string path_dest, string shoot_date)
			{
				using (Bitmap bmp = new Bitmap(path_src))
				{
					SetShootDate(bmp, shoot_date);
					bmp.Save(path_dest, ImageFormat.Jpeg);
				}
			}

			/// <summary>
			/// Filaria dose as text, without trailing zeros (1.50 gives "1.5").
			/// </summary>
			internal static string GetFilaQuantityStr(decimal fila_quantity_dec)
			{
				return fila_quantity_dec.ToString("0.##");
			}

			internal static string GetPetStateStr(int petstate_int)
			{
				return GetCategoryText(petstate_int);
			}

			/// <summary>
			/// The insurer of a plan code.
			/// </summary>
			internal static ac.InsuranceType GetInsType(string ins_plancode)
			{
				return (ac.InsuranceType)Conversions.ToInteger(ClinicSettings.GetInsIdFromPlanCode(ins_plancode));
			}

			/// <summary>
			/// A copy of the image drawn with the given opacity (0 to 1).
			/// </summary>
			internal static Bitmap GetImageOpacityChanged(Image img, float opacity_value)
			{
				Bitmap bmp = new Bitmap(img.Width, img.Height);
				using (Graphics g = Graphics.FromImage(bmp))
				{
					ColorMatrix matrix = new ColorMatrix();
					matrix.Matrix33 = opacity_value;
					ImageAttributes attributes = new ImageAttributes();
					attributes.SetColorMatrix(matrix);
					g.DrawImage(img, new Rectangle(0, 0, img.Width, img.Height), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, attributes);
				}
				return bmp;
			}

			private static bool IsMouseOver(Control btn)
			{
				return btn.ClientRectangle.Contains(btn.PointToClient(Cursor.Position));
			}

			internal static void HomeBtn_MouseEnterLeave(object sender, EventArgs e)
			{
				Bitmap img = EvviZo.My.Resources.Resources.img_home;
				RectangleF rect = new RectangleF(new PointF(7, 8), (img == null) ? SizeF.Empty : new SizeF(img.Width * EvviZo.MDIParentStart.APPSIZE, img.Height * EvviZo.MDIParentStart.APPSIZE));
				DrawImgGradBtn((Button)sender, img, rect, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
			}

			internal static void BackBtn_MouseEnterLeave(object sender, EventArgs e)
			{
				Bitmap img = EvviZo.My.Resources.Resources.img_return;
				RectangleF rect = new RectangleF(new PointF(14, 8), (img == null) ? SizeF.Empty : new SizeF(img.Width * EvviZo.MDIParentStart.APPSIZE, img.Height * EvviZo.MDIParentStart.APPSIZE));
				DrawImgGradBtn((Button)sender, img, rect, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
			}

			internal static void TabBtn_MouseEnterLeave(object sender, EventArgs e)
			{
				DrawGradTabBtn((Button)sender, ac.colorsChgBtnNormal, ac.colorsChgBtnOnMouse, ac.colorsChgBtnNormalSelect, ac.colorsChgBtnOnMouseSelect);
			}

			internal static void DrawGradTabBtn(Button btn, Color[] colors_off, Color[] colors_on, Color[] colors_off_select, Color[] colors_on_select)
			{
				if (btn.Focused)
				{
					DrawGradBtn(btn, IsMouseOver(btn) ? colors_on_select : colors_off_select);
				}
				else
				{
					DrawGradBtn(btn, IsMouseOver(btn) ? colors_on : colors_off);
				}
			}

			internal static void DrawGradBtn(Button btn, Color[] colors_off, Color[] colors_on)
			{
				DrawGradBtn(btn, IsMouseOver(btn) ? colors_on : colors_off);
			}

			/// <summary>
			/// Paints the button with a two-part vertical gradient (colors: upper start and end,
			/// lower start and end).
			/// </summary>
			internal static void DrawGradBtn(Button btn, Color[] colors)
			{
				Bitmap bmp = new Bitmap(btn.Width, btn.Height);
				using (Graphics g = Graphics.FromImage(bmp))
				{
					DrawGrad(btn, g, colors);
				}
				btn.Image = bmp;
			}

			internal static void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors_off, Color[] colors_on)
			{
				DrawImgGradBtn(btn, img, rect, IsMouseOver(btn) ? colors_on : colors_off);
			}

			/// <summary>
			/// As DrawGradBtn, with an image drawn over the gradient at rect.
			/// </summary>
			internal static void DrawImgGradBtn(Button btn, Image img, RectangleF rect, Color[] colors)
			{
				Bitmap bmp = new Bitmap(btn.Width, btn.Height);
				using (Graphics g = Graphics.FromImage(bmp))
				{
					DrawGrad(btn, g, colors);
					if (img != null)
					{
						g.DrawImage(img, rect);
					}
				}
				btn.Image = bmp;
			}

			internal static string GetWorkGroupName()
			{
				return Environment.UserDomainName;
			}

			/// <summary>
			/// True on the PC whose name is stored as the server's (see SetServerPcName).
			/// </summary>
			internal static bool IsServerPC()
			{
				string server = ReadRegistryValue((string)global::g.kk.bzju(), "");
				return string.Equals(server, Environment.MachineName, StringComparison.OrdinalIgnoreCase);
			}

			/// <summary>
			/// Stores this PC's name as the server's.
			/// </summary>
			internal static void SetServerPcName()
			{
				WriteRegistryValue((string)global::g.kk.bzju(), Environment.MachineName);
			}

			/// <summary>
			/// Shows the form growing downwards from zero height in steps, one every msec.
			/// </summary>
			internal static void SetAnimation(Form frm, int msec)
			{
				frm_animation = frm;
				animation_height = frm.Height;
				animation_step = Math.Max(animation_height / 10, 1);
				frm.Size = new Size(frm.Width, 0);
				Timer timer = new Timer();
				timer.Interval = Math.Max(msec, 1);
				timer.Tick += SetTimer1_Tick;
				timer.Enabled = true;
			}

			/// <summary>
			/// As SetAnimation, growing upwards with the bottom edge kept in place.
			/// </summary>
			internal static void SetAnimationBottomUp(Form frm, int msec)
			{
				frm_animation = frm;
				animation_height = frm.Height;
				animation_step = Math.Max(animation_height / 10, 1);
				animation_location = frm.Location;
				frm.Location = new Point(frm.Left, frm.Top + animation_height);
				frm.Size = new Size(frm.Width, 0);
				Timer timer = new Timer();
				timer.Interval = Math.Max(msec, 1);
				timer.Tick += SetTimer1_Tick2;
				timer.Enabled = true;
			}

			/// <summary>
			/// Copies a folder with its files and sub-folders, overwriting files of the same name.
			/// </summary>
			internal static void CopyDirectory(string sourceDirName, string destDirName)
			{
				Directory.CreateDirectory(destDirName);
				foreach (string file in Directory.GetFiles(sourceDirName))
				{
					File.Copy(file, Path.Combine(destDirName, Path.GetFileName(file)), true);
				}
				foreach (string dir in Directory.GetDirectories(sourceDirName))
				{
					CopyDirectory(dir, Path.Combine(destDirName, Path.GetFileName(dir)));
				}
			}
		}
	}
}
