/*
 * Places the closing dialog's two parts, pending statements and duplicate patients, above its
 * three buttons. It fills the counts on load and focuses the close button once shown.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class DialogPck7Closing
	{
		// The designer part: the controls DialogPck7Closing.Designer.cs declares, placed top to bottom: the pending
		// statements (counts of visitors and hospitalised, the button to the unsettled spec list), the duplicate
		// patients (their output button) and the dialog's buttons. Counts and messages are set when it loads.
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.Panel1 = new Panel();
			this.pnl_pend_spec = new Panel();
			this.pbx_icon = new PictureBox();
			this.lbl_msg1 = new Label();
			this.Label1 = new Label();
			this.lbl_spec_count_visitor = new Label();
			this.Label2 = new Label();
			this.lbl_spec_count_hosp = new Label();
			this.Label3 = new Label();
			this.lbl_spec_count = new Label();
			this.Label4 = new Label();
			this.lbl_msg2 = new Label();
			this.btn_move_speclist = new Button();
			this.pnl_dupe = new PanelEx();
			this.lbl_dupe_cap = new Label();
			this.lbl_dupe_msg = new Label();
			this.btn_output_dupe = new Button();
			this.btn_ok = new Button();
			this.btn_close = new Button();
			this.btn_cancel = new Button();
			this.SuspendLayout();
			//
			// Panel1
			//
			this.Panel1.Location = new Point(0, 0);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new Size(520, 330);
			this.Panel1.TabIndex = 0;
			this.Controls.Add(this.Panel1);
			//
			// pnl_pend_spec
			//
			this.pnl_pend_spec.Location = new Point(0, 0);
			this.pnl_pend_spec.Name = "pnl_pend_spec";
			this.pnl_pend_spec.Size = new Size(520, 170);
			this.pnl_pend_spec.TabIndex = 1;
			this.Panel1.Controls.Add(this.pnl_pend_spec);
			//
			// pbx_icon
			//
			this.pbx_icon.Location = new Point(16, 16);
			this.pbx_icon.Name = "pbx_icon";
			this.pbx_icon.Size = new Size(32, 32);
			this.pbx_icon.TabIndex = 2;
			this.pbx_icon.SizeMode = PictureBoxSizeMode.StretchImage;
			this.pnl_pend_spec.Controls.Add(this.pbx_icon);
			//
			// lbl_msg1
			//
			this.lbl_msg1.Location = new Point(60, 16);
			this.lbl_msg1.Name = "lbl_msg1";
			this.lbl_msg1.Size = new Size(440, 24);
			this.lbl_msg1.TabIndex = 3;
			this.lbl_msg1.Text = "";
			this.pnl_pend_spec.Controls.Add(this.lbl_msg1);
			//
			// Label1
			//
			this.Label1.Location = new Point(60, 48);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(120, 20);
			this.Label1.TabIndex = 4;
			this.Label1.Text = "";
			this.pnl_pend_spec.Controls.Add(this.Label1);
			//
			// lbl_spec_count_visitor
			//
			this.lbl_spec_count_visitor.Location = new Point(190, 48);
			this.lbl_spec_count_visitor.Name = "lbl_spec_count_visitor";
			this.lbl_spec_count_visitor.Size = new Size(80, 20);
			this.lbl_spec_count_visitor.TabIndex = 5;
			this.lbl_spec_count_visitor.Text = "0";
			this.pnl_pend_spec.Controls.Add(this.lbl_spec_count_visitor);
			//
			// Label2
			//
			this.Label2.Location = new Point(60, 72);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(120, 20);
			this.Label2.TabIndex = 6;
			this.Label2.Text = "";
			this.pnl_pend_spec.Controls.Add(this.Label2);
			//
			// lbl_spec_count_hosp
			//
			this.lbl_spec_count_hosp.Location = new Point(190, 72);
			this.lbl_spec_count_hosp.Name = "lbl_spec_count_hosp";
			this.lbl_spec_count_hosp.Size = new Size(80, 20);
			this.lbl_spec_count_hosp.TabIndex = 7;
			this.lbl_spec_count_hosp.Text = "0";
			this.pnl_pend_spec.Controls.Add(this.lbl_spec_count_hosp);
			//
			// Label3
			//
			this.Label3.Location = new Point(60, 96);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(120, 20);
			this.Label3.TabIndex = 8;
			this.Label3.Text = "";
			this.pnl_pend_spec.Controls.Add(this.Label3);
			//
			// lbl_spec_count
			//
			this.lbl_spec_count.Location = new Point(190, 96);
			this.lbl_spec_count.Name = "lbl_spec_count";
			this.lbl_spec_count.Size = new Size(80, 20);
			this.lbl_spec_count.TabIndex = 9;
			this.lbl_spec_count.Text = "0";
			this.pnl_pend_spec.Controls.Add(this.lbl_spec_count);
			//
			// Label4
			//
			this.Label4.Location = new Point(280, 96);
			this.Label4.Name = "Label4";
			this.Label4.Size = new Size(40, 20);
			this.Label4.TabIndex = 10;
			this.Label4.Text = "";
			this.pnl_pend_spec.Controls.Add(this.Label4);
			//
			// lbl_msg2
			//
			this.lbl_msg2.Location = new Point(60, 124);
			this.lbl_msg2.Name = "lbl_msg2";
			this.lbl_msg2.Size = new Size(300, 36);
			this.lbl_msg2.TabIndex = 11;
			this.lbl_msg2.Text = "";
			this.pnl_pend_spec.Controls.Add(this.lbl_msg2);
			//
			// btn_move_speclist
			//
			this.btn_move_speclist.Location = new Point(370, 124);
			this.btn_move_speclist.Name = "btn_move_speclist";
			this.btn_move_speclist.Size = new Size(130, 36);
			this.btn_move_speclist.TabIndex = 12;
			this.btn_move_speclist.Text = "未会計一覧";
			this.btn_move_speclist.UseVisualStyleBackColor = true;
			this.pnl_pend_spec.Controls.Add(this.btn_move_speclist);
			//
			// pnl_dupe
			//
			this.pnl_dupe.Location = new Point(0, 170);
			this.pnl_dupe.Name = "pnl_dupe";
			this.pnl_dupe.Size = new Size(520, 100);
			this.pnl_dupe.TabIndex = 13;
			this.Panel1.Controls.Add(this.pnl_dupe);
			//
			// lbl_dupe_cap
			//
			this.lbl_dupe_cap.Location = new Point(16, 10);
			this.lbl_dupe_cap.Name = "lbl_dupe_cap";
			this.lbl_dupe_cap.Size = new Size(200, 20);
			this.lbl_dupe_cap.TabIndex = 14;
			this.lbl_dupe_cap.Text = "重複患者";
			this.pnl_dupe.Controls.Add(this.lbl_dupe_cap);
			//
			// lbl_dupe_msg
			//
			this.lbl_dupe_msg.Location = new Point(16, 34);
			this.lbl_dupe_msg.Name = "lbl_dupe_msg";
			this.lbl_dupe_msg.Size = new Size(340, 56);
			this.lbl_dupe_msg.TabIndex = 15;
			this.lbl_dupe_msg.Text = "";
			this.pnl_dupe.Controls.Add(this.lbl_dupe_msg);
			//
			// btn_output_dupe
			//
			this.btn_output_dupe.Location = new Point(370, 34);
			this.btn_output_dupe.Name = "btn_output_dupe";
			this.btn_output_dupe.Size = new Size(130, 36);
			this.btn_output_dupe.TabIndex = 16;
			this.btn_output_dupe.Text = "重複患者出力";
			this.btn_output_dupe.UseVisualStyleBackColor = true;
			this.pnl_dupe.Controls.Add(this.btn_output_dupe);
			//
			// btn_ok
			//
			this.btn_ok.Location = new Point(140, 280);
			this.btn_ok.Name = "btn_ok";
			this.btn_ok.Size = new Size(110, 36);
			this.btn_ok.TabIndex = 17;
			this.btn_ok.Text = "OK";
			this.btn_ok.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.btn_ok.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_ok);
			//
			// btn_close
			//
			this.btn_close.Location = new Point(260, 280);
			this.btn_close.Name = "btn_close";
			this.btn_close.Size = new Size(110, 36);
			this.btn_close.TabIndex = 18;
			this.btn_close.Text = "締め";
			this.btn_close.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_close);
			//
			// btn_cancel
			//
			this.btn_cancel.Location = new Point(380, 280);
			this.btn_cancel.Name = "btn_cancel";
			this.btn_cancel.Size = new Size(110, 36);
			this.btn_cancel.TabIndex = 19;
			this.btn_cancel.Text = "キャンセル";
			this.btn_cancel.UseVisualStyleBackColor = true;
			this.Panel1.Controls.Add(this.btn_cancel);
			//
			// DialogPck7Closing
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.ClientSize = new Size(520, 330);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "DialogPck7Closing";
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}

		// Load: the counts of the unsettled statements held (visitors, hospitalised) and today's sales checked for
		// patients entered more than once (dupePatientArray reports its own failure); each part shows only when it has
		// something.
		private void DialogPck7Closing_Load(object sender, System.EventArgs e)
		{
			pbx_icon.Image = _spec_icon.ToBitmap();
			// A missing table counts as zero rows.
			int visitor = _dt_pend_spec_visitor == null ? 0 : _dt_pend_spec_visitor.Rows.Count;
			int hosp = _dt_pend_spec_hosp == null ? 0 : _dt_pend_spec_hosp.Rows.Count;
			lbl_spec_count_visitor.Text = visitor.ToString();
			lbl_spec_count_hosp.Text = hosp.ToString();
			// The total drives both the panel and the button. For example, 3 visitors and 2
			// hospitalised show 5, while 0 and 0 hide the panel.
			lbl_spec_count.Text = (visitor + hosp).ToString();
			pnl_pend_spec.Visible = visitor + hosp > 0;
			btn_move_speclist.Enabled = visitor + hosp > 0;
			System.Data.DataTable dupe = dupePatientArray();
			// A null or empty result hides the duplicate panel.
			pnl_dupe.Visible = dupe != null && dupe.Rows.Count > 0;
		}

		private void DialogPck7Closing_Shown(object sender, System.EventArgs e)
		{
			// Focus is set here rather than in Load, because a control can take focus only once
			// the form is visible.
			btn_close.Focus();
		}
	}
}
