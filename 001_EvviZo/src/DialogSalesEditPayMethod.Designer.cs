using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace EvviZo
{
	[DesignerGenerated]
	public partial class DialogSalesEditPayMethod : Form
	{
		private System.ComponentModel.IContainer components;

		[AccessedThroughProperty("pnl_btns")]
		private Panel _pnl_btns;

		[AccessedThroughProperty("btn_ok")]
		private Button _btn_ok;

		[AccessedThroughProperty("btn_cancel")]
		private Button _btn_cancel;

		[AccessedThroughProperty("pnl_credit_card")]
		private Panel _pnl_credit_card;

		[AccessedThroughProperty("cbx_change_card_corp")]
		private CheckBox _cbx_change_card_corp;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("cbbx_card_corp")]
		private ComboBox _cbbx_card_corp;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("cbx_exchange_payment")]
		private CheckBox _cbx_exchange_payment;

		[AccessedThroughProperty("Panel2")]
		private Panel _Panel2;

		[AccessedThroughProperty("lbl_card_corp_after")]
		private Label _lbl_card_corp_after;

		[AccessedThroughProperty("lbl_card_corp_before")]
		private Label _lbl_card_corp_before;

		[AccessedThroughProperty("Label32")]
		private Label _Label32;

		[AccessedThroughProperty("lbl_card_after")]
		private Label _lbl_card_after;

		[AccessedThroughProperty("lbl_card_before")]
		private Label _lbl_card_before;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("Label26")]
		private Label _Label26;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("Label27")]
		private Label _Label27;

		[AccessedThroughProperty("lbl_cash_after")]
		private Label _lbl_cash_after;

		[AccessedThroughProperty("lbl_cash_before")]
		private Label _lbl_cash_before;

		[AccessedThroughProperty("pnl_selfreg")]
		private Panel _pnl_selfreg;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("Panel3")]
		private Panel _Panel3;

		[AccessedThroughProperty("Label10")]
		private Label _Label10;

		[AccessedThroughProperty("lbl_selfreg_selfreg_after")]
		private Label _lbl_selfreg_selfreg_after;

		[AccessedThroughProperty("lbl_selfreg_selfreg_before")]
		private Label _lbl_selfreg_selfreg_before;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("Label16")]
		private Label _Label16;

		[AccessedThroughProperty("Label17")]
		private Label _Label17;

		[AccessedThroughProperty("lbl_selfreg_cash_after")]
		private Label _lbl_selfreg_cash_after;

		[AccessedThroughProperty("lbl_selfreg_cash_before")]
		private Label _lbl_selfreg_cash_before;

		[AccessedThroughProperty("cbx_selfreg_exchange_payment")]
		private CheckBox _cbx_selfreg_exchange_payment;

		[AccessedThroughProperty("Label8")]
		private Label _Label8;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		private readonly int cs_CS_CASH;

		private readonly int cs_CS_CARD;

		private readonly int cs_CS_SELFREG;

		private readonly string cs_CARDCORP_BRAND;

		internal int cs_update_card;

		internal int cs_update_selfreg;

		internal string cs_update_card_corp;

		private bool cs_child_tenpo;

		[DebuggerNonUserCode]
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

		internal virtual Panel pnl_btns
		{
			[CompilerGenerated]
			get
			{
				return this._pnl_btns;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._pnl_btns = value;
			}
		}

		internal virtual Button btn_ok
		{
			[CompilerGenerated]
			get
			{
				return this._btn_ok;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_ok_Click);
				if (this._btn_ok != null)
				{
					this._btn_ok.Click -= value2;
				}
				this._btn_ok = value;
				if (this._btn_ok != null)
				{
					this._btn_ok.Click += value2;
				}
			}
		}

		internal virtual Button btn_cancel
		{
			[CompilerGenerated]
			get
			{
				return this._btn_cancel;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.btn_cancel_Click);
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click -= value2;
				}
				this._btn_cancel = value;
				if (this._btn_cancel != null)
				{
					this._btn_cancel.Click += value2;
				}
			}
		}

		internal virtual Panel pnl_credit_card
		{
			[CompilerGenerated]
			get
			{
				return this._pnl_credit_card;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._pnl_credit_card = value;
			}
		}

		internal virtual CheckBox cbx_change_card_corp
		{
			[CompilerGenerated]
			get
			{
				return this._cbx_change_card_corp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_change_card_corp_CheckedChanged);
				if (this._cbx_change_card_corp != null)
				{
					this._cbx_change_card_corp.CheckedChanged -= value2;
				}
				this._cbx_change_card_corp = value;
				if (this._cbx_change_card_corp != null)
				{
					this._cbx_change_card_corp.CheckedChanged += value2;
				}
			}
		}

		internal virtual Label Label1
		{
			[CompilerGenerated]
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual ComboBox cbbx_card_corp
		{
			[CompilerGenerated]
			get
			{
				return this._cbbx_card_corp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.cbbx_card_corp_SelectedIndexChanged);
				if (this._cbbx_card_corp != null)
				{
					this._cbbx_card_corp.SelectedIndexChanged -= value2;
				}
				this._cbbx_card_corp = value;
				if (this._cbbx_card_corp != null)
				{
					this._cbbx_card_corp.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual Label Label2
		{
			[CompilerGenerated]
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual CheckBox cbx_exchange_payment
		{
			[CompilerGenerated]
			get
			{
				return this._cbx_exchange_payment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_exchange_payment_CheckedChanged);
				if (this._cbx_exchange_payment != null)
				{
					this._cbx_exchange_payment.CheckedChanged -= value2;
				}
				this._cbx_exchange_payment = value;
				if (this._cbx_exchange_payment != null)
				{
					this._cbx_exchange_payment.CheckedChanged += value2;
				}
			}
		}

		internal virtual Panel Panel2
		{
			[CompilerGenerated]
			get
			{
				return this._Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Panel2 = value;
			}
		}

		internal virtual Label lbl_card_corp_after
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_card_corp_after;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_card_corp_after = value;
			}
		}

		internal virtual Label lbl_card_corp_before
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_card_corp_before;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_card_corp_before = value;
			}
		}

		internal virtual Label Label32
		{
			[CompilerGenerated]
			get
			{
				return this._Label32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label32 = value;
			}
		}

		internal virtual Label lbl_card_after
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_card_after;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.lbl_card_after_TextChanged);
				if (this._lbl_card_after != null)
				{
					this._lbl_card_after.TextChanged -= value2;
				}
				this._lbl_card_after = value;
				if (this._lbl_card_after != null)
				{
					this._lbl_card_after.TextChanged += value2;
				}
			}
		}

		internal virtual Label lbl_card_before
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_card_before;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_card_before = value;
			}
		}

		internal virtual Label Label5
		{
			[CompilerGenerated]
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label5 = value;
			}
		}

		internal virtual Label Label26
		{
			[CompilerGenerated]
			get
			{
				return this._Label26;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label26 = value;
			}
		}

		internal virtual Label Label4
		{
			[CompilerGenerated]
			get
			{
				return this._Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label4 = value;
			}
		}

		internal virtual Label Label3
		{
			[CompilerGenerated]
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual Label Label27
		{
			[CompilerGenerated]
			get
			{
				return this._Label27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label27 = value;
			}
		}

		internal virtual Label lbl_cash_after
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_cash_after;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_cash_after = value;
			}
		}

		internal virtual Label lbl_cash_before
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_cash_before;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_cash_before = value;
			}
		}

		internal virtual Panel pnl_selfreg
		{
			[CompilerGenerated]
			get
			{
				return this._pnl_selfreg;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._pnl_selfreg = value;
			}
		}

		internal virtual Label Label6
		{
			[CompilerGenerated]
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label6 = value;
			}
		}

		internal virtual Label Label7
		{
			[CompilerGenerated]
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label7 = value;
			}
		}

		internal virtual Panel Panel3
		{
			[CompilerGenerated]
			get
			{
				return this._Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Panel3 = value;
			}
		}

		internal virtual Label Label10
		{
			[CompilerGenerated]
			get
			{
				return this._Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label10 = value;
			}
		}

		internal virtual Label lbl_selfreg_selfreg_after
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_selfreg_selfreg_after;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_selfreg_selfreg_after = value;
			}
		}

		internal virtual Label lbl_selfreg_selfreg_before
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_selfreg_selfreg_before;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_selfreg_selfreg_before = value;
			}
		}

		internal virtual Label Label14
		{
			[CompilerGenerated]
			get
			{
				return this._Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label14 = value;
			}
		}

		internal virtual Label Label15
		{
			[CompilerGenerated]
			get
			{
				return this._Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label15 = value;
			}
		}

		internal virtual Label Label16
		{
			[CompilerGenerated]
			get
			{
				return this._Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label16 = value;
			}
		}

		internal virtual Label Label17
		{
			[CompilerGenerated]
			get
			{
				return this._Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label17 = value;
			}
		}

		internal virtual Label lbl_selfreg_cash_after
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_selfreg_cash_after;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_selfreg_cash_after = value;
			}
		}

		internal virtual Label lbl_selfreg_cash_before
		{
			[CompilerGenerated]
			get
			{
				return this._lbl_selfreg_cash_before;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._lbl_selfreg_cash_before = value;
			}
		}

		internal virtual CheckBox cbx_selfreg_exchange_payment
		{
			[CompilerGenerated]
			get
			{
				return this._cbx_selfreg_exchange_payment;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = new EventHandler(this.cbx_selfreg_exchange_payment_CheckedChanged);
				if (this._cbx_selfreg_exchange_payment != null)
				{
					this._cbx_selfreg_exchange_payment.CheckedChanged -= value2;
				}
				this._cbx_selfreg_exchange_payment = value;
				if (this._cbx_selfreg_exchange_payment != null)
				{
					this._cbx_selfreg_exchange_payment.CheckedChanged += value2;
				}
			}
		}

		internal virtual Label Label8
		{
			[CompilerGenerated]
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label8 = value;
			}
		}

		internal virtual Label Label9
		{
			[CompilerGenerated]
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				this._Label9 = value;
			}
		}

		internal DialogSalesEditPayMethod(int cashAmount, int cardAmount, int selfRegAmount, string cardCorpBrand, bool isChildTenpo)
		{
			base.Load += new EventHandler(this.DialogSalesEditPayMethod_Load);
			this.cs_CS_CASH = 0;
			this.cs_CS_CARD = 0;
			this.cs_CS_SELFREG = 0;
			this.cs_CARDCORP_BRAND = "";
			this.cs_update_card = 0;
			this.cs_update_selfreg = 0;
			this.cs_update_card_corp = "";
			this.cs_child_tenpo = false;
			this.InitializeComponent();
			this.cs_CS_CASH = cashAmount;
			this.cs_CS_CARD = cardAmount;
			this.cs_CS_SELFREG = selfRegAmount;
			this.cs_CARDCORP_BRAND = cardCorpBrand;
			this.cs_update_card = cardAmount;
			this.cs_update_selfreg = selfRegAmount;
			this.cs_update_card_corp = cardCorpBrand;
			this.cs_child_tenpo = isChildTenpo;
		}

		private void btn_cancel_Click(object sender, EventArgs e)
		{
			base.DialogResult = DialogResult.Cancel;
		}
	}
}
