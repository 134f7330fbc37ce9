using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogEkarteLastDo : Form
	{
		public enum DispMode
		{
            Memo,
            Treat,
            Prescription,
            SOAP_Subject,
            SOAP_Objective,
            SOAP_Assessment,
            SOAP_Plan,
            SOAP_All
        }

		private IContainer components;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("pbx_icon")]
		private PictureBox _pbx_icon;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("lbl_msg")]
		private Label _lbl_msg;

		[AccessedThroughProperty("rbtn_new")]
		private RadioButton _rbtn_new;

		[AccessedThroughProperty("rbtn_insert")]
		private RadioButton _rbtn_insert;

		private DispMode _dispMode;

		internal bool InsertMode;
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

		internal virtual Panel Panel2
		{
			get
			{
				Panel panel = _Panel2;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				Button button = _btn_cancel;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_cancel_Click);
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= handler;
				}
				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += handler;
				}
			}
		}

		internal virtual Button btn_ok
		{
			get
			{
				Button button = _btn_ok;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(btn_ok_Click);
				if (_btn_ok != null)
				{
					_btn_ok.Click -= handler;
				}
				_btn_ok = value;
				if (_btn_ok != null)
				{
					_btn_ok.Click += handler;
				}
			}
		}

		internal virtual PictureBox pbx_icon
		{
			get
			{
				PictureBox pictureBox = _pbx_icon;
				return pictureBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pbx_icon = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				GroupBox groupBox = _GroupBox1;
				return groupBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		internal virtual Label lbl_msg
		{
			get
			{
				Label label = _lbl_msg;
				return label;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_msg = value;
			}
		}

		internal virtual RadioButton rbtn_new
		{
			get
			{
				RadioButton radioButton = _rbtn_new;
				return radioButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_new = value;
			}
		}

		internal virtual RadioButton rbtn_insert
		{
			get
			{
				RadioButton radioButton = _rbtn_insert;
				return radioButton;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_rbtn_insert = value;
			}
		}

		public DialogEkarteLastDo(DispMode mode)
		{
			base.Load += new EventHandler(DialogEkarteLastDo_Load);
			_dispMode = DispMode.Memo;
			InsertMode = false;
			this.InitializeComponent();
			_dispMode = mode;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
			Close();
		}
	}
}
