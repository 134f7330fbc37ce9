using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class DialogDefault : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_no")]
		private Button _btn_no;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_yes")]
		private Button _btn_yes;

		[AccessedThroughProperty("pbx_icon")]
		private PictureBox _pbx_icon;

		[AccessedThroughProperty("lbl_msg")]
		private Label _lbl_msg;

		private Icon m_icon;

		private MessageBoxButtons m_buttons;

		[DebuggerNonUserCode]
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

		internal virtual Panel Panel1
		{
			get => _Panel1;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _Panel1 = value;
		}

		internal virtual Button btn_no
		{
			get => _btn_no;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_no_Click;
				if (_btn_no != null)
				{
					_btn_no.Click -= value2;
				}
				_btn_no = value;
				if (_btn_no != null)
				{
					_btn_no.Click += value2;
				}
			}
		}

		internal virtual Button btn_ok
		{
			get => _btn_ok;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_ok_Click;
				if (_btn_ok != null)
				{
					_btn_ok.Click -= value2;
				}
				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += value2;
				}
			}
		}

		internal virtual Button btn_yes
		{
			get => _btn_yes;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = btn_yes_Click;
				if (_btn_yes != null)
				{
					_btn_yes.Click -= value2;
				}
				_btn_yes = value;
				if (_btn_yes != null)
				{
					_btn_yes.Click += value2;
				}
			}
		}

		internal virtual PictureBox pbx_icon
		{
			get => _pbx_icon;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _pbx_icon = value;
		}

		internal virtual Label lbl_msg
		{
			get => _lbl_msg;
			[MethodImpl(MethodImplOptions.Synchronized)]
			set => _lbl_msg = value;
		}

		private void btn_yes_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Yes;
		}

		private void btn_no_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.No;
		}

		private void btn_ok_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.OK;
		}
	}
}
