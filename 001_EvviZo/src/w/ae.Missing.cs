namespace w
{
	internal partial class ae
	{
		// Members the pieces call that no piece of the class holds; each names its callers and throws
		// NotSupportedException with its name, as EvviZo's FormConsultHistory.Missing.cs does.

		// ae (Shown)
		private void vV(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.vV");
		}

		// ae (Load)
		private void vJ(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.vJ");
		}

		// unx
		private void vR(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.vR");
		}

		// X
		private void vC(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.vC");
		}

		// N
		private void c8(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.c8");
		}

		// A (Paint)
		private void q(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			throw new System.NotSupportedException("w.ae.q");
		}

		// A
		private void Wa(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.Wa");
		}

		// j
		private void G7(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.ae.G7");
		}

		// the picture box w's MouseClick; the piece names the handler D, which the panel D already names
		private void w_MouseClick(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			throw new System.NotSupportedException("w.ae.w_MouseClick");
		}

		// setSuperToolTip (tool tip Popup)
		private void hzh(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.ae.hzh");
		}

		// setSuperToolTip2 (tool tip Popup)
		private void hzi(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.ae.hzi");
		}

		// CategoryButton_MouseDown (the item drop-down's FormClosed)
		private void a(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// xU: reload
		private void wiy()
		{
			throw new System.NotSupportedException("w.ae.wiy");
		}

		// xU
		private void wjd()
		{
			throw new System.NotSupportedException("w.ae.wjd");
		}

		// xU
		private void wja()
		{
			throw new System.NotSupportedException("w.ae.wja");
		}

		// a (in-tax share)
		private int a(decimal percent)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// a (out-tax share; the piece names it w, which the picture box w already names)
		private int CalcOutTaxShare(decimal percent)
		{
			throw new System.NotSupportedException("w.ae.CalcOutTaxShare");
		}

		// a
		private int hze(decimal percent)
		{
			throw new System.NotSupportedException("w.ae.hze");
		}

		// a
		private int x(decimal percent)
		{
			throw new System.NotSupportedException("w.ae.x");
		}

		// FBPK_onkurigomeGrid_OwnerDrawCell, validCheckWithMojisu, isvalidJyougenFusi (the number a cell holds)
		private int hze(string text)
		{
			throw new System.NotSupportedException("w.ae.hze");
		}

		// FBPK_integratedSpecOrderDetailGrid_SortColumn, FBPK_onkurigomeGrid_CellChanged
		private void I()
		{
			throw new System.NotSupportedException("w.ae.I");
		}

		// FBPK_onkurigomeGrid_OwnerDrawCell
		private void S(string message)
		{
			throw new System.NotSupportedException("w.ae.S");
		}

		// FBPK_onkurigomeGrid_OwnerDrawCell
		private void cQ()
		{
			throw new System.NotSupportedException("w.ae.cQ");
		}

		// UpdateCustomerBalance
		private decimal wjm()
		{
			throw new System.NotSupportedException("w.ae.wjm");
		}

		// InsCalcResult_MouseClick, ValidateAmounts
		private int wjb()
		{
			throw new System.NotSupportedException("w.ae.wjb");
		}

		// ValidateAmounts
		private int wjc()
		{
			throw new System.NotSupportedException("w.ae.wjc");
		}

		// Recalculate_Handler, PayMethod_Click
		private void xZ()
		{
			throw new System.NotSupportedException("w.ae.xZ");
		}

		// Recalculate_Handler, PayMethod_Click
		private void xI()
		{
			throw new System.NotSupportedException("w.ae.xI");
		}

		// InsuranceDateTextBox_Leave
		private void cw()
		{
			throw new System.NotSupportedException("w.ae.cw");
		}

		// RegisterButton_Click
		private void xo()
		{
			throw new System.NotSupportedException("w.ae.xo");
		}

		// RegisterButton_Click
		private void xp()
		{
			throw new System.NotSupportedException("w.ae.xp");
		}

		// RegisterButton_Click
		private void b(ref string message)
		{
			throw new System.NotSupportedException("w.ae.b");
		}

		// RegisterButton_Click
		private void wji()
		{
			throw new System.NotSupportedException("w.ae.wji");
		}

		// RegisterButton_Click
		private void cx()
		{
			throw new System.NotSupportedException("w.ae.cx");
		}

		// RegisterButton_Click
		private void cc()
		{
			throw new System.NotSupportedException("w.ae.cc");
		}

		// ValidateHasItems
		private int wjg()
		{
			throw new System.NotSupportedException("w.ae.wjg");
		}

		// Reload
		private void cF()
		{
			throw new System.NotSupportedException("w.ae.cF");
		}

		// SaveSales (the slip insert)
		private string a(System.DateTime saleTime)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// SaveSales (a detail insert)
		private string a(int slipId, System.Data.DataRow itemRow, System.DateTime saleTime)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// SaveSales
		private void a(System.Data.SqlClient.SqlCommand command)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// SaveSales (the error log)
		private void E(string text)
		{
			throw new System.NotSupportedException("w.ae.E");
		}

		// CalcInsPaymentExTax, CalcInsPaymentInTax, CalcDeductedPaymentExTax, CalcDeductedPaymentInTax
		private decimal wiv()
		{
			throw new System.NotSupportedException("w.ae.wiv");
		}

		// CalcTaxAmount
		private decimal wiu()
		{
			throw new System.NotSupportedException("w.ae.wiu");
		}

		// CalcTaxAmount
		private decimal wjl()
		{
			throw new System.NotSupportedException("w.ae.wjl");
		}

		// CategoryButton_MouseDown, SelectRyokinByBranch
		private void a(System.Data.DataRow[] rows)
		{
			throw new System.NotSupportedException("w.ae.a");
		}

		// btnDispType_Click
		private void Z()
		{
			throw new System.NotSupportedException("w.ae.Z");
		}
	}
}
