/*
 * Lays out the blood certificate print-settings dialog and handles its buttons. Print and preview
 * both hand report building to the consultation history form (karte); preview sets m_isPreview for
 * the duration of that call. The printer choice is saved under s_regKey and read back on load.
 * While ShowPreview keeps its preview dialog open, a timer adds dots to a waiting message.
 */
using Microsoft.VisualBasic;
using C1.C1Report;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogPrintSettingBloodCerti
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel2 = new Panel();
			this.btn_cancel = new Button();
			this.btn_print = new Button();
			this.btn_preview = new Button();
			this.gbx_msg = new GroupBox();
			this.lbl_msg = new Label();
			this.gbx_prt_setting = new GroupBox();
			this.lbl_land = new Label();
			this.btn_prt_setting = new Button();
			this.lbl_paper_name = new Label();
			this.lbl_prt_name = new Label();
			this.Label13 = new Label();
			this.Label14 = new Label();
			this.Label15 = new Label();
			this.lbl_msg_prtset_load = new Label();
			this.gbx_typical = new GroupBox();
			this.rbtn_typical3 = new RadioButton();
			this.rbtn_typical2 = new RadioButton();
			this.rbtn_typical1 = new RadioButton();
			this.pnl_blood_list_prtset = new Panel();
			this.pnl_prt_setting = new Panel();
			this.Label1 = new Label();
			this.pnl_blood_graph_prtset = new Panel();
			this.gbx_attending = new GroupBox();
			this.cbx_job_title = new CheckBox();
			this.rbtn_attending = new RadioButton();
			this.rbtn_director = new RadioButton();
			this.cbbx_attending = new ComboBox();
			this.cbx_print_dupe = new CheckBox();
			this.Timer1 = new Timer(this.components);
			this.pnl_print_format = new Panel();
			this.gbx_kn_format = new GroupBox();
			this.cbbx_kensa_format = new ComboBox();
			this.Panel2.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.gbx_typical.SuspendLayout();
			this.pnl_blood_list_prtset.SuspendLayout();
			this.pnl_prt_setting.SuspendLayout();
			this.pnl_blood_graph_prtset.SuspendLayout();
			this.gbx_attending.SuspendLayout();
			this.pnl_print_format.SuspendLayout();
			this.gbx_kn_format.SuspendLayout();
			this.SuspendLayout();
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 12);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(218, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 1;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_print
			//
			this.btn_print.Location = new System.Drawing.Point(312, 12);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new System.Drawing.Size(88, 28);
			this.btn_print.TabIndex = 2;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(406, 12);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 3;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new System.Drawing.Point(12, 138);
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
			this.gbx_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new System.Drawing.Size(372, 52);
			this.gbx_prt_setting.TabStop = false;
			//
			// lbl_land
			//
			this.lbl_land.Location = new System.Drawing.Point(390, 138);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new System.Drawing.Size(100, 20);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 8;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new System.Drawing.Point(496, 138);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new System.Drawing.Point(602, 138);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(12, 188);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(118, 188);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(224, 188);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new System.Drawing.Point(110, 18);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_typical
			//
			this.gbx_typical.Location = new System.Drawing.Point(330, 188);
			this.gbx_typical.Name = "gbx_typical";
			this.gbx_typical.Size = new System.Drawing.Size(200, 120);
			this.gbx_typical.TabStop = false;
			//
			// rbtn_typical3
			//
			this.rbtn_typical3.Location = new System.Drawing.Point(536, 188);
			this.rbtn_typical3.Name = "rbtn_typical3";
			this.rbtn_typical3.Tag = "3";
			this.rbtn_typical3.Size = new System.Drawing.Size(120, 20);
			this.rbtn_typical3.TabIndex = 16;
			this.rbtn_typical3.UseVisualStyleBackColor = true;
			//
			// rbtn_typical2
			//
			this.rbtn_typical2.Location = new System.Drawing.Point(662, 188);
			this.rbtn_typical2.Name = "rbtn_typical2";
			this.rbtn_typical2.Tag = "2";
			this.rbtn_typical2.Size = new System.Drawing.Size(120, 20);
			this.rbtn_typical2.TabIndex = 17;
			this.rbtn_typical2.UseVisualStyleBackColor = true;
			//
			// rbtn_typical1
			//
			this.rbtn_typical1.Location = new System.Drawing.Point(12, 314);
			this.rbtn_typical1.Name = "rbtn_typical1";
			this.rbtn_typical1.Tag = "1";
			this.rbtn_typical1.Size = new System.Drawing.Size(120, 20);
			this.rbtn_typical1.TabIndex = 18;
			this.rbtn_typical1.UseVisualStyleBackColor = true;
			//
			// pnl_blood_list_prtset
			//
			this.pnl_blood_list_prtset.Location = new System.Drawing.Point(138, 314);
			this.pnl_blood_list_prtset.Name = "pnl_blood_list_prtset";
			this.pnl_blood_list_prtset.Size = new System.Drawing.Size(200, 120);
			//
			// pnl_prt_setting
			//
			this.pnl_prt_setting.Location = new System.Drawing.Point(12, 540);
			this.pnl_prt_setting.Name = "pnl_prt_setting";
			this.pnl_prt_setting.Size = new System.Drawing.Size(390, 76);
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(344, 314);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			//
			// pnl_blood_graph_prtset
			//
			this.pnl_blood_graph_prtset.Location = new System.Drawing.Point(450, 314);
			this.pnl_blood_graph_prtset.Name = "pnl_blood_graph_prtset";
			this.pnl_blood_graph_prtset.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_attending
			//
			this.gbx_attending.Location = new System.Drawing.Point(12, 440);
			this.gbx_attending.Name = "gbx_attending";
			this.gbx_attending.Size = new System.Drawing.Size(372, 47);
			this.gbx_attending.TabStop = false;
			//
			// cbx_job_title
			//
			this.cbx_job_title.Location = new System.Drawing.Point(390, 440);
			this.cbx_job_title.Name = "cbx_job_title";
			this.cbx_job_title.Text = "役職を印刷";
			this.cbx_job_title.Size = new System.Drawing.Size(120, 20);
			this.cbx_job_title.TabIndex = 24;
			this.cbx_job_title.UseVisualStyleBackColor = true;
			//
			// rbtn_attending
			//
			this.rbtn_attending.Location = new System.Drawing.Point(70, 18);
			this.rbtn_attending.Name = "rbtn_attending";
			this.rbtn_attending.Text = "担当";
			this.rbtn_attending.Size = new System.Drawing.Size(60, 20);
			this.rbtn_attending.TabIndex = 25;
			this.rbtn_attending.UseVisualStyleBackColor = true;
			//
			// rbtn_director
			//
			this.rbtn_director.Location = new System.Drawing.Point(6, 18);
			this.rbtn_director.Name = "rbtn_director";
			this.rbtn_director.Text = "院長";
			this.rbtn_director.Size = new System.Drawing.Size(60, 20);
			this.rbtn_director.TabIndex = 26;
			this.rbtn_director.UseVisualStyleBackColor = true;
			//
			// cbbx_attending
			//
			this.cbbx_attending.Location = new System.Drawing.Point(136, 16);
			this.cbbx_attending.Name = "cbbx_attending";
			this.cbbx_attending.Size = new System.Drawing.Size(160, 23);
			this.cbbx_attending.TabIndex = 27;
			//
			// cbx_print_dupe
			//
			this.cbx_print_dupe.Location = new System.Drawing.Point(642, 440);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe.TabIndex = 28;
			this.cbx_print_dupe.UseVisualStyleBackColor = true;
			//
			// pnl_print_format
			//
			this.pnl_print_format.Location = new System.Drawing.Point(12, 493);
			this.pnl_print_format.Name = "pnl_print_format";
			this.pnl_print_format.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_kn_format
			//
			this.gbx_kn_format.Location = new System.Drawing.Point(218, 493);
			this.gbx_kn_format.Name = "gbx_kn_format";
			this.gbx_kn_format.Size = new System.Drawing.Size(200, 120);
			this.gbx_kn_format.TabStop = false;
			//
			// cbbx_kensa_format
			//
			this.cbbx_kensa_format.Location = new System.Drawing.Point(424, 493);
			this.cbbx_kensa_format.Name = "cbbx_kensa_format";
			this.cbbx_kensa_format.Size = new System.Drawing.Size(160, 23);
			this.cbbx_kensa_format.TabIndex = 31;
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.pnl_prt_setting.Controls.Add(this.gbx_prt_setting);
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.gbx_msg.Controls.Add(this.lbl_msg_prtset_load);
			this.gbx_attending.Controls.Add(this.rbtn_director);
			this.gbx_attending.Controls.Add(this.rbtn_attending);
			this.gbx_attending.Controls.Add(this.cbbx_attending);
			//
			// DialogPrintSettingBloodCerti
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 625);
			this.Controls.Add(this.pnl_prt_setting);
			this.Controls.Add(this.cbbx_kensa_format);
			this.Controls.Add(this.gbx_kn_format);
			this.Controls.Add(this.pnl_print_format);
			this.Controls.Add(this.cbx_print_dupe);
			this.Controls.Add(this.cbx_job_title);
			this.Controls.Add(this.gbx_attending);
			this.Controls.Add(this.pnl_blood_graph_prtset);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.pnl_blood_list_prtset);
			this.Controls.Add(this.rbtn_typical1);
			this.Controls.Add(this.rbtn_typical2);
			this.Controls.Add(this.rbtn_typical3);
			this.Controls.Add(this.gbx_typical);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.lbl_prt_name);
			this.Controls.Add(this.lbl_paper_name);
			this.Controls.Add(this.lbl_land);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.btn_print);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel2);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPrintSettingBloodCerti";
			this.Panel2.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.gbx_typical.ResumeLayout(false);
			this.pnl_blood_list_prtset.ResumeLayout(false);
			this.pnl_prt_setting.ResumeLayout(false);
			this.pnl_blood_graph_prtset.ResumeLayout(false);
			this.gbx_attending.ResumeLayout(false);
			this.pnl_print_format.ResumeLayout(false);
			this.gbx_kn_format.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 印刷: 設定を保存し、カルテにこの設定で印刷させる
		private void btn_print_Click(object sender, EventArgs e)
		{
			// The settings are saved before printing, so they are stored even if the karte call
			// then throws.
			SavePrintSetting(s_regKey);
			m_isPreview = false;
			PrintByKarte();
			// This is reached only when PrintByKarte returns normally; on a modal dialog it closes
			// the form.
			DialogResult = DialogResult.OK;
		}

		// プレビュー: カルテがこの設定で作る帳票を、この画面のプレビュー (ShowPreview) で見せる
		private void btn_preview_Click(object sender, EventArgs e)
		{
			m_isPreview = true;
			try
			{
				PrintByKarte();
			}
			finally
			{
				// The finally block resets the flag even when the karte throws, so a later Print
				// is not taken as a preview.
				m_isPreview = false;
			}
		}

		// プリンタを選び直し、その用紙・向き・トレイ・カラーを保存する
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				// An empty stored name leaves the dialog on its own default printer.
				if (m_printerName != "")
				{
					dialog.PrinterSettings.PrinterName = m_printerName;
				}
				// On cancel, every stored field and label stays unchanged.
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				m_printerName = dialog.PrinterSettings.PrinterName;
				m_paperName = page.PaperSize.PaperName;
				// Landscape and color are each stored as one of two resource strings, and the
				// first string stands for true.
				m_landscape = page.Landscape ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				m_color = page.Color ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				m_sourceName = page.PaperSource.SourceName;
			}
			lbl_prt_name.Text = m_printerName;
			lbl_paper_name.Text = m_paperName;
			// The compare is binary, not text, because its third argument is false; only an exact
			// match picks the first label text.
			lbl_land.Text = Operators.CompareString(m_landscape, (string)global::g.kk.abpn(), false) == 0 ? (string)global::g.kk.agup() : (string)global::g.kk.aguo();
			SavePrintSetting(s_regKey);
		}

		private void cbx_job_title_CheckedChanged(object sender, EventArgs e)
		{
			// The attending list is rebuilt for the current radio choice whenever the job-title
			// box changes.
			SetAttendingItems(cbbx_attending, rbtn_attending.Checked);
		}

		// 待ちの表示: 基の文字に点を 1〜3 個付けて繰り返す
		private void Timer1_Tick(object sender, EventArgs e)
		{
			// ShowPreview resets the count to 0, so the label is turned visible here only from the
			// third tick on.
			if (m_dotCount > 1)
			{
				lbl_msg.Visible = true;
			}
			// A count of 4 wraps to 1. Traced: ticks add 0, 1, 2 and 3 dots, then the cycle
			// repeats as 1, 2, 3.
			if (m_dotCount >= 4)
			{
				m_dotCount = 1;
			}
			string text = (string)global::g.kk.agum();
			for (int i = 0; i < m_dotCount; i++)
			{
				text += (string)global::g.kk.aavz();
			}
			m_dotCount++;
			lbl_msg.Text = text;
			// Update repaints the label at once instead of waiting for the next paint pass.
			lbl_msg.Update();
		}

		// プレビューが出たら待ちの表示を消す
		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			// Stopping the timer again after ShowDialog returns has no effect, since the timer is
			// already stopped.
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		// 待ちの表示の点の数
		private int m_dotCount;

		/// <summary>
		/// Set while the preview button has the karte build the report: the karte then hands the report to
		/// ShowPreview instead of printing it.
		/// </summary>
		internal bool m_isPreview;

		/// <summary>
		/// カルテに帳票を作らせる: 一件 (One) は PrintBloodCertificate、履歴 (Histoty) は PrintBloodHistoryCertificate、グラフと一覧 (Graph, CSV、血液一覧から開いたとき)
		/// は対象と印刷の形を渡す PrintBloodCertificate。
		/// </summary>
		private void PrintByKarte()
		{
			FormConsultHistory karte = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory;
			// Opening from the blood list always takes the last branch, whatever the print mode.
			if (!m_isBloodList && m_printMode == PrintMode.One)
			{
				karte.PrintBloodCertificate(this);
			}
			else if (!m_isBloodList && m_printMode == PrintMode.Histoty)
			{
				karte.PrintBloodHistoryCertificate(this);
			}
			else
			{
				// Val reads the leading number of m_targetId. For example, "42" gives 42, and text
				// with no leading number gives 0.
				int target = m_isBloodList ? m_selPetId : Conversions.ToInteger(Conversion.Val(m_targetId));
				karte.PrintBloodCertificate(this, target, (int)m_printMode);
			}
		}

		/// <summary>
		/// カルテが作った帳票をプレビューで見せる (待ちの表示はプレビューが出るまで)。
		/// </summary>
		internal void ShowPreview(C1Report report)
		{
			Cursor = Cursors.WaitCursor;
			m_dotCount = 0;
			Timer1.Start();
			// ShowDialog blocks until the preview closes. The timer keeps ticking meanwhile
			// because the modal dialog runs the message loop.
			m_frmpreview = new FormPrintPreview(new List<C1Report> { report });
			m_frmpreview.ShowDialog(this);
			m_frmpreview = null;
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		private void DialogPrintSettingBloodCerti_Load(object sender, EventArgs e)
		{
			// The title is used only when the array exists, is not empty and its first string is
			// not empty.
			if (m_sTitle != null && m_sTitle.Length > 0 && m_sTitle[0].Length != 0)
			{
				Text = m_sTitle[0];
			}
			rbtn_director.Checked = true;
			SetAttendingItems(cbbx_attending, false);
			// The first item is selected only when the list has items, because index 0 on an empty
			// list throws.
			if (cbbx_attending.Items.Count > 0)
			{
				cbbx_attending.SelectedIndex = 0;
			}
			// The settings are read after the attending controls are set up, and the printer and
			// paper labels then show what was read.
			LoadPrintSetting();
			lbl_prt_name.Text = m_printerName;
			lbl_paper_name.Text = m_paperName;
		}

		// 保存済みのプリンタ設定 (SavePrintSetting が書いたもの)。無ければ既定のプリンタ
		private void LoadPrintSetting()
		{
			// Every read except this one passes the field's current value as the third argument;
			// the printer name passes the system default printer from a new PrinterSettings.
			m_printerName = global::w.EtcFunction.GetRegistrySetting(s_regKey, global::w.ac.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			m_paperName = global::w.EtcFunction.GetRegistrySetting(s_regKey, global::w.ac.REG_NAME_PAPERNAME, m_paperName);
			m_landscape = global::w.EtcFunction.GetRegistrySetting(s_regKey, global::w.ac.REG_NAME_LANDSCAPE, m_landscape);
			m_sourceName = global::w.EtcFunction.GetRegistrySetting(s_regKey, global::w.ac.REG_NAME_SOURCENAME, m_sourceName);
			m_color = global::w.EtcFunction.GetRegistrySetting(s_regKey, global::w.ac.REG_NAME_COLOR, m_color);
		}

		private void DialogPrintSettingBloodCerti_Shown(object sender, EventArgs e)
		{
			btn_print.Focus();
		}

		// The name the karte reads for m_printerName.
		internal string PrinterName
		{
			get { return m_printerName; }
		}

		/// <summary>
		/// The dialog's strings, read by number from the hidden-string table; as in g.kk, every entry
		/// is an empty string.
		/// </summary>
		private static string getstring(int id)
		{
			return string.Empty;
		}

		// Director checked: the list offers the director first, then the veterinarians.
		private void OnDirectorChecked(object sender, EventArgs e)
		{
			// The test means only checking the button rebuilds the list, not unchecking it.
			if (rbtn_director.Checked)
			{
				SetAttendingItems(cbbx_attending, false);
			}
		}

		// Attending checked: the list offers the whole staff.
		private void OnAttendingChecked(object sender, EventArgs e)
		{
			// This matches the director handler, but it passes true so the list offers the whole
			// staff.
			if (rbtn_attending.Checked)
			{
				SetAttendingItems(cbbx_attending, true);
			}
		}
	}
}
