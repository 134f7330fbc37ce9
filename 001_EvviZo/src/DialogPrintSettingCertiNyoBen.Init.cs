/*
 * Sets up and drives the print dialog for urine, stool or combined certificates. Load shows the
 * birthday, selects one-per-sheet and reads saved printer values into fields that ShowPrintSetting
 * displays. The printer button replaces those values from a PrintDialog and saves them under
 * print_setting_key. Print and preview call FindCombinedExam first, then hand this dialog to the
 * consult-history form.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using C1.C1Report;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class DialogPrintSettingCertiNyoBen
	{
		/// <summary>
		/// lbl_msg, lbl_msg_nybk and lbl_msg_prtset_load go into gbx_msg and btn_prt_setting into
		/// gbx_prt_setting, so their Locations are relative to those group boxes, not the form.
		/// </summary>
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.gbx_pet_nybk = new GroupBox();
			this.rbtn_pet_age = new RadioButton();
			this.lbl_pet = new Label();
			this.cbx_pet_chan = new CheckBox();
			this.rbtn_pet_birth = new RadioButton();
			this.Panel2 = new Panel();
			this.btn_cancel = new Button();
			this.btn_print = new Button();
			this.cbx_print_dupe = new CheckBox();
			this.btn_preview = new Button();
			this.gbx_combine_nybk = new GroupBox();
			this.lbl_msg_nybk = new Label();
			this.rbtn_one = new RadioButton();
			this.rbtn_combine = new RadioButton();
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
			this.Timer1 = new Timer(this.components);
			this.gbx_pet_nybk.SuspendLayout();
			this.Panel2.SuspendLayout();
			this.gbx_combine_nybk.SuspendLayout();
			this.gbx_msg.SuspendLayout();
			this.gbx_prt_setting.SuspendLayout();
			this.SuspendLayout();
			//
			// gbx_pet_nybk
			//
			this.gbx_pet_nybk.Location = new System.Drawing.Point(12, 12);
			this.gbx_pet_nybk.Name = "gbx_pet_nybk";
			this.gbx_pet_nybk.Size = new System.Drawing.Size(200, 120);
			this.gbx_pet_nybk.TabStop = false;
			//
			// rbtn_pet_age
			//
			this.rbtn_pet_age.Location = new System.Drawing.Point(218, 12);
			this.rbtn_pet_age.Name = "rbtn_pet_age";
			this.rbtn_pet_age.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_age.TabIndex = 1;
			this.rbtn_pet_age.UseVisualStyleBackColor = true;
			//
			// lbl_pet
			//
			this.lbl_pet.Location = new System.Drawing.Point(344, 12);
			this.lbl_pet.Name = "lbl_pet";
			this.lbl_pet.Size = new System.Drawing.Size(100, 20);
			//
			// cbx_pet_chan
			//
			this.cbx_pet_chan.Location = new System.Drawing.Point(450, 12);
			this.cbx_pet_chan.Name = "cbx_pet_chan";
			this.cbx_pet_chan.Size = new System.Drawing.Size(120, 20);
			this.cbx_pet_chan.TabIndex = 3;
			this.cbx_pet_chan.UseVisualStyleBackColor = true;
			//
			// rbtn_pet_birth
			//
			this.rbtn_pet_birth.Location = new System.Drawing.Point(576, 12);
			this.rbtn_pet_birth.Name = "rbtn_pet_birth";
			this.rbtn_pet_birth.Size = new System.Drawing.Size(120, 20);
			this.rbtn_pet_birth.TabIndex = 4;
			this.rbtn_pet_birth.UseVisualStyleBackColor = true;
			//
			// Panel2
			//
			this.Panel2.Location = new System.Drawing.Point(12, 138);
			this.Panel2.Name = "Panel2";
			this.Panel2.Size = new System.Drawing.Size(200, 120);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(218, 138);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 6;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_print
			//
			this.btn_print.Location = new System.Drawing.Point(312, 138);
			this.btn_print.Name = "btn_print";
			this.btn_print.Size = new System.Drawing.Size(88, 28);
			this.btn_print.TabIndex = 7;
			this.btn_print.Text = "印刷";
			this.btn_print.UseVisualStyleBackColor = true;
			//
			// cbx_print_dupe
			//
			this.cbx_print_dupe.Location = new System.Drawing.Point(406, 138);
			this.cbx_print_dupe.Name = "cbx_print_dupe";
			this.cbx_print_dupe.Size = new System.Drawing.Size(120, 20);
			this.cbx_print_dupe.TabIndex = 8;
			this.cbx_print_dupe.UseVisualStyleBackColor = true;
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(532, 138);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 9;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// gbx_combine_nybk
			//
			this.gbx_combine_nybk.Location = new System.Drawing.Point(12, 264);
			this.gbx_combine_nybk.Name = "gbx_combine_nybk";
			this.gbx_combine_nybk.Size = new System.Drawing.Size(200, 120);
			this.gbx_combine_nybk.TabStop = false;
			//
			// lbl_msg_nybk
			//
			this.lbl_msg_nybk.Location = new System.Drawing.Point(6, 18);
			this.lbl_msg_nybk.Name = "lbl_msg_nybk";
			this.lbl_msg_nybk.Size = new System.Drawing.Size(100, 20);
			//
			// rbtn_one
			//
			this.rbtn_one.Location = new System.Drawing.Point(218, 264);
			this.rbtn_one.Name = "rbtn_one";
			this.rbtn_one.Size = new System.Drawing.Size(120, 20);
			this.rbtn_one.TabIndex = 12;
			this.rbtn_one.UseVisualStyleBackColor = true;
			//
			// rbtn_combine
			//
			this.rbtn_combine.Location = new System.Drawing.Point(344, 264);
			this.rbtn_combine.Name = "rbtn_combine";
			this.rbtn_combine.Size = new System.Drawing.Size(120, 20);
			this.rbtn_combine.TabIndex = 13;
			this.rbtn_combine.UseVisualStyleBackColor = true;
			//
			// gbx_msg
			//
			this.gbx_msg.Location = new System.Drawing.Point(12, 390);
			this.gbx_msg.Name = "gbx_msg";
			this.gbx_msg.Size = new System.Drawing.Size(372, 44);
			this.gbx_msg.TabStop = false;
			//
			// lbl_msg
			//
			this.lbl_msg.Location = new System.Drawing.Point(110, 18);
			this.lbl_msg.Name = "lbl_msg";
			this.lbl_msg.Size = new System.Drawing.Size(100, 20);
			//
			// gbx_prt_setting
			//
			this.gbx_prt_setting.Location = new System.Drawing.Point(390, 390);
			this.gbx_prt_setting.Name = "gbx_prt_setting";
			this.gbx_prt_setting.Size = new System.Drawing.Size(372, 52);
			this.gbx_prt_setting.TabStop = false;
			//
			// lbl_land
			//
			this.lbl_land.Location = new System.Drawing.Point(12, 448);
			this.lbl_land.Name = "lbl_land";
			this.lbl_land.Size = new System.Drawing.Size(100, 20);
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(6, 18);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 18;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// lbl_paper_name
			//
			this.lbl_paper_name.Location = new System.Drawing.Point(118, 448);
			this.lbl_paper_name.Name = "lbl_paper_name";
			this.lbl_paper_name.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_prt_name
			//
			this.lbl_prt_name.Location = new System.Drawing.Point(224, 448);
			this.lbl_prt_name.Name = "lbl_prt_name";
			this.lbl_prt_name.Size = new System.Drawing.Size(100, 20);
			//
			// Label13
			//
			this.Label13.Location = new System.Drawing.Point(330, 448);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(100, 20);
			//
			// Label14
			//
			this.Label14.Location = new System.Drawing.Point(436, 448);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(100, 20);
			//
			// Label15
			//
			this.Label15.Location = new System.Drawing.Point(542, 448);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(100, 20);
			//
			// lbl_msg_prtset_load
			//
			this.lbl_msg_prtset_load.Location = new System.Drawing.Point(214, 18);
			this.lbl_msg_prtset_load.Name = "lbl_msg_prtset_load";
			this.lbl_msg_prtset_load.Size = new System.Drawing.Size(100, 20);
			this.gbx_msg.Controls.Add(this.lbl_msg_nybk);
			this.gbx_msg.Controls.Add(this.lbl_msg);
			this.gbx_prt_setting.Controls.Add(this.btn_prt_setting);
			this.gbx_msg.Controls.Add(this.lbl_msg_prtset_load);
			//
			// DialogPrintSettingCertiNyoBen
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 480);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.lbl_prt_name);
			this.Controls.Add(this.lbl_paper_name);
			this.Controls.Add(this.lbl_land);
			this.Controls.Add(this.gbx_prt_setting);
			this.Controls.Add(this.gbx_msg);
			this.Controls.Add(this.rbtn_combine);
			this.Controls.Add(this.rbtn_one);
			this.Controls.Add(this.gbx_combine_nybk);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.cbx_print_dupe);
			this.Controls.Add(this.btn_print);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.Panel2);
			this.Controls.Add(this.rbtn_pet_birth);
			this.Controls.Add(this.cbx_pet_chan);
			this.Controls.Add(this.lbl_pet);
			this.Controls.Add(this.rbtn_pet_age);
			this.Controls.Add(this.gbx_pet_nybk);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPrintSettingCertiNyoBen";
			this.gbx_pet_nybk.ResumeLayout(false);
			this.Panel2.ResumeLayout(false);
			this.gbx_combine_nybk.ResumeLayout(false);
			this.gbx_msg.ResumeLayout(false);
			this.gbx_prt_setting.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// プレビューが出たら待ちの表示を消す
		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
			// This ends the waiting animation as soon as the preview appears; ShowPreview stops
			// the timer again after ShowDialog returns.
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}

		// 年齢を表示する
		private void rbntpetNYBenchange(object sender, EventArgs e)
		{
			if (rbtn_pet_age.Checked)
			{
				SetAgeText(lbl_pet);
			}
		}

		// 生年月日を表示する
		private void rbtn_pet_birth_CheckedChanged(object sender, EventArgs e)
		{
			if (rbtn_pet_birth.Checked)
			{
				SetBirthdayText(lbl_pet);
			}
		}

		/// <summary>
		/// 印刷: 設定を保存し、カルテに尿検査 (種類 0)・便検査 (種類 1)、まとめるなら尿便検査の証明書を作って印刷させる。
		/// </summary>
		private void btn_print_Click(object sender, EventArgs e)
		{
			flagTesuPrint = true;
			FindCombinedExam();
			// Settings are saved before the karte prints, so they persist even if printing throws.
			SavePrintSetting(print_setting_key);
			FormConsultHistory karte = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory;
			// rbtn_combine wins; otherwise nyo_ben_select 0 prints the urine certificate and any
			// other value prints the stool one.
			if (rbtn_combine.Checked)
			{
				karte.PrintNyoBenCertificate(this);
			}
			else if (nyo_ben_select == 0)
			{
				karte.PrintNyoCertificate(this);
			}
			else
			{
				karte.PrintBenCertificate(this);
			}
			DialogResult = DialogResult.OK;
			Close();
		}

		// プリンタを選び直し、その用紙・向き・トレイ・カラーを保存する
		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
			using (PrintDialog dialog = new PrintDialog())
			{
				if (printername_new != "")
				{
					dialog.PrinterSettings.PrinterName = printername_new;
				}
				// Cancelling returns before any field is changed or saved.
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				PageSettings page = dialog.PrinterSettings.DefaultPageSettings;
				printername_new = dialog.PrinterSettings.PrinterName;
				name_papersize = page.PaperSize.PaperName;
				// PaperSize Width and Height are in hundredths of an inch, e.g. 827 × 1169 for A4.
				shouhin_max_x = page.PaperSize.Width;
				shouhin_max_y = page.PaperSize.Height;
				// Orientation and colour both store one of the same two kk strings, and
				// ShowPrintSetting compares string_idx with kk.abpn() to pick the label text.
				string_idx = page.Landscape ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				string_source = page.Color ? (string)global::g.kk.abpn() : (string)global::g.kk.agun();
				m_pp_kbn = page.PaperSource.SourceName;
			}
			ShowPrintSetting();
			SavePrintSetting(print_setting_key);
		}

		// 待ちの表示: 基の文字に点を 1〜3 個付けて繰り返す
		private void Timer1_Tick(object sender, EventArgs e)
		{
			// From 0, successive ticks append 0, 1, 2 and 3 kk.aavz() pieces, and the label shows
			// from the third tick; then the count resets to 1 and cycles 1, 2, 3.
			if (m_dotCount > 1)
			{
				lbl_msg.Visible = true;
			}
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
			lbl_msg.Update();
		}

		// 生年月日の表示、一枚ずつの印刷から始め、保存済みのプリンタ設定を読む
		private void DialogPrintSettingCertiNyoBen_Load(object sender, EventArgs e)
		{
			lbl_msg.Visible = false;
			rbtn_pet_birth.Checked = true;
			SetBirthdayText(lbl_pet);
			rbtn_one.Checked = true;
			LoadPrintSetting();
		}

		private void DialogPrintSettingCertiNyoBen_Shown(object sender, EventArgs e)
		{
			btn_print.Focus();
		}

		// 待ちの表示の点の数
		private int m_dotCount;

		// 保存済みのプリンタ設定 (SavePrintSetting が書いたもの)。無ければ既定のプリンタ
		private void LoadPrintSetting()
		{
			// With no saved name the system default printer is used; the other values fall back to
			// what their fields already hold.
			printername_new = global::w.EtcFunction.GetRegValue(print_setting_key, GlobalDefine.REG_NAME_PRINTERNAME, new PrinterSettings().PrinterName);
			name_papersize = global::w.EtcFunction.GetRegValue(print_setting_key, GlobalDefine.REG_NAME_PAPERNAME, name_papersize);
			string_idx = global::w.EtcFunction.GetRegValue(print_setting_key, GlobalDefine.REG_NAME_LANDSCAPE, string_idx);
			m_pp_kbn = global::w.EtcFunction.GetRegValue(print_setting_key, GlobalDefine.REG_NAME_SOURCENAME, m_pp_kbn);
			string_source = global::w.EtcFunction.GetRegValue(print_setting_key, GlobalDefine.REG_NAME_COLOR, string_source);
			ShowPrintSetting();
		}

		private void ShowPrintSetting()
		{
			lbl_prt_name.Text = printername_new;
			lbl_paper_name.Text = name_papersize;
			lbl_land.Text = Operators.CompareString(string_idx, (string)global::g.kk.abpn(), false) == 0 ? (string)global::g.kk.agup() : (string)global::g.kk.aguo();
		}

		/// <summary>
		/// 尿便をまとめるときは、同じ診察のもう一方の検査を探す。
		/// </summary>
		private void FindCombinedExam()
		{
			if (!rbtn_combine.Checked)
			{
				return;
			}
			// nyo_ben_select 0 means the urine exam ID is known and the stool one is looked up
			// from it; otherwise the reverse.
			if (nyo_ben_select == 0)
			{
				id_index_nyo_ben_yosi = GetBenExamIdFromNyo(id_index_nyo_ben);
			}
			else
			{
				id_index_nyo_ben = GetNyoExamIdFromBen(id_index_nyo_ben_yosi);
			}
		}

		// The urine exam to print (nyo_ben_type 0).
		internal int ExamnnokID
		{
			get { return id_index_nyo_ben; }
		}

		// The stool exam to print (nyo_ben_type 1).
		internal int ExamnbenID
		{
			get { return id_index_nyo_ben_yosi; }
		}

		/// <summary>
		/// プレビュー: カルテが作る尿検査 (種類 0)・便検査 (種類 1)、まとめるなら尿便検査 (MakeExamDataReport) の証明書を
		/// この画面の設定で見せる。帳票のファイルが無ければ知らせる。
		/// </summary>
		private void ShowPreview()
		{
			FindCombinedExam();
			string path = System.IO.Path.GetFullPath(GlobalDefine.PATH_RESOURCE_DIR + (string)global::g.kk.aoie());
			// A missing layout file stops here with a message naming the full path, before the
			// wait cursor or timer start.
			if (!System.IO.File.Exists(path))
			{
				MessageBox.Show((string)global::g.kk.aemc() + path + (string)global::g.kk.aemd(), (string)global::g.kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				return;
			}
			Cursor = Cursors.WaitCursor;
			// Resetting the count makes each preview's animation start with the label hidden.
			m_dotCount = 0;
			Timer1.Start();
			FormConsultHistory karte = global::EvviZo.My.MyProject.Forms.MDIParentStart.childFormConsultHistory;
			C1Report report;
			if (rbtn_combine.Checked)
			{
				report = karte.MakeExamDataReport(path, this);
			}
			else if (nyo_ben_select == 0)
			{
				report = karte.MakeNyoCertificate(path, this);
			}
			else
			{
				report = karte.MakeBenCertificate(path, this);
			}
			// A null report skips the preview but still restores the cursor and hides the message
			// below.
			if (report != null)
			{
				m_frmpreview = new FormPrintPreview(new List<C1Report> { report });
				m_frmpreview.ShowDialog(this);
				m_frmpreview = null;
			}
			Timer1.Stop();
			lbl_msg.Visible = false;
			Cursor = Cursors.Default;
		}
	}
}
