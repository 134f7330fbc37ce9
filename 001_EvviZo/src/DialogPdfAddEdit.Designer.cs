using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogPdfAddEdit : Form
	{
		private IContainer components;

		[AccessedThroughProperty("tbx_comment")]
		private TextBox _tbx_comment;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		internal string _pdf_comment;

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

		internal virtual TextBox tbx_comment
		{
			get
			{
				TextBox result = _tbx_comment;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				KeyPressEventHandler handler = tbx_comment_KeyPress;
				if (_tbx_comment != null)
				{
					_tbx_comment.KeyPress -= handler;
				}
				_tbx_comment = value;
				if (_tbx_comment != null)
				{
					_tbx_comment.KeyPress += handler;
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

		internal virtual Panel Panel1
		{
			get
			{
				Panel result = _Panel1;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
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

		public DialogPdfAddEdit(string pdf_comment)
			: base()
		{
			base.Load += new EventHandler(DialogPdfAddEdit_Load);
			_pdf_comment = null;
			InitializeComponent();
			_pdf_comment = pdf_comment;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			DialogResult = DialogResult.Cancel;
		}

		private void tbx_comment_KeyPress(object sender, KeyPressEventArgs e)
		{
			if (e.KeyChar == '\r')
			{
				e.Handled = true;
				SendKeys.Send((string)MainModule.Common.GetSendKeyText());
			}
		}
	}
}
