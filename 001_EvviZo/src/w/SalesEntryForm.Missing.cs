namespace w
{
	internal partial class SalesEntryForm
	{
		// Members the pieces call that no piece of the class holds; each names its callers and throws
		// NotSupportedException with its name, as EvviZo's FormConsultHistory.Missing.cs does.

		// ae (Shown)
		private void SalesEntryForm_Shown(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.SalesEntryForm_Shown");
		}

		// ae (Load)
		private void SalesEntryForm_Load(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.SalesEntryForm_Load");
		}

		// unx
		private void vR(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vR");
		}

		// X
		private void vC(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vC");
		}

		// N
		private void c8(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.c8");
		}

		// A (Paint)
		private void q(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.q");
		}

		// A
		private void Wa(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.Wa");
		}

		// j
		private void G7(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.G7");
		}

		// the picture box w's MouseClick; the piece names the handler D, which the panel D already names
		private void w_MouseClick(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.w_MouseClick");
		}

		// setSuperToolTip (tool tip Popup)
		private void DetailToolTip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.DetailToolTip_Popup");
		}

		// setSuperToolTip2 (tool tip Popup)
		private void SalesGridToolTip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.SalesGridToolTip_Popup");
		}

		// CategoryButton_MouseDown (the item drop-down's FormClosed)
		private void DropDownItems_FormClosed(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.DropDownItems_FormClosed");
		}

		// xU: reload
		private void wiy()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiy");
		}

		// xU
		private void wjd()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjd");
		}

		// xU
		private void wja()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wja");
		}

		// FBPK_onkurigomeGrid_OwnerDrawCell, validCheckWithMojisu, isvalidJyougenFusi (the number a cell holds)
		private int ToInteger(string text)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.ToInteger");
		}

		// FBPK_integratedSpecOrderDetailGrid_SortColumn, FBPK_onkurigomeGrid_CellChanged
		private void RecreateDetailInfo()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.RecreateDetailInfo");
		}

		// UpdateCustomerBalance
		private decimal wjm()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjm");
		}

		// InsCalcResult_MouseClick, ValidateAmounts
		private int wjb()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjb");
		}

		// ValidateAmounts
		private int wjc()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjc");
		}

		// Recalculate_Handler, PayMethod_Click
		private void xZ()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xZ");
		}

		// Recalculate_Handler, PayMethod_Click
		private void xI()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xI");
		}

		// InsuranceDateTextBox_Leave
		private void cw()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cw");
		}

		// RegisterButton_Click
		private void xo()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xo");
		}

		// RegisterButton_Click
		private void xp()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xp");
		}

		// RegisterButton_Click
		private void b(ref string message)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.b");
		}

		// RegisterButton_Click
		private void wji()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wji");
		}

		// RegisterButton_Click
		private void cx()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cx");
		}

		// RegisterButton_Click
		private void cc()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cc");
		}

		// ValidateHasItems
		private int wjg()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjg");
		}

		// Reload
		private void cF()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cF");
		}

		// SaveSales (the slip insert)
		private string a(System.DateTime saleTime)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// SaveSales
		private void a(System.Data.SqlClient.SqlCommand command)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// CalcInsPaymentExTax, CalcInsPaymentInTax, CalcDeductedPaymentExTax, CalcDeductedPaymentInTax
		private decimal wiv()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiv");
		}

		// CalcTaxAmount
		private decimal wiu()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiu");
		}

		// CalcTaxAmount
		private decimal wjl()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjl");
		}

		// CategoryButton_MouseDown, SelectRyokinByBranch
		private void ShowRyokinList(System.Data.DataRow[] rows)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.ShowRyokinList");
		}

		// btnDispType_Click
		private void RefreshRyokinList()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.RefreshRyokinList");
		}
	}
}
