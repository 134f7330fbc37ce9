/*
 * Reads the saved postcard printer settings on load, shows the printer, paper and orientation in
 * labels, and shows a loaded notice that Timer1 hides after 3000 ms. The printer button opens a
 * PrintDialog starting from the saved printer, copies the chosen page settings into the prop_
 * fields and refreshes the labels through ShowSetting. Next and preview both call
 * SaveRegistryDateTime first. Preview builds a PrintDocument that draws only a gray rectangle on
 * the page margins and shows it in FormPrintPreview under a wait cursor, which m_frmpreview_shwon
 * sets back to default.
 */
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using global::w;

namespace EvviZo
{
	// The postcard print setting dialog's controls (InitializeComponent), the saved print setting read and shown, the
	// printer choice, the print and the preview.
	public partial class DialogPrintSettingPostCard
	{
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.Timer1.Interval = 3000;
			this.pnl_print = new Panel();
			this.gbx_prt_setting = new GroupBox();
			this.Label13 = new Label();
			this.lbl_prt_name = new Label();
			this.Label14 = new Label();
			this.lbl_paper_name = new Label();
			this.Label15 = new Label();
			this.lbl_land = new Label();
			this.btn_prt_setting = new Button();
			this.lbl_msg_prtset_load = new Label();
			this.pnl_postcard = new Panel();
			this.cbx_postpaid = new CheckBox();
			this.cbx_petname = new CheckBox();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.Panel2 = new Panel();
			this.btn_preview = new Button();
			this.btn_next = new Button();
			this.btn_cancel = new Button();
			this.btn_dummy = new Button();
			this.pnl_print.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.pnl_postcard.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_print
			//
			this.pnl_print.Location = new Point(0, 0);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new Size(460, 160);
			this.pnl_print.TabIndex = 0;
			//
			// gbx_prt_setting
			//
			this.pnl_print.Controls.Add(this.gbx_prt_setting);
			this.gbx_prt_setting.Location = new Point(12, 8);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new Size(436, 120);
			this.gbx_prt_setting.TabIndex = 0;
			this.gbx_prt_setting.Text = "プリンタ";
			//
			// Label13
			//
			this.gbx_prt_setting.Controls.Add(this.Label13);
			this.Label13.Location = new Point(12, 22);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(90, 20);
			this.Label13.TabIndex = 0;
			this.Label13.Text = "プリンタ";
			//
			// lbl_prt_name
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_prt_name);
			this.lbl_prt_name.Location = new Point(104, 22);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new Size(320, 20);
			this.lbl_prt_name.TabIndex = 1;
			//
			// Label14
			//
			this.gbx_prt_setting.Controls.Add(this.Label14);
			this.Label14.Location = new Point(12, 46);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(90, 20);
			this.Label14.TabIndex = 2;
			this.Label14.Text = "用紙";
			//
			// lbl_paper_name
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_paper_name);
			this.lbl_paper_name.Location = new Point(104, 46);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new Size(320, 20);
			this.lbl_paper_name.TabIndex = 3;
			//
			// Label15
			//
			this.gbx_prt_setting.Controls.Add(this.Label15);
			this.Label15.Location = new Point(12, 70);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(90, 20);
			this.Label15.TabIndex = 4;
			this.Label15.Text = "向き";
			//
			// lbl_land
			//
			this.gbx_prt_setting.Controls.Add(this.lbl_land);
			this.lbl_land.Location = new Point(104, 70);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new Size(200, 20);
			this.lbl_land.TabIndex = 5;
			//
			// btn_prt_setting
			//
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.btn_prt_setting.Location = new Point(318, 84);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new Size(106, 30);
			this.btn_prt_setting.TabIndex = 6;
			this.btn_prt_setting.Text = "プリンタ設定";
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// lbl_msg_prtset_load
			//
			this.pnl_print.Controls.Add(this.lbl_msg_prtset_load);
			this.lbl_msg_prtset_load.Location = new Point(12, 136);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new Size(436, 16);
			this.lbl_msg_prtset_load.TabIndex = 1;
			//
			// pnl_postcard
			//
			this.pnl_postcard.Location = new Point(0, 160);
			this.pnl_postcard.Name = "pnl_postcard";
			this.pnl_postcard.Size = new Size(460, 60);
			this.pnl_postcard.TabIndex = 1;
			//
			// cbx_postpaid
			//
			this.pnl_postcard.Controls.Add(this.cbx_postpaid);
			this.cbx_postpaid.Location = new Point(16, 8);
			this.cbx_postpaid.Name = "cbx_postpaid";
			this.cbx_postpaid.Size = new Size(200, 22);
			this.cbx_postpaid.TabIndex = 0;
			this.cbx_postpaid.Text = "料金後納";
			//
			// cbx_petname
			//
			this.pnl_postcard.Controls.Add(this.cbx_petname);
			this.cbx_petname.Location = new Point(16, 32);
			this.cbx_petname.Name = "cbx_petname";
			this.cbx_petname.Size = new Size(200, 22);
			this.cbx_petname.TabIndex = 1;
			this.cbx_petname.Text = "ペット名を印刷";
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new Point(12, 222);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new Size(436, 40);
			this.gbx_msg.TabIndex = 2;
			//
			// lbl_msg
			//
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.lbl_msg.Location = new Point(8, 14);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new Size(420, 20);
			this.lbl_msg.TabIndex = 0;
			//
			// Panel2
			//
			this.Panel2.Dock = DockStyle.Bottom;
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new Size(460, 44);
			this.Panel2.TabIndex = 3;
			//
			// btn_preview
			//
			this.Panel2.Controls.Add(this.btn_preview);
			this.btn_preview.Location = new Point(156, 6);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new Size(95, 32);
			this.btn_preview.TabIndex = 0;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// btn_next
			//
			this.Panel2.Controls.Add(this.btn_next);
			this.btn_next.Location = new Point(257, 6);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new Size(95, 32);
			this.btn_next.TabIndex = 1;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.Panel2.Controls.Add(this.btn_cancel);
			this.btn_cancel.Location = new Point(358, 6);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new Point(-100, -100);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new Size(10, 10);
			this.btn_dummy.TabIndex = 4;
			this.btn_dummy.UseVisualStyleBackColor = true;
			//
			// DialogPrintSettingPostCard
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(460, 330);
			this.Controls.Add(this.pnl_print);
			this.Controls.Add(this.pnl_postcard);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.btn_dummy);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogPrintSettingPostCard";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "はがき印刷設定";
			this.pnl_print.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.pnl_postcard.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 保存された印刷設定を読み込んで表示する
		private void DialogPrintSettingPostCard_Load(object sender, EventArgs e)
		{
			prop_string_amPrinterName = global::w.EtcFunction.GetRegistrySetting(ac.pv, clsConstProcessCommon.REG_NAME_PRINTERNAME, "");
			prop_string_amPrinterSetting = global::w.EtcFunction.GetRegistrySetting(ac.pv, clsConstProcessCommon.REG_NAME_PAPERNAME, "");
			// Passing the field's current value as the default keeps it unchanged when nothing is
			// stored; the same holds for the color value below.
			prop_string_amPrinterLandscape = global::w.EtcFunction.GetRegistrySetting(ac.pv, clsConstProcessCommon.REG_NAME_LANDSCAPE, prop_string_amPrinterLandscape);
			prop_string_amPapersource = global::w.EtcFunction.GetRegistrySetting(ac.pv, clsConstProcessCommon.REG_NAME_SOURCENAME, "");
			prop_string_amPrinterColor = global::w.EtcFunction.GetRegistrySetting(ac.pv, clsConstProcessCommon.REG_NAME_COLOR, prop_string_amPrinterColor);
			ShowSetting();
			// The notice appears only when a printer name was read, so a first run with nothing
			// saved shows none.
			lbl_msg_prtset_load.Visible = prop_string_amPrinterName != "";
			if (lbl_msg_prtset_load.Visible)
			{
				// Timer1_Tick stops the timer, so it fires only once per load.
				Timer1.Start();
			}
		}

		private void ShowSetting()
		{
			lbl_prt_name.Text = prop_string_amPrinterName;
			lbl_paper_name.Text = prop_string_amPrinterSetting;
			// Only to_mstat shows landscape; any other value, including an empty one, shows
			// portrait.
			lbl_land.Text = prop_string_amPrinterLandscape == clsConstJournal.to_mstat ? "横" : "縦";
		}

		private void DialogPrintSettingPostCard_Shown(object sender, EventArgs e)
		{
			// btn_dummy sits off-screen at (-100,-100), so focus starts on no visible control.
			btn_dummy.Focus();
		}

		// 設定を読み込んだ旨の表示を消す
		private void Timer1_Tick(object sender, EventArgs e)
		{
			Timer1.Stop();
			lbl_msg_prtset_load.Visible = false;
		}

		// プリンタを選ぶ
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				if (prop_string_amPrinterName != "")
				{
					// With no saved name, the dialog opens on its own default printer.
					dialog.PrinterSettings.PrinterName = prop_string_amPrinterName;
				}
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					// Cancelling leaves every field and label as it was.
					return;
				}
				PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				prop_string_amPrinterName = dialog.PrinterSettings.PrinterName;
				prop_string_amPrinterSetting = page.PaperSize.PaperName;
				prop_int32_amPageSize = page.PaperSize.Width;
				// Paper width and height, in hundredths of an inch, go into these two fields as
				// the code names them.
				prop_int32_amHDevMode = page.PaperSize.Height;
				// true maps to to_mstat and false to to_echelon; ShowSetting and the preview treat
				// to_mstat as landscape.
				prop_string_amPrinterLandscape = page.Landscape ? clsConstJournal.to_mstat : clsConstJournal.to_echelon;
				prop_string_amPrinterColor = page.Color ? clsConstJournal.to_mstat : clsConstJournal.to_echelon;
				prop_string_amPapersource = page.PaperSource.SourceName;
			}
			ShowSetting();
		}

		// 設定を保存して呼び出し元の印刷へ進む
		private void subMakeProcessNext()
		{
			SaveRegistryDateTime(ac.pv);
			// Setting DialogResult on a modal form closes it and returns OK to the caller.
			DialogResult = DialogResult.OK;
		}

		// 選んだ用紙と向きでプレビューを出す
		private void subMakeProcessPreview()
		{
			SaveRegistryDateTime(ac.pv);
			PrintDocument document = new PrintDocument();
			document.PrinterSettings.PrinterName = prop_string_amPrinterName;
			document.DefaultPageSettings.Landscape = prop_string_amPrinterLandscape == clsConstJournal.to_mstat;
			document.PrintPage += (s, ev) => ev.Graphics.DrawRectangle(Pens.Gray, ev.MarginBounds);
			Cursor = Cursors.WaitCursor;
			m_frmpreview = new FormPrintPreview(document);
			m_frmpreview.ShowDialog(this);
			// ShowDialog blocks until the preview closes, so the reference is cleared only
			// afterwards.
			m_frmpreview = null;
		}

		private void m_frmpreview_shwon(object sender, EventArgs e)
		{
			Cursor = Cursors.Default;
		}
	}
}
