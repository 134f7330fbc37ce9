/*
 * Shows up to three print choices from print_typical as radio buttons. On Next, the checked one is
 * mapped through select_typical into typical_select, and the form closes with OK only when that
 * result is non-empty.
 */
using System.Collections.Generic;
using System.Data;
using Microsoft.VisualBasic.CompilerServices;
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;
using System.Diagnostics;

namespace EvviZo
{
	public partial class FormPrintSettingKensa
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.btn_cancel = new System.Windows.Forms.Button();
			this.btn_next = new System.Windows.Forms.Button();
			this.pnl_kn_history = new System.Windows.Forms.Panel();
			this.gbx_typical = new System.Windows.Forms.GroupBox();
			this.rbtn_typical3 = new System.Windows.Forms.RadioButton();
			this.rbtn_typical2 = new System.Windows.Forms.RadioButton();
			this.rbtn_typical1 = new System.Windows.Forms.RadioButton();
			this.Label1 = new System.Windows.Forms.Label();
			this.pnl_kn_history.SuspendLayout();
			this.gbx_typical.SuspendLayout();
			this.SuspendLayout();
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(12, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 0;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_next
			//
			this.btn_next.Location = new System.Drawing.Point(106, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new System.Drawing.Size(88, 28);
			this.btn_next.TabIndex = 1;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			//
			// pnl_kn_history
			//
			this.pnl_kn_history.Location = new System.Drawing.Point(200, 12);
			this.pnl_kn_history.Name = "pnl_kn_history";
			this.pnl_kn_history.Size = new System.Drawing.Size(200, 120);
			//
			// gbx_typical
			//
			this.gbx_typical.Location = new System.Drawing.Point(406, 12);
			this.gbx_typical.Name = "gbx_typical";
			this.gbx_typical.Size = new System.Drawing.Size(200, 120);
			this.gbx_typical.TabStop = false;
			//
			// rbtn_typical3
			//
			this.rbtn_typical3.Location = new System.Drawing.Point(8, 72);
			this.rbtn_typical3.Name = "rbtn_typical3";
			this.rbtn_typical3.Size = new System.Drawing.Size(180, 20);
			this.rbtn_typical3.TabIndex = 4;
			this.rbtn_typical3.UseVisualStyleBackColor = true;
			//
			// rbtn_typical2
			//
			this.rbtn_typical2.Location = new System.Drawing.Point(8, 46);
			this.rbtn_typical2.Name = "rbtn_typical2";
			this.rbtn_typical2.Size = new System.Drawing.Size(180, 20);
			this.rbtn_typical2.TabIndex = 5;
			this.rbtn_typical2.UseVisualStyleBackColor = true;
			//
			// rbtn_typical1
			//
			this.rbtn_typical1.Location = new System.Drawing.Point(8, 20);
			this.rbtn_typical1.Name = "rbtn_typical1";
			this.rbtn_typical1.Size = new System.Drawing.Size(180, 20);
			this.rbtn_typical1.TabIndex = 6;
			this.rbtn_typical1.UseVisualStyleBackColor = true;
			//
			// Label1
			//
			this.Label1.Location = new System.Drawing.Point(264, 138);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(100, 20);
			this.gbx_typical.Controls.Add(this.rbtn_typical1);
			this.gbx_typical.Controls.Add(this.rbtn_typical2);
			this.gbx_typical.Controls.Add(this.rbtn_typical3);
			//
			// FormPrintSettingKensa
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 170);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.gbx_typical);
			this.Controls.Add(this.pnl_kn_history);
			this.Controls.Add(this.btn_next);
			this.Controls.Add(this.btn_cancel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "FormPrintSettingKensa";
			this.pnl_kn_history.ResumeLayout(false);
			this.gbx_typical.ResumeLayout(false);
			this.ResumeLayout(false);
		}

		// 次へ: 選んだ印刷物を呼び出し元に返す (知らない名前なら空のまま、取り消しと同じ)
		private void btn_next_Click(object sender, EventArgs e)
		{
			foreach (RadioButton typical in new RadioButton[] { rbtn_typical1, rbtn_typical2, rbtn_typical3 })
			{
				// Hidden buttons are skipped even if checked, so unused slots never count.
				if (typical.Visible && typical.Checked)
				{
					typical_select = select_typical(typical.Text);
				}
			}
			DialogResult = typical_select == "" ? DialogResult.Cancel : DialogResult.OK;
			Close();
		}

		// 渡された印刷物の名前を選択肢に並べ (三つまで)、余った選択肢は隠す。先頭を選んでおく
		private void Form_Load(object sender, EventArgs e)
		{
			RadioButton[] typicals = new RadioButton[] { rbtn_typical1, rbtn_typical2, rbtn_typical3 };
			for (int n = 0; n < typicals.Length; n++)
			{
				// With two names the third button is hidden with empty text, and a null array
				// hides all three.
				bool given = print_typical != null && n < print_typical.Length;
				typicals[n].Text = given ? print_typical[n] : "";
				typicals[n].Visible = given;
			}
			rbtn_typical1.Checked = rbtn_typical1.Visible;
		}
	}
}
