/*
 * Shows a fixed-size modal message form whose icon and buttons are settled when it loads. The
 * constructors store the message, title, button set and icon, then hook Load. In the Load handler,
 * the stored buttons decide whether OK or はい/いいえ is visible and which button answers Enter and
 * Escape.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	// The program's own message box: a message, an icon and OK or Yes/No buttons.
	public partial class DialogDefault
	{
		/// <summary>
		/// Defaults to a single OK button with the information icon.
		/// </summary>
		public DialogDefault(string msg, string title)
			: this(msg, title, MessageBoxButtons.OK, SystemIcons.Information)
		{
		}

		public DialogDefault(string msg, string title, MessageBoxButtons buttons, Icon icon)
		{
			InitializeComponent();
			lbl_msg.Text = msg;
			Text = title;
			m_buttons = buttons;
			m_icon = icon;
			Load += DialogDefault_Load;
		}

		// FormDM.TB生年月日_from_Leave passes hidden texts (g.kk accessors, typed object) as message and title.
		public DialogDefault(object msg, object title, MessageBoxButtons buttons, Icon icon)
			: this(Conversions.ToString(msg), Conversions.ToString(title), buttons, icon)
		{
		}

		private void DialogDefault_Load(object sender, EventArgs e)
		{
			pbx_icon.Image = m_icon == null ? null : m_icon.ToBitmap();
			// YesNoCancel also shows only はい and いいえ; with no Cancel button, Escape maps to いいえ.
			bool yesNo = m_buttons == MessageBoxButtons.YesNo || m_buttons == MessageBoxButtons.YesNoCancel;
			btn_yes.Visible = yesNo;
			btn_no.Visible = yesNo;
			btn_ok.Visible = !yesNo;
			AcceptButton = yesNo ? btn_yes : btn_ok;
			CancelButton = yesNo ? btn_no : btn_ok;
		}

		[System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			Panel1 = new Panel();
			btn_no = new Button();
			btn_ok = new Button();
			btn_yes = new Button();
			pbx_icon = new PictureBox();
			lbl_msg = new Label();
			Panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)pbx_icon).BeginInit();
			SuspendLayout();
			//
			// Panel1
			//
			Panel1.Controls.Add(btn_yes);
			Panel1.Controls.Add(btn_no);
			Panel1.Controls.Add(btn_ok);
			Panel1.Dock = DockStyle.Bottom;
			Panel1.Location = new Point(0, 110);
			Panel1.Name = "Panel1";
			Panel1.Size = new Size(420, 50);
			//
			// btn_yes
			//
			btn_yes.Location = new Point(110, 10);
			btn_yes.Name = "btn_yes";
			btn_yes.Size = new Size(95, 30);
			btn_yes.Text = "はい";
			//
			// btn_no
			//
			btn_no.Location = new Point(215, 10);
			btn_no.Name = "btn_no";
			btn_no.Size = new Size(95, 30);
			btn_no.Text = "いいえ";
			//
			// btn_ok
			//
			btn_ok.Location = new Point(162, 10);
			btn_ok.Name = "btn_ok";
			btn_ok.Size = new Size(95, 30);
			btn_ok.Text = "OK";
			//
			// pbx_icon
			//
			pbx_icon.Location = new Point(20, 24);
			pbx_icon.Name = "pbx_icon";
			pbx_icon.Size = new Size(32, 32);
			pbx_icon.SizeMode = PictureBoxSizeMode.StretchImage;
			//
			// lbl_msg
			//
			lbl_msg.Location = new Point(68, 16);
			lbl_msg.Name = "lbl_msg";
			lbl_msg.Size = new Size(330, 84);
			lbl_msg.TextAlign = ContentAlignment.MiddleLeft;
			//
			// DialogDefault
			//
			ClientSize = new Size(420, 160);
			Controls.Add(lbl_msg);
			Controls.Add(pbx_icon);
			Controls.Add(Panel1);
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "DialogDefault";
			ShowInTaskbar = false;
			StartPosition = FormStartPosition.CenterParent;
			Panel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)pbx_icon).EndInit();
			ResumeLayout(false);
		}
	}
}
