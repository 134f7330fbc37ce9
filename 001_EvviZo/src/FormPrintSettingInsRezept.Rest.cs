/*
 * Keeps one yes/no setting, whether to print copies, in the registry under s_setting_name, keyed
 * by the checkbox's name. NP restores it into cbx_copies, and SaveCopiesSetting writes it back.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The insurance claim print setting's controls (pxj), the setting read and saved, and whether the print includes
	// copies.
	public partial class FormPrintSettingInsRezept
	{
		// 画面部品の生成
		private void InitializeComponent()
		{
			this.btn_next = new Button();
			this.btn_cancel = new Button();
			this.pnl_kn_history = new Panel();
			this.cbx_copies = new CheckBox();
			this.pnl_kn_history.SuspendLayout();
			this.SuspendLayout();
			//
			// pnl_kn_history
			//
			this.pnl_kn_history.Controls.Add(this.cbx_copies);
			this.pnl_kn_history.Location = new Point(12, 12);
			this.pnl_kn_history.Name = "pnl_kn_history";
			this.pnl_kn_history.Size = new Size(296, 60);
			this.pnl_kn_history.TabIndex = 0;
			//
			// cbx_copies
			//
			this.cbx_copies.AutoSize = true;
			this.cbx_copies.Location = new Point(12, 20);
			this.cbx_copies.Name = "cbx_copies";
			this.cbx_copies.Size = new Size(120, 16);
			this.cbx_copies.TabIndex = 0;
			this.cbx_copies.Text = "控えも印刷する";
			this.cbx_copies.UseVisualStyleBackColor = true;
			//
			// btn_next
			//
			this.btn_next.Location = new Point(112, 84);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new Size(95, 32);
			this.btn_next.TabIndex = 1;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.DialogResult = DialogResult.Cancel;
			this.btn_cancel.Location = new Point(213, 84);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(95, 32);
			this.btn_cancel.TabIndex = 2;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// FormPrintSettingInsRezept
			//
			this.AcceptButton = this.btn_next;
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.CancelButton = this.btn_cancel;
			this.ClientSize = new Size(320, 128);
			this.Controls.Add(this.pnl_kn_history);
			this.Controls.Add(this.btn_next);
			this.Controls.Add(this.btn_cancel);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormPrintSettingInsRezept";
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "印刷設定";
			this.pnl_kn_history.ResumeLayout(false);
			this.pnl_kn_history.PerformLayout();
			this.ResumeLayout(false);
		}

		// 前回の設定を読み込む
		private void NP(object sender, EventArgs e)
		{
			cbx_copies.Checked = Conversions.ToBoolean(global::w.EtcFunction.GetRegistrySetting(s_setting_name, cbx_copies.Name, bool.FalseString));
		}

		// 今回の設定を保存する
		private void SaveCopiesSetting()
		{
			global::w.EtcFunction.SetRegistrySetting(s_setting_name, cbx_copies.Name, cbx_copies.Checked.ToString());
		}

		// 印刷時に控えを含めるか (保存された設定)
		internal static bool IsPrintCopies()
		{
			// The method is static, so callers can read the setting with no form open; the literal
			// key must stay equal to cbx_copies.Name.
			return Conversions.ToBoolean(global::w.EtcFunction.GetRegistrySetting(s_setting_name, "cbx_copies", bool.FalseString));
		}
	}
}
