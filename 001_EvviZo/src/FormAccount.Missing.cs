using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormAccount
	{
		// Members the pieces call that no piece of the class holds; each names its callers (and, for a
		// handler, the control of FormAccount.Designer.cs it is wired to). Those the screen's controls reach
		// do what their callers ask, as their twins in the single and the multi account (w.SalesEntryForm) do; the
		// ones that come only after the spec's tables are read throw NotSupportedException. The open/close
		// labels of the deposit and payment edits show and hide their edit panels (BillingForm names them
		// Open/CloseDepositEditLabel_Click; the payment panel's VisibleChanged reacts to it).

		// PhotoButton (_btn_do_last_diag_anicom_ipet Click): the diagnoses the spec's insurance data holds go back into the boxes.
		private void btn_do_last_diag_anicom_ipet_Click(object sender, EventArgs e)
		{
			_tbx_diagnosis1_anicom_ipet.Text = _specIns.diagnosis1;
			_tbx_diagnosis2_anicom_ipet.Text = _specIns.diagnosis2;
		}

		// CancelButton2 (_btn_do_last_diag2_pf Click): the second diagnosis and its onset date of the spec's insurance data.
		private void btn_do_last_diag2_pf_Click(object sender, EventArgs e)
		{
			_tbx_diagnosis2_pf.Text = _specIns.diagnosis2;
			_tbx_onsetdate2_pf.Text = _specIns.onset_date2;
		}

		// DeleteButton2 (_btn_do_last_diag1_pf Click): the first diagnosis and its onset date of the spec's insurance data.
		private void btn_do_last_diag1_pf_Click(object sender, EventArgs e)
		{
			_tbx_diagnosis1_pf.Text = _specIns.diagnosis1;
			_tbx_onsetdate1_pf.Text = _specIns.onset_date1;
		}

		// BottomButton (_btn_attending_default_page1 Click): the attending back to the list's first entry, the default.
		private void btn_attending_default_page1_Click(object sender, EventArgs e)
		{
			_cbbx_attending.SelectedIndex = _cbbx_attending.Items.Count > 0 ? 0 : -1;
		}

		// ExportButton (_btn_cashier_default Click): the cashier back to the list's first entry, the default.
		private void btn_cashier_default_Click(object sender, EventArgs e)
		{
			_cbbx_cashier.SelectedIndex = _cbbx_cashier.Items.Count > 0 ? 0 : -1;
		}

		// ActiveCheckBox2 (_cbx_multi_auto_print CheckedChanged): while the spec sheets print with the payment, their print button is not needed.
		private void cbx_multi_auto_print_CheckedChanged(object sender, EventArgs e)
		{
			_btn_multi_print_specsheet.Enabled = !_cbx_multi_auto_print.Checked;
		}

		// ClearButton (_btn_multi_point Click)
		private void btn_multi_point_Click(object sender, EventArgs e)
		{
			ShowPointDialog();
		}

		// BreedCheckBox (_cbx_multi_userflag2 CheckedChanged; cbx_userflag2 too)
		private void cbx_userflag2_CheckedChanged(object sender, EventArgs e)
		{
			kwk = ((CheckBox)sender).Checked;
		}

		// NeuteredCheckBox2 (_cbx_multi_userflag1 CheckedChanged; cbx_userflag1 too)
		private void cbx_userflag1_CheckedChanged(object sender, EventArgs e)
		{
			kwj = ((CheckBox)sender).Checked;
		}

		// NewButton (_btn_multi_paydate Click): the calendar under the account date.
		private void btn_multi_paydate_Click(object sender, EventArgs e)
		{
			SetTextBox_DateTime(_tbx_multi_account_date);
		}

		// EditButton (_btn_multi_pay Click)
		private void btn_multi_pay_Click(object sender, EventArgs e)
		{
			Pay();
		}

		// CloseButton2 (_btn_multi_print_specsheet Click)
		private void btn_multi_print_specsheet_Click(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(false);
		}

		// SearchLabel (_lbl_multi_close_paymentedit Click)
		private void lbl_multi_close_paymentedit_Click(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = false;
		}

		// ActionButton05 (_rbtn_multi_payment_creditcardall CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_payment_creditcardall_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// ActionButton06 (_rbtn_multi_payment_cashall CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_payment_cashall_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// ActionButton07 (_rbtn_multi_payment_none CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_payment_none_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// HelpLabel (_lbl_multi_open_depositedit Click)
		private void lbl_multi_open_depositedit_Click(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = true;
		}

		// BackLabel (_lbl_multi_close_depositedit Click)
		private void lbl_multi_close_depositedit_Click(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = false;
		}

		// ActionButton08 (_rbtn_multi_deposit_payoff CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_deposit_payoff_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// NoRadioButton (_rbtn_multi_deposit_usepart CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_deposit_usepart_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// FormPanel08 (_rbtn_multi_deposit_none_use CheckedChanged): the amounts of the pets' accounts again.
		private void rbtn_multi_deposit_none_use_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// InputTextBox (_tbx_multi_deposit_apply Leave): the deposit used, as a number.
		private void tbx_multi_deposit_apply_Leave(object sender, EventArgs e)
		{
			TextBox box = (TextBox)sender;
			_depositApplied = ToInteger(box.Text);
			box.Text = _depositApplied.ToString((string)global::g.kk.yie());
		}

		// InputTextBox (_tbx_multi_deposit_apply Enter)
		private void tbx_multi_deposit_apply_Enter(object sender, EventArgs e)
		{
			TextBox_SelectAll(sender, e);
		}

		// InputTextBox (_tbx_multi_deposit_apply TextChanged): the deposit used, as the single account's box takes it.
		private void tbx_multi_deposit_apply_TextChanged(object sender, EventArgs e)
		{
			UsePointTextBox_TextChanged(sender, e);
		}

		// AccountCheckBox1 (_cbx_multi_unpaid_notpay CheckedChanged)
		private void cbx_multi_unpaid_notpay_CheckedChanged(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// AccountLabel10 (_lbl_multi_open_paymentedit Click)
		private void lbl_multi_open_paymentedit_Click(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = true;
		}

		// AccountButton1 (_btn_multi_next_prev Click): between the pets' spec sheets and their insurance.
		private void btn_multi_next_prev_Click(object sender, EventArgs e)
		{
			_pnl_multi_spec_sheet.Visible = !_pnl_multi_spec_sheet.Visible;
			_pnl_multi_ins.Visible = !_pnl_multi_spec_sheet.Visible;
		}

		// AccountRadioButton1 (_rbtn_pet_multi CheckedChanged): the accounts of all the pets together.
		private void rbtn_pet_multi_CheckedChanged(object sender, EventArgs e)
		{
			_isMulti = _rbtn_pet_multi.Checked;
			_pnl_multi.Visible = _isMulti;
			OnRefreshEvent(sender, e);
		}

		// AccountLabel16 (_lbl_open_depositedit Click)
		private void lbl_open_depositedit_Click(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = true;
		}

		// AccountLabel17 (_lbl_close_depositedit Click)
		private void lbl_close_depositedit_Click(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = false;
		}

		// AccountLabel18 (_lbl_open_paymentedit Click)
		private void lbl_open_paymentedit_Click(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = true;
		}

		// AccountLabel19 (_lbl_close_paymentedit Click)
		private void lbl_close_paymentedit_Click(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = false;
		}

		// AccountComboBox1 (_cbbx_specselect_edit_disp SelectedIndexChanged): the sheet left keeps its insurance data (_specIns), and
		// the chosen sheet's is on the screen.
		private void cbbx_specselect_edit_disp_SelectedIndexChanged(object sender, EventArgs e)
		{
			int index = _cbbx_specselect_edit_disp.SelectedIndex;
			if (index < 0 || index >= _accountDataList.Count)
			{
				return;
			}
			if (kuj <= _accountDataList.Count)
			{
				FormAccount.AccountDataSet accountDataSet = _accountDataList[kuj - 1];
				accountDataSet.ds_spec_ins = _specIns;
				_accountDataList[kuj - 1] = accountDataSet;
			}
			kuj = index + 1;
			_specIns = _accountDataList[index].ds_spec_ins;
			ShowSpecInsurance();
		}

		// AccountButton2 (_btn_copy_spec_detail Click): the spec's details are kept for pasting (btn_paste_spec).
		private void btn_copy_spec_detail_Click(object sender, EventArgs e)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = _c1fg_spec_detail;
			spec_detail_copy_itemlist.Clear();
			for (int row = grid.Rows.Fixed; row < grid.Rows.Count; row++)
			{
				object[] cells = new object[grid.Cols.Count];
				for (int col = 0; col < cells.Length; col++)
				{
					cells[col] = grid[row, col];
				}
				spec_detail_copy_itemlist.Add(cells);
			}
			kup = spec_detail_copy_itemlist.Count > 0;
			new DialogSpecDetailCopyPaste(kup ? 0 : -1, spec_detail_copy_itemlist.Count).ShowDialog(this);
		}

		// AccountTextBox1 (_tbx_diagnosis1_anicom_ipet_disp Leave): a changed diagnosis goes into the insurance data.
		private void tbx_diagnosis1_anicom_ipet_disp_Leave(object sender, EventArgs e)
		{
			if (_tbx_diagnosis1_anicom_ipet_disp.Text == _textBeforeEdit)
			{
				return;
			}
			_specIns.diagnosis1 = _tbx_diagnosis1_anicom_ipet_disp.Text;
			_tbx_diagnosis1_anicom_ipet.Text = _tbx_diagnosis1_anicom_ipet_disp.Text;
		}

		// AccountTextBox1 (_tbx_diagnosis1_anicom_ipet_disp Enter): the text before the edit.
		private void tbx_diagnosis1_anicom_ipet_disp_Enter(object sender, EventArgs e)
		{
			_textBeforeEdit = _tbx_diagnosis1_anicom_ipet_disp.Text;
		}

		// AccountTextBox2 (_tbx_diagnosis2_anicom_ipet_disp Leave)
		private void tbx_diagnosis2_anicom_ipet_disp_Leave(object sender, EventArgs e)
		{
			if (_tbx_diagnosis2_anicom_ipet_disp.Text == _textBeforeEdit)
			{
				return;
			}
			_specIns.diagnosis2 = _tbx_diagnosis2_anicom_ipet_disp.Text;
			_tbx_diagnosis2_anicom_ipet.Text = _tbx_diagnosis2_anicom_ipet_disp.Text;
		}

		// AccountTextBox2 (_tbx_diagnosis2_anicom_ipet_disp Enter)
		private void tbx_diagnosis2_anicom_ipet_disp_Enter(object sender, EventArgs e)
		{
			_textBeforeEdit = _tbx_diagnosis2_anicom_ipet_disp.Text;
		}

		// AccountButton3 (_btn_print_specsheet_setting_only Click)
		private void btn_print_specsheet_setting_only_Click(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(true);
		}

		// AccountButton4 (_btn_multi_print_specsheet_setting_only Click)
		private void btn_multi_print_specsheet_setting_only_Click(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(true);
		}

		// AccountButton5 (_btn_print_receipt_withdrawal_setting_only Click): the print settings of the deposit receipt, without printing.
		private void btn_print_receipt_withdrawal_setting_only_Click(object sender, EventArgs e)
		{
			frm_printsetting_receipt = new FormPrintSettingReceipt(FormPrintSettingReceipt.ReceiptType.DepositWithdrawal, true);
			frm_printsetting_receipt.ShowDialog(this);
		}

		// FormAccount (Shown): the focus waits on the dummy button, so no box starts in its edit.
		private void FormAccount_Shown(object sender, EventArgs e)
		{
			_btn_dummy.Focus();
		}

		// NameTextBox (_tbx_multi_account_date KeyPress)
		private void tbx_multi_account_date_KeyPress(object sender, KeyPressEventArgs e)
		{
			TextBox_KeyPress(sender, e);
		}

		// InitToolTip (discount tooltip Popup)
		private void ToolTip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.ToolTip_Popup");
		}

		// InitNoteToolTip (insurance payment tooltip Popup)
		private void NoteToolTip_Popup(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.NoteToolTip_Popup");
		}

		// Accessors.SetFormPrintSettingSpecSheet (spec sheet print setting FormClosed)
		private void frm_printsetting_specsheet_FormClosed(object sender, FormClosedEventArgs e)
		{
			frm_printsetting_specsheet.Dispose();
		}

		// Accessors.SetDropDownItems (fee item drop-down FormClosed): the fees of the category's chosen item.
		private void DropDownItems_FormClosed(object sender, FormClosedEventArgs e)
		{
			SetKamoku(_categoryIndex, Conversions.ToInteger(frm_item.ret));
		}

		// ShowCalendarForFirstDate (onset date calendar FormClosed; the piece names it g, which the namespace g hides): the picked day.
		private void FirstDateCalendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			FormCalendar calendar = (FormCalendar)sender;
			if (calendar.is_select)
			{
				_tbx_onsetdate1_pf.Text = calendar.tbx.Text;
			}
			calendar.Dispose();
		}

		// ShowCalendarForSecondDate (second onset date calendar FormClosed)
		private void SecondDateCalendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			FormCalendar calendar = (FormCalendar)sender;
			if (calendar.is_select)
			{
				_tbx_onsetdate2_pf.Text = calendar.tbx.Text;
			}
			calendar.Dispose();
		}

		// LoadMasterData, after the fee tables
		private void woa()
		{
			throw new NotSupportedException("FormAccount.woa");
		}

		// LoadMasterData
		private void wmv()
		{
			throw new NotSupportedException("FormAccount.wmv");
		}

		// FormAccount_Load
		private void wmu()
		{
			throw new NotSupportedException("FormAccount.wmu");
		}

		// ReturnToSpecList: the spec the screen holds is let go (J).
		private void wE()
		{
			J(_specIns.spec_id);
		}

		// RaiseFormHiding, wnv (before FormHiding is raised): the calendar and the item drop-down the screen opened close with it.
		private void ClosePopups()
		{
			if (frm_calendar != null)
			{
				frm_calendar.Close();
			}
			if (frm_item != null)
			{
				frm_item.Close();
			}
			_timerTooltip.Stop();
		}

		// DiscountTextBox_Validating, UsePointTextBox_TextChanged, FirstPayTextBox_TextChanged (after a discount/deposit entry): the amount billed, the owner's share.
		private void UpdateBillAmount()
		{
			_billAmount = GetOwnerShare();
		}

		// DiscountTextBox_Validating, UsePointTextBox_TextChanged, FirstPayTextBox_TextChanged, Recalc_Changed (recalculation): the payment split as its choice says, and the amounts shown.
		private void ShowPaymentAmounts()
		{
			if (_rbtn_payment_cashall.Checked)
			{
				_cashPayment = _billAmount;
				_cardPayment = 0;
			}
			else if (_rbtn_payment_creditcardall.Checked)
			{
				_cashPayment = 0;
				_cardPayment = _billAmount;
			}
			else if (_rbtn_payment_none.Checked)
			{
				_cashPayment = 0;
				_cardPayment = 0;
			}
			string format = "#,0";
			_lbl_bill_result.Text = _billAmount.ToString(format);
			_lbl_payment_cash.Text = _cashPayment.ToString(format);
			_lbl_payment_creditcard.Text = _cardPayment.ToString(format);
			_lbl_payment_result.Text = (_cashPayment + _cardPayment + _depositApplied).ToString(format);
			_lbl_remain_result.Text = (_billAmount - _cashPayment - _cardPayment - _depositApplied).ToString(format);
		}

		// cmd_shwy_Click (after the fee display type is chosen): the fees shown again.
		private void RefreshRyokinList()
		{
			ShowRyokinList(_selectedRows);
		}

		// ResetSheet
		private void N(int p0)
		{
			throw new NotSupportedException("FormAccount.N");
		}

		// LoadAccountList (SQL text)
		private string wok(int p0, int p1)
		{
			throw new NotSupportedException("FormAccount.wok");
		}

		// CalculateInsuranceAmount (InTax)
		private int wlz()
		{
			throw new NotSupportedException("FormAccount.wlz");
		}

		// CalculateInsuranceAmount (OutTax/Free)
		private int woq()
		{
			throw new NotSupportedException("FormAccount.woq");
		}

		// CalculateInsuranceAmount (InTax)
		private int wor()
		{
			throw new NotSupportedException("FormAccount.wor");
		}

		// CalculateInsuranceAmount (OutTax/Free)
		private int G()
		{
			throw new NotSupportedException("FormAccount.G");
		}

		// SetSpecInsurance, ResetSpecInsurance: the spec's insurance data (_specIns) on the screen, and the amounts again.
		private void ShowSpecInsurance()
		{
			_lbl_ins_planname.Text = _specIns.ins_planname;
			_lbl_ins_no.Text = _specIns.ins_no;
			_lbl_approval_no.Text = _specIns.approval_no;
			_tbx_diagnosis1_anicom_ipet.Text = _specIns.diagnosis1;
			_tbx_diagnosis2_anicom_ipet.Text = _specIns.diagnosis2;
			_tbx_diagnosis1_pf.Text = _specIns.diagnosis1;
			_tbx_onsetdate1_pf.Text = _specIns.onset_date1;
			_tbx_diagnosis2_pf.Text = _specIns.diagnosis2;
			_tbx_onsetdate2_pf.Text = _specIns.onset_date2;
			_tbx_outpatient_count.Text = Conversions.ToString(_specIns.outpatient_count);
			_tbx_inpatient_count.Text = Conversions.ToString(_specIns.inpatient_count);
			_tbx_op_count.Text = Conversions.ToString(_specIns.op_count);
			_cbx_ins.Checked = _specIns.is_use;
			ShowDiscountBySpec();
			UpdateBillAmount();
			ShowPaymentAmounts();
		}

		// CheckDetailCount (detail count): the rows of the detail list.
		private int CountDetailRows()
		{
			return _c1fg_spec_detail.Rows.Count - _c1fg_spec_detail.Rows.Fixed;
		}

		// CheckNegativeAmounts, D (first amount): the insurance's share.
		private int GetInsuranceShare()
		{
			return CalculateInsuranceAmount(_specIns.is_use);
		}

		// CheckNegativeAmounts (second amount): the owner's share, the subtotal less the discount, the points used and the insurance's share.
		private int GetOwnerShare()
		{
			return Convert.ToInt32(_detailSubtotal - _specIns.pt_use) - _discountAmount - GetInsuranceShare();
		}

		// gb
		private void gQ()
		{
			throw new NotSupportedException("FormAccount.gQ");
		}

		// D
		private void woj(System.Data.DataRow[] p0)
		{
			throw new NotSupportedException("FormAccount.woj");
		}

		// cbbx_multi_payment_creditcardcorp_SelectedIndexChanged: like the options of its payment group,
		// the amounts of the pets' accounts again.
		private void wms()
		{
			OnRefreshEvent(_cbbx_multi_payment_creditcardcorp, EventArgs.Empty);
		}

		// cb (current balance)
		private decimal wna()
		{
			throw new NotSupportedException("FormAccount.wna");
		}

		// wmt
		private decimal wnb()
		{
			throw new NotSupportedException("FormAccount.wnb");
		}

		// ResetSpecInsurance
		private void wmp()
		{
			throw new NotSupportedException("FormAccount.wmp");
		}

		// ResetSpecInsurance
		private void wod()
		{
			throw new NotSupportedException("FormAccount.wod");
		}

		// ResetSpecInsurance
		private void h(bool p0)
		{
			throw new NotSupportedException("FormAccount.h");
		}

		// cbbx_attending_SelectedIndexChanged (attending of the insurance spec)
		private string GetAttendingName()
		{
			return _cbbx_attending.Text;
		}

		// kyh
		private void wlr()
		{
			throw new NotSupportedException("FormAccount.wlr");
		}

		// IsAccountPrinterReady
		private global::w.SpecSheetSetting wlu()
		{
			throw new NotSupportedException("FormAccount.wlu");
		}

		// FormAccount_Activated, FlexGrid_SortSetting (Activated, and the detail list's own column sort cancelled): the details in the order of their group.
		private void SortDetails()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = _c1fg_spec_detail;
			if (grid.Rows.Count <= grid.Rows.Fixed)
			{
				return;
			}
			grid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, grid.Cols.IndexOf((string)global::g.kk.yiw()));
		}

		// ResetSpecInsurance
		private void j(int p0)
		{
			throw new NotSupportedException("FormAccount.j");
		}

		// CreateReport
		private void x(ref C1.C1Report.C1Report p0)
		{
			throw new NotSupportedException("FormAccount.x");
		}

		// c, SetReportScripts
		private void kyd(ref C1.C1Report.C1Report p0)
		{
			throw new NotSupportedException("FormAccount.kyd");
		}

		// kyd
		private C1.C1Report.C1Report kyd(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.kyd");
		}

		// a
		private C1.C1Report.C1Report a(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// RyokinButton_MouseClick, SetKamoku: the chosen fees in the fee list (none while no fee is chosen).
		private void ShowRyokinList(System.Data.DataRow[] p0)
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = _c1fg_contents;
			grid.Rows.Count = grid.Rows.Fixed;
			if (p0 == null)
			{
				return;
			}
			foreach (System.Data.DataRow row in p0)
			{
				grid.AddItem(row.ItemArray, grid.Rows.Count, grid.Cols.Fixed);
			}
		}

		// LoadAccountList
		private global::w.ac.DataSet_SpecIns a(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// Q
		private string a(int p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// ResetSpecInsurance
		private void a(string p0, bool p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// PrintReports
		private System.Drawing.Printing.Margins a(string p0, System.Drawing.Printing.PrintDocument p1, double p2)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .Buttons.cs Pay (after the account's certificate): the account written as a sale. The pieces hold parts of its
		// statements (BuildSalesDetailInsertSql, UpdateCustomerAmount, ExecuteSpecStatement), all hidden text; it comes
		// only after the spec's details have been read from the tables.
		private void SaveAccount()
		{
			throw new NotSupportedException("FormAccount.SaveAccount");
		}

		// Accessors.SetPetId
		private void GetAccount(bool p0)
		{
			throw new NotSupportedException("FormAccount.GetAccount");
		}
		// __n4e07408562bedb8b60ce05c1 (after w.EtcFunction.xhr)
		private void J(string p0)
		{
			throw new NotSupportedException("FormAccount.J");
		}

		// CheckVisitor, CheckSpecTimeStamp (the sibling of StoreSpecTimeStamps(DataTable))
		private void __n7902699be42c8a8e46fbbb45(bool p0)
		{
			throw new NotSupportedException("FormAccount.__n7902699be42c8a8e46fbbb45");
		}

		// a, kyd (fills the bill/receipt report from the print setting dialog)
		private void a(DialogPrintSettingBillReceipt p0, C1.C1Report.C1Report p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// the receipt report of PrintAccountReceipt; the piece names it w, which the namespace w hides
		private C1.C1Report.C1Report CreateReceiptReport(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.CreateReceiptReport");
		}

		// get_report
		private C1.C1Report.C1Report a(string p0, cls_seikyu_select_sql.CLS_SEIKYU_ITEMS p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// DiscountTextBox_Validating, ChangeAmount_TextChanged, UsePointTextBox_TextChanged … (is the entered text a number; else the caller shows its message)
		private bool IsNumeric(string text)
		{
			return Versioned.IsNumeric(text);
		}

		// DiscountTextBox_Validating, SecondPayTextBox_KeyPress, FlexGrid_ValidatingEdit, FlexGrid_ValidatedEdit, j, wno, ae.GetAccountValue (the number an entry holds, after wos)
		internal int ToInteger(string text)
		{
			return Versioned.IsNumeric(text) ? Conversions.ToInteger(text) : 0;
		}

		// The balances cb and wop show (uyk, x1) have no control of their own: reading one throws.
		private Control uyk { get { throw new NotSupportedException("FormAccount.uyk"); } }
		private Control x1 { get { throw new NotSupportedException("FormAccount.x1"); } }

		// The names FormAccount.Accessors gives the fields of the print setting forms, the FormHiding
		// delegate and the fee item drop-down.
		private FormPrintSettingReceipt _formPrintSettingReceipt { get { return _frm_printsetting_receipt; } set { _frm_printsetting_receipt = value; } }
		private FormPrintSettingBill _formPrintSettingBill { get { return _frm_printsetting_bill; } set { _frm_printsetting_bill = value; } }
		private FormHidingEventHandler mFormHiding { get { return FormHidingEvent; } set { FormHidingEvent = value; } }
		private DropDownItems __dropDownItems { get { return _frm_item; } set { _frm_item = value; } }
		private int mAccount_pet_id;
		private int mAccount_visitor_id;
		private int mAccount_spec_id;

		// The print jobs behind FormAccount's ShowPrintForm_ methods.
		internal partial class Accessors
		{
			// ShowPrintForm_Receipt_Deposit_Withdrawal: the receipt of the deposit, numbered (kyd).
			internal static void ShowPrintForm_Receipt_Deposit_Withdrawal(FormAccount form, bool is_copies)
			{
				DialogPrintSettingBillReceipt dlg = new DialogPrintSettingBillReceipt();
				dlg.PrintKind = DialogPrintSettingBillReceipt.PrintMode.Deposit;
				form.kyd(dlg);
			}

			// ShowPrintForm_Bill
			internal static void ShowPrintForm_Bill(FormAccount form, bool is_copies, bool is_feeburden)
			{
				form.a(new DialogPrintSettingBillReceipt());
			}

			// ShowPrintForm_Receipt_Normal: the account's receipt under its sequential number.
			internal static void ShowPrintForm_Receipt_Normal(FormAccount form, bool is_copies, string receipt_no, string sequential_no, string proviso)
			{
				DialogPrintSettingBillReceipt dlg = new DialogPrintSettingBillReceipt();
				dlg.IssuedNumber = form.ToInteger(sequential_no);
				form.PrintAccountReceipt(dlg);
			}
		}

		// Reached from outside the screen: the spec list marks a changed selection (FormSpecList.cs), and the fee
		// code rounds the outside tax (FormConsultHistory.SaveConsultHistory).
		internal bool Change_On_SelectChanged;

		/// <summary>
		/// 外税額の端数処理 (医院の設定「外税額計算の端数処理方法」に従う)
		/// </summary>
		internal static decimal RoundOutTax(decimal tax)
		{
			switch (global::w.ClinicSettings.GetRoundTypeByOutTax())
			{
				case global::w.ClinicSettings.RoundTypeByOutTax.Round_Ten:
					return Math.Round(tax / 10m, MidpointRounding.AwayFromZero) * 10m;
				case global::w.ClinicSettings.RoundTypeByOutTax.RoundDown_Ten:
					return Math.Floor(tax / 10m) * 10m;
				case global::w.ClinicSettings.RoundTypeByOutTax.RoundDown_One:
					return Math.Floor(tax);
				case global::w.ClinicSettings.RoundTypeByOutTax.FiveRound:
					return Math.Ceiling(tax - 0.5m);
				default:
					return Math.Round(tax, MidpointRounding.AwayFromZero);
			}
		}
	}
}
