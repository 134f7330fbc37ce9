/*
 * Holds the spec sheet print setting dialog's constants and registry access, both forwarding to
 * w.ac and w.EtcFunction, together with its event handlers. Each paper type is its own registry
 * section. Picking a type in either of the two mirrored combo boxes therefore reloads the printer
 * and paper saved for that type, but only once the form has been shown. Print and preview both
 * first copy the chosen options into m_printData. Print then saves the printer setting and closes
 * with OK, while preview opens a list or a single preview depending on the item count.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace EvviZo
{
	// The constants, registry reader and types the spec sheet print setting reads (Constants, RegUtil, KarteButton,
	// SpecSheetPrintData), and its handlers up to the print and the preview.
	public partial class FormPrintSettingSpecSheet
	{
		/// <summary>
		/// この画面が読む定数 (テーブル名・接続・用紙・レジストリ名は w.ac のもの)
		/// </summary>
		private static class Constants
		{
			internal static readonly string A4PORT = global::w.ac.A4PORT;
			internal static readonly string B5PORT = global::w.ac.B5PORT;
			internal static readonly string B6LAND = global::w.ac.B6LAND;
			// 用紙ごとの保存先 (用紙の種類の名前をそのまま区分名にする)
			internal static readonly string SECTION_A4PORT = global::w.ac.A4PORT;
			internal static readonly string SECTION_B5PORT = global::w.ac.B5PORT;
			internal static readonly string SECTION_B6LAND = global::w.ac.B6LAND;
			internal static readonly string REG_NAME_PRINTERNAME = global::w.ac.REG_NAME_PRINTERNAME;
			internal static readonly string REG_NAME_PAPERNAME = global::w.ac.REG_NAME_PAPERNAME;
			internal static readonly string REG_NAME_PAPERSIZE = global::w.ac.REG_NAME_PAPERSIZE;
			internal static readonly string REG_NAME_LANDSCAPE = global::w.ac.REG_NAME_LANDSCAPE;
			internal static readonly string REG_NAME_SOURCENAME = global::w.ac.REG_NAME_SOURCENAME;
			internal static readonly string REG_NAME_COLOR = global::w.ac.REG_NAME_COLOR;
			internal static readonly string PATH_RESOURCE_DIR = global::w.ac.PATH_RESOURCE_DIR;
			internal static readonly string TBL_PETDATA = global::w.ac.TBL_PETDATA;
			internal static readonly string TBL_RESERVE = global::w.ac.TBL_RESERVE;
			internal static readonly string TBL_VACCINE = global::w.ac.TBL_VACCINE;
			internal static readonly string TBL_FILARIA = global::w.ac.TBL_FILARIA;
			internal static readonly string TBL_NOMI = global::w.ac.TBL_NOMI;
			internal static readonly string MST_CLINIC = global::w.ac.MST_CLINIC;
			internal static readonly string MST_VET = global::w.ac.MST_VET;
			internal static readonly string MST_STAFF = global::w.ac.MST_STAFF;
			// 三つ目のワクチンの種類 (1, 2 の次)
			internal const int VACCINE_KIND = 3;

			/// <summary>
			/// The getter reads w.ac on every access rather than caching, so a changed connection
			/// string is picked up at once.
			/// </summary>
			internal static string ConnectionString
			{
				get { return global::w.ac.ConnectionString; }
			}

			/// <summary>
			/// This returns ConnectionString1, not the same value as ConnectionString.
			/// </summary>
			internal static string PKarte7MainDB
			{
				get { return global::w.ac.ConnectionString1; }
			}
		}

		private static class RegUtil
		{
			/// <summary>
			/// The section is the paper type name, so each paper type keeps its own printer values.
			/// </summary>
			internal static void WriteRegInfo(string section, string name, string value)
			{
				global::w.EtcFunction.SetRegValue(section, name, value);
			}

			internal static string ReadRegInfo(string section, string name, string defaultValue)
			{
				return global::w.EtcFunction.GetRegValue(section, name, defaultValue);
			}
		}

		/// <summary>
		/// 明細書を出すカルテのボタン (カルテ番号を持つ)
		/// </summary>
		internal class KarteButton : Button
		{
			/// <summary>
			/// KarteNo starts as an empty string, not null.
			/// </summary>
			internal string KarteNo = "";
		}

		/// <summary>
		/// 明細書の印刷内容 (印刷設定画面で選んだもの)
		/// </summary>
		internal class SpecSheetPrintData
		{
			internal string SheetType = "";
			internal bool PrintComment;
			internal string Comment = "";
			internal bool PrintNextDate;
			internal string NextDate = "";
			internal string NextTime = "";
			internal string NextReason = "";
		}

		/// <summary>
		/// Maps index 1 to B5PORT and 2 to B6LAND. Any other index, including -1 when nothing is
		/// selected, gives A4PORT. The order matches the array filled in the load handler.
		/// </summary>
		private string SelectedSheetType
		{
			get
			{
				switch (cbbx_sheettype.SelectedIndex)
				{
					case 1:
						return Constants.B5PORT;
					case 2:
						return Constants.B6LAND;
					default:
						return Constants.A4PORT;
				}
			}
		}

		/// <summary>
		/// 用紙の種類を並べ、保存済み (無ければ既定) のプリンタと用紙を表示する
		/// </summary>
		private void FormPrintSetting_Load(object sender, EventArgs e)
		{
			// The same array fills both combo boxes so their indexes line up, which the two
			// mirroring handlers depend on.
			object[] sheetTypes = new object[] { Constants.A4PORT, Constants.B5PORT, Constants.B6LAND };
			cbbx_sheettype.Items.Clear();
			cbbx_sheettype.Items.AddRange(sheetTypes);
			cbbx_sheettype_disp.Items.Clear();
			cbbx_sheettype_disp.Items.AddRange(sheetTypes);
			cbbx_comment_title.Items.Clear();
			cbbx_comment_title.Items.AddRange(GetStaffNames());
			rbtn_nextdate_near.Checked = true;
			// Called directly so pnl_nextdate.Enabled matches the checkbox's starting state
			// without waiting for a change event.
			cbx_print_nextdate_CheckedChanged(sender, e);
			btn_cashier_default.Paint += new PaintEventHandler(BtnCashierDefaultPaint);
			pnl_nextdate_near.Visible = true;
			// Shown only when there is more than one spec item; with null or a single item it
			// stays hidden.
			gbx_multi.Visible = m_specItems != null && m_specItems.Count > 1;
			// m_initialized is still false here, so the change handler loads nothing. The explicit
			// call below loads the setting once.
			cbbx_sheettype.SelectedIndex = 0;
			LoadPrinterSetting();
		}

		private void LoadPrinterSetting()
		{
			string section = SelectedSheetType;
			// With nothing saved, the fallback is the system default printer that a new
			// PrinterSettings reports.
			m_printerName = RegUtil.ReadRegInfo(section, Constants.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			lbl_prt_name.Text = m_printerName;
			SetDefaultPaper(m_printerName, section);
			// m_paperName as left by SetDefaultPaper becomes the fallback when this section has no
			// saved paper name.
			m_paperName = RegUtil.ReadRegInfo(section, Constants.REG_NAME_PAPERNAME, m_paperName);
			lbl_paper_name.Text = m_paperName;
		}

		private void form_Shown(object sender, EventArgs e)
		{
			// From here on, a change of sheet type reloads that type's saved printer and paper.
			m_initialized = true;
			btn_dummy.Focus();
		}

		private void cbbx_sheettype_SelectedIndexChanged(object sender, EventArgs e)
		{
			// This guard ends the mutual updates. For example, picking index 2 in the display box
			// sets this box to 2, and this handler then finds the display box already at 2 and
			// skips it.
			if (cbbx_sheettype_disp.SelectedIndex != cbbx_sheettype.SelectedIndex)
			{
				cbbx_sheettype_disp.SelectedIndex = cbbx_sheettype.SelectedIndex;
			}
			if (m_initialized)
			{
				LoadPrinterSetting();
			}
		}

		private void cbbx_sheettype_disp_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (cbbx_sheettype.SelectedIndex != cbbx_sheettype_disp.SelectedIndex)
			{
				cbbx_sheettype.SelectedIndex = cbbx_sheettype_disp.SelectedIndex;
			}
		}

		private void cbbx_comment_title_SelectedIndexChanged(object sender, EventArgs e)
		{
		}

		private void cbx_print_nextdate_CheckedChanged(object sender, EventArgs e)
		{
			pnl_nextdate.Enabled = cbx_print_nextdate.Checked;
		}

		private void rbtn_nextdate_input_CheckedChanged(object sender, EventArgs e)
		{
			pnl_nextdate_input.Enabled = rbtn_nextdate_input.Checked;
		}

		private void rbtn_nextdate_near_CheckedChanged(object sender, EventArgs e)
		{
			pnl_nextdate_near.Enabled = rbtn_nextdate_near.Checked;
		}

		// エンターで次の項目へ
		private void MoveNextOnEnter(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				this.SelectNextControl((Control)sender, true, true, true, true);
			}
		}

		private void tbx_nextdate_KeyPress(object sender, KeyPressEventArgs e)
		{
			MoveNextOnEnter(sender, e);
		}

		private void cbbx_nextdate_reason_KeyPress(object sender, KeyPressEventArgs e)
		{
			MoveNextOnEnter(sender, e);
		}

		private void cbx_add_rsrv_KeyPress(object sender, KeyPressEventArgs e)
		{
			MoveNextOnEnter(sender, e);
		}

		private void c1tbx_time_KeyPress(object sender, KeyPressEventArgs e)
		{
			MoveNextOnEnter(sender, e);
		}

		private void c1tbx_time_Enter(object sender, EventArgs e)
		{
			c1tbx_time.SelectAll();
		}

		// 時刻として読めないときは空にする
		private void c1tbx_time_Leave(object sender, EventArgs e)
		{
			// Empty text is kept. Text that IsDate cannot read, such as "25:99", is cleared.
			if (c1tbx_time.Text != "" && !Information.IsDate(c1tbx_time.Text))
			{
				c1tbx_time.Text = "";
			}
		}

		private void btn_nextvisit_calendar_Click(object sender, EventArgs e)
		{
			TextBox tbx = tbx_nextdate;
			// The calendar opens at the button's bottom-left corner in screen coordinates and
			// writes the picked date back through the ref text box.
			FormCalendar frm = new FormCalendar(btn_nextvisit_calendar.PointToScreen(new Point(0, btn_nextvisit_calendar.Height)), ref tbx);
			frm.ShowDialog(this);
		}

		// プリンタを選び直す
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				// Preselects the printer currently in use so that cancelling keeps it.
				dialog.PrinterSettings.PrinterName = m_printerName;
				if (dialog.ShowDialog(this) == DialogResult.OK)
				{
					m_printerName = dialog.PrinterSettings.PrinterName;
					lbl_prt_name.Text = m_printerName;
					// A new printer resets the paper for the current sheet type. Nothing is
					// written to the registry until save or print.
					SetDefaultPaper(m_printerName, SelectedSheetType);
				}
			}
		}

		private void btn_save_Click(object sender, EventArgs e)
		{
			SavePrinterSetting(SelectedSheetType);
		}

		// 担当者の欄を既定 (一覧の先頭の医院名) に戻す
		private void BtnCashierDefaultClick(object sender, EventArgs e)
		{
			// The list can be empty, and setting index 0 on an empty list would throw.
			if (cbbx_comment_title.Items.Count > 0)
			{
				cbbx_comment_title.SelectedIndex = 0;
			}
		}

		private void StorePrintData()
		{
			m_printData.PrintComment = cbx_print_comment.Checked;
			m_printData.Comment = tbx_comment.Text;
			m_printData.PrintNextDate = cbx_print_nextdate.Checked;
			// In input mode the editable fields are read; otherwise the next date, time and reason
			// come from the labels.
			m_printData.NextDate = rbtn_nextdate_input.Checked ? tbx_nextdate.Text : lbl_nextdate.Text;
			m_printData.NextTime = rbtn_nextdate_input.Checked ? c1tbx_time.Text : lbl_next_time.Text;
			m_printData.NextReason = rbtn_nextdate_input.Checked ? cbbx_nextdate_reason.Text : lbl_nextdate_reason.Text;
			m_printData.SheetType = SelectedSheetType;
		}

		private void btn_print_Click(object sender, EventArgs e)
		{
			StorePrintData();
			// Saving on print keeps this sheet type's printer and paper for the next time the
			// dialog opens.
			SavePrinterSetting(SelectedSheetType);
			m_result = true;
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btn_preview_Click(object sender, EventArgs e)
		{
			StorePrintData();
			// More than one spec item goes to the list preview; otherwise a single preview opens.
			if (m_specItems != null && m_specItems.Count > 1)
			{
				OnPreviewList();
			}
			else
			{
				ShowPreview();
			}
		}

		/// <summary>
		/// 選んだプリンタと用紙で印刷プレビューを開く
		/// </summary>
		internal void ShowPreview()
		{
			PrintDocument document = new PrintDocument();
			document.PrinterSettings.PrinterName = m_printerName;
			// m_frmpreview refers to the preview only while its modal dialog is open and is
			// cleared once it closes.
			m_frmpreview = new FormPrintPreview(document);
			m_frmpreview.ShowDialog(this);
			m_frmpreview = null;
		}

		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			// Forwards the preview form's Shown event to RaiseShownPreview1.
			RaiseShownPreview1(sender, e);
		}
	}
}
