/*
 * Every handler and helper of the estimate dialog in this file throws NotSupportedException whose
 * message is "DialogEstimate." plus the method's own name, so a log or catch block can tell which
 * member was reached. Each throw is the method's first and only statement, so a call reads no
 * argument and changes no form or field state. The members share no state and need no call order.
 * System.Data supplies the DataRow parameters, and C1FlexGrid supplies the RowColEventArgs,
 * RangeEventArgs and KeyEditEventArgs types.
 */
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

		// tbx_p2_est_discount
		private void tbx_p2_est_discount_KeyPress(object sender, KeyPressEventArgs e)
		{
			// The throw comes before e.Handled could be set, so nothing here suppresses the key,
			// and the exception leaves the key event for its raiser to deal with.
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_KeyPress");
		}

		// tbx_p2_est_discount
		private void tbx_p2_est_discount_TextChanged(object sender, EventArgs e)
		{
			// TextChanged is raised by Text assignments made in code as well as by typing, so if
			// this is attached, code that sets the box's text also ends up throwing here.
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_TextChanged");
		}

		// tbx_p2_est_discount
		private void tbx_p2_est_discount_MouseDown(object sender, MouseEventArgs e)
		{
			// Nothing here uses e.Button or e.Location, so every mouse button and position gives
			// the same exception.
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_MouseDown");
		}

		// tbx_p2_est_discount
		private void tbx_p2_est_discount_Leave(object sender, EventArgs e)
		{
			// Leave is raised on every focus change away from the control, including one made with
			// Tab or in code.
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_Leave");
		}

		// tbx_p2_est_discount
		private void tbx_p2_est_discount_Enter(object sender, EventArgs e)
		{
			// Enter is raised whenever the control gains focus, so focusing it in code reaches
			// this throw too.
			throw new NotSupportedException("DialogEstimate.tbx_p2_est_discount_Enter");
		}

		// btn_p2_est_change_discount
		private void btn_p2_est_change_discount_Click(object sender, EventArgs e)
		{
			// A click reaches this throw before anything else happens.
			throw new NotSupportedException("DialogEstimate.btn_p2_est_change_discount_Click");
		}

		// btn_del_select
		private void btn_del_select_Click(object sender, EventArgs e)
		{
			// The throw happens whether or not any rows are selected.
			throw new NotSupportedException("DialogEstimate.btn_del_select_Click");
		}

		// btn_del_all
		private void btn_del_all_Click(object sender, EventArgs e)
		{
			// The throw happens even when there is nothing to delete.
			throw new NotSupportedException("DialogEstimate.btn_del_all_Click");
		}

		// btn_p2_est_issue_date_calender
		private void btn_p2_est_issue_date_calender_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_est_issue_date_calender_Click");
		}

		// btn_p1_search
		private void btn_p1_search_Click(object sender, EventArgs e)
		{
			// Like the search box's KeyPress handler, this throws the same way whatever search
			// text is present.
			throw new NotSupportedException("DialogEstimate.btn_p1_search_Click");
		}

		// tbx_p1_search_word
		private void tbx_p1_search_word_KeyPress(object sender, KeyPressEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p1_search_word_KeyPress");
		}

		// btn_p1_est_print
		private void btn_p1_est_print_Click(object sender, EventArgs e)
		{
			// The throw comes before any print work, so it starts no print job and opens no
			// dialog.
			throw new NotSupportedException("DialogEstimate.btn_p1_est_print_Click");
		}

		// btn_p1_est_del
		private void btn_p1_est_del_Click(object sender, EventArgs e)
		{
			// Nothing is removed before the throw, so the list stays as it was.
			throw new NotSupportedException("DialogEstimate.btn_p1_est_del_Click");
		}

		// btn_p1_est_edit
		private void btn_p1_est_edit_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_est_edit_Click");
		}

		// btn_p1_add_paste
		private void btn_p1_add_paste_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p1_add_paste_Click");
		}

		// btn_p1_add_new
		private void btn_p1_add_new_Click(object sender, EventArgs e)
		{
			// The throw comes before any new row or page is set up, so the dialog's data is
			// unchanged.
			throw new NotSupportedException("DialogEstimate.btn_p1_add_new_Click");
		}

		// btn_p2_refresh_est
		private void btn_p2_refresh_est_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_p2_refresh_est_Click");
		}

		// btn_p2_today
		private void btn_p2_today_Click(object sender, EventArgs e)
		{
			// The throw comes before any date is assigned, so the issue date keeps its value.
			throw new NotSupportedException("DialogEstimate.btn_p2_today_Click");
		}

		// rbtn_p2_use_ins
		private void rbtn_p2_use_ins_CheckedChanged(object sender, EventArgs e)
		{
			// CheckedChanged is raised both when a radio button becomes checked and when it
			// becomes unchecked. Switching between grouped buttons can therefore reach two of
			// these handlers, and the first one to run throws.
			throw new NotSupportedException("DialogEstimate.rbtn_p2_use_ins_CheckedChanged");
		}

		// rbtn_p2_not_use_ins
		private void rbtn_p2_not_use_ins_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_not_use_ins_CheckedChanged");
		}

		// rbtn_p2_ins_outpatient
		private void rbtn_p2_ins_outpatient_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_ins_outpatient_CheckedChanged");
		}

		// rbtn_p2_ins_inpatient
		private void rbtn_p2_ins_inpatient_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_p2_ins_inpatient_CheckedChanged");
		}

		// DialogEstimate
		private void DialogEstimate_Load(object sender, EventArgs e)
		{
			// If this runs for Form.Load, the exception is raised while the dialog is being shown,
			// before the user can act.
			throw new NotSupportedException("DialogEstimate.DialogEstimate_Load");
		}

		// frm_item
		private void frm_item_FormClosed(object sender, FormClosedEventArgs e)
		{
			// FormClosed comes after the closing is final, so the throw cannot keep the item form
			// open.
			throw new NotSupportedException("DialogEstimate.frm_item_FormClosed");
		}

		// fnk_initContentsToolTip
		private void c1supertooltip5_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			// The throw comes before e is read, so every tooltip popup that reaches here behaves
			// the same whatever cell triggered it.
			throw new NotSupportedException("DialogEstimate.c1supertooltip5_Popup");
		}

		// fnk_initEstDetailToolTip
		private void c1supertooltip6_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1supertooltip6_Popup");
		}

		// c1fg_p1_est
		private void c1fg_p1_est_MouseEnterCell(object sender, RowColEventArgs e)
		{
			// Raised each time the pointer enters a new cell, so simply moving the mouse across
			// the grid can reach this throw repeatedly.
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_MouseEnterCell");
		}

		// c1fg_p1_est
		private void c1fg_p1_est_SelChange(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_SelChange");
		}

		// c1tab_p1_est_history
		private void c1tab_p1_est_history_SelectedIndexChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1tab_p1_est_history_SelectedIndexChanged");
		}

		// c1fg_p1_est_detail
		private void c1fg_p1_est_detail_BeforeSelChange(object sender, RangeEventArgs e)
		{
			// e.Cancel is never set, because the throw comes first.
			throw new NotSupportedException("DialogEstimate.c1fg_p1_est_detail_BeforeSelChange");
		}

		// btn_save
		private void btn_save_Click(object sender, EventArgs e)
		{
			// The throw comes before any data is written, so nothing is saved by this click.
			throw new NotSupportedException("DialogEstimate.btn_save_Click");
		}

		// tbx_p2_search
		private void tbx_p2_search_Enter(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_Enter");
		}

		// tbx_p2_search
		private void tbx_p2_search_KeyDown(object sender, KeyEventArgs e)
		{
			// e.Handled and e.SuppressKeyPress stay unset.
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_KeyDown");
		}

		// tbx_p2_search
		private void tbx_p2_search_TextChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.tbx_p2_search_TextChanged");
		}

		// btn_setspec
		private void btn_setspec_Click(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.btn_setspec_Click");
		}

		// c1fg_contents
		private void c1fg_contents_MouseDoubleClick(object sender, MouseEventArgs e)
		{
			// The click position is not read, so a double-click anywhere on the grid gives the
			// same exception.
			throw new NotSupportedException("DialogEstimate.c1fg_contents_MouseDoubleClick");
		}

		// c1fg_contents
		private void c1fg_contents_KeyDown(object sender, KeyEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_KeyDown");
		}

		// c1fg_contents
		private void c1fg_contents_BeforeSelChange(object sender, RangeEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_BeforeSelChange");
		}

		// c1fg_contents
		private void c1fg_contents_MouseEnterCell(object sender, RowColEventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_contents_MouseEnterCell");
		}

		// rbtn_disp_both
		private void rbtn_disp_both_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_both_CheckedChanged");
		}

		// rbtn_disp_supplement
		private void rbtn_disp_supplement_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_supplement_CheckedChanged");
		}

		// rbtn_disp_normal
		private void rbtn_disp_normal_CheckedChanged(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.rbtn_disp_normal_CheckedChanged");
		}

		// c1fg_specset
		private void c1fg_specset_DoubleClick(object sender, EventArgs e)
		{
			// The throw comes before any selected row could be read, so nothing is applied.
			throw new NotSupportedException("DialogEstimate.c1fg_specset_DoubleClick");
		}

		// c1fg_p2_est_detail
		private void c1fg_p2_est_detail_KeyDownEdit(object sender, KeyEditEventArgs e)
		{
			// e.Row, e.Col and e.KeyCode are not read, so every key pressed while editing gives
			// the same exception.
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_KeyDownEdit");
		}

		// c1fg_p2_est_detail
		private void c1fg_p2_est_detail_AfterEdit(object sender, RowColEventArgs e)
		{
			// By the time AfterEdit is raised the grid already holds the edited value, so the
			// throw does not roll back the cell.
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_AfterEdit");
		}

		// c1fg_p2_est_detail
		private void c1fg_p2_est_detail_DoubleClick(object sender, EventArgs e)
		{
			throw new NotSupportedException("DialogEstimate.c1fg_p2_est_detail_DoubleClick");
		}

		// fnk_showRows (the estimate numbers of the history rows)
		private void fnk_registEstNoToControl(DataRow[] rows)
		{
			// rows is never checked, so a null or empty array also gives NotSupportedException
			// rather than an argument exception.
			throw new NotSupportedException("DialogEstimate.fnk_registEstNoToControl");
		}

		// btn_cancel_Click: back to the list page
		private void c1tab_p1_est_history_Click(int page)
		{
			// This takes a page index rather than event arguments, and page is not read, so
			// negative or out-of-range values give the same exception as valid ones.
			throw new NotSupportedException("DialogEstimate.c1tab_p1_est_history_Click");
		}

		// btn_ryokin_disp_type_Click
		private void fnk_showRyokinContents()
		{
			throw new NotSupportedException("DialogEstimate.fnk_showRyokinContents");
		}

		// dbtn_consult_category_MouseClick, fnk_selectSubCategory, fnk_showDefaultContents
		private void fnk_showContents(DataRow[] rows)
		{
			// As with fnk_registEstNoToControl, a null or empty rows array gives this same
			// exception.
			throw new NotSupportedException("DialogEstimate.fnk_showContents");
		}

		// fnk_refreshInsSetting
		private void fnk_setInsControls()
		{
			throw new NotSupportedException("DialogEstimate.fnk_setInsControls");
		}

		// fnk_refreshInsSetting
		private void fnk_calcEstTotal()
		{
			// A caller that catches this exception finds every total unchanged, because nothing
			// was computed before the throw.
			throw new NotSupportedException("DialogEstimate.fnk_calcEstTotal");
		}
	}
}
