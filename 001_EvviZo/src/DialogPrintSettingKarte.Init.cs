/*
 * Lays out the karte print dialog and handles its format and printer choice. Load fills
 * cbbx_format with two format constants and selects the first; the selection change reads that
 * format's saved printer fields from the registry under the format text, and btn_prt_setting_Click
 * writes edited fields back under the same key, so each format keeps its own printer. The prt_
 * fields are shared between these handlers and ShowPrinterParam.
 */
using System.Collections.Generic;
using System.Data;
using System;
using System.Windows.Forms;
using System.Diagnostics;
using System.Drawing.Printing;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace EvviZo
{
	public partial class DialogPrintSettingKarte
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.cbbx_format = new System.Windows.Forms.ComboBox();
			this.btn_prt_setting = new System.Windows.Forms.Button();
			this.btn_preview = new System.Windows.Forms.Button();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_next = new System.Windows.Forms.Button();
			this.Timer1 = new System.Windows.Forms.Timer(this.components);
			this.pnl_karte = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.pnl_print = new System.Windows.Forms.Panel();
			this.gbx_msg = new System.Windows.Forms.GroupBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.gbx_prt_setting = new System.Windows.Forms.GroupBox();
			this.lbl_land = new System.Windows.Forms.Label();
			this.lbl_paper_name = new System.Windows.Forms.Label();
			this.lbl_prt_name = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.lbl_msg_prtset_load = new System.Windows.Forms.Label();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_dummy = new System.Windows.Forms.Button();
			this.pnl_karte.SuspendLayout();
			this.pnl_print.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.SuspendLayout();
			//
			// cbbx_format
			//
			this.cbbx_format.Location = new System.Drawing.Point(12, 12);
			this.cbbx_format.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbbx_format.Name = "cbbx_format";
			this.cbbx_format.Size = new System.Drawing.Size(160, 23);
			this.cbbx_format.TabIndex = 0;
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 1;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(178, 12);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 2;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(272, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 3;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_next
			//
			this.btn_next.Location = new System.Drawing.Point(366, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new System.Drawing.Size(88, 28);
			this.btn_next.TabIndex = 4;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			//
			// pnl_karte
			//
			this.pnl_karte.Location = new System.Drawing.Point(460, 12);
			this.pnl_karte.Name = "pnl_karte";
			this.pnl_karte.Size = new System.Drawing.Size(200, 120);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(666, 12);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_print
			//
			this.pnl_print.Location = new System.Drawing.Point(12, 138);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new System.Drawing.Point(218, 138);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new System.Drawing.Size(372, 44);
			this.gbx_msg.TabStop = false;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(6, 18);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_prt_setting
			//
			this.gbx_prt_setting.Location = new System.Drawing.Point(12, 264);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new System.Drawing.Size(372, 52);
			this.gbx_prt_setting.TabStop = false;
			//
			// lbl_land
			//
			this.lbl_land.Location = new System.Drawing.Point(390, 264);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new System.Drawing.Point(496, 264);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new System.Drawing.Point(602, 264);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(12, 322);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(118, 322);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(224, 322);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new System.Drawing.Point(110, 18);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(330, 322);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_dummy
			//
			this.btn_dummy.Location = new System.Drawing.Point(536, 322);
			this.btn_dummy.Name = "btn_dummy";
			this.btn_dummy.Size = new System.Drawing.Size(88, 28);
			this.btn_dummy.TabIndex = 19;
			this.btn_dummy.UseVisualStyleBackColor = true;
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.gbx_msg.Controls.Add(this.lbl_msg_prtset_load);
			//
			// DialogPrintSettingKarte
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 454);
			this.Controls.Add(this.btn_dummy);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.lbl_prt_name);
			this.Controls.Add(this.lbl_paper_name);
			this.Controls.Add(this.lbl_land);
			this.Controls.Add(this.gbx_prt_setting);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.pnl_print);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.pnl_karte);
			this.Controls.Add(this.btn_next);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.cbbx_format);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPrintSettingKarte";
			this.pnl_karte.ResumeLayout(false);
			this.pnl_print.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// プリンタを選び直し、その用紙・向き・トレイ・カラーを選んだ様式の設定として保存する
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				// An empty name leaves the dialog on its own default printer.
				if (prt_printername != "")
				{
					dialog.PrinterSettings.PrinterName = prt_printername;
				}
				// Cancelling returns before any field changes, so nothing is shown or saved.
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				prt_printername = dialog.PrinterSettings.PrinterName;
				prt_papername = page.PaperSize.PaperName;
				// Stored as one of two constants; abpn is the value meaning true here.
				prt_landscape = page.Landscape ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				prt_color = page.Color ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				prt_sourcename = page.PaperSource.SourceName;
			}
			ShowPrinterParam();
			SaveRegPrinterParam(cbbx_format.Text);
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
		}

		// 様式 (A4 縦、B5 縦) を並べ、先頭の様式の保存済みのプリンタ設定を読む
		private void DialogPrintSettingKarte_Load(object sender, EventArgs e)
		{
			lbl_msg.Visible = false;
			cbbx_format.Items.Clear();
			cbbx_format.Items.AddRange(new object[] { global::w.ac.A4PORT, global::w.ac.B5PORT });
			// Setting SelectedIndex to 0 raises SelectedIndexChanged, which performs the registry
			// read.
			cbbx_format.SelectedIndex = 0;
		}

		private void DialogPrintSettingKarte_Shown(object sender, EventArgs e)
		{
			btn_dummy.Focus();
		}

		// プレビューが出たら待ちの表示を消す
		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		// 様式を選んだらその様式の保存済みのプリンタ設定 (SaveRegPrinterParam が書いたもの) を読む。無ければ既定のプリンタ
		private void cbbx_format_SelectedIndexChanged(object sender, EventArgs e)
		{
			string key = cbbx_format.Text;
			prt_printername = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			prt_papername = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PAPERNAME, prt_papername);
			// Both split parts must exist and be numeric, otherwise prt_X and prt_Y keep their
			// current values.
			string[] margin = Strings.Split(global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.wO, ""), (string)global::g.kk.zae(), -1, CompareMethod.Binary);
			if (margin.Length >= 2 && Versioned.IsNumeric(margin[0]) && Versioned.IsNumeric(margin[1]))
			{
				prt_X = Conversions.ToInteger(margin[0]);
				prt_Y = Conversions.ToInteger(margin[1]);
			}
			prt_landscape = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_LANDSCAPE, prt_landscape);
			prt_sourcename = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_SOURCENAME, prt_sourcename);
			prt_color = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_COLOR, prt_color);
			ShowPrinterParam();
		}

		private void ShowPrinterParam()
		{
			// Only printer and paper names are shown; lbl_land is not updated here.
			lbl_prt_name.Text = prt_printername;
			lbl_paper_name.Text = prt_papername;
		}

		/// <summary>
		/// The margins of the report's layout (twips), in millimetres, corrected to the printer's area.
		/// </summary>
		private System.Drawing.Printing.Margins m_PrinterMarginCorrectCalc(System.Drawing.Printing.PrintDocument print_document, C1.C1Report.C1Report report)
		{
			// Layout margins are in twips; dividing by 56.7 twips per millimetre turns 567 into 10
			// mm. The right margin is not passed.
			return m_PrinterMarginCorrectCalc(print_document, report.Layout.MarginLeft / 56.7, report.Layout.MarginTop / 56.7, report.Layout.MarginBottom / 56.7);
		}

		private void PreviewKarte()
		{
		}

		private void PrintKarte()
		{
		}
	}
}
