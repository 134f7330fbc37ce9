using System;
using System.Data;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	partial class DialogSpecDetailPaste
	{
		// Members the dialog calls that no piece of it holds; each names its callers. Until their bodies are
		// written from the callers they refuse, as FormConsultHistory.Missing.cs does.

		// :254 (the paste button): the contents are prepared, then the dialog closes with OK, as btn_cancel_Click closes with Cancel.
		private void btn_paste_Click(object sender, EventArgs e)
		{
			this.prepare_paste_contents();
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
		}

		// :653 (Load)
		private void DialogSpecDetailPaste_Load(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.DialogSpecDetailPaste_Load");
		}

		// :654 (Shown)
		private void DialogSpecDetailPaste_Shown(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.DialogSpecDetailPaste_Shown");
		}

		// :160 (cbx_disp_all CheckedChanged)
		private void cbx_disp_all_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.cbx_disp_all_CheckedChanged");
		}

		// :187 (c1fg_sales AfterSelChange)
		private void c1fg_sales_AfterSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.c1fg_sales_AfterSelChange");
		}

		// :280 (c1fg_sales_detail AfterSelChange)
		private void c1fg_sales_detail_AfterSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.c1fg_sales_detail_AfterSelChange");
		}

		// :433 (C1DockingTab1 SelectedIndexChanged)
		private void C1DockingTab1_SelectedIndexChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.C1DockingTab1_SelectedIndexChanged");
		}

		// :500 (c1fg_est SelChange)
		private void c1fg_est_SelChange(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.c1fg_est_SelChange");
		}

		// :541 (c1fg_est_detail BeforeSelChange)
		private void c1fg_est_detail_BeforeSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogSpecDetailPaste.c1fg_est_detail_BeforeSelChange");
		}

		// :673 (prepare_paste_contents: the sales lines)
		private void _prepare_paste_sales__()
		{
			throw new NotSupportedException("DialogSpecDetailPaste._prepare_paste_sales__");
		}

		// :674 (prepare_paste_contents: the estimate lines)
		private void _prepare_paste_estimate__()
		{
			throw new NotSupportedException("DialogSpecDetailPaste._prepare_paste_estimate__");
		}

		// :888 (_get_sales_data: the first row of each nd1)
		private void _set_sales_data(DataRow[] rows)
		{
			throw new NotSupportedException("DialogSpecDetailPaste._set_sales_data");
		}
	}
}
