using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo {
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkarteProblemAdd : System.Windows.Forms.Form {

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if ((disposing && (components != null))) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_ok")]
		private System.Windows.Forms.Button _btn_ok;
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;
		[AccessedThroughProperty("lbl_problem_date")]
		private System.Windows.Forms.Label _lbl_problem_date;
		[AccessedThroughProperty("Label3")]
		private System.Windows.Forms.Label _Label3;
		[AccessedThroughProperty("cbx_cure")]
		private System.Windows.Forms.CheckBox _cbx_cure;
		[AccessedThroughProperty("tbx_cure_date")]
		private System.Windows.Forms.TextBox _tbx_cure_date;
		[AccessedThroughProperty("tbx_problem_text")]
		private System.Windows.Forms.TextBox _tbx_problem_text;
		[AccessedThroughProperty("Label4")]
		private System.Windows.Forms.Label _Label4;
		[AccessedThroughProperty("gbx_cure")]
		private System.Windows.Forms.GroupBox _gbx_cure;

		internal virtual System.Windows.Forms.Panel Panel1 {
			get { return _Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel1 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_ok {
			get { return _btn_ok; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_ok_Click;
				if (_btn_ok != null) {
					_btn_ok.Click -= value1;
				}
				_btn_ok = value;
				if (_btn_ok != null) {
					_btn_ok.Click += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_cancel {
			get { return _btn_cancel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_cancel_Click;
				if (_btn_cancel != null) {
					_btn_cancel.Click -= value1;
				}
				_btn_cancel = value;
				if (_btn_cancel != null) {
					_btn_cancel.Click += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label1 {
			get { return _Label1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label1 = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_problem_date {
			get { return _lbl_problem_date; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_problem_date = value; }
		}

		internal virtual System.Windows.Forms.Label Label3 {
			get { return _Label3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label3 = value; }
		}

		internal virtual System.Windows.Forms.CheckBox cbx_cure {
			get { return _cbx_cure; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _cbx_cure = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_cure_date {
			get { return _tbx_cure_date; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _tbx_cure_date = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_problem_text {
			get { return _tbx_problem_text; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _tbx_problem_text = value; }
		}

		internal virtual System.Windows.Forms.Label Label4 {
			get { return _Label4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label4 = value; }
		}

		internal virtual System.Windows.Forms.GroupBox gbx_cure {
			get { return _gbx_cure; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _gbx_cure = value; }
		}
	}
}
