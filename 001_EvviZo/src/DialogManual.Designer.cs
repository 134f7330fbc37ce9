using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing.Design;
using System.Runtime.CompilerServices;
using System.Resources;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogManual : Form
	{
		private IContainer components;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("btn_open")]
		private Button _btn_open;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("lbl_warn_none_pdf")]
		private Label _lbl_warn_none_pdf;

		[AccessedThroughProperty("c1fg")]
		private C1FlexGrid _c1fg;

		private ArrayList localvdi;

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

		internal virtual Button btn_open
		{
			get
			{
				Button _ = _btn_open;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_open_Click);
				if (_btn_open != null)
				{
					_btn_open.Click -= value2;
				}

				_btn_open = value;
				if (_btn_open != null)
				{
					_btn_open.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			get
			{
				Button _ = _btn_cancel;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(btn_cancel_Click);
				if (_btn_cancel != null)
				{
					_btn_cancel.Click -= value2;
				}

				_btn_cancel = value;
				if (_btn_cancel != null)
				{
					_btn_cancel.Click += value2;
				}
			}
		}

		internal virtual Label lbl_warn_none_pdf
		{
			get
			{
				Label result = _lbl_warn_none_pdf;
				return result;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lbl_warn_none_pdf = value;
			}
		}

		internal virtual C1FlexGrid c1fg
		{
			get
			{
				C1FlexGrid _ = _c1fg;
				return _;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				BeforeMouseDownEventHandler value2 = c1fg_BeforeDoubleClick;
				BeforeMouseDownEventHandler value3 = c1fg_BeforeMouseDown;
				RangeEventHandler value4 = c1fg_BeforeSelChange;
				System.Windows.Forms.KeyEventHandler value5 = c1fg_KeyDown;
				if (_c1fg != null)
				{
					_c1fg.BeforeDoubleClick -= value2;
					_c1fg.BeforeMouseDown -= value3;
					_c1fg.BeforeSelChange -= value4;
					_c1fg.KeyDown -= value5;
				}

				_c1fg = value;
				if (_c1fg != null)
				{
					_c1fg.BeforeDoubleClick += value2;
					_c1fg.BeforeMouseDown += value3;
					_c1fg.BeforeSelChange += value4;
					_c1fg.KeyDown += value5;
				}
			}
		}
	}
}
