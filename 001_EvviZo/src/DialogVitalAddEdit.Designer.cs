using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class DialogVitalAddEdit : Form
	{
		//Form overrides dispose to clean up the component list.
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		//Required by the Windows Form Designer
		private IContainer components;

		private Label lbl_date_cap;
		private Label lbl_date;
		private Label lbl_bw;
		private TextBox tbx_bw;
		private Label lbl_bw_unit;
		private Label lbl_bt;
		private TextBox tbx_bt;
		private Label lbl_bt_unit;
		private Label lbl_p_rate;
		private TextBox tbx_p_rate;
		private Label lbl_r_rate;
		private TextBox tbx_r_rate;
		private Label lbl_attending;
		private TextBox tbx_attending;
		private Button btn_ok;
		private Button btn_cancel;

		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			lbl_date_cap = new Label();
			lbl_date = new Label();
			lbl_bw = new Label();
			tbx_bw = new TextBox();
			lbl_bw_unit = new Label();
			lbl_bt = new Label();
			tbx_bt = new TextBox();
			lbl_bt_unit = new Label();
			lbl_p_rate = new Label();
			tbx_p_rate = new TextBox();
			lbl_r_rate = new Label();
			tbx_r_rate = new TextBox();
			lbl_attending = new Label();
			tbx_attending = new TextBox();
			btn_ok = new Button();
			btn_cancel = new Button();
			SuspendLayout();
			// 
			// lbl_date_cap
			// 
			lbl_date_cap.Location = new Point(16, 16);
			lbl_date_cap.Name = "lbl_date_cap";
			lbl_date_cap.Size = new Size(90, 20);
			lbl_date_cap.Text = "診察日";
			// 
			// lbl_date
			// 
			lbl_date.Location = new Point(112, 16);
			lbl_date.Name = "lbl_date";
			lbl_date.Size = new Size(160, 20);
			// 
			// lbl_bw
			// 
			lbl_bw.Location = new Point(16, 48);
			lbl_bw.Name = "lbl_bw";
			lbl_bw.Size = new Size(90, 20);
			lbl_bw.Text = "体重";
			// 
			// tbx_bw
			// 
			tbx_bw.Location = new Point(112, 45);
			tbx_bw.Name = "tbx_bw";
			tbx_bw.Size = new Size(100, 19);
			tbx_bw.TabIndex = 0;
			tbx_bw.TextAlign = HorizontalAlignment.Right;
			// 
			// lbl_bw_unit
			// 
			lbl_bw_unit.Location = new Point(218, 48);
			lbl_bw_unit.Name = "lbl_bw_unit";
			lbl_bw_unit.Size = new Size(40, 20);
			lbl_bw_unit.Text = "kg";
			// 
			// lbl_bt
			// 
			lbl_bt.Location = new Point(16, 78);
			lbl_bt.Name = "lbl_bt";
			lbl_bt.Size = new Size(90, 20);
			lbl_bt.Text = "体温";
			// 
			// tbx_bt
			// 
			tbx_bt.Location = new Point(112, 75);
			tbx_bt.Name = "tbx_bt";
			tbx_bt.Size = new Size(100, 19);
			tbx_bt.TabIndex = 1;
			tbx_bt.TextAlign = HorizontalAlignment.Right;
			// 
			// lbl_bt_unit
			// 
			lbl_bt_unit.Location = new Point(218, 78);
			lbl_bt_unit.Name = "lbl_bt_unit";
			lbl_bt_unit.Size = new Size(40, 20);
			lbl_bt_unit.Text = "℃";
			// 
			// lbl_p_rate
			// 
			lbl_p_rate.Location = new Point(16, 108);
			lbl_p_rate.Name = "lbl_p_rate";
			lbl_p_rate.Size = new Size(90, 20);
			lbl_p_rate.Text = "心拍数";
			// 
			// tbx_p_rate
			// 
			tbx_p_rate.Location = new Point(112, 105);
			tbx_p_rate.Name = "tbx_p_rate";
			tbx_p_rate.Size = new Size(100, 19);
			tbx_p_rate.TabIndex = 2;
			tbx_p_rate.TextAlign = HorizontalAlignment.Right;
			// 
			// lbl_r_rate
			// 
			lbl_r_rate.Location = new Point(16, 138);
			lbl_r_rate.Name = "lbl_r_rate";
			lbl_r_rate.Size = new Size(90, 20);
			lbl_r_rate.Text = "呼吸数";
			// 
			// tbx_r_rate
			// 
			tbx_r_rate.Location = new Point(112, 135);
			tbx_r_rate.Name = "tbx_r_rate";
			tbx_r_rate.Size = new Size(100, 19);
			tbx_r_rate.TabIndex = 3;
			tbx_r_rate.TextAlign = HorizontalAlignment.Right;
			// 
			// lbl_attending
			// 
			lbl_attending.Location = new Point(16, 168);
			lbl_attending.Name = "lbl_attending";
			lbl_attending.Size = new Size(90, 20);
			lbl_attending.Text = "担当医";
			// 
			// tbx_attending
			// 
			tbx_attending.Location = new Point(112, 165);
			tbx_attending.Name = "tbx_attending";
			tbx_attending.Size = new Size(160, 19);
			tbx_attending.TabIndex = 4;
			// 
			// btn_ok
			// 
			btn_ok.Location = new Point(96, 204);
			btn_ok.Name = "btn_ok";
			btn_ok.Size = new Size(85, 28);
			btn_ok.TabIndex = 5;
			btn_ok.Text = "OK";
			btn_ok.UseVisualStyleBackColor = true;
			btn_ok.Click += btn_ok_Click;
			// 
			// btn_cancel
			// 
			btn_cancel.DialogResult = DialogResult.Cancel;
			btn_cancel.Location = new Point(187, 204);
			btn_cancel.Name = "btn_cancel";
			btn_cancel.Size = new Size(85, 28);
			btn_cancel.TabIndex = 6;
			btn_cancel.Text = "キャンセル";
			btn_cancel.UseVisualStyleBackColor = true;
			btn_cancel.Click += btn_cancel_Click;
			// 
			// DialogVitalAddEdit
			// 
			AcceptButton = btn_ok;
			AutoScaleDimensions = new SizeF(6F, 12F);
			AutoScaleMode = AutoScaleMode.Font;
			CancelButton = btn_cancel;
			ClientSize = new Size(290, 248);
			Controls.Add(lbl_date_cap);
			Controls.Add(lbl_date);
			Controls.Add(lbl_bw);
			Controls.Add(tbx_bw);
			Controls.Add(lbl_bw_unit);
			Controls.Add(lbl_bt);
			Controls.Add(tbx_bt);
			Controls.Add(lbl_bt_unit);
			Controls.Add(lbl_p_rate);
			Controls.Add(tbx_p_rate);
			Controls.Add(lbl_r_rate);
			Controls.Add(tbx_r_rate);
			Controls.Add(lbl_attending);
			Controls.Add(tbx_attending);
			Controls.Add(btn_ok);
			Controls.Add(btn_cancel);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "DialogVitalAddEdit";
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.CenterParent;
			Text = "バイタル";
			ResumeLayout(false);
			PerformLayout();
		}
	}
}
