using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogVisitorAddFromNd : global::System.Windows.Forms.Form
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

		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;
		[AccessedThroughProperty("btn_cancel")]
		private System.Windows.Forms.Button _btn_cancel;
		[AccessedThroughProperty("btn_chkoff_all")]
		private System.Windows.Forms.Button _btn_chkoff_all;
		[AccessedThroughProperty("btn_chkon_all")]
		private System.Windows.Forms.Button _btn_chkon_all;
		[AccessedThroughProperty("btn_reception_cust_no")]
		private System.Windows.Forms.Button _btn_reception_cust_no;
		[AccessedThroughProperty("lbl_cust_no")]
		private System.Windows.Forms.Label _lbl_cust_no;
		[AccessedThroughProperty("lbl_cust_name")]
		private System.Windows.Forms.Label _lbl_cust_name;
		[AccessedThroughProperty("Label3")]
		private System.Windows.Forms.Label _Label3;
		[AccessedThroughProperty("Label2")]
		private System.Windows.Forms.Label _Label2;
		[AccessedThroughProperty("c1fg_petlist")]
		private C1.Win.C1FlexGrid.C1FlexGrid _c1fg_petlist;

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
		internal virtual System.Windows.Forms.Button btn_chkoff_all
		{
			get
			{
				return this._btn_chkoff_all;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_chkoff_all_Click;
				if (this._btn_chkoff_all != null)
				{
					this._btn_chkoff_all.Click -= handler;
				}
				this._btn_chkoff_all = value;
				if (this._btn_chkoff_all != null)
				{
					this._btn_chkoff_all.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_chkon_all
		{
			get
			{
				return this._btn_chkon_all;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_chkon_all_Click;
				if (this._btn_chkon_all != null)
				{
					this._btn_chkon_all.Click -= handler;
				}
				this._btn_chkon_all = value;
				if (this._btn_chkon_all != null)
				{
					this._btn_chkon_all.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Button btn_reception_cust_no
		{
			get
			{
				return this._btn_reception_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler handler = this.btn_reception_cust_no_Click;
				if (this._btn_reception_cust_no != null)
				{
					this._btn_reception_cust_no.Click -= handler;
				}
				this._btn_reception_cust_no = value;
				if (this._btn_reception_cust_no != null)
				{
					this._btn_reception_cust_no.Click += handler;
				}
			}
		}
		internal virtual System.Windows.Forms.Label lbl_cust_no
		{
			get
			{
				return this._lbl_cust_no;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_cust_no = value;
			}
		}
		internal virtual System.Windows.Forms.Label lbl_cust_name
		{
			get
			{
				return this._lbl_cust_name;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._lbl_cust_name = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}
		internal virtual System.Windows.Forms.Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}
		internal virtual C1.Win.C1FlexGrid.C1FlexGrid c1fg_petlist
		{
			get
			{
				return this._c1fg_petlist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				C1.Win.C1FlexGrid.BeforeMouseDownEventHandler obj1 = this.c1fg_petlist_BeforeDoubleClick;
				C1.Win.C1FlexGrid.RowColEventHandler obj2 = this.c1fg_petlist_CellChecked;
				if (this._c1fg_petlist != null)
				{
					this._c1fg_petlist.BeforeDoubleClick -= obj1;
					this._c1fg_petlist.CellChecked -= obj2;
				}
				this._c1fg_petlist = value;
				if (this._c1fg_petlist != null)
				{
					this._c1fg_petlist.BeforeDoubleClick += obj1;
					this._c1fg_petlist.CellChecked += obj2;
				}
			}
		}
	}
}
