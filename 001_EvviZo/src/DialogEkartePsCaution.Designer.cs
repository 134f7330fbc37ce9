using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo {
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkartePsCaution : System.Windows.Forms.Form {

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
		[AccessedThroughProperty("btn_add")]
		private System.Windows.Forms.Button _btn_add;
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("btn_edit")]
		private System.Windows.Forms.Button _btn_edit;
		[AccessedThroughProperty("Label4")]
		private System.Windows.Forms.Label _Label4;
		[AccessedThroughProperty("tbx_ps_caution")]
		private System.Windows.Forms.TextBox _tbx_ps_caution;
		[AccessedThroughProperty("btn_dummy")]
		private System.Windows.Forms.Button _btn_dummy;

		internal virtual System.Windows.Forms.Panel Panel1 {
			get { return _Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel1 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_add {
			get { return _btn_add; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_add_Click;
				if (_btn_add != null) {
					_btn_add.Click -= value1;
				}
				_btn_add = value;
				if (_btn_add != null) {
					_btn_add.Click += value1;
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

		internal virtual System.Windows.Forms.Button btn_edit {
			get { return _btn_edit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_edit_Click;
				if (_btn_edit != null) {
					_btn_edit.Click -= value1;
				}
				_btn_edit = value;
				if (_btn_edit != null) {
					_btn_edit.Click += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.Label Label4 {
			get { return _Label4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label4 = value; }
		}

		internal virtual System.Windows.Forms.TextBox tbx_ps_caution {
			get { return _tbx_ps_caution; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _tbx_ps_caution = value; }
		}

		internal virtual System.Windows.Forms.Button btn_dummy {
			get { return _btn_dummy; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _btn_dummy = value; }
		}
	}
}
