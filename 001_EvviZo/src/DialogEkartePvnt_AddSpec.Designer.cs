using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo {
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogEkartePvnt_AddSpec : System.Windows.Forms.Form {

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

		[AccessedThroughProperty("pbx_icon")]
		private System.Windows.Forms.PictureBox _pbx_icon;
		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_no")]
		private System.Windows.Forms.Button _btn_no;
		[AccessedThroughProperty("btn_yes")]
		private System.Windows.Forms.Button _btn_yes;
		[AccessedThroughProperty("lbl_msg1")]
		private System.Windows.Forms.Label _lbl_msg1;
		[AccessedThroughProperty("lbl_msg2")]
		private System.Windows.Forms.Label _lbl_msg2;
		[AccessedThroughProperty("cbx_add_spec")]
		private System.Windows.Forms.CheckBox _cbx_add_spec;
		[AccessedThroughProperty("cbx_print_certi")]
		private System.Windows.Forms.CheckBox _cbx_print_certi;

		internal virtual System.Windows.Forms.PictureBox pbx_icon {
			get { return _pbx_icon; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pbx_icon = value; }
		}

		internal virtual System.Windows.Forms.Panel Panel1 {
			get { return _Panel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Panel1 = value; }
		}

		internal virtual System.Windows.Forms.Button btn_no {
			get { return _btn_no; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_no_Click;
				if (_btn_no != null) {
					_btn_no.Click -= value1;
				}
				_btn_no = value;
				if (_btn_no != null) {
					_btn_no.Click += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.Button btn_yes {
			get { return _btn_yes; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler value1 = btn_yes_Click;
				if (_btn_yes != null) {
					_btn_yes.Click -= value1;
				}
				_btn_yes = value;
				if (_btn_yes != null) {
					_btn_yes.Click += value1;
				}
			}
		}

		internal virtual System.Windows.Forms.Label lbl_msg1 {
			get { return _lbl_msg1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_msg1 = value; }
		}

		internal virtual System.Windows.Forms.Label lbl_msg2 {
			get { return _lbl_msg2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _lbl_msg2 = value; }
		}

		internal virtual System.Windows.Forms.CheckBox cbx_add_spec {
			get { return _cbx_add_spec; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _cbx_add_spec = value; }
		}

		internal virtual System.Windows.Forms.CheckBox cbx_print_certi {
			get { return _cbx_print_certi; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _cbx_print_certi = value; }
		}
	}
}
