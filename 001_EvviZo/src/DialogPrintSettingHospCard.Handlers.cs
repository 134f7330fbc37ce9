/*
 * Loads the hospital card dialog's printer choice from the registry, shows it, lets the user
 * replace it through a print dialog, and opens a report preview. The printer fields are shared:
 * LoadPrintSetting and btn_prt_setting_Click fill them, and SaveSetting and ShowPrintSetting read
 * them, with loading and saving both going through the same page-count key. ShowPreview resets
 * dotCount and starts Timer1, whose ticks animate lbl_msg until the preview appears or closes.
 */
using C1.C1Report;
using g;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.IO;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogPrintSettingHospCard
	{
		// 待ち表示の点の数
		private int dotCount;

		// 面数で保存先が変わる (1 面と 2 面)
		private string SettingKey
		{
			// Only a count of exactly 1 selects wm; any other value, including 0, selects wP.
			get { return (this.lNumberPages != 1) ? global::w.ac.wP : global::w.ac.wm; }
		}

		/// <summary>
		/// 保存済みのプリンタ設定を読む。プリンタが無ければ既定のプリンタ。
		/// </summary>
		private void LoadPrintSetting()
		{
			string key = this.SettingKey;
			this.prtName = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			this.paperName = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_PAPERNAME, this.paperName);
			// The offset is one stored string split in two; unless both parts exist and are
			// numeric, such as 3 and 5, the current offsets stay.
			string[] offset = Strings.Split(global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.wO, ""), (string)kk.zae(), -1, CompareMethod.Binary);
			if (offset.Length >= 2 && Versioned.IsNumeric(offset[0]) && Versioned.IsNumeric(offset[1]))
			{
				this.offsetX = Conversions.ToInteger(offset[0]);
				this.offsetY = Conversions.ToInteger(offset[1]);
			}
			this.landscape = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_LANDSCAPE, this.landscape);
			this.sourceName = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_SOURCENAME, this.sourceName);
			this.color = global::w.EtcFunction.GetRegistrySetting(key, global::w.ac.REG_NAME_COLOR, this.color);
			this.ShowPrintSetting();
		}

		private void ShowPrintSetting()
		{
			this.lbl_prt_name.Text = this.prtName;
			this.lbl_paper_name.Text = this.paperName;
			// Any landscape value other than the abpn constant, empty included, shows the second
			// caption.
			this.lbl_land.Text = (Operators.CompareString(this.landscape, (string)kk.abpn(), false) == 0) ? (string)kk.agup() : (string)kk.aguo();
		}

		private void DialogPrintSettingHospCard_Shown(object sender, EventArgs e)
		{
			this.btn_dummy.Focus();
		}

		// プリンタを選び直して保存する
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				dialog.PrinterSettings.PrinterName = this.prtName;
				if (dialog.ShowDialog(this) == DialogResult.OK)
				{
					this.prtName = dialog.PrinterSettings.PrinterName;
					// Orientation and color keep their earlier values; only printer, paper and
					// tray change before saving.
					this.paperName = dialog.PrinterSettings.DefaultPageSettings.PaperSize.PaperName;
					this.sourceName = dialog.PrinterSettings.DefaultPageSettings.PaperSource.SourceName;
					this.SaveSetting(this.SettingKey);
					this.ShowPrintSetting();
				}
			}
		}

		// 待ち表示: 基の文字に点を 1〜3 個付けて繰り返す
		private void Timer1_Tick(object sender, EventArgs e)
		{
			// Traced from ShowPreview's reset, ticks show 0, 1, 2, 3 dots, then wrap to 1 dot; the
			// label becomes visible from the third tick.
			if (this.dotCount > 1)
			{
				this.lbl_msg.Visible = true;
			}
			if (this.dotCount >= 4)
			{
				this.dotCount = 1;
			}
			string text = (string)kk.agum();
			for (int i = 0; i <= this.dotCount - 1; i++)
			{
				text += (string)kk.aavz();
			}
			this.dotCount = this.dotCount + 1;
			this.lbl_msg.Text = text;
			// Update repaints the label at once instead of waiting for the next paint message.
			this.lbl_msg.Update();
		}

		/// <summary>
		/// 診察券の帳票を読み、印刷プレビューを開く
		/// </summary>
		private void ShowPreview()
		{
			string path = Path.GetFullPath(global::w.ac.PATH_RESOURCE_DIR + (string)kk.alkb());
			if (!File.Exists(path))
			{
				MessageBox.Show((string)kk.aemc() + path + (string)kk.aemd(), (string)kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			this.Cursor = Cursors.WaitCursor;
			this.dotCount = 0;
			this.Timer1.Start();
			C1Report report = this.LoadReport(path);
			if (report != null)
			{
				this.m_frmpreview = new FormPrintPreview(new List<C1Report> { report });
				this.m_frmpreview.ShowDialog(this);
				this.m_frmpreview = null;
			}
			this.Timer1.Stop();
			this.lbl_msg.Visible = false;
			this.Cursor = Cursors.Default;
		}

		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			this.Timer1.Stop();
			this.lbl_msg.Visible = false;
			this.Cursor = Cursors.Default;
		}
	}
}
