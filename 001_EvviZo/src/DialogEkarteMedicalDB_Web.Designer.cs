using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated()]
	public partial class DialogEkarteMedicalDB_Web : Form
	{
		private IContainer components;

		[AccessedThroughProperty("WebBrowser1")]
		private WebBrowser _WebBrowser1;

		[AccessedThroughProperty("Panel1")]
		private Panel _Panel1;

		[AccessedThroughProperty("btn_close")]
		private Button _btn_close;

		private string _dbNum;
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && this.components != null)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		internal virtual WebBrowser WebBrowser1
		{
			get
			{
				WebBrowser browser = this._WebBrowser1;
				return browser;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._WebBrowser1 = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				Panel panel = this._Panel1;
				return panel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}

		internal virtual Button btn_close
		{
			get
			{
				Button button = this._btn_close;
				return button;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = new EventHandler(this.btn_close_Click);
				if (this._btn_close != null)
				{
					this._btn_close.Click -= handler;
				}
				this._btn_close = value;
				if (this._btn_close != null)
				{
					this._btn_close.Click += handler;
				}
			}
		}

		public DialogEkarteMedicalDB_Web(string db_num)
		{
			base.Load += new EventHandler(DialogEkarteMedicalDB_Web_Load);
			_dbNum = "";
			this.InitializeComponent();
			_dbNum = db_num;
			DialogEkarteMedicalDB_Web dialog = this;
			Rectangle workingArea = Screen.PrimaryScreen.WorkingArea;
			int height = workingArea.Height;
			dialog.Height = height;
		}

		private void btn_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}
