using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogNews : Form
	{
		private IContainer components;

		[AccessedThroughProperty("pnl_base")]
		private Panel _pnl_base;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("btn_close")]
		private Button _btn_close;

		[AccessedThroughProperty("WebBrowser1")]
		private WebBrowser _WebBrowser1;

		[AccessedThroughProperty("cbx_not_show_next")]
		private CheckBox _cbx_not_show_next;

		private string news_html_filepath;

		private bool IsReady;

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

		internal virtual Panel pnl_base
		{
			get
			{
				Panel _ = _pnl_base;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_pnl_base = value;
			}
		}

		internal virtual Panel Panel2
		{
			get
			{
				Panel _ = _Panel2;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		internal virtual Button btn_close
		{
			get
			{
				Button _ = _btn_close;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_close_Click);
				if (_btn_close != null)
				{
					_btn_close.Click -= value2;
				}

				_btn_close = value;
				if (_btn_close != null)
				{
					_btn_close.Click += value2;
				}
			}
		}

		internal virtual WebBrowser WebBrowser1
		{
			get
			{
				WebBrowser _ = _WebBrowser1;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_WebBrowser1 = value;
			}
		}

		internal virtual CheckBox cbx_not_show_next
		{
			get
			{
				CheckBox _ = _cbx_not_show_next;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_cbx_not_show_next = value;
			}
		}
	}
}
