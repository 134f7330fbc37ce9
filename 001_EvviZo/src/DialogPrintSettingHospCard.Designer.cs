using C1.C1Report;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPrintSettingHospCard : Form
	{
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && this.components != null)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				return this._Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel2 = value;
			}
		}

		internal virtual Button btn_preview
		{
			get
			{
				return this._btn_preview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_preview_Click);
				if (this._btn_preview != null)
				{
					this._btn_preview.Click -= value2;
				}
				this._btn_preview = value;
				if (this._btn_preview != null)
				{
					this._btn_preview.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_cancel_Click);
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= value2;
				}
				this._btn_cancel = value;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += value2;
				}
			}
		}

		internal virtual Button btn_next
		{
			get
			{
				return this._btn_next;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_next_Click);
				if (this._btn_next != null)
				{
					this._btn_next.Click -= value2;
				}
				this._btn_next = value;
				if (this._btn_next != null)
				{
					this._btn_next.Click += value2;
				}
			}
		}

		internal virtual Panel pnl_print
		{
			get
			{
				return this._pnl_print;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_print = value;
			}
		}

		internal virtual GroupBox gbx_msg
		{
			get
			{
				return this._gbx_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_msg = value;
			}
		}

		internal virtual Label lbl_msg
		{
			get
			{
				return this._lbl_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg = value;
			}
		}

		internal virtual GroupBox gbx_prt_setting
		{
			get
			{
				return this._gbx_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._gbx_prt_setting = value;
			}
		}

		internal virtual Label lbl_land
		{
			get
			{
				return this._lbl_land;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_land = value;
			}
		}

		internal virtual Button btn_prt_setting
		{
			get
			{
				return this._btn_prt_setting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_prt_setting_Click);
				if (this._btn_prt_setting != null)
				{
					this._btn_prt_setting.Click -= value2;
				}
				this._btn_prt_setting = value;
				if (this._btn_prt_setting != null)
				{
					this._btn_prt_setting.Click += value2;
				}
			}
		}

		internal virtual Label lbl_paper_name
		{
			get
			{
				return this._lbl_paper_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_paper_name = value;
			}
		}

		internal virtual Label lbl_prt_name
		{
			get
			{
				return this._lbl_prt_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_prt_name = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return this._Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label13 = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return this._Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label14 = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return this._Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label15 = value;
			}
		}

		internal virtual Label lbl_msg_prtset_load
		{
			get
			{
				return this._lbl_msg_prtset_load;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg_prtset_load = value;
			}
		}

		internal virtual Timer Timer1
		{
			get
			{
				return this._Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.Timer1_Tick);
				if (this._Timer1 != null)
				{
					this._Timer1.Tick -= value2;
				}
				this._Timer1 = value;
				if (this._Timer1 != null)
				{
					this._Timer1.Tick += value2;
				}
			}
		}

		internal virtual Button btn_dummy
		{
			get
			{
				return this._btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}

		internal virtual Label lbl_rotate
		{
			get
			{
				return this._lbl_rotate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_rotate = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual Label lbl_msg_size
		{
			get
			{
				return this._lbl_msg_size;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg_size = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return this._GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._GroupBox1 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal DialogPrintSettingHospCard(global::w.CustomerRecord client, global::w.PetRecord pet, DataRow row)
		{
			base.Load += new EventHandler(this.DialogPrintSettingHospCard_Load);
			base.Shown += new EventHandler(this.DialogPrintSettingHospCard_Shown);
			this.clientData = new global::w.CustomerRecord();
			this.petData = new global::w.PetRecord();
			this.settingRow = null;
			this.lNumberPages = 2;
			this.prtName = "";
			this.paperName = "";
			this.landscape = (string)kk.agun();
			this.color = (string)kk.abpn();
			this.sourceName = "";
			this.offsetX = 0;
			this.offsetY = 0;
			this.str_msg_size = "";
			this.InitializeComponent();
			this.clientData = client;
			this.petData = pet;
			this.settingRow = row;
			this.lNumberPages = Conversions.ToInteger(row[(string)kk.allr()]);
		}

		private void DialogPrintSettingHospCard_Load(object sender, EventArgs e)
		{
			this.lbl_rotate.Text = (string)kk.avex() + ((this.lNumberPages != 1) ? (string)kk.avey() : (string)kk.avez());
			this.LoadPrintSetting();
		}

		private void btn_next_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.WriteTrace((string)kk.agvb());
			this.PrintHospCard();
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			base.DialogResult = DialogResult.Cancel;
		}

		private void btn_preview_Click(object sender, EventArgs e)
		{
			global::w.EtcFunction.WriteTrace((string)kk.agur());
			this.ShowPreview();
		}

		private void SaveSetting(string subKeyName)
		{
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.REG_NAME_PRINTERNAME, this.prtName);
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.REG_NAME_PAPERNAME, this.paperName);
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.wO, Conversions.ToString(this.offsetX) + (string)kk.zae() + Conversions.ToString(this.offsetY));
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.REG_NAME_LANDSCAPE, this.landscape);
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.REG_NAME_SOURCENAME, this.sourceName);
			global::w.EtcFunction.SetRegistrySetting(subKeyName, global::w.ac.REG_NAME_COLOR, this.color);
		}

		private void PrintHospCard()
		{
			string text = Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + (string)kk.alkb());
			bool flag = !File.Exists(text);
			if (flag)
			{
				string text2 = (string)kk.aemc() + text + (string)kk.aemd();
				MessageBox.Show(text2, (string)kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				base.Close();
			}
			else
			{
				this.Cursor = Cursors.WaitCursor;
				C1Report c1Report = this.LoadReport(text);
				bool flag2 = c1Report != null;
				if (flag2)
				{
					string printerSetting = "";
					int lNumberPages = this.lNumberPages;
					if (lNumberPages != 1)
					{
						printerSetting = global::w.ac.wP;
					}
					else
					{
						printerSetting = global::w.ac.wm;
					}
					this.PrintReport(c1Report, printerSetting);
					base.DialogResult = DialogResult.OK;
				}
				this.Cursor = Cursors.Default;
			}
		}

		private void PrintReport(C1Report xnp, string xoq)
		{
			Stopwatch stopwatch = new Stopwatch();
			stopwatch.Start();
			IntPtr handle = IntPtr.Zero;
			try
			{
				global::w.EtcFunction.WriteTrace((string)kk.aguu());
				PrintDocument document = xnp.Document;
				document.PrinterSettings.PrinterName = this.prtName;
				handle = global::w.EtcFunction.LoadLayoutFile(this.prtName, xoq);
				bool flag = handle != IntPtr.Zero;
				if (flag)
				{
					document.DefaultPageSettings.SetHdevmode(handle);
					document.PrinterSettings.SetHdevmode(handle);
				}
				else
				{
					PrinterSettings printerSettings = document.DefaultPageSettings.PrinterSettings;
					IEnumerator enumerator = default(IEnumerator);
					try
					{
						enumerator = printerSettings.PaperSizes.GetEnumerator();
						while (enumerator.MoveNext())
						{
							PaperSize paperSize = (PaperSize)enumerator.Current;
							bool flag2 = Operators.CompareString(paperSize.PaperName, this.paperName, false) == 0;
							if (flag2)
							{
								printerSettings.DefaultPageSettings.PaperSize = paperSize;
								break;
							}
						}
					}
					finally
					{
						if (enumerator is IDisposable)
						{
							(enumerator as IDisposable).Dispose();
						}
					}
					IEnumerator enumerator2 = default(IEnumerator);
					try
					{
						enumerator2 = printerSettings.PaperSources.GetEnumerator();
						while (enumerator2.MoveNext())
						{
							PaperSource paperSource = (PaperSource)enumerator2.Current;
							bool flag3 = Operators.CompareString(paperSource.SourceName, this.sourceName, false) == 0;
							if (flag3)
							{
								printerSettings.DefaultPageSettings.PaperSource = paperSource;
								break;
							}
						}
					}
					finally
					{
						if (enumerator2 is IDisposable)
						{
							(enumerator2 as IDisposable).Dispose();
						}
					}
					printerSettings.DefaultPageSettings.Landscape = (Operators.CompareString(this.landscape, (string)kk.abpn(), false) == 0);
					printerSettings.DefaultPageSettings.Color = (Operators.CompareString(this.color, (string)kk.abpn(), false) == 0);
					document.DefaultPageSettings.PrinterSettings = printerSettings;
					document.PrinterSettings = printerSettings;
				}
				Margins margins = new Margins(0, 0, 0, 0);
				document.DefaultPageSettings.Margins = margins;
				document.PrinterSettings.DefaultPageSettings.Margins = margins;
				global::w.EtcFunction.WriteTrace((string)kk.aguv());
				global::w.EtcFunction.WriteTrace((string)kk.ahnd());
				document.Print();
				global::w.EtcFunction.WriteTrace((string)kk.almk());
				global::w.EtcFunction.WriteTrace((string)kk.aoht());
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				MessageBox.Show((string)kk.aemh() + ex2.Message, (string)kk.aemi(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				bool flag4 = handle != IntPtr.Zero;
				if (flag4)
				{
					Marshal.FreeHGlobal(handle);
				}
			}
			this.Cursor = Cursors.Default;
		}

		private C1Report LoadReport(string strFile)
		{
			C1Report c1Report = new C1Report();
			c1Report.ReportError += new ReportEventHandler(this.c1Report_ReportError);
			c1Report.Load(strFile, (string)kk.alkc());
			c1Report.ReportName = (string)kk.aelp();
			Section detail = c1Report.Sections.Detail;
			bool flag = Conversions.ToBoolean(this.settingRow[(string)kk.alkd()]);
			if (flag)
			{
				detail.Fields[(string)kk.alke()].Visible = true;
				Font font = new Font(Conversions.ToString(this.settingRow[(string)kk.alkf()]), Conversions.ToSingle(this.settingRow[(string)kk.alkg()]));
				detail.Fields[(string)kk.alke()].Font = font;
				string value = "";
				bool flag2 = Conversions.ToBoolean(this.settingRow[(string)kk.alkh()]);
				if (flag2)
				{
					value = this.petData.aao;
				}
				else
				{
					value = this.clientData.mf;
				}
				detail.Fields[(string)kk.alke()].Value = value;
				detail.Fields[(string)kk.alke()].Left = this.ToTwip(this.settingRow[(string)kk.alki()]);
				detail.Fields[(string)kk.alke()].Top = this.ToTwip(this.settingRow[(string)kk.alkj()]);
				detail.Fields[(string)kk.alke()].Width = (double)this.TextWidthTwips(value, font);
				detail.Fields[(string)kk.alke()].Height = (double)this.TextHeightTwips(value, font);
				detail.Fields[(string)kk.alke()].ForeColor = ColorTranslator.FromWin32(Conversions.ToInteger(this.settingRow[(string)kk.alkk()]));
			}
			else
			{
				detail.Fields[(string)kk.alke()].Visible = false;
			}
			bool flag3 = Conversions.ToBoolean(this.settingRow[(string)kk.alkl()]);
			if (flag3)
			{
				detail.Fields[(string)kk.ahbe()].Visible = true;
				Font font2 = new Font(Conversions.ToString(this.settingRow[(string)kk.alkf()]), Conversions.ToSingle(this.settingRow[(string)kk.alkm()]));
				detail.Fields[(string)kk.ahbe()].Font = font2;
				string text = this.clientData.x + (string)kk.xtr() + this.clientData.mh;
				detail.Fields[(string)kk.ahbe()].Value = text;
				detail.Fields[(string)kk.ahbe()].Left = this.ToTwip(this.settingRow[(string)kk.alkn()]);
				detail.Fields[(string)kk.ahbe()].Top = this.ToTwip(this.settingRow[(string)kk.alko()]);
				detail.Fields[(string)kk.ahbe()].Width = this.ToTwip(this.settingRow[(string)kk.alkp()]);
				detail.Fields[(string)kk.ahbe()].Height = (double)this.TextHeightTwips(text, font2);
				detail.Fields[(string)kk.ahbe()].ForeColor = ColorTranslator.FromWin32(Conversions.ToInteger(this.settingRow[(string)kk.alkq()]));
			}
			else
			{
				detail.Fields[(string)kk.ahbe()].Visible = false;
			}
			bool flag4 = Conversions.ToBoolean(this.settingRow[(string)kk.alkr()]);
			if (flag4)
			{
				detail.Fields[(string)kk.yjb()].Visible = true;
				Font font3 = new Font(Conversions.ToString(this.settingRow[(string)kk.alkf()]), Conversions.ToSingle(this.settingRow[(string)kk.alks()]));
				detail.Fields[(string)kk.yjb()].Font = font3;
				detail.Fields[(string)kk.yjb()].Value = this.petData.c;
				detail.Fields[(string)kk.yjb()].Left = this.ToTwip(this.settingRow[(string)kk.alkt()]);
				detail.Fields[(string)kk.yjb()].Top = this.ToTwip(this.settingRow[(string)kk.alku()]);
				detail.Fields[(string)kk.yjb()].Width = this.ToTwip(this.settingRow[(string)kk.alkv()]);
				detail.Fields[(string)kk.yjb()].Height = (double)this.TextHeightTwips(this.petData.c, font3);
				detail.Fields[(string)kk.yjb()].ForeColor = ColorTranslator.FromWin32(Conversions.ToInteger(this.settingRow[(string)kk.alkw()]));
			}
			else
			{
				detail.Fields[(string)kk.yjb()].Visible = false;
			}
			bool flag5 = Conversions.ToBoolean(this.settingRow[(string)kk.alkx()]);
			if (flag5)
			{
				detail.Fields[(string)kk.alky()].Visible = true;
				Font font4 = new Font(Conversions.ToString(this.settingRow[(string)kk.alkf()]), Conversions.ToSingle(this.settingRow[(string)kk.alkz()]));
				detail.Fields[(string)kk.alky()].Font = font4;
				detail.Fields[(string)kk.alky()].Value = this.petData.Q;
				detail.Fields[(string)kk.alky()].Left = this.ToTwip(this.settingRow[(string)kk.alla()]);
				detail.Fields[(string)kk.alky()].Top = this.ToTwip(this.settingRow[(string)kk.allb()]);
				detail.Fields[(string)kk.alky()].Width = this.ToTwip(this.settingRow[(string)kk.allc()]);
				detail.Fields[(string)kk.alky()].Height = (double)this.TextHeightTwips(this.petData.Q, font4);
				detail.Fields[(string)kk.alky()].ForeColor = ColorTranslator.FromWin32(Conversions.ToInteger(this.settingRow[(string)kk.alld()]));
			}
			else
			{
				detail.Fields[(string)kk.alky()].Visible = false;
			}
			bool flag6 = Conversions.ToBoolean(this.settingRow[(string)kk.alle()]);
			if (flag6)
			{
				detail.Fields[(string)kk.allf()].Visible = true;
				double num = Conversions.ToDouble(this.settingRow[(string)kk.allg()]) / 100.0;
				Field field = detail.Fields[(string)kk.allf()];
				field.Width *= num;
				Field field2 = detail.Fields[(string)kk.allf()];
				field2.Height *= num;
				detail.Fields[(string)kk.allf()].Left = this.ToTwip(this.settingRow[(string)kk.allh()]);
				detail.Fields[(string)kk.allf()].Top = this.ToTwip(this.settingRow[(string)kk.alli()]);
				detail.Fields[(string)kk.allf()].Picture = global::w.ClinicSettings.GetClinicLogo();
			}
			else
			{
				detail.Fields[(string)kk.allf()].Visible = false;
			}
			bool flag7 = Conversions.ToBoolean(this.settingRow[(string)kk.allj()]);
			if (flag7)
			{
				bool flag8 = this.petData.abe.Count > 0;
				if (flag8)
				{
					global::w.FaceImage photo = this.petData.abe[checked(this.petData.abe.Count - 1)];
					string text2 = Path.GetFullPath(global::w.ac.PATH_DATA_IMAGE_DIR + (string)kk.aaqs() + Conversions.ToString(photo.Id) + (string)kk.aaqr());
					bool flag9 = File.Exists(text2);
					if (flag9)
					{
						detail.Fields[(string)kk.allk()].Visible = true;
						detail.Fields[(string)kk.allk()].Picture = Image.FromFile(text2);
					}
					else
					{
						detail.Fields[(string)kk.allk()].Visible = false;
					}
				}
				else
				{
					detail.Fields[(string)kk.allk()].Visible = false;
				}
				double num2 = Conversions.ToDouble(this.settingRow[(string)kk.alll()]) / 100.0;
				Field field3 = detail.Fields[(string)kk.allk()];
				field3.Width *= num2;
				Field field4 = detail.Fields[(string)kk.allk()];
				field4.Height *= num2;
				detail.Fields[(string)kk.allk()].Left = this.ToTwip(this.settingRow[(string)kk.allm()]);
				detail.Fields[(string)kk.allk()].Top = this.ToTwip(this.settingRow[(string)kk.alln()]);
			}
			else
			{
				detail.Fields[(string)kk.allk()].Visible = false;
			}
			bool flag10 = Conversions.ToInteger(this.settingRow[(string)kk.allo()]) == 0;
			if (flag10)
			{
				bool flag11 = Conversions.ToBoolean(this.settingRow[(string)kk.allp()]);
				if (flag11)
				{
					detail.Fields[(string)kk.allq()].Visible = false;
				}
				else
				{
					object value2 = this.settingRow[(string)kk.acvj()];
					byte[] array = (!Information.IsDBNull(value2)) ? ((byte[])value2) : null;
					bool flag12 = array != null;
					if (flag12)
					{
						ImageConverter imageConverter = new ImageConverter();
						Image picture = (Image)imageConverter.ConvertFrom(array);
						bool flag13 = Conversions.ToBoolean(this.settingRow[(string)kk.acvh()]);
						if (flag13)
						{
							int lNumberPages = this.lNumberPages;
							if (lNumberPages != 1)
							{
								detail.Fields[(string)kk.allq()].Height = 3061.8;
								detail.Fields[(string)kk.allq()].Width = 4876.2;
							}
							else
							{
								detail.Fields[(string)kk.allq()].Height = 4876.2;
								detail.Fields[(string)kk.allq()].Width = 3061.8;
							}
							detail.Fields[(string)kk.allq()].Visible = true;
							detail.Fields[(string)kk.allq()].PictureScale = PictureScaleEnum.Stretch;
							detail.Fields[(string)kk.allq()].Picture = picture;
						}
						else
						{
							int lNumberPages = this.lNumberPages;
							if (lNumberPages != 1)
							{
								detail.Fields[(string)kk.allq()].Height = 3118.5;
								detail.Fields[(string)kk.allq()].Width = 5159.7;
							}
							else
							{
								detail.Fields[(string)kk.allq()].Height = 5159.7;
								detail.Fields[(string)kk.allq()].Width = 3118.5;
							}
							detail.Fields[(string)kk.allq()].Visible = true;
							detail.Fields[(string)kk.allq()].PictureScale = PictureScaleEnum.Stretch;
							detail.Fields[(string)kk.allq()].Picture = picture;
						}
					}
					else
					{
						detail.Fields[(string)kk.allq()].Visible = false;
						c1Report.Layout.Picture = null;
					}
				}
			}
			else
			{
				detail.Fields[(string)kk.allq()].Visible = false;
			}
			detail = null;
			return c1Report;
		}

		private void c1Report_ReportError(object sender, ReportEventArgs e)
		{
		}

		private double ToTwip(object value)
		{
			return 56.7 * Conversions.ToDouble(value);
		}

		private float TextHeightTwips(string text, Font font)
		{
			return this.MeasureTextHeight(text, font) * 15f;
		}

		private float MeasureTextHeight(string text, Font font)
		{
			Label label = new Label();
			label.Font = font;
			label.Text = text;
			Bitmap image = new Bitmap(label.Width, label.Height);
			Graphics graphics = Graphics.FromImage(image);
			StringFormat format = new StringFormat();
			graphics.DrawString(label.Text, font, Brushes.Black, 0f, 0f, format);
			SizeF sizeF = graphics.MeasureString(label.Text, font, 1000, format);
			graphics.DrawRectangle(Pens.Red, 0f, 0f, sizeF.Width, sizeF.Height);
			return sizeF.Height;
		}

		private float TextWidthTwips(string text, Font font)
		{
			return (float)global::w.EtcFunction.GetTextPixel(text, font) * 15f;
		}

		private FormPrintPreview m_frmpreview
		{
			get
			{
				return this._m_frmpreview;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(this.m_frmpreview_Shown);
				if (this._m_frmpreview != null)
				{
					this._m_frmpreview.Shown -= value2;
				}
				this._m_frmpreview = value;
				if (this._m_frmpreview != null)
				{
					this._m_frmpreview.Shown += value2;
				}
			}
		}

		private IContainer components;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("btn_preview")]
		private Button _btn_preview;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_next")]
		private Button _btn_next;

		[AccessedThroughProperty("pnl_print")]
		private Panel _pnl_print;

		[AccessedThroughProperty("gbx_msg")]
		private GroupBox _gbx_msg;

		[AccessedThroughProperty("lbl_msg")]
		private Label _lbl_msg;

		[AccessedThroughProperty("gbx_prt_setting")]
		private GroupBox _gbx_prt_setting;

		[AccessedThroughProperty("lbl_land")]
		private Label _lbl_land;

		[AccessedThroughProperty("btn_prt_setting")]
		private Button _btn_prt_setting;

		[AccessedThroughProperty("lbl_paper_name")]
		private Label _lbl_paper_name;

		[AccessedThroughProperty("lbl_prt_name")]
		private Label _lbl_prt_name;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("lbl_msg_prtset_load")]
		private Label _lbl_msg_prtset_load;

		[AccessedThroughProperty("Timer1")]
		private Timer _Timer1;

		[AccessedThroughProperty("btn_dummy")]
		private Button _btn_dummy;

		[AccessedThroughProperty("lbl_rotate")]
		private Label _lbl_rotate;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("lbl_msg_size")]
		private Label _lbl_msg_size;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		private global::w.CustomerRecord clientData;

		private global::w.PetRecord petData;

		private DataRow settingRow;

		private int lNumberPages;

		private string prtName;

		internal string paperName;

		internal string landscape;

		internal string sourceName;

		internal string color;

		private int offsetX;

		private int offsetY;

		[AccessedThroughProperty("m_frmpreview")]
		private FormPrintPreview _m_frmpreview;

		private string str_msg_size;
	}
}
