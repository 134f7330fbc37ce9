using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPcNickNameAddEdit : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("tbx_pc_nickname")]
		private TextBox _tbx_pc_nickname;

		[AccessedThroughProperty("lbl_warn")]
		private Label _lbl_warn;

		private string _mac_addr;

		private string _pc_nickname;

		private DataTable _table;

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

		internal virtual Panel Panel2
		{
			get
			{
				Panel result = _Panel2;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		internal virtual Button btn_ok
		{
			get
			{
				Button result = _btn_ok;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = btn_ok_Click;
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

		internal virtual Button btn_cancel
		{
			get
			{
				Button result = _btn_cancel;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = btn_cancel_Click;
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

		internal virtual Label Label1
		{
			get
			{
				Label result = _Label1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		internal virtual TextBox tbx_pc_nickname
		{
			get
			{
				TextBox result = _tbx_pc_nickname;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = tbx_pc_nickname_TextChanged;
				if (_tbx_pc_nickname != null)
				{
					_tbx_pc_nickname.TextChanged -= handler;
				}
				_tbx_pc_nickname = value;
				if (_tbx_pc_nickname != null)
				{
					_tbx_pc_nickname.TextChanged += handler;
				}
			}
		}

		internal virtual Label lbl_warn
		{
			get
			{
				Label result = _lbl_warn;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_warn = value;
			}
		}

		public DialogPcNickNameAddEdit(string mac_addr, string pc_nickname = "")
			: base()
		{
			base.Load += new EventHandler(DialogPcNickNameAddEdit_Load);
			_mac_addr = "";
			_pc_nickname = "";
			_table = new DataTable();
			InitializeComponent();
			_mac_addr = mac_addr;
			_pc_nickname = pc_nickname;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}
	}
}
