using System;
using System.Data;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;

namespace EvviZo
{
	partial class DialogEstimate
	{
		// Members the estimate screen calls that no piece of it holds; each names its callers. Until their
		// bodies are written from the callers they refuse, as FormConsultHistory.Missing.cs does.

		// DialogEstimate.cs:1057
		private void tbx_p2_est_discount_KeyPress(object sender, KeyPressEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_KeyPress");
		}

		// DialogEstimate.cs:1058
		private void tbx_p2_est_discount_TextChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_TextChanged");
		}

		// DialogEstimate.cs:1059
		private void tbx_p2_est_discount_MouseDown(object sender, MouseEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_MouseDown");
		}

		// DialogEstimate.cs:1060
		private void tbx_p2_est_discount_Leave(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_Leave");
		}

		// DialogEstimate.cs:1061
		private void tbx_p2_est_discount_Enter(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_Enter");
		}

		// DialogEstimate.cs:1091
		private void btn_p2_est_change_discount_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_est_change_discount_Click");
		}

		// DialogEstimate.cs:1191
		private void btn_del_select_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_del_select_Click");
		}

		// DialogEstimate.cs:1213
		private void btn_del_all_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_del_all_Click");
		}

		// DialogEstimate.cs:1331
		private void btn_p2_est_issue_date_calender_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_est_issue_date_calender_Click");
		}

		// DialogEstimate.cs:1705
		private void btn_p1_search_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_search_Click");
		}

		// DialogEstimate.cs:1727
		private void tbx_p1_search_word_KeyPress(object sender, KeyPressEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p1_search_word_KeyPress");
		}

		// DialogEstimate.cs:1827
		private void btn_p1_est_print_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_est_print_Click");
		}

		// DialogEstimate.cs:1875
		private void btn_p1_est_del_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_est_del_Click");
		}

		// DialogEstimate.cs:1897
		private void btn_p1_est_edit_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_est_edit_Click");
		}

		// DialogEstimate.cs:1919
		private void btn_p1_add_paste_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_add_paste_Click");
		}

		// DialogEstimate.cs:1941
		private void btn_p1_add_new_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_add_new_Click");
		}

		// DialogEstimate.cs:2015
		private void btn_p2_refresh_est_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_refresh_est_Click");
		}

		// DialogEstimate.cs:2077
		private void btn_p2_today_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_today_Click");
		}

		// DialogEstimate.cs:2166
		private void rbtn_p2_use_ins_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_use_ins_CheckedChanged");
		}

		// DialogEstimate.cs:2188
		private void rbtn_p2_not_use_ins_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_not_use_ins_CheckedChanged");
		}

		// DialogEstimate.cs:2440
		private void rbtn_p2_ins_outpatient_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_ins_outpatient_CheckedChanged");
		}

		// DialogEstimate.cs:2462
		private void rbtn_p2_ins_inpatient_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_ins_inpatient_CheckedChanged");
		}

		// DialogEstimate.cs:2645
		private void DialogEstimate_Load(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.DialogEstimate_Load");
		}

		// DialogEstimate.cs:3199
		private void frm_item_FormClosed(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.frm_item_FormClosed");
		}

		// DialogEstimate.cs:3725
		private void c1supertooltip5_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1supertooltip5_Popup");
		}

		// DialogEstimate.cs:3740
		private void c1supertooltip6_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1supertooltip6_Popup");
		}

		// DialogEstimate.cs:412
		private void c1fg_p1_est_MouseEnterCell(object sender, RowColEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_MouseEnterCell");
		}

		// DialogEstimate.cs:413
		private void c1fg_p1_est_SelChange(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_SelChange");
		}

		// DialogEstimate.cs:437
		private void c1tab_p1_est_history_SelectedIndexChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1tab_p1_est_history_SelectedIndexChanged");
		}

		// DialogEstimate.cs:524
		private void c1fg_p1_est_detail_BeforeSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_detail_BeforeSelChange");
		}

		// DialogEstimate.cs:629
		private void btn_save_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_save_Click");
		}

		// DialogEstimate.cs:703
		private void tbx_p2_search_Enter(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_Enter");
		}

		// DialogEstimate.cs:704
		private void tbx_p2_search_KeyDown(object sender, KeyEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_KeyDown");
		}

		// DialogEstimate.cs:705
		private void tbx_p2_search_TextChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_TextChanged");
		}

		// DialogEstimate.cs:744
		private void btn_setspec_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_setspec_Click");
		}

		// DialogEstimate.cs:779
		private void c1fg_contents_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_MouseDoubleClick");
		}

		// DialogEstimate.cs:780
		private void c1fg_contents_KeyDown(object sender, KeyEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_KeyDown");
		}

		// DialogEstimate.cs:781
		private void c1fg_contents_BeforeSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_BeforeSelChange");
		}

		// DialogEstimate.cs:783
		private void c1fg_contents_MouseEnterCell(object sender, RowColEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_MouseEnterCell");
		}

		// DialogEstimate.cs:861
		private void rbtn_disp_both_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_both_CheckedChanged");
		}

		// DialogEstimate.cs:883
		private void rbtn_disp_supplement_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_supplement_CheckedChanged");
		}

		// DialogEstimate.cs:905
		private void rbtn_disp_normal_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_normal_CheckedChanged");
		}

		// DialogEstimate.cs:940
		private void c1fg_specset_DoubleClick(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_specset_DoubleClick");
		}

		// DialogEstimate.cs:992
		private void c1fg_p2_est_detail_KeyDownEdit(object sender, KeyEditEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_KeyDownEdit");
		}

		// DialogEstimate.cs:994
		private void c1fg_p2_est_detail_AfterEdit(object sender, RowColEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_AfterEdit");
		}

		// DialogEstimate.cs:995
		private void c1fg_p2_est_detail_DoubleClick(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_DoubleClick");
		}

		// DialogEstimate.cs:2861 (the estimate numbers of the history rows)
		private void fnk_registEstNoToControl(DataRow[] rows)
		{
			throw new NotSupportedException("DialogEstimate.fnk_registEstNoToControl");
		}

		// DialogEstimate.cs:2891 (btn_cancel_Click: back to the list page)
		private void c1tab_p1_est_history_Click(int page)
		{
			throw new NotSupportedException("DialogEstimate.c1tab_p1_est_history_Click");
		}

		// DialogEstimate.cs:3186
		private void fnk_showRyokinContents()
		{
			throw new NotSupportedException("DialogEstimate.fnk_showRyokinContents");
		}

		// DialogEstimate.cs:3240,3319,3691
		private void fnk_showContents(DataRow[] rows)
		{
			throw new NotSupportedException("DialogEstimate.fnk_showContents");
		}

		// DialogEstimate.cs:3713
		private void fnk_setInsControls()
		{
			throw new NotSupportedException("DialogEstimate.fnk_setInsControls");
		}

		// DialogEstimate.cs:3714
		private void fnk_calcEstTotal()
		{
			throw new NotSupportedException("DialogEstimate.fnk_calcEstTotal");
		}
	}
}
