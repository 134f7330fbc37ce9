using g;
namespace EvviZo
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class DialogFirstVisitReserveMail : global::System.Windows.Forms.Form
	{
		//Form は、Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try {
				if (disposing && ((object)components != null)) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		private global::System.ComponentModel.IContainer components;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel1")]
		private global::System.Windows.Forms.Panel _Panel1;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel2")]
		private global::System.Windows.Forms.Panel _Panel2;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_close")]
		private global::System.Windows.Forms.Button _btn_close;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("cbx_disp_added")]
		private global::System.Windows.Forms.CheckBox _cbx_disp_added;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label2")]
		private global::System.Windows.Forms.Label _Label2;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_pet")]
		private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_pet;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_calendar")]
		private global::System.Windows.Forms.Button _btn_calendar;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("lbl_date")]
		private global::System.Windows.Forms.Label _lbl_date;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("c1fg_mail")]
		private global::C1.Win.C1FlexGrid.C1FlexGrid _c1fg_mail;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("tbx_date")]
		private global::System.Windows.Forms.TextBox _tbx_date;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("btn_today")]
		private global::System.Windows.Forms.Button _btn_today;
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label1")]
		private global::System.Windows.Forms.Label _Label1;
		internal virtual global::System.Windows.Forms.Panel Panel1 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._Panel1; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._Panel1 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Panel Panel2 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._Panel2; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._Panel2 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_close {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_close; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.btn_close_Click);
				if ((object)this._btn_close != null) {
					this._btn_close.Click -= value_EventHandler;
				}
				this._btn_close = value;
				if ((object)this._btn_close != null) {
					this._btn_close.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox cbx_disp_added {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._cbx_disp_added; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(Qp);
				if ((object)this._cbx_disp_added != null) {
					this._cbx_disp_added.CheckedChanged -= value_EventHandler;
				}
				this._cbx_disp_added = value;
				if ((object)this._cbx_disp_added != null) {
					this._cbx_disp_added.CheckedChanged += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Label Label2 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._Label2; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._Label2 = value;
			}
		}
		internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_pet {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._c1fg_pet; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler value_OwnerDrawCellEventHandler = new global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.x);
				global::C1.Win.C1FlexGrid.RangeEventHandler value_RangeEventHandler = new global::C1.Win.C1FlexGrid.RangeEventHandler(this.g);
				if ((object)this._c1fg_pet != null) {
					this._c1fg_pet.OwnerDrawCell -= value_OwnerDrawCellEventHandler;
					this._c1fg_pet.BeforeSelChange -= value_RangeEventHandler;
				}
				this._c1fg_pet = value;
				if ((object)this._c1fg_pet != null) {
					this._c1fg_pet.OwnerDrawCell += value_OwnerDrawCellEventHandler;
					this._c1fg_pet.BeforeSelChange += value_RangeEventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_calendar {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_calendar; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.Qn);
				if ((object)this._btn_calendar != null) {
					this._btn_calendar.Click -= value_EventHandler;
				}
				this._btn_calendar = value;
				if ((object)this._btn_calendar != null) {
					this._btn_calendar.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Label lbl_date {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._lbl_date; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._lbl_date = value;
			}
		}
		internal virtual global::C1.Win.C1FlexGrid.C1FlexGrid c1fg_mail {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._c1fg_mail; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.Windows.Forms.PaintEventHandler value_PaintEventHandler = new global::System.Windows.Forms.PaintEventHandler(this.c1fg_mail_Paint);
				global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler value_OwnerDrawCellEventHandler = new global::C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.c1fg_mail_OwnerDrawCell);
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.QZ);
				if ((object)this._c1fg_mail != null) {
					this._c1fg_mail.Paint -= value_PaintEventHandler;
					this._c1fg_mail.OwnerDrawCell -= value_OwnerDrawCellEventHandler;
					this._c1fg_mail.SelChange -= value_EventHandler;
				}
				this._c1fg_mail = value;
				if ((object)this._c1fg_mail != null) {
					this._c1fg_mail.Paint += value_PaintEventHandler;
					this._c1fg_mail.OwnerDrawCell += value_OwnerDrawCellEventHandler;
					this._c1fg_mail.SelChange += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.TextBox tbx_date {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._tbx_date; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.Qk);
				if ((object)this._tbx_date != null) {
					this._tbx_date.TextChanged -= value_EventHandler;
				}
				this._tbx_date = value;
				if ((object)this._tbx_date != null) {
					this._tbx_date.TextChanged += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Button btn_today {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._btn_today; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler value_EventHandler = new global::System.EventHandler(this.e);
				if ((object)this._btn_today != null) {
					this._btn_today.Click -= value_EventHandler;
				}
				this._btn_today = value;
				if ((object)this._btn_today != null) {
					this._btn_today.Click += value_EventHandler;
				}
			}
		}
		internal virtual global::System.Windows.Forms.Label Label1 {
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			get { return this._Label1; }
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				this._Label1 = value;
			}
		}
	}
}
