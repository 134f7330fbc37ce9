namespace w
{
	internal partial class SalesEntryForm
	{
		// Members the pieces call that no piece of the class holds; each names its callers and throws
		// NotSupportedException with its name, as EvviZo's FormConsultHistory.Missing.cs does.

		// ae.cs:471 (Shown)
		private void vV(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vV");
		}

		// ae.cs:472 (Load)
		private void vJ(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vJ");
		}

		// ae.cs:192
		private void vR(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vR");
		}

		// ae.cs:337
		private void vC(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.vC");
		}

		// ae.cs:383
		private void c8(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.c8");
		}

		// ae.cs:404 (Paint)
		private void q(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.q");
		}

		// ae.cs:406
		private void Wa(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.Wa");
		}

		// ae.cs:427
		private void G7(object sender, System.EventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.G7");
		}

		// ae.cs:455 (the picture box w's MouseClick; the piece names the handler D, which the panel D already names)
		private void w_MouseClick(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.w_MouseClick");
		}

		// ae.2.cs:106 (tool tip Popup)
		private void hzh(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.hzh");
		}

		// ae.2.cs:120 (tool tip Popup)
		private void hzi(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.hzi");
		}

		// ae.Designer.cs:292 (the item drop-down's FormClosed)
		private void a(object sender, System.Windows.Forms.FormClosedEventArgs e)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.cs:673 (xU: reload)
		private void wiy()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiy");
		}

		// ae.cs:674
		private void wjd()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjd");
		}

		// ae.cs:675
		private void wja()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wja");
		}

		// ae.cs:904 (in-tax share)
		private int a(decimal percent)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.cs:909 (out-tax share; the piece names it w, which the picture box w already names)
		private int CalcOutTaxShare(decimal percent)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.CalcOutTaxShare");
		}

		// ae.cs:918
		private int hze(decimal percent)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.hze");
		}

		// ae.cs:923
		private int x(decimal percent)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.x");
		}

		// ae.2.cs:225,487,567 (the number a cell holds)
		private int hze(string text)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.hze");
		}

		// ae.2.cs:175,531
		private void I()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.I");
		}

		// ae.2.cs:263
		private void S(string message)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.S");
		}

		// ae.2.cs:271
		private void cQ()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cQ");
		}

		// ae.2.Designer.cs:147
		private decimal wjm()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjm");
		}

		// ae.2.Designer.cs:298, ae.3.cs:363
		private int wjb()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjb");
		}

		// ae.3.cs:375
		private int wjc()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjc");
		}

		// ae.2.Designer.cs:135,284
		private void xZ()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xZ");
		}

		// ae.2.Designer.cs:136,285
		private void xI()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xI");
		}

		// ae.3.cs:199
		private void cw()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cw");
		}

		// ae.3.cs:270
		private void xo()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xo");
		}

		// ae.3.cs:271
		private void xp()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.xp");
		}

		// ae.3.cs:272
		private void b(ref string message)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.b");
		}

		// ae.3.cs:320
		private void wji()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wji");
		}

		// ae.3.cs:326
		private void cx()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cx");
		}

		// ae.3.cs:332
		private void cc()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cc");
		}

		// ae.3.cs:344
		private int wjg()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjg");
		}

		// ae.3.cs:415
		private void cF()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.cF");
		}

		// ae.3.cs:445 (the slip insert)
		private string a(System.DateTime saleTime)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.3.cs:455 (a detail insert)
		private string a(int slipId, System.Data.DataRow itemRow, System.DateTime saleTime)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.3.cs:481
		private void a(System.Data.SqlClient.SqlCommand command)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.3.cs:507 (the error log)
		private void E(string text)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.E");
		}

		// ae.Designer.cs:18,54,93,117
		private decimal wiv()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiv");
		}

		// ae.Designer.cs:150
		private decimal wiu()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wiu");
		}

		// ae.Designer.cs:156
		private decimal wjl()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.wjl");
		}

		// ae.Designer.cs:298,388
		private void a(System.Data.DataRow[] rows)
		{
			throw new System.NotSupportedException("w.SalesEntryForm.a");
		}

		// ae.Designer.cs:504
		private void Z()
		{
			throw new System.NotSupportedException("w.SalesEntryForm.Z");
		}
	}
}
