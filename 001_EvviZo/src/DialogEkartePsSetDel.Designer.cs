using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo {
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkartePsSetDel : System.Windows.Forms.Form {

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
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("btn_ok")]
		private System.Windows.Forms.Button _btn_ok;
		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;
		[AccessedThroughProperty("cbx_ps_set1")]
		private System.Windows.Forms.CheckBox _cbx_ps_set1;
		[AccessedThroughProperty("cbx_ps_set2")]
		private System.Windows.Forms.CheckBox _cbx_ps_set2;
		[AccessedThroughProperty("cbx_ps_set3")]
		private System.Windows.Forms.CheckBox _cbx_ps_set3;
		[AccessedThroughProperty("pbx_icon")]
		private System.Windows.Forms.PictureBox _pbx_icon;
		[AccessedThroughProperty("GroupBox1")]
		private System.Windows.Forms.GroupBox _GroupBox1;

		internal virtual System.Windows.Forms.Panel Panel1 {
			get { return _Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel1 = value; }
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

		internal virtual System.Windows.Forms.Label Label1 {
			get { return _Label1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label1 = value; }
		}

		internal virtual System.Windows.Forms.CheckBox cbx_ps_set1 {
			get { return _cbx_ps_set1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = cbx_ps_set1_CheckedChanged;
				if (_cbx_ps_set1 != null) {
					_cbx_ps_set1.CheckedChanged -= value1;
				}
				_cbx_ps_set1 = value;
				if (_cbx_ps_set1 != null) {
					_cbx_ps_set1.CheckedChanged += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.CheckBox cbx_ps_set2 {
			get { return _cbx_ps_set2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = cbx_ps_set2_CheckedChanged;
				if (_cbx_ps_set2 != null) {
					_cbx_ps_set2.CheckedChanged -= value1;
				}
				_cbx_ps_set2 = value;
				if (_cbx_ps_set2 != null) {
					_cbx_ps_set2.CheckedChanged += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.CheckBox cbx_ps_set3 {
			get { return _cbx_ps_set3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = cbx_ps_set3_CheckedChanged;
				if (_cbx_ps_set3 != null) {
					_cbx_ps_set3.CheckedChanged -= value1;
				}
				_cbx_ps_set3 = value;
				if (_cbx_ps_set3 != null) {
					_cbx_ps_set3.CheckedChanged += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.PictureBox pbx_icon {
			get { return _pbx_icon; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pbx_icon = value; }
		}

		internal virtual System.Windows.Forms.GroupBox GroupBox1 {
			get { return _GroupBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox1 = value; }
		}
	}
}
