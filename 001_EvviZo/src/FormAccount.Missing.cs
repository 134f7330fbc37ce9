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
		private void vo(object sender, EventArgs e)
		{
			_tbx_diagnosis1_anicom_ipet.Text = kuf.diagnosis1;
			_tbx_diagnosis2_anicom_ipet.Text = kuf.diagnosis2;
		}

		// CancelButton2 (_btn_do_last_diag2_pf Click): the second diagnosis and its onset date of the spec's insurance data.
		private void xm(object sender, EventArgs e)
		{
			_tbx_diagnosis2_pf.Text = kuf.diagnosis2;
			_tbx_onsetdate2_pf.Text = kuf.onset_date2;
		}

		// DeleteButton2 (_btn_do_last_diag1_pf Click): the first diagnosis and its onset date of the spec's insurance data.
		private void xu(object sender, EventArgs e)
		{
			_tbx_diagnosis1_pf.Text = kuf.diagnosis1;
			_tbx_onsetdate1_pf.Text = kuf.onset_date1;
		}

		// BottomButton (_btn_attending_default_page1 Click): the attending back to the list's first entry, the default.
		private void qf(object sender, EventArgs e)
		{
			_cbbx_attending.SelectedIndex = _cbbx_attending.Items.Count > 0 ? 0 : -1;
		}

		// ExportButton (_btn_cashier_default Click): the cashier back to the list's first entry, the default.
		private void qC(object sender, EventArgs e)
		{
			_cbbx_cashier.SelectedIndex = _cbbx_cashier.Items.Count > 0 ? 0 : -1;
		}

		// ActiveCheckBox2 (_cbx_multi_auto_print CheckedChanged): while the spec sheets print with the payment, their print button is not needed.
		private void Kt(object sender, EventArgs e)
		{
			koz.Enabled = !knq.Checked;
		}

		// ClearButton (_btn_multi_point Click)
		private void Kz(object sender, EventArgs e)
		{
			ShowPointDialog();
		}

		// BreedCheckBox (_cbx_multi_userflag2 CheckedChanged; cbx_userflag2 too)
		private void Kd(object sender, EventArgs e)
		{
			kwk = ((CheckBox)sender).Checked;
		}

		// NeuteredCheckBox2 (_cbx_multi_userflag1 CheckedChanged; cbx_userflag1 too)
		private void KK(object sender, EventArgs e)
		{
			kwj = ((CheckBox)sender).Checked;
		}

		// NewButton (_btn_multi_paydate Click): the calendar under the account date.
		private void Kr(object sender, EventArgs e)
		{
			SetTextBox_DateTime(kot);
		}

		// EditButton (_btn_multi_pay Click)
		private void Ky(object sender, EventArgs e)
		{
			Pay();
		}

		// CloseButton2 (_btn_multi_print_specsheet Click)
		private void K1(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(false);
		}

		// SearchLabel (_lbl_multi_close_paymentedit Click)
		private void Kw(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = false;
		}

		// ActionButton05 (_rbtn_multi_payment_creditcardall CheckedChanged): the amounts of the pets' accounts again.
		private void KW(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// ActionButton06 (_rbtn_multi_payment_cashall CheckedChanged): the amounts of the pets' accounts again.
		private void K7(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// ActionButton07 (_rbtn_multi_payment_none CheckedChanged): the amounts of the pets' accounts again.
		private void Kh(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// HelpLabel (_lbl_multi_open_depositedit Click)
		private void qm(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = true;
		}

		// BackLabel (_lbl_multi_close_depositedit Click)
		private void qP(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = false;
		}

		// ActionButton08 (_rbtn_multi_deposit_payoff CheckedChanged): the amounts of the pets' accounts again.
		private void K9(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// NoRadioButton (_rbtn_multi_deposit_usepart CheckedChanged): the amounts of the pets' accounts again.
		private void Kx(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// FormPanel08 (_rbtn_multi_deposit_none_use CheckedChanged): the amounts of the pets' accounts again.
		private void Kc(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// InputTextBox (_tbx_multi_deposit_apply Leave): the deposit used, as a number.
		private void Kb(object sender, EventArgs e)
		{
			TextBox box = (TextBox)sender;
			ksw = kyd(box.Text);
			box.Text = ksw.ToString((string)global::g.kk.yie());
		}

		// InputTextBox (_tbx_multi_deposit_apply Enter)
		private void KF(object sender, EventArgs e)
		{
			TextBox_SelectAll(sender, e);
		}

		// InputTextBox (_tbx_multi_deposit_apply TextChanged): the deposit used, as the single account's box takes it.
		private void KQ(object sender, EventArgs e)
		{
			UsePointTextBox_TextChanged(sender, e);
		}

		// AccountCheckBox1 (_cbx_multi_unpaid_notpay CheckedChanged)
		private void Kg(object sender, EventArgs e)
		{
			OnRefreshEvent(sender, e);
		}

		// AccountLabel10 (_lbl_multi_open_paymentedit Click)
		private void Ka(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = true;
		}

		// AccountButton1 (_btn_multi_next_prev Click): between the pets' spec sheets and their insurance.
		private void q4(object sender, EventArgs e)
		{
			knr.Visible = !knr.Visible;
			kns.Visible = !knr.Visible;
		}

		// AccountRadioButton1 (_rbtn_pet_multi CheckedChanged): the accounts of all the pets together.
		private void qu(object sender, EventArgs e)
		{
			kul = kqo.Checked;
			knp.Visible = kul;
			OnRefreshEvent(sender, e);
		}

		// AccountLabel16 (_lbl_open_depositedit Click)
		private void G9(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = true;
		}

		// AccountLabel17 (_lbl_close_depositedit Click)
		private void Gx(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = false;
		}

		// AccountLabel18 (_lbl_open_paymentedit Click)
		private void zu(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = true;
		}

		// AccountLabel19 (_lbl_close_paymentedit Click)
		private void zm(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = false;
		}

		// AccountComboBox1 (_cbbx_specselect_edit_disp SelectedIndexChanged): the sheet left keeps its insurance data (kuf), and
		// the chosen sheet's is on the screen.
		private void br(object sender, EventArgs e)
		{
			int index = krh.SelectedIndex;
			if (index < 0 || index >= kui.Count)
			{
				return;
			}
			if (kuj <= kui.Count)
			{
				FormAccount.AccountDataSet accountDataSet = kui[kuj - 1];
				accountDataSet.ds_spec_ins = kuf;
				kui[kuj - 1] = accountDataSet;
			}
			kuj = index + 1;
			kuf = kui[index].ds_spec_ins;
			v();
		}

		// AccountButton2 (_btn_copy_spec_detail Click): the spec's details are kept for pasting (btn_paste_spec).
		private void c8(object sender, EventArgs e)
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
		private void KS(object sender, EventArgs e)
		{
			if (krj.Text == kwc)
			{
				return;
			}
			kuf.diagnosis1 = krj.Text;
			_tbx_diagnosis1_anicom_ipet.Text = krj.Text;
		}

		// AccountTextBox1 (_tbx_diagnosis1_anicom_ipet_disp Enter): the text before the edit.
		private void KM(object sender, EventArgs e)
		{
			kwc = krj.Text;
		}

		// AccountTextBox2 (_tbx_diagnosis2_anicom_ipet_disp Leave)
		private void K2(object sender, EventArgs e)
		{
			if (krk.Text == kwc)
			{
				return;
			}
			kuf.diagnosis2 = krk.Text;
			_tbx_diagnosis2_anicom_ipet.Text = krk.Text;
		}

		// AccountTextBox2 (_tbx_diagnosis2_anicom_ipet_disp Enter)
		private void KE(object sender, EventArgs e)
		{
			kwc = krk.Text;
		}

		// AccountButton3 (_btn_print_specsheet_setting_only Click)
		private void KX(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(true);
		}

		// AccountButton4 (_btn_multi_print_specsheet_setting_only Click)
		private void KN(object sender, EventArgs e)
		{
			ShowPrintSettingSpecSheet(true);
		}

		// AccountButton5 (_btn_print_receipt_withdrawal_setting_only Click): the print settings of the deposit receipt, without printing.
		private void KA(object sender, EventArgs e)
		{
			frm_printsetting_receipt = new FormPrintSettingReceipt(FormPrintSettingReceipt.ReceiptType.DepositWithdrawal, true);
			frm_printsetting_receipt.ShowDialog(this);
		}

		// FormAccount (Shown): the focus waits on the dummy button, so no box starts in its edit.
		private void z3(object sender, EventArgs e)
		{
			_btn_dummy.Focus();
		}

		// NameTextBox (_tbx_multi_account_date KeyPress)
		private void wp(object sender, KeyPressEventArgs e)
		{
			TextBox_KeyPress(sender, e);
		}

		// InitToolTip (discount tooltip Popup)
		private void kym(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.kym");
		}

		// InitNoteToolTip (insurance payment tooltip Popup)
		private void kyn(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.kyn");
		}

		// Ф.υ (spec sheet print setting FormClosed)
		private void c(object sender, FormClosedEventArgs e)
		{
			frm_printsetting_specsheet.Dispose();
		}

		// Accessors.SetDropDownItems (fee item drop-down FormClosed): the fees of the category's chosen item.
		private void DropDownItems_FormClosed(object sender, FormClosedEventArgs e)
		{
			SetKamoku(kuy, Conversions.ToInteger(frm_item.ret));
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
		private void F(object sender, FormClosedEventArgs e)
		{
			FormCalendar calendar = (FormCalendar)sender;
			if (calendar.is_select)
			{
				_tbx_onsetdate2_pf.Text = calendar.tbx.Text;
			}
			calendar.Dispose();
		}

		// FormAccount: the constructor's designer call, made (in the VB order) after the fields have their starting values.
		private void wlq()
		{
			InitializeComponent();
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

		// ReturnToSpecList: may the screen be left; the same question as the main window's customer buttons ask
		private bool wov()
		{
			return wb();
		}

		// ReturnToSpecList: the spec the screen holds is let go (J).
		private void wE()
		{
			J(kuf.spec_id);
		}

		// RaiseFormHiding, wnv (before FormHiding is raised): the calendar and the item drop-down the screen opened close with it.
		private void wnz()
		{
			if (frm_calendar != null)
			{
				frm_calendar.Close();
			}
			if (frm_item != null)
			{
				frm_item.Close();
			}
			kxn.Stop();
		}

		// DiscountTextBox_Validating, UsePointTextBox_TextChanged, FirstPayTextBox_TextChanged (after a discount/deposit entry): the amount billed, the owner's share.
		private void wnp()
		{
			kta = wmb();
		}

		// DiscountTextBox_Validating, UsePointTextBox_TextChanged, FirstPayTextBox_TextChanged, Recalc_Changed (recalculation): the payment split as its choice says, and the amounts shown.
		private void wnq()
		{
			if (_rbtn_payment_cashall.Checked)
			{
				ktb = kta;
				ktc = 0;
			}
			else if (_rbtn_payment_creditcardall.Checked)
			{
				ktb = 0;
				ktc = kta;
			}
			else if (_rbtn_payment_none.Checked)
			{
				ktb = 0;
				ktc = 0;
			}
			string format = "#,0";
			_lbl_bill_result.Text = kta.ToString(format);
			_lbl_payment_cash.Text = ktb.ToString(format);
			_lbl_payment_creditcard.Text = ktc.ToString(format);
			_lbl_payment_result.Text = (ktb + ktc + ksw).ToString(format);
			_lbl_remain_result.Text = (kta - ktb - ktc - ksw).ToString(format);
		}

		// cmd_shwy_Click (after the fee display type is chosen): the fees shown again.
		private void wox()
		{
			a(kuw);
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

		// SetSpecInsurance, __n4e07408562bedb8b60ce05c1: the spec's insurance data (kuf) on the screen, and the amounts again.
		private void v()
		{
			_lbl_ins_planname.Text = kuf.ins_planname;
			_lbl_ins_no.Text = kuf.ins_no;
			_lbl_approval_no.Text = kuf.approval_no;
			_tbx_diagnosis1_anicom_ipet.Text = kuf.diagnosis1;
			_tbx_diagnosis2_anicom_ipet.Text = kuf.diagnosis2;
			_tbx_diagnosis1_pf.Text = kuf.diagnosis1;
			_tbx_onsetdate1_pf.Text = kuf.onset_date1;
			_tbx_diagnosis2_pf.Text = kuf.diagnosis2;
			_tbx_onsetdate2_pf.Text = kuf.onset_date2;
			_tbx_outpatient_count.Text = Conversions.ToString(kuf.outpatient_count);
			_tbx_inpatient_count.Text = Conversions.ToString(kuf.inpatient_count);
			_tbx_op_count.Text = Conversions.ToString(kuf.op_count);
			_cbx_ins.Checked = kuf.is_use;
			ShowDiscountBySpec();
			wnp();
			wnq();
		}

		// CheckDetailCount (detail count): the rows of the detail list.
		private int wlw()
		{
			return _c1fg_spec_detail.Rows.Count - _c1fg_spec_detail.Rows.Fixed;
		}

		// CheckNegativeAmounts, D (first amount): the insurance's share.
		private int wmd()
		{
			return CalculateInsuranceAmount(kuf.is_use);
		}

		// CheckNegativeAmounts (second amount): the owner's share, the subtotal less the discount, the points used and the insurance's share.
		private int wmb()
		{
			return Convert.ToInt32(ksn - kuf.pt_use) - kso - wmd();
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

		// Ke (_cbbx_multi_payment_creditcardcorp SelectedIndexChanged): like the options of its payment group,
		// the amounts of the pets' accounts again.
		private void wms()
		{
			OnRefreshEvent(kpf, EventArgs.Empty);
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

		// __n4e07408562bedb8b60ce05c1
		private void wmp()
		{
			throw new NotSupportedException("FormAccount.wmp");
		}

		// __n4e07408562bedb8b60ce05c1
		private void wod()
		{
			throw new NotSupportedException("FormAccount.wod");
		}

		// __n4e07408562bedb8b60ce05c1
		private void h(bool p0)
		{
			throw new NotSupportedException("FormAccount.h");
		}

		// q7 (attending of the insurance spec)
		private string q()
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
		private void I()
		{
			C1.Win.C1FlexGrid.C1FlexGrid grid = _c1fg_spec_detail;
			if (grid.Rows.Count <= grid.Rows.Fixed)
			{
				return;
			}
			grid.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, grid.Cols.IndexOf((string)global::g.kk.yiw()));
		}

		// __n4e07408562bedb8b60ce05c1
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

		// RyokinButton_MouseClick (items of a fee category)
		private System.Collections.Generic.List<string[]> a(int p0)
		{
			return SetCategory(p0);
		}

		// RyokinButton_MouseClick, SetKamoku: the chosen fees in the fee list (none while no fee is chosen).
		private void a(System.Data.DataRow[] p0)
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

		// __n4e07408562bedb8b60ce05c1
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

		// CheckVisitor, CheckSpecTimeStamp (the sibling of __n7902699be42c8a8e46fbbb45(DataTable))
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
		private bool wos(string text)
		{
			return Versioned.IsNumeric(text);
		}

		// DiscountTextBox_Validating, SecondPayTextBox_KeyPress, FlexGrid_ValidatingEdit, FlexGrid_ValidatedEdit, j, wno, ae.GetAccountValue (the number an entry holds, after wos)
		internal int kyd(string text)
		{
			return Versioned.IsNumeric(text) ? Conversions.ToInteger(text) : 0;
		}

		// InitToolTips: the components container the tool tips are made in.
		private System.ComponentModel.IContainer jye
		{
			get { return components; }
		}

		// Controls the pieces name by their short names: the remains (ChangeAmount_TextChanged, coloured while something remains),
		// the payment label and its copy in the payment edit panel (K8, Kv), the amount of the deposit
		// entry (wno). The balances cb and wop show (uyk, x1) have no control of their own: reading one throws.
		private Control uyd { get { return _lbl_remain_result; } }
		private Control uyk { get { throw new NotSupportedException("FormAccount.uyk"); } }
		private Control x1 { get { throw new NotSupportedException("FormAccount.x1"); } }
		private Control xI { get { return kqp; } }
		private Control xU { get { return kqg; } }
		private Control xY { get { return kqq; } }
		private Control xp { get { return kqj; } }
		private Control xv { get { return _tbx_payback_withdrawal_amount; } }

		// The names FormAccount.Accessors gives the fields of the print setting forms, the FormHiding
		// delegate and the fee item drop-down.
		private FormPrintSettingReceipt _formPrintSettingReceipt { get { return ksj; } set { ksj = value; } }
		private FormPrintSettingBill _formPrintSettingBill { get { return ksk; } set { ksk = value; } }
		private FormHidingEventHandler mFormHiding { get { return kuv; } set { kuv = value; } }
		private DropDownItems __dropDownItems { get { return kux; } set { kux = value; } }
		private int mAccount_pet_id;
		private int mAccount_visitor_id;
		private int mAccount_spec_id;

		// The accessors of FormAccount.Accessors under the names the pieces call them by (frm_calendar, frm_item).
		internal partial class Ф
		{
			internal static FormPrintSettingReceipt bbyn(object form)
			{
				return Accessors.GetFormPrintSettingReceipt(form);
			}

			internal static void υ(object form, FormPrintSettingReceipt value)
			{
				Accessors.SetFormPrintSettingReceipt(form, value);
			}

			internal static FormPrintSettingBill bbyo(object form)
			{
				return Accessors.GetFormPrintSettingBill(form);
			}

			internal static void υ(object form, FormPrintSettingBill value)
			{
				Accessors.SetFormPrintSettingBill(form, value);
			}

			internal static void υ(object form, FormHidingEventHandler value)
			{
				Accessors.AddFormHiding(form, value);
			}

			internal static void bbyq(object form, FormHidingEventHandler value)
			{
				Accessors.RemoveFormHiding(form, value);
			}

			internal static void υ(object form, string karte_no)
			{
				Accessors.SetPetId(form, karte_no);
			}

			internal static DropDownItems bbyp(object form)
			{
				return Accessors.GetDropDownItems(form);
			}

			internal static void υ(object form, DropDownItems value)
			{
				Accessors.SetDropDownItems(form, value);
			}

			// ShowPrintForm_Receipt_Deposit_Withdrawal: the receipt of the deposit, numbered (kyd).
			internal static void bbyl(FormAccount form, bool is_copies)
			{
				DialogPrintSettingBillReceipt dlg = new DialogPrintSettingBillReceipt();
				dlg.PrintKind = DialogPrintSettingBillReceipt.PrintMode.Deposit;
				form.kyd(dlg);
			}

			// ShowPrintForm_Bill
			internal static void υ(FormAccount form, bool is_copies, bool is_feeburden)
			{
				form.a(new DialogPrintSettingBillReceipt());
			}

			// ShowPrintForm_Receipt_Normal: the account's receipt under its sequential number.
			internal static void υ(FormAccount form, bool is_copies, string receipt_no, string sequential_no, string proviso)
			{
				DialogPrintSettingBillReceipt dlg = new DialogPrintSettingBillReceipt();
				dlg.IssuedNumber = form.kyd(sequential_no);
				form.PrintAccountReceipt(dlg);
			}
		}

		// Reached from outside the screen: the spec list marks a changed selection (FormSpecList.cs), and the fee
		// code rounds the outside tax (FormConsultHistory.SaveConsultHistory).
		internal bool Change_On_SelectChanged;

		/// <summary>
		/// 外税額の端数処理 (医院の設定「外税額計算の端数処理方法」に従う)
		/// </summary>
		internal static decimal woo(decimal tax)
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
