using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogVisitorStatusEdit : global::System.Windows.Forms.Form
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

		[AccessedThroughProperty("FlowLayoutPanel1")]
		private System.Windows.Forms.FlowLayoutPanel _FlowLayoutPanel1;
		[AccessedThroughProperty("pnl_status")]
		private System.Windows.Forms.Panel _pnl_status;
		[AccessedThroughProperty("btn_wait")]
		private System.Windows.Forms.Button _btn_wait;
		[AccessedThroughProperty("pnl_hosp")]
		private System.Windows.Forms.Panel _pnl_hosp;
		[AccessedThroughProperty("btn_under_exam")]
		private System.Windows.Forms.Button _btn_under_exam;
		[AccessedThroughProperty("pnl_account")]
		private System.Windows.Forms.Panel _pnl_account;
		[AccessedThroughProperty("btn_end")]
		private System.Windows.Forms.Button _btn_end;
		[AccessedThroughProperty("btn_dummy")]
		private System.Windows.Forms.Button _btn_dummy;

		internal virtual System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return this._FlowLayoutPanel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel1 = value;
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_status
		{
			get
			{
				return this._pnl_status;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_status = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_wait
		{
			get
			{
				return this._btn_wait;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_wait_Click;
				if (this._btn_wait != null)
				{
					this._btn_wait.Click -= handler;
				}
				this._btn_wait = value;
				if (this._btn_wait != null)
				{
					this._btn_wait.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_hosp
		{
			get
			{
				return this._pnl_hosp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_hosp = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_under_exam
		{
			get
			{
				return this._btn_under_exam;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_under_exam_Click;
				if (this._btn_under_exam != null)
				{
					this._btn_under_exam.Click -= handler;
				}
				this._btn_under_exam = value;
				if (this._btn_under_exam != null)
				{
					this._btn_under_exam.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Panel pnl_account
		{
			get
			{
				return this._pnl_account;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pnl_account = value;
			}
		}
		internal virtual System.Windows.Forms.Button btn_end
		{
			get
			{
				return this._btn_end;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_end_Click;
				if (this._btn_end != null)
				{
					this._btn_end.Click -= handler;
				}
				this._btn_end = value;
				if (this._btn_end != null)
				{
					this._btn_end.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_dummy
		{
			get
			{
				return this._btn_dummy;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._btn_dummy = value;
			}
		}
	}
}
