/*
 * Prints the rows in m_sel_rows, then an optional titled comment and caution text, and keeps a
 * printer setup for each of three sheet types in the registry. Selecting a type (Nu) loads that
 * type's setup into the m_ fields, and the printer dialog handler (el) overwrites those fields and
 * saves them; both use the registry target from GetSheetRegTarget. Preview and print each build a
 * fresh document through MakeKarteDocument. Printing also saves the setup, sets margins and
 * copies, and closes the form with OK.
 */
using System.Collections.Generic;
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;
using C1.C1Excel;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Threading;
using Microsoft.Win32;
using C1.Win.C1Chart;
using System.Diagnostics;

namespace EvviZo
{
	public partial class FormPrintSettingEkarte
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Panel2 = new System.Windows.Forms.Panel();
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_print = new System.Windows.Forms.Button();
			this.btn_preview = new System.Windows.Forms.Button();
			this.pnl_print = new System.Windows.Forms.Panel();
			this.gbx_msg = new System.Windows.Forms.GroupBox();
			this.lbl_msg = new System.Windows.Forms.Label();
			this.gbx_prt_setting = new System.Windows.Forms.GroupBox();
			this.lbl_land = new System.Windows.Forms.Label();
			this.btn_prt_setting = new System.Windows.Forms.Button();
			this.lbl_paper_name = new System.Windows.Forms.Label();
			this.lbl_prt_name = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.lbl_msg_prtset_load = new System.Windows.Forms.Label();
			this.cbx_print_dupe = new System.Windows.Forms.CheckBox();
			this.gbx_comment = new System.Windows.Forms.GroupBox();
			this.tbx_comment = new System.Windows.Forms.TextBox();
			this.cbx_print_comment = new System.Windows.Forms.CheckBox();
			this.cbbx_comment_title = new System.Windows.Forms.ComboBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.cbbx_sheettype = new System.Windows.Forms.ComboBox();
			this.GroupBox1 = new System.Windows.Forms.GroupBox();
			this.tbx_print_ps_caution = new System.Windows.Forms.TextBox();
			this.cbx_print_ps_caution = new System.Windows.Forms.CheckBox();
			this.ComboBox1 = new System.Windows.Forms.ComboBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.m_timer = new System.Windows.Forms.Timer(this.components);
			this.Panel1.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.pnl_print.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.gbx_comment.SuspendLayout();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new System.Drawing.Point(12, 12);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(200, 120);
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(218, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(424, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_print
			//
			this.btn_print.Location = new System.Drawing.Point(6, 18);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new System.Drawing.Size(88, 28);
			this.btn_print.TabIndex = 3;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(518, 12);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 4;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// pnl_print
			//
			this.pnl_print.Location = new System.Drawing.Point(12, 138);
			this.pnl_print.Name = "pnl_print";
			this.pnl_print.Size = new System.Drawing.Size(372, 79);
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new System.Drawing.Point(390, 138);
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
			this.gbx_prt_setting.Location = new System.Drawing.Point(12, 223);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new System.Drawing.Size(372, 52);
			this.gbx_prt_setting.TabStop = false;
			//
			// lbl_land
			//
			this.lbl_land.Location = new System.Drawing.Point(390, 223);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new System.Drawing.Size(100, 20);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 10;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new System.Drawing.Point(496, 223);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new System.Drawing.Point(602, 223);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(12, 281);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(118, 281);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(224, 281);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new System.Drawing.Point(110, 18);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_print_dupe
			//
			this.cbx_print_dupe.Location = new System.Drawing.Point(98, 18);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe.TabIndex = 17;
			this.cbx_print_dupe.UseVisualStyleBackColor = true;
			//
			// gbx_comment
			//
			this.gbx_comment.Location = new System.Drawing.Point(330, 281);
			this.gbx_comment.Name = "gbx_comment";
			this.gbx_comment.Size = new System.Drawing.Size(372, 47);
			this.gbx_comment.TabStop = false;
			//
			// tbx_comment
			//
			this.tbx_comment.Location = new System.Drawing.Point(6, 18);
			this.tbx_comment.Name = "tbx_comment";
			this.tbx_comment.Size = new System.Drawing.Size(160, 23);
			this.tbx_comment.TabIndex = 19;
			//
			// cbx_print_comment
			//
			this.cbx_print_comment.Location = new System.Drawing.Point(222, 18);
			this.cbx_print_comment.Name = "cbx_print_comment";
			this.cbx_print_comment.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_comment.TabIndex = 20;
			this.cbx_print_comment.UseVisualStyleBackColor = true;
			//
			// cbbx_comment_title
			//
			this.cbbx_comment_title.Location = new System.Drawing.Point(170, 18);
			this.cbbx_comment_title.Name = "cbbx_comment_title";
			this.cbbx_comment_title.Size = new System.Drawing.Size(160, 23);
			this.cbbx_comment_title.TabIndex = 21;
			//
			// Label4
			//
			this.Label4.Location = new System.Drawing.Point(12, 334);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(100, 20);
			//
			// cbbx_sheettype
			//
			this.cbbx_sheettype.Location = new System.Drawing.Point(118, 334);
			this.cbbx_sheettype.Name = "cbbx_sheettype";
			this.cbbx_sheettype.Size = new System.Drawing.Size(160, 23);
			this.cbbx_sheettype.TabIndex = 23;
			//
			// GroupBox1
			//
			this.GroupBox1.Location = new System.Drawing.Point(284, 334);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new System.Drawing.Size(200, 120);
			this.GroupBox1.TabStop = false;
			//
			// tbx_print_ps_caution
			//
			this.tbx_print_ps_caution.Location = new System.Drawing.Point(6, 50);
			this.tbx_print_ps_caution.Name = "tbx_print_ps_caution";
			this.tbx_print_ps_caution.Size = new System.Drawing.Size(160, 23);
			this.tbx_print_ps_caution.TabIndex = 25;
			//
			// cbx_print_ps_caution
			//
			this.cbx_print_ps_caution.Location = new System.Drawing.Point(170, 50);
			this.cbx_print_ps_caution.Name = "cbx_print_ps_caution";
			this.cbx_print_ps_caution.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_ps_caution.TabIndex = 26;
			this.cbx_print_ps_caution.UseVisualStyleBackColor = true;
			//
			// ComboBox1
			//
			this.ComboBox1.Location = new System.Drawing.Point(490, 334);
			this.ComboBox1.Name = "ComboBox1";
			this.ComboBox1.Size = new System.Drawing.Size(160, 23);
			this.ComboBox1.TabIndex = 27;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(656, 334);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// Label2
			//
			this.Label2.Location = new System.Drawing.Point(12, 460);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(100, 20);
			this.pnl_print.Controls.Add(this.btn_print);
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.gbx_msg.Controls.Add(this.lbl_msg_prtset_load);
			this.pnl_print.Controls.Add(this.cbx_print_dupe);
			this.gbx_comment.Controls.Add(this.tbx_comment);
			this.pnl_print.Controls.Add(this.cbx_print_comment);
			this.gbx_comment.Controls.Add(this.cbbx_comment_title);
			this.pnl_print.Controls.Add(this.tbx_print_ps_caution);
			this.pnl_print.Controls.Add(this.cbx_print_ps_caution);
			//
			// FormPrintSettingEkarte
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 492);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.ComboBox1);
			this.Controls.Add(this.GroupBox1);
			this.Controls.Add(this.cbbx_sheettype);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.gbx_comment);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.lbl_prt_name);
			this.Controls.Add(this.lbl_paper_name);
			this.Controls.Add(this.lbl_land);
			this.Controls.Add(this.gbx_prt_setting);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.pnl_print);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "FormPrintSettingEkarte";
			this.Panel1.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.pnl_print.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.gbx_comment.ResumeLayout(false);
			this.GroupBox1.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 印刷: 設定を保存し、選んだ用紙の余白で印刷する (控えも印刷するなら二部)
		private void ei(object sender, EventArgs e)
		{
			// The setup is saved before printing, under the sheet type selected now, so the next
			// load for that type gets this setup back.
			SaveRegistryValues(GetSheetRegTarget());
			PrintDocument document = MakeKarteDocument();
			document.PrinterSettings.PrinterName = m_printer_name;
			// The page is landscape only when m_landscape exactly equals the marker g.kk.abpn()
			// returns, which is the value el stores for a landscape page.
			document.DefaultPageSettings.Landscape = Operators.CompareString(m_landscape, (string)g.kk.abpn(), false) == 0;
			// 用紙の幅 (twips) いっぱいを中央に、上下 10 mm
			double width = document.DefaultPageSettings.PaperSize.Width * 0.254d * 56.7d;
			document.DefaultPageSettings.Margins = GetPrintMargins(GetSheetRegTarget(), document, width, 10d, 10d);
			document.PrinterSettings.Copies = (short)(cbx_print_dupe.Checked ? 2 : 1);
			document.Print();
			DialogResult = System.Windows.Forms.DialogResult.OK;
			Close();
		}

		// プレビューが出たら待ちの表示を消す
		private void em(object sender, EventArgs e)
		{
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		// プレビュー: 選んだプリンタと向きで、印刷する内容を見せる
		private void eu(object sender, EventArgs e)
		{
			PrintDocument document = MakeKarteDocument();
			document.PrinterSettings.PrinterName = m_printer_name;
			document.DefaultPageSettings.Landscape = Operators.CompareString(m_landscape, (string)g.kk.abpn(), false) == 0;
			Cursor = Cursors.WaitCursor;
			m_frmpreview = new FormPrintPreview(document);
			m_frmpreview.ShowDialog(this);
			// The field is cleared once the modal preview returns, so it is non-null only while a
			// preview is open.
			m_frmpreview = null;
			Cursor = Cursors.Default;
		}

		// プリンタを選び直し、その用紙・向き・トレイ・カラーを選んだ用紙の種類の設定として保存する
		private void el(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				if (m_printer_name != "")
				{
					dialog.PrinterSettings.PrinterName = m_printer_name;
				}
				// Cancelling leaves every m_ field unchanged and saves nothing.
				if (dialog.ShowDialog(this) != System.Windows.Forms.DialogResult.OK)
				{
					return;
				}
				PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				m_printer_name = dialog.PrinterSettings.PrinterName;
				m_paper_name = page.PaperSize.PaperName;
				m_paper_size_x = page.PaperSize.Width;
				m_paper_size_y = page.PaperSize.Height;
				m_landscape = page.Landscape ? (string)g.kk.abpn() : (string)g.kk.agun();
				m_color = page.Color ? (string)g.kk.abpn() : (string)g.kk.agun();
				m_source_name = page.PaperSource.SourceName;
			}
			ShowPrintSetting();
			// The new setup is saved under the sheet type selected now; the other types keep their
			// own entries.
			SaveRegistryValues(GetSheetRegTarget());
		}

		// コメントを印刷するときだけ、コメントとその見出しを入力できる
		private void Nl(object sender, EventArgs e)
		{
			tbx_comment.Enabled = cbx_print_comment.Checked;
			cbbx_comment_title.Enabled = cbx_print_comment.Checked;
		}

		// 用紙の種類を選んだら、その保存済みのプリンタ設定を読む。無ければ既定のプリンタ
		private void Nu(object sender, EventArgs e)
		{
			string target = GetSheetRegTarget();
			// With no saved printer, this falls back to the system default printer's name; each
			// later read falls back to its field's current value.
			m_printer_name = ReadRegistryValues(target, global::w.ac.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			m_paper_name = ReadRegistryValues(target, global::w.ac.REG_NAME_PAPERNAME, m_paper_name);
			// The size is stored as one value of two parts. Parts "827" and "1169" set the fields
			// to 827 and 1169, while a missing, one-part or non-numeric value keeps the previous
			// size.
			string[] size = Strings.Split(ReadRegistryValues(target, global::w.ac.wO, ""), (string)g.kk.zae(), -1, CompareMethod.Binary);
			if (size.Length >= 2 && Versioned.IsNumeric(size[0]) && Versioned.IsNumeric(size[1]))
			{
				m_paper_size_x = Conversions.ToInteger(size[0]);
				m_paper_size_y = Conversions.ToInteger(size[1]);
			}
			m_landscape = ReadRegistryValues(target, global::w.ac.REG_NAME_LANDSCAPE, m_landscape);
			m_source_name = ReadRegistryValues(target, global::w.ac.REG_NAME_SOURCENAME, m_source_name);
			m_color = ReadRegistryValues(target, global::w.ac.REG_NAME_COLOR, m_color);
			ShowPrintSetting();
		}

		// 処方の注意を印刷するときだけ、その文を入力できる
		private void Nm(object sender, EventArgs e)
		{
			tbx_print_ps_caution.Enabled = cbx_print_ps_caution.Checked;
		}

		// コメントと処方の注意は印刷しないところから。見出しは院長と獣医師、用紙の種類は先頭を選ぶ
		private void N4(object sender, EventArgs e)
		{
			lbl_msg.Visible = false;
			Nl(sender, e);
			Nm(sender, e);
			cbbx_comment_title.Items.Clear();
			cbbx_comment_title.Items.Add(global::w.ClinicSettings.GetDirector());
			cbbx_comment_title.Items.AddRange(global::w.ClinicSettings.GetVeterinarys());
			cbbx_sheettype.Items.Clear();
			// The item order must match GetSheetRegTarget's indices 0, 1 and 2.
			cbbx_sheettype.Items.AddRange(new object[] { global::w.ac.oj, m_sheet_target2, m_sheet_target3 });
			cbbx_sheettype.SelectedIndex = 0;
		}

		private void Ni(object sender, EventArgs e)
		{
			btn_print.Focus();
		}

		private void ShowPrintSetting()
		{
			lbl_prt_name.Text = m_printer_name;
			lbl_paper_name.Text = m_paper_name;
			lbl_land.Text = Operators.CompareString(m_landscape, (string)g.kk.abpn(), false) == 0 ? (string)g.kk.agup() : (string)g.kk.aguo();
		}

		/// <summary>
		/// 印刷する行: 選んだカルテの行ごとにその値、コメントを印刷するなら見出しとコメント、処方の注意を印刷するならその文。
		/// </summary>
		internal List<string> KarteLines()
		{
			List<string> lines = new List<string>();
			// A null selection gives no row lines, but the comment and caution parts still follow.
			foreach (DataRow row in m_sel_rows ?? new DataRow[0])
			{
				List<string> values = new List<string>();
				foreach (object value in row.ItemArray)
				{
					// Byte arrays and database nulls are dropped like empty strings, so a row
					// ("A", DBNull, 3) gives "A  3".
					string text = value is byte[] || Information.IsDBNull(value) ? "" : Conversions.ToString(value);
					if (text != "")
					{
						values.Add(text);
					}
				}
				lines.Add(string.Join("  ", values.ToArray()));
			}
			if (cbx_print_comment.Checked)
			{
				// The title line is added even when it is empty, and each line of the comment box
				// prints as its own line.
				lines.Add(cbbx_comment_title.Text);
				lines.AddRange(tbx_comment.Lines);
			}
			if (cbx_print_ps_caution.Checked)
			{
				lines.AddRange(tbx_print_ps_caution.Lines);
			}
			return lines;
		}

		// 印刷する行を用紙の余白の内側に上から並べる文書 (入りきらなければ次のページ)
		private PrintDocument MakeKarteDocument()
		{
			List<string> lines = KarteLines();
			int next = 0;
			PrintDocument document = new PrintDocument();
			// Resetting here makes a second rendering of the same document start from the first
			// line again.
			document.BeginPrint += (s, ev) => next = 0;
			document.PrintPage += (s, ev) =>
			{
				using (Font font = new Font(Font.FontFamily, 10f))
				{
					float y = ev.MarginBounds.Top;
					float height = font.GetHeight(ev.Graphics);
					// A line is drawn only if it fits wholly above the bottom margin; with room
					// for 10 lines, 25 lines print as 10, 10 and 5.
					while (next < lines.Count && y + height <= ev.MarginBounds.Bottom)
					{
						ev.Graphics.DrawString(lines[next], font, Brushes.Black, ev.MarginBounds.Left, y);
						y += height;
						next++;
					}
				}
				ev.HasMorePages = next < lines.Count;
			};
			return document;
		}

		// Builds the controls (the constructor's call).
		private void xbx()
		{
			InitializeComponent();
		}

		/// <summary>
		/// The registry target of the sheet type chosen in cbbx_sheettype: the first, second or third sheet.
		/// </summary>
		private string GetSheetRegTarget()
		{
			switch (cbbx_sheettype.SelectedIndex)
			{
				case 1:
					return m_sheet_target2;
				case 2:
					return m_sheet_target3;
				// Index 0, and also -1 (nothing selected), fall to this default target.
				default:
					return global::w.ac.oj;
			}
		}
	}
}
