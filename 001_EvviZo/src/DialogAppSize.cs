/*
 * Lets the user pick a screen scale from 80% to 120%. Load selects the current
 * MDIParentStart.APPSIZE as a percentage; OK saves the chosen fraction to the registry and returns
 * DialogResult.OK.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	// Screen size (Home btn_change_appsize): the chosen scale is stored for the next start;
	// OK makes Home restart the program.
	public partial class DialogAppSize : Form
	{
		private ComboBox cmb_size;
		private Button btn_ok;
		private Button btn_cancel;

		public DialogAppSize()
		{
			Load += DialogAppSize_Load;
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			cmb_size = new ComboBox();
			btn_ok = new Button();
			btn_cancel = new Button();
			SuspendLayout();
			//
			// cmb_size
			//
			cmb_size.DropDownStyle = ComboBoxStyle.DropDownList;
			cmb_size.Items.AddRange(new object[] { "80%", "90%", "100%", "110%", "120%" });
			cmb_size.Location = new Point(16, 20);
			cmb_size.Name = "cmb_size";
			cmb_size.Size = new Size(200, 20);
			cmb_size.TabIndex = 0;
			//
			// btn_ok
			//
			btn_ok.Location = new Point(10, 60);
			btn_ok.Name = "btn_ok";
			btn_ok.Size = new Size(100, 30);
			btn_ok.TabIndex = 1;
			btn_ok.Text = "OK";
			btn_ok.Click += btn_ok_Click;
			//
			// btn_cancel
			//
			btn_cancel.DialogResult = DialogResult.Cancel;
			btn_cancel.Location = new Point(116, 60);
			btn_cancel.Name = "btn_cancel";
			btn_cancel.Size = new Size(100, 30);
			btn_cancel.TabIndex = 2;
			btn_cancel.Text = "キャンセル";
			//
			// DialogAppSize
			//
			AcceptButton = btn_ok;
			AutoScaleDimensions = new SizeF(6f, 12f);
			AutoScaleMode = AutoScaleMode.Font;
			CancelButton = btn_cancel;
			ClientSize = new Size(232, 104);
			Controls.Add(cmb_size);
			Controls.Add(btn_ok);
			Controls.Add(btn_cancel);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "DialogAppSize";
			StartPosition = FormStartPosition.CenterParent;
			Text = "画面サイズ";
			ResumeLayout(false);
		}

		private void DialogAppSize_Load(object sender, EventArgs e)
		{
			// An APPSIZE of 1.1 becomes 110, then "110%"; a value not in the list leaves nothing
			// selected.
			cmb_size.SelectedItem = ((int)Math.Round(MDIParentStart.APPSIZE * 100f)).ToString() + "%";
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			// With no selection, OK does nothing and the dialog stays open.
			if (cmb_size.SelectedItem == null)
			{
				return;
			}
			string percent = cmb_size.SelectedItem.ToString().TrimEnd('%');
			// "110%" is trimmed to "110", then stored as 1.1.
			global::w.EtcFunction.SetRegValue((string)global::g.kk.zac(), global::w.ac.REG_NAME_APPSIZE, (float.Parse(percent) / 100f).ToString());
			DialogResult = DialogResult.OK;
			Close();
		}
	}
}
