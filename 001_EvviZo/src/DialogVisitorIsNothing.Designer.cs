using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogVisitorIsNothing : global::System.Windows.Forms.Form
	{
	
		//フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
		[global::System.Diagnostics.DebuggerNonUserCode()]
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
	
		//Windows フォーム デザイナで必要です。
		private global::System.ComponentModel.IContainer components;

		[AccessedThroughProperty("lbl_msg")]
		private System.Windows.Forms.Label _lbl_msg;
		[AccessedThroughProperty("btn_visit")]
		private System.Windows.Forms.Button _btn_visit;
		[AccessedThroughProperty("btn_not_visit")]
		private System.Windows.Forms.Button _btn_not_visit;
		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("pbx_icon")]
		private System.Windows.Forms.PictureBox _pbx_icon;

		internal virtual System.Windows.Forms.Label lbl_msg
		{
			get
			{
				return this._lbl_msg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_msg = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_visit
		{
			get
			{
				return this._btn_visit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_visit_Click;
				if (this._btn_visit != null)
				{
					this._btn_visit.Click -= handler;
				}
				this._btn_visit = value;
				if (this._btn_visit != null)
				{
					this._btn_visit.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_not_visit
		{
			get
			{
				return this._btn_not_visit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_not_visit_Click;
				if (this._btn_not_visit != null)
				{
					this._btn_not_visit.Click -= handler;
				}
				this._btn_not_visit = value;
				if (this._btn_not_visit != null)
				{
					this._btn_not_visit.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
				return this._Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Panel1 = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_cancel
		{
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_cancel_Click;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= handler;
				}
				this._btn_cancel = value;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.PictureBox pbx_icon
		{
			get
			{
				return this._pbx_icon;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pbx_icon = value;
			}
		}
	}
}
