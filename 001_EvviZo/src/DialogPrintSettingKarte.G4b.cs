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
			this.SuspendLayout();
			//
			// cbbx_format
			//
			this.cbbx_format.Location = new System.Drawing.Point(12, 12);
			this.cbbx_format.Name = "cbbx_format";
			this.cbbx_format.Size = new System.Drawing.Size(160, 23);
			this.cbbx_format.TabIndex = 0;
			//
			// btn_prt_setting
			//
			this.btn_prt_setting.Location = new System.Drawing.Point(178, 12);
			this.btn_prt_setting.Name = "btn_prt_setting";
			this.btn_prt_setting.Size = new System.Drawing.Size(88, 28);
			this.btn_prt_setting.TabIndex = 1;
			this.btn_prt_setting.UseVisualStyleBackColor = true;
			//
			// btn_preview
			//
			this.btn_preview.Location = new System.Drawing.Point(272, 12);
			this.btn_preview.Name = "btn_preview";
			this.btn_preview.Size = new System.Drawing.Size(88, 28);
			this.btn_preview.TabIndex = 2;
			this.btn_preview.Text = "プレビュー";
			this.btn_preview.UseVisualStyleBackColor = true;
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new System.Drawing.Point(366, 12);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new System.Drawing.Size(88, 28);
			this.btn_cancel.TabIndex = 3;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			//
			// btn_next
			//
			this.btn_next.Location = new System.Drawing.Point(460, 12);
			this.btn_next.Name = "btn_next";
			this.btn_next.Size = new System.Drawing.Size(88, 28);
			this.btn_next.TabIndex = 4;
			this.btn_next.Text = "次へ";
			this.btn_next.UseVisualStyleBackColor = true;
			//
			// DialogPrintSettingKarte
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(820, 120);
			this.Controls.Add(this.btn_next);
			this.Controls.Add(this.btn_cancel);
			this.Controls.Add(this.btn_preview);
			this.Controls.Add(this.btn_prt_setting);
			this.Controls.Add(this.cbbx_format);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Name = "DialogPrintSettingKarte";
			this.ResumeLayout(false);
		}

		private void btn_prt_setting_Click(object sender, EventArgs e)
		{
		}

		private void Timer1_Tick(object sender, EventArgs e)
		{
		}

		private void DialogPrintSettingKarte_Load(object sender, EventArgs e)
		{
		}

		private void DialogPrintSettingKarte_Shown(object sender, EventArgs e)
		{
		}

		private void m_frmpreview_Shown(object sender, EventArgs e)
		{
		}

		private void cbbx_format_SelectedIndexChanged(object sender, EventArgs e)
		{
		}
	}
}
