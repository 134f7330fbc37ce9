/*
 * A small fixed dialog. Start opens the support address through the shell and closes with OK;
 * Cancel, also bound to Esc, closes with Cancel.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// Remote support (Home btn_remote): opens the support page so the support staff can connect.
	public partial class DialogRemote : Form
	{
		private Label lbl_message;
		private Button btn_start;
		private Button btn_cancel;

		public DialogRemote()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			lbl_message = new Label();
			btn_start = new Button();
			btn_cancel = new Button();
			SuspendLayout();
			//
			// lbl_message
			//
			lbl_message.Location = new Point(16, 20);
			lbl_message.Name = "lbl_message";
			lbl_message.Size = new Size(360, 40);
			lbl_message.TabIndex = 0;
			lbl_message.Text = "リモートサポートを開始します。";
			//
			// btn_start
			//
			btn_start.Location = new Point(170, 76);
			btn_start.Name = "btn_start";
			btn_start.Size = new Size(100, 30);
			btn_start.TabIndex = 1;
			btn_start.Text = "開始";
			btn_start.Click += btn_start_Click;
			//
			// btn_cancel
			//
			btn_cancel.DialogResult = DialogResult.Cancel;
			btn_cancel.Location = new Point(276, 76);
			btn_cancel.Name = "btn_cancel";
			btn_cancel.Size = new Size(100, 30);
			btn_cancel.TabIndex = 2;
			btn_cancel.Text = "キャンセル";
			//
			// DialogRemote
			//
			AutoScaleDimensions = new SizeF(6f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			CancelButton = btn_cancel;
			ClientSize = new Size(392, 120);
			Controls.Add(lbl_message);
			Controls.Add(btn_start);
			Controls.Add(btn_cancel);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "DialogRemote";
			StartPosition = FormStartPosition.CenterParent;
			Text = "リモートサポート";
			ResumeLayout(false);
		}

		private void btn_start_Click(object sender, EventArgs e)
		{
			Process.Start(global::w.ac.URL_SUPPORT);
			DialogResult = DialogResult.OK;
			Close();
		}
	}
}
