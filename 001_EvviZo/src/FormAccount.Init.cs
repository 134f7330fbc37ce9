/*
 * Creates, places and event-wires the form's controls; timers and tooltips join components, which
 * Dispose releases.
 */
using System.Drawing;
using System.Windows.Forms;

namespace EvviZo
{
	partial class FormAccount
	{
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				// Runs in finally so base disposal still happens if releasing components throws.
				base.Dispose(disposing);
			}
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this._btn_home = new System.Windows.Forms.Button();
			this._Panel1 = new System.Windows.Forms.Panel();
			this._pnl_spec_data_input = new System.Windows.Forms.Panel();
			this._lbl_ins_planname = new System.Windows.Forms.Label();
			this._btn_paste_spec = new System.Windows.Forms.Button();
			this._btn_do_lastspec = new System.Windows.Forms.Button();
			this._btn_setspec = new System.Windows.Forms.Button();
			this._btn_del_select = new System.Windows.Forms.Button();
			this._btn_del_all = new System.Windows.Forms.Button();
			this._Label1 = new System.Windows.Forms.Label();
			this._Label6 = new System.Windows.Forms.Label();
			this._c1fg_contents = new C1.Win.C1FlexGrid.C1FlexGrid();
			this._c1fg_spec_detail = new C1.Win.C1FlexGrid.C1FlexGrid();
			this._pnl_insdata_page1 = new System.Windows.Forms.Panel();
			this._pnl_base_front = new System.Windows.Forms.Panel();
			this._lbl_detaillist_subtotal = new System.Windows.Forms.Label();
			this._Label9 = new System.Windows.Forms.Label();
			this._Label21 = new System.Windows.Forms.Label();
			this._cbbx_specselect_page2 = new System.Windows.Forms.ComboBox();
			this._btn_ins_setting = new System.Windows.Forms.Button();
			this._lbl_onsetdate_cap = new System.Windows.Forms.Label();
			this._btn_next_prev = new System.Windows.Forms.Button();
			this._GroupBox3 = new System.Windows.Forms.GroupBox();
			this._gbx_disptype = new System.Windows.Forms.GroupBox();
			this._rbtn_daybyday = new System.Windows.Forms.RadioButton();
			this._rbtn_combine = new System.Windows.Forms.RadioButton();
			this._gbx_disppet = new System.Windows.Forms.GroupBox();
			this._rbtn_pet_apart = new System.Windows.Forms.RadioButton();
			this._rbtn_pet_all = new System.Windows.Forms.RadioButton();
			this._cbbx_specselect = new System.Windows.Forms.ComboBox();
			this._cbbx_attending = new System.Windows.Forms.ComboBox();
			this._GroupBox4 = new System.Windows.Forms.GroupBox();
			this._Label15 = new System.Windows.Forms.Label();
			this._Label17 = new System.Windows.Forms.Label();
			this._tbx_onsetdate2_pf = new System.Windows.Forms.TextBox();
			this._Label14 = new System.Windows.Forms.Label();
			this._Label4 = new System.Windows.Forms.Label();
			this._tbx_onsetdate1_pf = new System.Windows.Forms.TextBox();
			this._lbl_detaillist_count = new System.Windows.Forms.Label();
			this._Label13 = new System.Windows.Forms.Label();
			this._btn_onsetdate2_calender = new System.Windows.Forms.Button();
			this._btn_onsetdate1_calender = new System.Windows.Forms.Button();
			this._pnl_spec_detail = new System.Windows.Forms.Panel();
			this._tbx_op_count = new System.Windows.Forms.TextBox();
			this._tbx_inpatient_count = new System.Windows.Forms.TextBox();
			this._tbx_outpatient_count = new System.Windows.Forms.TextBox();
			this._lbl_approval_no_cap = new System.Windows.Forms.Label();
			this._Label35 = new System.Windows.Forms.Label();
			this._Label34 = new System.Windows.Forms.Label();
			this._Label38 = new System.Windows.Forms.Label();
			this._Label37 = new System.Windows.Forms.Label();
			this._Label36 = new System.Windows.Forms.Label();
			this._Label31 = new System.Windows.Forms.Label();
			this._Label3 = new System.Windows.Forms.Label();
			this._Label78 = new System.Windows.Forms.Label();
			this._lbl_custname = new System.Windows.Forms.Label();
			this._Panel10 = new System.Windows.Forms.Panel();
			this._lbl_point_header = new System.Windows.Forms.Label();
			this._Label84 = new System.Windows.Forms.Label();
			this._lbl_deposit_header = new System.Windows.Forms.Label();
			this._Label82 = new System.Windows.Forms.Label();
			this._lbl_unpaid_header = new System.Windows.Forms.Label();
			this._Label80 = new System.Windows.Forms.Label();
			this._btn_consultdate = new System.Windows.Forms.Button();
			this._btn_add_spec = new System.Windows.Forms.Button();
			this._pnl_contents_disptype = new System.Windows.Forms.Panel();
			this._rbtn_disp_both = new System.Windows.Forms.RadioButton();
			this._rbtn_disp_supplement = new System.Windows.Forms.RadioButton();
			this._rbtn_disp_normal = new System.Windows.Forms.RadioButton();
			this._gbx_insdata_page2 = new System.Windows.Forms.GroupBox();
			this._pnl_detail = new System.Windows.Forms.Panel();
			this._cbbx_payment_creditcardcorp = new System.Windows.Forms.ComboBox();
			this._gbx_paymentterm = new System.Windows.Forms.GroupBox();
			this._rbtn_payment_creditcardall = new System.Windows.Forms.RadioButton();
			this._rbtn_payment_cashall = new System.Windows.Forms.RadioButton();
			this._rbtn_payment_none = new System.Windows.Forms.RadioButton();
			this._rbtn_payment_both = new System.Windows.Forms.RadioButton();
			this._gbx_deposit = new System.Windows.Forms.GroupBox();
			this._rbtn_deposit_payoff = new System.Windows.Forms.RadioButton();
			this._rbtn_deposit_usepart = new System.Windows.Forms.RadioButton();
			this._rbtn_deposit_none_use = new System.Windows.Forms.RadioButton();
			this._lbl_payment_edit_creditcard_cap = new System.Windows.Forms.Label();
			this._lbl_payment_edit_cash_cap = new System.Windows.Forms.Label();
			this._lbl_bill_result = new System.Windows.Forms.Label();
			this._Label121 = new System.Windows.Forms.Label();
			this._lbl_charge_line = new System.Windows.Forms.Label();
			this._Label123 = new System.Windows.Forms.Label();
			this._Label124 = new System.Windows.Forms.Label();
			this._Label125 = new System.Windows.Forms.Label();
			this._lbl_deposit_remain = new System.Windows.Forms.Label();
			this._lbl_deposit_total = new System.Windows.Forms.Label();
			this._Label147 = new System.Windows.Forms.Label();
			this._gbx_ins_specsheet = new System.Windows.Forms.GroupBox();
			this._Label148 = new System.Windows.Forms.Label();
			this._Label149 = new System.Windows.Forms.Label();
			this._lbl_copayment = new System.Windows.Forms.Label();
			this._lbl_insurancepayment = new System.Windows.Forms.Label();
			this._lbl_op_count_specsheet = new System.Windows.Forms.Label();
			this._lbl_inpatient_count_specsheet = new System.Windows.Forms.Label();
			this._lbl_outpatient_count_specsheet = new System.Windows.Forms.Label();
			this._btn_pay = new System.Windows.Forms.Button();
			this._tbx_payment_creditcard = new System.Windows.Forms.TextBox();
			this._tbx_deposit_apply = new System.Windows.Forms.TextBox();
			this._tbx_payment_cash = new System.Windows.Forms.TextBox();
			this._tbx_discount = new System.Windows.Forms.TextBox();
			this._Label158 = new System.Windows.Forms.Label();
			this._btn_print_specsheet = new System.Windows.Forms.Button();
			this._Label159 = new System.Windows.Forms.Label();
			this._lbl_subtotal = new System.Windows.Forms.Label();
			this._Label171 = new System.Windows.Forms.Label();
			this._Label172 = new System.Windows.Forms.Label();
			this._lbl_payment_result_cap = new System.Windows.Forms.Label();
			this._lbl_wotax_intax = new System.Windows.Forms.Label();
			this._lbl_tax_intax = new System.Windows.Forms.Label();
			this._Label176 = new System.Windows.Forms.Label();
			this._Label177 = new System.Windows.Forms.Label();
			this._lbl_remain_result = new System.Windows.Forms.Label();
			this._lbl_payment_result = new System.Windows.Forms.Label();
			this._lbl_total_intax = new System.Windows.Forms.Label();
			this._Label181 = new System.Windows.Forms.Label();
			this._Label182 = new System.Windows.Forms.Label();
			this._btn_change_discountmethod = new System.Windows.Forms.Button();
			this._pnl_deposit_edit = new System.Windows.Forms.Panel();
			this._pnl_deposit = new System.Windows.Forms.Panel();
			this._Label67 = new System.Windows.Forms.Label();
			this._lbl_deposit_apply = new System.Windows.Forms.Label();
			this._TimerDeposit = new System.Windows.Forms.Timer(this.components);
			this._pnl_charge = new System.Windows.Forms.Panel();
			this._pnl_payment_edit = new System.Windows.Forms.Panel();
			this._Label157 = new System.Windows.Forms.Label();
			this._Label156 = new System.Windows.Forms.Label();
			this._pnl_payment = new System.Windows.Forms.Panel();
			this._lbl_cap_payment = new System.Windows.Forms.Label();
			this._lbl_payment_cash_title = new System.Windows.Forms.Label();
			this._lbl_payment_creditcard_title = new System.Windows.Forms.Label();
			this._lbl_payment_creditcard = new System.Windows.Forms.Label();
			this._lbl_payment_cash = new System.Windows.Forms.Label();
			this._TimerPayment = new System.Windows.Forms.Timer(this.components);
			this._lbl_payment_creditcardcorp = new System.Windows.Forms.Label();
			this._btn_point = new System.Windows.Forms.Button();
			this._pnl_selectspec_insdata_page2 = new System.Windows.Forms.Panel();
			this._pnl_selectspec_insdata = new System.Windows.Forms.Panel();
			this._lbl_attending = new System.Windows.Forms.Label();
			this._lbl_attending_cap = new System.Windows.Forms.Label();
			this._lbl_msg_specsheet = new System.Windows.Forms.Label();
			this._pnl_base_back = new System.Windows.Forms.Panel();
			this._TimerGoBack = new System.Windows.Forms.Timer(this.components);
			this._lbl_approval_no = new System.Windows.Forms.Label();
			this._lbl_onsetdate = new System.Windows.Forms.Label();
			this._lbl_ins_terminatedate = new System.Windows.Forms.Label();
			this._lbl_ins_no = new System.Windows.Forms.Label();
			this._pnl_outtax = new System.Windows.Forms.Panel();
			this._lbl_tax_outtax_cap = new System.Windows.Forms.Label();
			this._lbl_tax_outtax = new System.Windows.Forms.Label();
			this._Label122 = new System.Windows.Forms.Label();
			this._lbl_total_outtax = new System.Windows.Forms.Label();
			this._pnl_intax = new System.Windows.Forms.Panel();
			this._Label92 = new System.Windows.Forms.Label();
			this._DEBUG_lbl_tax_type = new System.Windows.Forms.Label();
			this._Label154 = new System.Windows.Forms.Label();
			this._Label151 = new System.Windows.Forms.Label();
			this._Label133 = new System.Windows.Forms.Label();
			this._Label152 = new System.Windows.Forms.Label();
			this._Label150 = new System.Windows.Forms.Label();
			this._Label132 = new System.Windows.Forms.Label();
			this._tbx_consultdate = new System.Windows.Forms.TextBox();
			this._pnl_diagnosis_pf = new System.Windows.Forms.Panel();
			this._pnl_diagnosis_anicom_ipet = new System.Windows.Forms.Panel();
			this._tbx_diagnosis2_anicom_ipet = new System.Windows.Forms.TextBox();
			this._tbx_diagnosis1_anicom_ipet = new System.Windows.Forms.TextBox();
			this._dbtn_consult_category8 = new DropDownButton();
			this._dbtn_consult_category7 = new DropDownButton();
			this._dbtn_consult_category6 = new DropDownButton();
			this._dbtn_consult_category5 = new DropDownButton();
			this._dbtn_consult_category4 = new DropDownButton();
			this._dbtn_consult_category3 = new DropDownButton();
			this._dbtn_consult_category2 = new DropDownButton();
			this._dbtn_consult_category1 = new DropDownButton();
			this._lbl_karte_no = new System.Windows.Forms.Label();
			this._pnl_set_contents = new System.Windows.Forms.Panel();
			this._pnl_contentslist = new System.Windows.Forms.Panel();
			this._c1fg_specset = new C1.Win.C1FlexGrid.C1FlexGrid();
			this._lbl_disclaimer = new System.Windows.Forms.Label();
			this._lbl_inpatient_count = new System.Windows.Forms.Label();
			this._lbl_op_count = new System.Windows.Forms.Label();
			this._lbl_outpatient_count = new System.Windows.Forms.Label();
			this._tbx_diagnosis2_pf = new System.Windows.Forms.TextBox();
			this._tbx_diagnosis1_pf = new System.Windows.Forms.TextBox();
			this._btn_diagnosis = new System.Windows.Forms.Button();
			this._btn_diagnosis2_pf = new System.Windows.Forms.Button();
			this._btn_diagnosis1_pf = new System.Windows.Forms.Button();
			this._GroupBox13 = new System.Windows.Forms.GroupBox();
			this._cbx_ins = new System.Windows.Forms.CheckBox();
			this._Label5 = new System.Windows.Forms.Label();
			this._lbl_is_use_ins = new System.Windows.Forms.Label();
			this._lbl_disclaimer_page2 = new System.Windows.Forms.Label();
			this._lbl_approval_no_page2 = new System.Windows.Forms.Label();
			this._lbl_onsetdate_page2 = new System.Windows.Forms.Label();
			this._lbl_ins_terminatedate_page2 = new System.Windows.Forms.Label();
			this._lbl_ins_no_page2 = new System.Windows.Forms.Label();
			this._Label8 = new System.Windows.Forms.Label();
			this._Label10 = new System.Windows.Forms.Label();
			this._lbl_onsetdate_cap_page2 = new System.Windows.Forms.Label();
			this._Label12 = new System.Windows.Forms.Label();
			this._Label16 = new System.Windows.Forms.Label();
			this._Label19 = new System.Windows.Forms.Label();
			this._Label22 = new System.Windows.Forms.Label();
			this._Label23 = new System.Windows.Forms.Label();
			this._Label30 = new System.Windows.Forms.Label();
			this._Label40 = new System.Windows.Forms.Label();
			this._lbl_inpatient_count_page2 = new System.Windows.Forms.Label();
			this._lbl_outpatient_count_page2 = new System.Windows.Forms.Label();
			this._lbl_op_count_page2 = new System.Windows.Forms.Label();
			this._lbl_ins_planname_page2 = new System.Windows.Forms.Label();
			this._pnl_ins_dates = new System.Windows.Forms.Panel();
			this._btn_set_today1 = new System.Windows.Forms.Button();
			this._btn_set_yesterday1 = new System.Windows.Forms.Button();
			this._lbl_approval_no_method = new System.Windows.Forms.Label();
			this._pnl_is_use_ins = new System.Windows.Forms.Panel();
			this._rbtn_notuse_ins = new System.Windows.Forms.RadioButton();
			this._rbtn_use_ins = new System.Windows.Forms.RadioButton();
			this._pnl_onsetdate = new System.Windows.Forms.Panel();
			this._lbl_notice_approval_no = new System.Windows.Forms.Label();
			this._pnl_approval_no = new System.Windows.Forms.Panel();
			this._pnl_onsetdate_page2 = new System.Windows.Forms.Panel();
			this._pnl_approval_no_page2 = new System.Windows.Forms.Panel();
			this._lbl_approval_no_method_page2 = new System.Windows.Forms.Label();
			this._pnl_ins_dates_page2 = new System.Windows.Forms.Panel();
			this._btn_set_today2 = new System.Windows.Forms.Button();
			this._btn_set_yesterday2 = new System.Windows.Forms.Button();
			this._Label18 = new System.Windows.Forms.Label();
			this._Label11 = new System.Windows.Forms.Label();
			this._tbx_search = new System.Windows.Forms.TextBox();
			this._Label7 = new System.Windows.Forms.Label();
			this._lbl_expired = new System.Windows.Forms.Label();
			this._lbl_expired_page2 = new System.Windows.Forms.Label();
			this._btn_paydate = new System.Windows.Forms.Button();
			this._tbx_account_date = new System.Windows.Forms.TextBox();
			this._lbl_account_date_cap = new System.Windows.Forms.Label();
			this._C1DockingTab1 = new C1.Win.C1Command.C1DockingTab();
			this._C1DockingTabPage1 = new C1.Win.C1Command.C1DockingTabPage();
			this._C1DockingTabPage2 = new C1.Win.C1Command.C1DockingTabPage();
			this._C1DockingTabPage3 = new C1.Win.C1Command.C1DockingTabPage();
			this._C1DockingTabPage4 = new C1.Win.C1Command.C1DockingTabPage();
			this._pnl_deposit_unpaid = new System.Windows.Forms.Panel();
			this._rbtn_deposit_payback = new System.Windows.Forms.RadioButton();
			this._rbtn_deposit = new System.Windows.Forms.RadioButton();
			this._tbx_payback_withdrawal_amount = new System.Windows.Forms.TextBox();
			this._tbx_payback_withdrawal_date = new System.Windows.Forms.TextBox();
			this._lbl_cap_deposit_withdrawal = new System.Windows.Forms.Label();
			this._Label29 = new System.Windows.Forms.Label();
			this._lbl_payback_withdrawal_consult_name = new System.Windows.Forms.Label();
			this._lbl_payback_withdrawal_consult_no = new System.Windows.Forms.Label();
			this._Label28 = new System.Windows.Forms.Label();
			this._Label27 = new System.Windows.Forms.Label();
			this._btn_payback_withdrawal = new System.Windows.Forms.Button();
			this._rbtn_withdrawal = new System.Windows.Forms.RadioButton();
			this._Label33 = new System.Windows.Forms.Label();
			this._Label41 = new System.Windows.Forms.Label();
			this._Label39 = new System.Windows.Forms.Label();
			this._lbl_deposit_cap = new System.Windows.Forms.Label();
			this._lbl_deposit_result = new System.Windows.Forms.Label();
			this._lbl_unpaid_result = new System.Windows.Forms.Label();
			this._lbl_payback_withdrawal_result_cash = new System.Windows.Forms.Label();
			this._lbl_payback_withdrawal_result = new System.Windows.Forms.Label();
			this._lbl_cap_payback_withdrawal_result = new System.Windows.Forms.Label();
			this._GroupBox1 = new System.Windows.Forms.GroupBox();
			this._btn_payback_withdrawal_date = new System.Windows.Forms.Button();
			this._lbl_payback_withdrawal_date = new System.Windows.Forms.Label();
			this._Label42 = new System.Windows.Forms.Label();
			this._pnl_unpaid = new System.Windows.Forms.Panel();
			this._Label24 = new System.Windows.Forms.Label();
			this._lbl_unpaid_withdrawal = new System.Windows.Forms.Label();
			this._tbx_DEBUG_update = new System.Windows.Forms.TextBox();
			this._Label25 = new System.Windows.Forms.Label();
			this._gbx_cashier = new System.Windows.Forms.GroupBox();
			this._cbbx_cashier = new System.Windows.Forms.ComboBox();
			this._pnl_payback_withdrawal = new PanelEx();
			this._btn_print_receipt_withdrawal = new System.Windows.Forms.Button();
			this._cbbx_sheettype_receipt_withdrawal = new System.Windows.Forms.ComboBox();
			this._Label43 = new System.Windows.Forms.Label();
			this._gbx_bill = new System.Windows.Forms.GroupBox();
			this._rbtn_bill_limit_empty = new System.Windows.Forms.RadioButton();
			this._GroupBox5 = new System.Windows.Forms.GroupBox();
			this._lbl_bank_account_name = new System.Windows.Forms.Label();
			this._Label51 = new System.Windows.Forms.Label();
			this._lbl_bank_account_no = new System.Windows.Forms.Label();
			this._Label50 = new System.Windows.Forms.Label();
			this._lbl_bank_name = new System.Windows.Forms.Label();
			this._Label49 = new System.Windows.Forms.Label();
			this._Label52 = new System.Windows.Forms.Label();
			this._rbtn_bill_limit_nextmonth = new System.Windows.Forms.RadioButton();
			this._btn_print_bill = new System.Windows.Forms.Button();
			this._rbtn_bill_limit_month = new System.Windows.Forms.RadioButton();
			this._btn_bill_limitdate = new System.Windows.Forms.Button();
			this._btn_bill_date = new System.Windows.Forms.Button();
			this._tbx_bill_comment = new System.Windows.Forms.TextBox();
			this._tbx_bill_limitdate = new System.Windows.Forms.TextBox();
			this._tbx_bill_amount = new System.Windows.Forms.TextBox();
			this._tbx_bill_name = new System.Windows.Forms.TextBox();
			this._tbx_bill_date = new System.Windows.Forms.TextBox();
			this._Label47 = new System.Windows.Forms.Label();
			this._Label46 = new System.Windows.Forms.Label();
			this._Label45 = new System.Windows.Forms.Label();
			this._Label44 = new System.Windows.Forms.Label();
			this._Label26 = new System.Windows.Forms.Label();
			this._GroupBox6 = new System.Windows.Forms.GroupBox();
			this._rbtn_receipt_disp_taxfree = new System.Windows.Forms.RadioButton();
			this._rbtn_receipt_disp_include_tax = new System.Windows.Forms.RadioButton();
			this._rbtn_receipt_disp_with_tax = new System.Windows.Forms.RadioButton();
			this._btn_print_receipt = new System.Windows.Forms.Button();
			this._btn_receipt_date = new System.Windows.Forms.Button();
			this._tbx_receipt_total = new System.Windows.Forms.TextBox();
			this._tbx_receipt_addressee = new System.Windows.Forms.TextBox();
			this._tbx_receipt_date = new System.Windows.Forms.TextBox();
			this._Label61 = new System.Windows.Forms.Label();
			this._Label62 = new System.Windows.Forms.Label();
			this._Label63 = new System.Windows.Forms.Label();
			this._tbx_receipt_wotax = new System.Windows.Forms.TextBox();
			this._lbl_receipt_tax = new System.Windows.Forms.Label();
			this._cap_receipt_tax = new System.Windows.Forms.Label();
			this._cap_receipt_subtotal = new System.Windows.Forms.Label();
			this._Label53 = new System.Windows.Forms.Label();
			this._lbl_receipt_subtotal = new System.Windows.Forms.Label();
			this._GroupBox7 = new System.Windows.Forms.GroupBox();
			this._cbx_loss_unpaid = new System.Windows.Forms.CheckBox();
			this._Label48 = new System.Windows.Forms.Label();
			this._cbbx_cashier_deposit_withdrawal = new System.Windows.Forms.ComboBox();
			this._Label54 = new System.Windows.Forms.Label();
			this._cbx_userflag2 = new System.Windows.Forms.CheckBox();
			this._cbx_userflag1 = new System.Windows.Forms.CheckBox();
			this._cbx_DEBUG_webapproval = new System.Windows.Forms.CheckBox();
			this._lbl_ipet_is_approvaled = new System.Windows.Forms.Label();
			this._updown_DEBUG_Timeout = new System.Windows.Forms.NumericUpDown();
			this._Label55 = new System.Windows.Forms.Label();
			this._Panel2 = new System.Windows.Forms.Panel();
			this._btn_ltab_speclist = new System.Windows.Forms.Button();
			this._btn_ltab_account = new System.Windows.Forms.Button();
			this._btn_back = new System.Windows.Forms.Button();
			this._Label56 = new System.Windows.Forms.Label();
			this._lbl_title = new System.Windows.Forms.Label();
			this._btn_unregist = new System.Windows.Forms.Button();
			this._Panel5 = new System.Windows.Forms.Panel();
			this._Panel3 = new System.Windows.Forms.Panel();
			this._FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this._pnl_taboo = new System.Windows.Forms.Panel();
			this._PanelEx1 = new PanelEx();
			this._lbl_title_taboo = new System.Windows.Forms.Label();
			this._lbl_taboo = new System.Windows.Forms.Label();
			this._cbx_unpaid_notpay = new System.Windows.Forms.CheckBox();
			this._C1SuperTooltip1 = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this._lbl_userflag_not_use = new System.Windows.Forms.Label();
			this._btn_bill_today = new System.Windows.Forms.Button();
			this._btn_receipt = new System.Windows.Forms.Button();
			this._btn_dummy = new System.Windows.Forms.Button();
			this._lbl_discount = new System.Windows.Forms.Label();
			this._btn_change_discount_by_spec = new System.Windows.Forms.Button();
			this._tbx_discount_by_spec = new System.Windows.Forms.TextBox();
			this._pnl_discount = new System.Windows.Forms.Panel();
			this._Label57 = new System.Windows.Forms.Label();
			this._pnl_insdata_page1_detail = new System.Windows.Forms.Panel();
			this._pnl_insdata_page2_detail = new System.Windows.Forms.Panel();
			this._lbl_ipet_is_approvaled_page2 = new System.Windows.Forms.Label();
			this._btn_dummy_frm = new System.Windows.Forms.Button();
			this._lbl_specsheet_ins_not_use = new System.Windows.Forms.Label();
			this._btn_ryokin_disp_type = new System.Windows.Forms.Button();
			this._lbl_ryokin_disp_type = new System.Windows.Forms.Label();
			this._pbx_discount_by_pet = new System.Windows.Forms.PictureBox();
			this._cbbx_deposit_cardcorp = new System.Windows.Forms.ComboBox();
			this._cbx_deposit_card = new System.Windows.Forms.CheckBox();
			this._btn_consult_date_next = new System.Windows.Forms.Button();
			this._btn_consult_date_prev = new System.Windows.Forms.Button();
			this._btn_sort_spec_detail = new System.Windows.Forms.Button();
			this._pnl_pt = new System.Windows.Forms.Panel();
			this._GroupBox8 = new System.Windows.Forms.GroupBox();
			this._lbl_pt = new System.Windows.Forms.Label();
			this._Timer1 = new System.Windows.Forms.Timer(this.components);
			this.PhotoButton = new System.Windows.Forms.Button();
			this.CancelButton2 = new System.Windows.Forms.Button();
			this.DeleteButton2 = new System.Windows.Forms.Button();
			this.BottomButton = new System.Windows.Forms.Button();
			this.ExportButton = new System.Windows.Forms.Button();
			this._C1SizerLight1 = new C1.Win.C1Sizer.C1SizerLight();
			this._pnl_DEBUG = new System.Windows.Forms.Panel();
			this._pnl_subdisplay = new System.Windows.Forms.Panel();
			this._lbl_subdisplay_R4 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_R3 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_R2 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_R1 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_L4 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_L3 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_L2 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_L1 = new System.Windows.Forms.Label();
			this._pnl_subdisplay_calc = new System.Windows.Forms.Panel();
			this._Label69 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_calc_change = new System.Windows.Forms.Label();
			this._Label59 = new System.Windows.Forms.Label();
			this._lbl_subdisplay_calc_receive = new System.Windows.Forms.Label();
			this._Label2 = new System.Windows.Forms.Label();
			this._pnl_multi = new System.Windows.Forms.Panel();
			this.ActiveCheckBox2 = new System.Windows.Forms.CheckBox();
			this._pnl_multi_spec_sheet = new System.Windows.Forms.Panel();
			this._pnl_multi_ins = new System.Windows.Forms.Panel();
			this._Label20 = new System.Windows.Forms.Label();
			this._gbx_multi_ins = new System.Windows.Forms.GroupBox();
			this._lbl_multi_sum_copayment = new System.Windows.Forms.Label();
			this._lbl_multi_sum_inspayment = new System.Windows.Forms.Label();
			this._Label32 = new System.Windows.Forms.Label();
			this._Label58 = new System.Windows.Forms.Label();
			this._lbl_multi_payment_result = new System.Windows.Forms.Label();
			this._lbl_multi_payment_result_cap = new System.Windows.Forms.Label();
			this._Label64 = new System.Windows.Forms.Label();
			this._pnl_multi_charge = new System.Windows.Forms.Panel();
			this._lbl_multi_bill_result_cap = new System.Windows.Forms.Label();
			this._lbl_multi_charge_line = new System.Windows.Forms.Label();
			this._lbl_multi_bill_result = new System.Windows.Forms.Label();
			this._lbl_multi_remain_result = new System.Windows.Forms.Label();
			this._pnl_multi_sum_total = new System.Windows.Forms.Panel();
			this._Label66 = new System.Windows.Forms.Label();
			this._lbl_multi_sum_total = new System.Windows.Forms.Label();
			this._Label68 = new System.Windows.Forms.Label();
			this._pnl_multi_pt = new System.Windows.Forms.Panel();
			this._GroupBox9 = new System.Windows.Forms.GroupBox();
			this._lbl_multi_pt = new System.Windows.Forms.Label();
			this.ClearButton = new System.Windows.Forms.Button();
			this._btn_multi_dummy = new System.Windows.Forms.Button();
			this.BreedCheckBox = new System.Windows.Forms.CheckBox();
			this.NeuteredCheckBox2 = new System.Windows.Forms.CheckBox();
			this._lbl_multi_userflag_not_use = new System.Windows.Forms.Label();
			this.NameTextBox = new System.Windows.Forms.TextBox();
			this._lbl_multi_account_date_cap = new System.Windows.Forms.Label();
			this.NewButton = new System.Windows.Forms.Button();
			this._Label70 = new System.Windows.Forms.Label();
			this.EditButton = new System.Windows.Forms.Button();
			this._Label71 = new System.Windows.Forms.Label();
			this.CloseButton2 = new System.Windows.Forms.Button();
			this._pnl_multi_payment_edit = new System.Windows.Forms.Panel();
			this._Label72 = new System.Windows.Forms.Label();
			this.SearchLabel = new System.Windows.Forms.Label();
			this._gbx_multi_paymentterm = new System.Windows.Forms.GroupBox();
			this.ActionButton05 = new System.Windows.Forms.RadioButton();
			this.BreedComboBox = new System.Windows.Forms.ComboBox();
			this.ActionButton06 = new System.Windows.Forms.RadioButton();
			this.ActionButton07 = new System.Windows.Forms.RadioButton();
			this._pnl_multi_deposit = new System.Windows.Forms.Panel();
			this._Label73 = new System.Windows.Forms.Label();
			this.HelpLabel = new System.Windows.Forms.Label();
			this._lbl_multi_deposit_apply = new System.Windows.Forms.Label();
			this._Label74 = new System.Windows.Forms.Label();
			this._pnl_multi_deposit_edit = new System.Windows.Forms.Panel();
			this.BackLabel = new System.Windows.Forms.Label();
			this._Label75 = new System.Windows.Forms.Label();
			this._gbx_multi_deposit = new System.Windows.Forms.GroupBox();
			this.ActionButton08 = new System.Windows.Forms.RadioButton();
			this.NoRadioButton = new System.Windows.Forms.RadioButton();
			this.FormPanel08 = new System.Windows.Forms.RadioButton();
			this.InputTextBox = new System.Windows.Forms.TextBox();
			this._lbl_multi_deposit_total = new System.Windows.Forms.Label();
			this._lbl_multi_deposit_remain = new System.Windows.Forms.Label();
			this._Label76 = new System.Windows.Forms.Label();
			this._Label77 = new System.Windows.Forms.Label();
			this._Label79 = new System.Windows.Forms.Label();
			this._pnl_multi_unpaid = new System.Windows.Forms.Panel();
			this._Label81 = new System.Windows.Forms.Label();
			this.AccountCheckBox1 = new System.Windows.Forms.CheckBox();
			this._Label83 = new System.Windows.Forms.Label();
			this._lbl_multi_unpaid_withdrawal = new System.Windows.Forms.Label();
			this._pnl_multi_payment = new System.Windows.Forms.Panel();
			this.AccountLabel9 = new System.Windows.Forms.Label();
			this.AccountLabel10 = new System.Windows.Forms.Label();
			this._lbl_multi_cap_payment = new System.Windows.Forms.Label();
			this.AccountLabel12 = new System.Windows.Forms.Label();
			this._lbl_multi_payment_creditcardcorp = new System.Windows.Forms.Label();
			this.AccountButton1 = new System.Windows.Forms.Button();
			this._pnl_multi_spec_list = new System.Windows.Forms.Panel();
			this._scrollbar_multi_spec = new System.Windows.Forms.VScrollBar();
			this.AccountRadioButton1 = new System.Windows.Forms.RadioButton();
			this._lbl_multi_payment_edit = new System.Windows.Forms.Label();
			this._lbl_multi_payment_edit_cap = new System.Windows.Forms.Label();
			this.AccountLabel16 = new System.Windows.Forms.Label();
			this.AccountLabel17 = new System.Windows.Forms.Label();
			this.AccountLabel18 = new System.Windows.Forms.Label();
			this.AccountLabel19 = new System.Windows.Forms.Label();
			this._lbl_multi_payment_info = new System.Windows.Forms.Label();
			this._pnl_payment_spread1_msg = new System.Windows.Forms.Panel();
			this._pnl_multi_payment_spread1_msg = new System.Windows.Forms.Panel();
			this._lbl_spread1_msg2 = new System.Windows.Forms.Label();
			this._lbl_spread1_msg1 = new System.Windows.Forms.Label();
			this._Panel6 = new System.Windows.Forms.Panel();
			this._Panel7 = new System.Windows.Forms.Panel();
			this._Label65 = new System.Windows.Forms.Label();
			this._Label85 = new System.Windows.Forms.Label();
			this._gbx_multi_spread1_anicom = new System.Windows.Forms.GroupBox();
			this._Label86 = new System.Windows.Forms.Label();
			this._pnl_spec_editing = new System.Windows.Forms.Panel();
			this.AccountComboBox1 = new System.Windows.Forms.ComboBox();
			this.AccountButton2 = new System.Windows.Forms.Button();
			this.AccountTextBox1 = new System.Windows.Forms.TextBox();
			this.AccountTextBox2 = new System.Windows.Forms.TextBox();
			this._lbl_multi_selfreg_print_info = new System.Windows.Forms.Label();
			this._lbl_selfreg_print_info = new System.Windows.Forms.Label();
			this.AccountButton3 = new System.Windows.Forms.Button();
			this.AccountButton4 = new System.Windows.Forms.Button();
			this.AccountButton5 = new System.Windows.Forms.Button();
			this.AccountPictureBox1 = new System.Windows.Forms.PictureBox();
			this._lbl_disclaimer_specsheet = new System.Windows.Forms.Label();
			this._toolTip = new System.Windows.Forms.ToolTip(this.components);
			this._toolTipError = new System.Windows.Forms.ToolTip(this.components);
			this._timerSubDisplay = new System.Windows.Forms.Timer(this.components);
			this._timerMultiScroll = new System.Windows.Forms.Timer(this.components);
			this._timerTooltip = new System.Windows.Forms.Timer(this.components);
			this._superTooltipDiscount = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this._superTooltipInsPayment = new C1.Win.C1SuperTooltip.C1SuperTooltip();
			this._tickTimer = new System.Windows.Forms.Timer(this.components);
			this.SuspendLayout();
			//
			// btn_home
			//
			this._btn_home.Location = new Point(12, 12);
			this._btn_home.Name = "btn_home";
			this._btn_home.Size = new Size(90, 28);
			this._btn_home.TabIndex = 0;
			this._btn_home.Text = "ホーム";
			this._btn_home.UseVisualStyleBackColor = true;
			this._btn_home.Click += new System.EventHandler(this.ReturnToHome);
			this.Controls.Add(this._btn_home);
			//
			// Panel1
			//
			this._Panel1.Location = new Point(110, 12);
			this._Panel1.Name = "Panel1";
			this._Panel1.Size = new Size(200, 60);
			this._Panel1.TabIndex = 1;
			this.Controls.Add(this._Panel1);
			//
			// pnl_spec_data_input
			//
			this._pnl_spec_data_input.Location = new Point(318, 12);
			this._pnl_spec_data_input.Name = "pnl_spec_data_input";
			this._pnl_spec_data_input.Size = new Size(200, 60);
			this._pnl_spec_data_input.TabIndex = 2;
			this.Controls.Add(this._pnl_spec_data_input);
			//
			// lbl_ins_planname
			//
			this._lbl_ins_planname.Location = new Point(526, 12);
			this._lbl_ins_planname.Name = "lbl_ins_planname";
			this._lbl_ins_planname.Size = new Size(120, 20);
			this._lbl_ins_planname.TabIndex = 3;
			this._lbl_ins_planname.Text = "";
			this._lbl_ins_planname.AutoSize = false;
			this.Controls.Add(this._lbl_ins_planname);
			//
			// btn_paste_spec
			//
			this._btn_paste_spec.Location = new Point(12, 80);
			this._btn_paste_spec.Name = "btn_paste_spec";
			this._btn_paste_spec.Size = new Size(90, 28);
			this._btn_paste_spec.TabIndex = 4;
			this._btn_paste_spec.Text = "明細貼り付け";
			this._btn_paste_spec.UseVisualStyleBackColor = true;
			this._btn_paste_spec.Click += new System.EventHandler(this.btn_paste_spec_Click);
			this.Controls.Add(this._btn_paste_spec);
			//
			// btn_do_lastspec
			//
			this._btn_do_lastspec.Location = new Point(110, 80);
			this._btn_do_lastspec.Name = "btn_do_lastspec";
			this._btn_do_lastspec.Size = new Size(90, 28);
			this._btn_do_lastspec.TabIndex = 5;
			this._btn_do_lastspec.Text = "前回明細";
			this._btn_do_lastspec.UseVisualStyleBackColor = true;
			this._btn_do_lastspec.Click += new System.EventHandler(this.btn_do_lastspec_Click);
			this.Controls.Add(this._btn_do_lastspec);
			//
			// btn_setspec
			//
			this._btn_setspec.Location = new Point(208, 80);
			this._btn_setspec.Name = "btn_setspec";
			this._btn_setspec.Size = new Size(90, 28);
			this._btn_setspec.TabIndex = 6;
			this._btn_setspec.Text = "料金・セット";
			this._btn_setspec.UseVisualStyleBackColor = true;
			this._btn_setspec.Click += new System.EventHandler(this.btn_setspec_Click);
			this.Controls.Add(this._btn_setspec);
			//
			// btn_del_select
			//
			this._btn_del_select.Location = new Point(306, 80);
			this._btn_del_select.Name = "btn_del_select";
			this._btn_del_select.Size = new Size(90, 28);
			this._btn_del_select.TabIndex = 7;
			this._btn_del_select.Text = "選択削除";
			this._btn_del_select.UseVisualStyleBackColor = true;
			this._btn_del_select.Click += new System.EventHandler(this.btn_del_select_Click);
			this.Controls.Add(this._btn_del_select);
			//
			// btn_del_all
			//
			this._btn_del_all.Location = new Point(404, 80);
			this._btn_del_all.Name = "btn_del_all";
			this._btn_del_all.Size = new Size(90, 28);
			this._btn_del_all.TabIndex = 8;
			this._btn_del_all.Text = "全削除";
			this._btn_del_all.UseVisualStyleBackColor = true;
			this._btn_del_all.Click += new System.EventHandler(this.btn_del_all_Click);
			this.Controls.Add(this._btn_del_all);
			//
			// Label1
			//
			this._Label1.Location = new Point(502, 80);
			this._Label1.Name = "Label1";
			this._Label1.Size = new Size(120, 20);
			this._Label1.TabIndex = 9;
			this._Label1.Text = "";
			this._Label1.AutoSize = false;
			this.Controls.Add(this._Label1);
			//
			// Label6
			//
			this._Label6.Location = new Point(12, 116);
			this._Label6.Name = "Label6";
			this._Label6.Size = new Size(120, 20);
			this._Label6.TabIndex = 10;
			this._Label6.Text = "";
			this._Label6.AutoSize = false;
			this.Controls.Add(this._Label6);
			//
			// c1fg_contents
			//
			this._c1fg_contents.Location = new Point(140, 116);
			this._c1fg_contents.Name = "c1fg_contents";
			this._c1fg_contents.Size = new Size(420, 200);
			this._c1fg_contents.TabIndex = 11;
			this._c1fg_contents.Rows.Count = 1;
			this.Controls.Add(this._c1fg_contents);
			//
			// c1fg_spec_detail
			//
			this._c1fg_spec_detail.Location = new Point(12, 324);
			this._c1fg_spec_detail.Name = "c1fg_spec_detail";
			this._c1fg_spec_detail.Size = new Size(420, 200);
			this._c1fg_spec_detail.TabIndex = 12;
			this._c1fg_spec_detail.Rows.Count = 1;
			this._c1fg_spec_detail.BeforeSort += new C1.Win.C1FlexGrid.SortColEventHandler(this.FlexGrid_SortSetting);
			this._c1fg_spec_detail.OwnerDrawCell += new C1.Win.C1FlexGrid.OwnerDrawCellEventHandler(this.Grid_OwnerDrawCell);
			this._c1fg_spec_detail.AfterDragRow += new C1.Win.C1FlexGrid.DragRowColEventHandler(this.Grid_AfterDragRow);
			this.Controls.Add(this._c1fg_spec_detail);
			//
			// pnl_insdata_page1
			//
			this._pnl_insdata_page1.Location = new Point(440, 324);
			this._pnl_insdata_page1.Name = "pnl_insdata_page1";
			this._pnl_insdata_page1.Size = new Size(200, 60);
			this._pnl_insdata_page1.TabIndex = 13;
			this.Controls.Add(this._pnl_insdata_page1);
			//
			// pnl_base_front
			//
			this._pnl_base_front.Location = new Point(12, 532);
			this._pnl_base_front.Name = "pnl_base_front";
			this._pnl_base_front.Size = new Size(200, 60);
			this._pnl_base_front.TabIndex = 14;
			this.Controls.Add(this._pnl_base_front);
			//
			// lbl_detaillist_subtotal
			//
			this._lbl_detaillist_subtotal.Location = new Point(220, 532);
			this._lbl_detaillist_subtotal.Name = "lbl_detaillist_subtotal";
			this._lbl_detaillist_subtotal.Size = new Size(120, 20);
			this._lbl_detaillist_subtotal.TabIndex = 15;
			this._lbl_detaillist_subtotal.Text = "";
			this._lbl_detaillist_subtotal.AutoSize = false;
			this.Controls.Add(this._lbl_detaillist_subtotal);
			//
			// Label9
			//
			this._Label9.Location = new Point(348, 532);
			this._Label9.Name = "Label9";
			this._Label9.Size = new Size(120, 20);
			this._Label9.TabIndex = 16;
			this._Label9.Text = "";
			this._Label9.AutoSize = false;
			this.Controls.Add(this._Label9);
			//
			// Label21
			//
			this._Label21.Location = new Point(476, 532);
			this._Label21.Name = "Label21";
			this._Label21.Size = new Size(120, 20);
			this._Label21.TabIndex = 17;
			this._Label21.Text = "";
			this._Label21.AutoSize = false;
			this.Controls.Add(this._Label21);
			//
			// cbbx_specselect_page2
			//
			this._cbbx_specselect_page2.Location = new Point(12, 600);
			this._cbbx_specselect_page2.Name = "cbbx_specselect_page2";
			this._cbbx_specselect_page2.Size = new Size(140, 22);
			this._cbbx_specselect_page2.TabIndex = 18;
			this.Controls.Add(this._cbbx_specselect_page2);
			//
			// btn_ins_setting
			//
			this._btn_ins_setting.Location = new Point(160, 600);
			this._btn_ins_setting.Name = "btn_ins_setting";
			this._btn_ins_setting.Size = new Size(90, 28);
			this._btn_ins_setting.TabIndex = 19;
			this._btn_ins_setting.Text = "保険設定";
			this._btn_ins_setting.UseVisualStyleBackColor = true;
			this._btn_ins_setting.Click += new System.EventHandler(this.btn_ins_setting_Click);
			this.Controls.Add(this._btn_ins_setting);
			//
			// lbl_onsetdate_cap
			//
			this._lbl_onsetdate_cap.Location = new Point(258, 600);
			this._lbl_onsetdate_cap.Name = "lbl_onsetdate_cap";
			this._lbl_onsetdate_cap.Size = new Size(120, 20);
			this._lbl_onsetdate_cap.TabIndex = 20;
			this._lbl_onsetdate_cap.Text = "発症日";
			this._lbl_onsetdate_cap.AutoSize = false;
			this.Controls.Add(this._lbl_onsetdate_cap);
			//
			// btn_next_prev
			//
			this._btn_next_prev.Location = new Point(386, 600);
			this._btn_next_prev.Name = "btn_next_prev";
			this._btn_next_prev.Size = new Size(90, 28);
			this._btn_next_prev.TabIndex = 21;
			this._btn_next_prev.Text = "次へ";
			this._btn_next_prev.UseVisualStyleBackColor = true;
			this._btn_next_prev.Click += new System.EventHandler(this.btn_next_prev_Click);
			this.Controls.Add(this._btn_next_prev);
			//
			// GroupBox3
			//
			this._GroupBox3.Location = new Point(12, 636);
			this._GroupBox3.Name = "GroupBox3";
			this._GroupBox3.Size = new Size(200, 70);
			this._GroupBox3.TabIndex = 22;
			this._GroupBox3.Text = "";
			this.Controls.Add(this._GroupBox3);
			//
			// gbx_disptype
			//
			this._gbx_disptype.Location = new Point(220, 636);
			this._gbx_disptype.Name = "gbx_disptype";
			this._gbx_disptype.Size = new Size(200, 70);
			this._gbx_disptype.TabIndex = 23;
			this._gbx_disptype.Text = "表示方法";
			this.Controls.Add(this._gbx_disptype);
			//
			// rbtn_daybyday
			//
			this._rbtn_daybyday.Location = new Point(428, 636);
			this._rbtn_daybyday.Name = "rbtn_daybyday";
			this._rbtn_daybyday.Size = new Size(150, 22);
			this._rbtn_daybyday.TabIndex = 24;
			this._rbtn_daybyday.Text = "日別";
			this._rbtn_daybyday.AutoSize = false;
			this.Controls.Add(this._rbtn_daybyday);
			//
			// rbtn_combine
			//
			this._rbtn_combine.Location = new Point(12, 714);
			this._rbtn_combine.Name = "rbtn_combine";
			this._rbtn_combine.Size = new Size(150, 22);
			this._rbtn_combine.TabIndex = 25;
			this._rbtn_combine.Text = "まとめる";
			this._rbtn_combine.AutoSize = false;
			this.Controls.Add(this._rbtn_combine);
			//
			// gbx_disppet
			//
			this._gbx_disppet.Location = new Point(170, 714);
			this._gbx_disppet.Name = "gbx_disppet";
			this._gbx_disppet.Size = new Size(200, 70);
			this._gbx_disppet.TabIndex = 26;
			this._gbx_disppet.Text = "表示ペット";
			this.Controls.Add(this._gbx_disppet);
			//
			// rbtn_pet_apart
			//
			this._rbtn_pet_apart.Location = new Point(378, 714);
			this._rbtn_pet_apart.Name = "rbtn_pet_apart";
			this._rbtn_pet_apart.Size = new Size(150, 22);
			this._rbtn_pet_apart.TabIndex = 27;
			this._rbtn_pet_apart.Text = "ペット別";
			this._rbtn_pet_apart.AutoSize = false;
			this.Controls.Add(this._rbtn_pet_apart);
			//
			// rbtn_pet_all
			//
			this._rbtn_pet_all.Location = new Point(12, 792);
			this._rbtn_pet_all.Name = "rbtn_pet_all";
			this._rbtn_pet_all.Size = new Size(150, 22);
			this._rbtn_pet_all.TabIndex = 28;
			this._rbtn_pet_all.Text = "全ペット";
			this._rbtn_pet_all.AutoSize = false;
			this.Controls.Add(this._rbtn_pet_all);
			//
			// cbbx_specselect
			//
			this._cbbx_specselect.Location = new Point(170, 792);
			this._cbbx_specselect.Name = "cbbx_specselect";
			this._cbbx_specselect.Size = new Size(140, 22);
			this._cbbx_specselect.TabIndex = 29;
			this.Controls.Add(this._cbbx_specselect);
			//
			// cbbx_attending
			//
			this._cbbx_attending.Location = new Point(318, 792);
			this._cbbx_attending.Name = "cbbx_attending";
			this._cbbx_attending.Size = new Size(140, 22);
			this._cbbx_attending.TabIndex = 30;
			this._cbbx_attending.SelectedIndexChanged += new System.EventHandler(this.cbbx_attending_SelectedIndexChanged);
			this.Controls.Add(this._cbbx_attending);
			//
			// GroupBox4
			//
			this._GroupBox4.Location = new Point(12, 822);
			this._GroupBox4.Name = "GroupBox4";
			this._GroupBox4.Size = new Size(200, 70);
			this._GroupBox4.TabIndex = 31;
			this._GroupBox4.Text = "";
			this.Controls.Add(this._GroupBox4);
			//
			// Label15
			//
			this._Label15.Location = new Point(220, 822);
			this._Label15.Name = "Label15";
			this._Label15.Size = new Size(120, 20);
			this._Label15.TabIndex = 32;
			this._Label15.Text = "";
			this._Label15.AutoSize = false;
			this.Controls.Add(this._Label15);
			//
			// Label17
			//
			this._Label17.Location = new Point(348, 822);
			this._Label17.Name = "Label17";
			this._Label17.Size = new Size(120, 20);
			this._Label17.TabIndex = 33;
			this._Label17.Text = "";
			this._Label17.AutoSize = false;
			this.Controls.Add(this._Label17);
			//
			// tbx_onsetdate2_pf
			//
			this._tbx_onsetdate2_pf.Location = new Point(476, 822);
			this._tbx_onsetdate2_pf.Name = "tbx_onsetdate2_pf";
			this._tbx_onsetdate2_pf.Size = new Size(120, 22);
			this._tbx_onsetdate2_pf.TabIndex = 34;
			this._tbx_onsetdate2_pf.Enter += new System.EventHandler(this.DateTextBox2_Enter);
			this._tbx_onsetdate2_pf.Validated += new System.EventHandler(this.DateTextBox_Validated);
			this._tbx_onsetdate2_pf.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.TextBox_KeyPress);
			this.Controls.Add(this._tbx_onsetdate2_pf);
			//
			// Label14
			//
			this._Label14.Location = new Point(12, 900);
			this._Label14.Name = "Label14";
			this._Label14.Size = new Size(120, 20);
			this._Label14.TabIndex = 35;
			this._Label14.Text = "";
			this._Label14.AutoSize = false;
			this.Controls.Add(this._Label14);
			//
			// Label4
			//
			this._Label4.Location = new Point(140, 900);
			this._Label4.Name = "Label4";
			this._Label4.Size = new Size(120, 20);
			this._Label4.TabIndex = 36;
			this._Label4.Text = "";
			this._Label4.AutoSize = false;
			this.Controls.Add(this._Label4);
			//
			// tbx_onsetdate1_pf
			//
			this._tbx_onsetdate1_pf.Location = new Point(268, 900);
			this._tbx_onsetdate1_pf.Name = "tbx_onsetdate1_pf";
			this._tbx_onsetdate1_pf.Size = new Size(120, 22);
			this._tbx_onsetdate1_pf.TabIndex = 37;
			this._tbx_onsetdate1_pf.Enter += new System.EventHandler(this.DateTextBox_Enter);
			this._tbx_onsetdate1_pf.Validated += new System.EventHandler(this.DateTextBox_Validated);
			this._tbx_onsetdate1_pf.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.TextBox_KeyPress);
			this.Controls.Add(this._tbx_onsetdate1_pf);
			//
			// lbl_detaillist_count
			//
			this._lbl_detaillist_count.Location = new Point(396, 900);
			this._lbl_detaillist_count.Name = "lbl_detaillist_count";
			this._lbl_detaillist_count.Size = new Size(120, 20);
			this._lbl_detaillist_count.TabIndex = 38;
			this._lbl_detaillist_count.Text = "";
			this._lbl_detaillist_count.AutoSize = false;
			this.Controls.Add(this._lbl_detaillist_count);
			//
			// Label13
			//
			this._Label13.Location = new Point(524, 900);
			this._Label13.Name = "Label13";
			this._Label13.Size = new Size(120, 20);
			this._Label13.TabIndex = 39;
			this._Label13.Text = "";
			this._Label13.AutoSize = false;
			this.Controls.Add(this._Label13);
			//
			// btn_onsetdate2_calender
			//
			this._btn_onsetdate2_calender.Location = new Point(12, 930);
			this._btn_onsetdate2_calender.Name = "btn_onsetdate2_calender";
			this._btn_onsetdate2_calender.Size = new Size(90, 28);
			this._btn_onsetdate2_calender.TabIndex = 40;
			this._btn_onsetdate2_calender.Text = "カレンダー";
			this._btn_onsetdate2_calender.UseVisualStyleBackColor = true;
			this._btn_onsetdate2_calender.Click += new System.EventHandler(this.btn_onsetdate2_calender_Click);
			this.Controls.Add(this._btn_onsetdate2_calender);
			//
			// btn_onsetdate1_calender
			//
			this._btn_onsetdate1_calender.Location = new Point(110, 930);
			this._btn_onsetdate1_calender.Name = "btn_onsetdate1_calender";
			this._btn_onsetdate1_calender.Size = new Size(90, 28);
			this._btn_onsetdate1_calender.TabIndex = 41;
			this._btn_onsetdate1_calender.Text = "カレンダー";
			this._btn_onsetdate1_calender.UseVisualStyleBackColor = true;
			this._btn_onsetdate1_calender.Click += new System.EventHandler(this.btn_onsetdate1_calender_Click);
			this.Controls.Add(this._btn_onsetdate1_calender);
			//
			// pnl_spec_detail
			//
			this._pnl_spec_detail.Location = new Point(208, 930);
			this._pnl_spec_detail.Name = "pnl_spec_detail";
			this._pnl_spec_detail.Size = new Size(200, 60);
			this._pnl_spec_detail.TabIndex = 42;
			this.Controls.Add(this._pnl_spec_detail);
			//
			// tbx_op_count
			//
			this._tbx_op_count.Location = new Point(416, 930);
			this._tbx_op_count.Name = "tbx_op_count";
			this._tbx_op_count.Size = new Size(120, 22);
			this._tbx_op_count.TabIndex = 43;
			this.Controls.Add(this._tbx_op_count);
			//
			// tbx_inpatient_count
			//
			this._tbx_inpatient_count.Location = new Point(12, 998);
			this._tbx_inpatient_count.Name = "tbx_inpatient_count";
			this._tbx_inpatient_count.Size = new Size(120, 22);
			this._tbx_inpatient_count.TabIndex = 44;
			this.Controls.Add(this._tbx_inpatient_count);
			//
			// tbx_outpatient_count
			//
			this._tbx_outpatient_count.Location = new Point(140, 998);
			this._tbx_outpatient_count.Name = "tbx_outpatient_count";
			this._tbx_outpatient_count.Size = new Size(120, 22);
			this._tbx_outpatient_count.TabIndex = 45;
			this.Controls.Add(this._tbx_outpatient_count);
			//
			// lbl_approval_no_cap
			//
			this._lbl_approval_no_cap.Location = new Point(268, 998);
			this._lbl_approval_no_cap.Name = "lbl_approval_no_cap";
			this._lbl_approval_no_cap.Size = new Size(120, 20);
			this._lbl_approval_no_cap.TabIndex = 46;
			this._lbl_approval_no_cap.Text = "承認番号";
			this._lbl_approval_no_cap.AutoSize = false;
			this.Controls.Add(this._lbl_approval_no_cap);
			//
			// Label35
			//
			this._Label35.Location = new Point(396, 998);
			this._Label35.Name = "Label35";
			this._Label35.Size = new Size(120, 20);
			this._Label35.TabIndex = 47;
			this._Label35.Text = "";
			this._Label35.AutoSize = false;
			this.Controls.Add(this._Label35);
			//
			// Label34
			//
			this._Label34.Location = new Point(524, 998);
			this._Label34.Name = "Label34";
			this._Label34.Size = new Size(120, 20);
			this._Label34.TabIndex = 48;
			this._Label34.Text = "";
			this._Label34.AutoSize = false;
			this.Controls.Add(this._Label34);
			//
			// Label38
			//
			this._Label38.Location = new Point(12, 1028);
			this._Label38.Name = "Label38";
			this._Label38.Size = new Size(120, 20);
			this._Label38.TabIndex = 49;
			this._Label38.Text = "";
			this._Label38.AutoSize = false;
			this.Controls.Add(this._Label38);
			//
			// Label37
			//
			this._Label37.Location = new Point(140, 1028);
			this._Label37.Name = "Label37";
			this._Label37.Size = new Size(120, 20);
			this._Label37.TabIndex = 50;
			this._Label37.Text = "";
			this._Label37.AutoSize = false;
			this.Controls.Add(this._Label37);
			//
			// Label36
			//
			this._Label36.Location = new Point(268, 1028);
			this._Label36.Name = "Label36";
			this._Label36.Size = new Size(120, 20);
			this._Label36.TabIndex = 51;
			this._Label36.Text = "";
			this._Label36.AutoSize = false;
			this.Controls.Add(this._Label36);
			//
			// Label31
			//
			this._Label31.Location = new Point(396, 1028);
			this._Label31.Name = "Label31";
			this._Label31.Size = new Size(120, 20);
			this._Label31.TabIndex = 52;
			this._Label31.Text = "";
			this._Label31.AutoSize = false;
			this.Controls.Add(this._Label31);
			//
			// Label3
			//
			this._Label3.Location = new Point(524, 1028);
			this._Label3.Name = "Label3";
			this._Label3.Size = new Size(120, 20);
			this._Label3.TabIndex = 53;
			this._Label3.Text = "";
			this._Label3.AutoSize = false;
			this.Controls.Add(this._Label3);
			//
			// Label78
			//
			this._Label78.Location = new Point(12, 1056);
			this._Label78.Name = "Label78";
			this._Label78.Size = new Size(120, 20);
			this._Label78.TabIndex = 54;
			this._Label78.Text = "";
			this._Label78.AutoSize = false;
			this.Controls.Add(this._Label78);
			//
			// lbl_custname
			//
			this._lbl_custname.Location = new Point(140, 1056);
			this._lbl_custname.Name = "lbl_custname";
			this._lbl_custname.Size = new Size(120, 20);
			this._lbl_custname.TabIndex = 55;
			this._lbl_custname.Text = "";
			this._lbl_custname.AutoSize = false;
			this.Controls.Add(this._lbl_custname);
			//
			// Panel10
			//
			this._Panel10.Location = new Point(268, 1056);
			this._Panel10.Name = "Panel10";
			this._Panel10.Size = new Size(200, 60);
			this._Panel10.TabIndex = 56;
			this.Controls.Add(this._Panel10);
			//
			// lbl_point_header
			//
			this._lbl_point_header.Location = new Point(476, 1056);
			this._lbl_point_header.Name = "lbl_point_header";
			this._lbl_point_header.Size = new Size(120, 20);
			this._lbl_point_header.TabIndex = 57;
			this._lbl_point_header.Text = "ポイント";
			this._lbl_point_header.AutoSize = false;
			this.Controls.Add(this._lbl_point_header);
			//
			// Label84
			//
			this._Label84.Location = new Point(12, 1124);
			this._Label84.Name = "Label84";
			this._Label84.Size = new Size(120, 20);
			this._Label84.TabIndex = 58;
			this._Label84.Text = "";
			this._Label84.AutoSize = false;
			this.Controls.Add(this._Label84);
			//
			// lbl_deposit_header
			//
			this._lbl_deposit_header.Location = new Point(140, 1124);
			this._lbl_deposit_header.Name = "lbl_deposit_header";
			this._lbl_deposit_header.Size = new Size(120, 20);
			this._lbl_deposit_header.TabIndex = 59;
			this._lbl_deposit_header.Text = "預り金";
			this._lbl_deposit_header.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_header);
			//
			// Label82
			//
			this._Label82.Location = new Point(268, 1124);
			this._Label82.Name = "Label82";
			this._Label82.Size = new Size(120, 20);
			this._Label82.TabIndex = 60;
			this._Label82.Text = "";
			this._Label82.AutoSize = false;
			this.Controls.Add(this._Label82);
			//
			// lbl_unpaid_header
			//
			this._lbl_unpaid_header.Location = new Point(396, 1124);
			this._lbl_unpaid_header.Name = "lbl_unpaid_header";
			this._lbl_unpaid_header.Size = new Size(120, 20);
			this._lbl_unpaid_header.TabIndex = 61;
			this._lbl_unpaid_header.Text = "未収金";
			this._lbl_unpaid_header.AutoSize = false;
			this.Controls.Add(this._lbl_unpaid_header);
			//
			// Label80
			//
			this._Label80.Location = new Point(524, 1124);
			this._Label80.Name = "Label80";
			this._Label80.Size = new Size(120, 20);
			this._Label80.TabIndex = 62;
			this._Label80.Text = "";
			this._Label80.AutoSize = false;
			this.Controls.Add(this._Label80);
			//
			// btn_consultdate
			//
			this._btn_consultdate.Location = new Point(12, 1152);
			this._btn_consultdate.Name = "btn_consultdate";
			this._btn_consultdate.Size = new Size(90, 28);
			this._btn_consultdate.TabIndex = 63;
			this._btn_consultdate.Text = "カレンダー";
			this._btn_consultdate.UseVisualStyleBackColor = true;
			this._btn_consultdate.Click += new System.EventHandler(this.btn_consultdate_Click);
			this.Controls.Add(this._btn_consultdate);
			//
			// btn_add_spec
			//
			this._btn_add_spec.Location = new Point(110, 1152);
			this._btn_add_spec.Name = "btn_add_spec";
			this._btn_add_spec.Size = new Size(90, 28);
			this._btn_add_spec.TabIndex = 64;
			this._btn_add_spec.Text = "明細書追加";
			this._btn_add_spec.UseVisualStyleBackColor = true;
			this._btn_add_spec.Click += new System.EventHandler(this.btn_add_spec_Click);
			this.Controls.Add(this._btn_add_spec);
			//
			// pnl_contents_disptype
			//
			this._pnl_contents_disptype.Location = new Point(208, 1152);
			this._pnl_contents_disptype.Name = "pnl_contents_disptype";
			this._pnl_contents_disptype.Size = new Size(200, 60);
			this._pnl_contents_disptype.TabIndex = 65;
			this.Controls.Add(this._pnl_contents_disptype);
			//
			// rbtn_disp_both
			//
			this._rbtn_disp_both.Location = new Point(416, 1152);
			this._rbtn_disp_both.Name = "rbtn_disp_both";
			this._rbtn_disp_both.Size = new Size(150, 22);
			this._rbtn_disp_both.TabIndex = 66;
			this._rbtn_disp_both.Text = "両方";
			this._rbtn_disp_both.AutoSize = false;
			this.Controls.Add(this._rbtn_disp_both);
			//
			// rbtn_disp_supplement
			//
			this._rbtn_disp_supplement.Location = new Point(12, 1220);
			this._rbtn_disp_supplement.Name = "rbtn_disp_supplement";
			this._rbtn_disp_supplement.Size = new Size(150, 22);
			this._rbtn_disp_supplement.TabIndex = 67;
			this._rbtn_disp_supplement.Text = "補足";
			this._rbtn_disp_supplement.AutoSize = false;
			this.Controls.Add(this._rbtn_disp_supplement);
			//
			// rbtn_disp_normal
			//
			this._rbtn_disp_normal.Location = new Point(170, 1220);
			this._rbtn_disp_normal.Name = "rbtn_disp_normal";
			this._rbtn_disp_normal.Size = new Size(150, 22);
			this._rbtn_disp_normal.TabIndex = 68;
			this._rbtn_disp_normal.Text = "通常";
			this._rbtn_disp_normal.AutoSize = false;
			this.Controls.Add(this._rbtn_disp_normal);
			//
			// gbx_insdata_page2
			//
			this._gbx_insdata_page2.Location = new Point(328, 1220);
			this._gbx_insdata_page2.Name = "gbx_insdata_page2";
			this._gbx_insdata_page2.Size = new Size(200, 70);
			this._gbx_insdata_page2.TabIndex = 69;
			this._gbx_insdata_page2.Text = "保険情報";
			this.Controls.Add(this._gbx_insdata_page2);
			//
			// pnl_detail
			//
			this._pnl_detail.Location = new Point(12, 1298);
			this._pnl_detail.Name = "pnl_detail";
			this._pnl_detail.Size = new Size(200, 60);
			this._pnl_detail.TabIndex = 70;
			this.Controls.Add(this._pnl_detail);
			//
			// cbbx_payment_creditcardcorp
			//
			this._cbbx_payment_creditcardcorp.Location = new Point(220, 1298);
			this._cbbx_payment_creditcardcorp.Name = "cbbx_payment_creditcardcorp";
			this._cbbx_payment_creditcardcorp.Size = new Size(140, 22);
			this._cbbx_payment_creditcardcorp.TabIndex = 71;
			this.Controls.Add(this._cbbx_payment_creditcardcorp);
			//
			// gbx_paymentterm
			//
			this._gbx_paymentterm.Location = new Point(368, 1298);
			this._gbx_paymentterm.Name = "gbx_paymentterm";
			this._gbx_paymentterm.Size = new Size(200, 70);
			this._gbx_paymentterm.TabIndex = 72;
			this._gbx_paymentterm.Text = "支払方法";
			this.Controls.Add(this._gbx_paymentterm);
			//
			// rbtn_payment_creditcardall
			//
			this._rbtn_payment_creditcardall.Location = new Point(12, 1376);
			this._rbtn_payment_creditcardall.Name = "rbtn_payment_creditcardall";
			this._rbtn_payment_creditcardall.Size = new Size(150, 22);
			this._rbtn_payment_creditcardall.TabIndex = 73;
			this._rbtn_payment_creditcardall.Text = "全額カード";
			this._rbtn_payment_creditcardall.AutoSize = false;
			this._rbtn_payment_creditcardall.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_payment_creditcardall);
			//
			// rbtn_payment_cashall
			//
			this._rbtn_payment_cashall.Location = new Point(170, 1376);
			this._rbtn_payment_cashall.Name = "rbtn_payment_cashall";
			this._rbtn_payment_cashall.Size = new Size(150, 22);
			this._rbtn_payment_cashall.TabIndex = 74;
			this._rbtn_payment_cashall.Text = "全額現金";
			this._rbtn_payment_cashall.AutoSize = false;
			this._rbtn_payment_cashall.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_payment_cashall);
			//
			// rbtn_payment_none
			//
			this._rbtn_payment_none.Location = new Point(328, 1376);
			this._rbtn_payment_none.Name = "rbtn_payment_none";
			this._rbtn_payment_none.Size = new Size(150, 22);
			this._rbtn_payment_none.TabIndex = 75;
			this._rbtn_payment_none.Text = "支払なし";
			this._rbtn_payment_none.AutoSize = false;
			this._rbtn_payment_none.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_payment_none);
			//
			// rbtn_payment_both
			//
			this._rbtn_payment_both.Location = new Point(486, 1376);
			this._rbtn_payment_both.Name = "rbtn_payment_both";
			this._rbtn_payment_both.Size = new Size(150, 22);
			this._rbtn_payment_both.TabIndex = 76;
			this._rbtn_payment_both.Text = "現金とカード";
			this._rbtn_payment_both.AutoSize = false;
			this._rbtn_payment_both.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_payment_both);
			//
			// gbx_deposit
			//
			this._gbx_deposit.Location = new Point(12, 1406);
			this._gbx_deposit.Name = "gbx_deposit";
			this._gbx_deposit.Size = new Size(200, 70);
			this._gbx_deposit.TabIndex = 77;
			this._gbx_deposit.Text = "預り金";
			this.Controls.Add(this._gbx_deposit);
			//
			// rbtn_deposit_payoff
			//
			this._rbtn_deposit_payoff.Location = new Point(220, 1406);
			this._rbtn_deposit_payoff.Name = "rbtn_deposit_payoff";
			this._rbtn_deposit_payoff.Size = new Size(150, 22);
			this._rbtn_deposit_payoff.TabIndex = 78;
			this._rbtn_deposit_payoff.Text = "全額使用";
			this._rbtn_deposit_payoff.AutoSize = false;
			this._rbtn_deposit_payoff.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_deposit_payoff);
			//
			// rbtn_deposit_usepart
			//
			this._rbtn_deposit_usepart.Location = new Point(378, 1406);
			this._rbtn_deposit_usepart.Name = "rbtn_deposit_usepart";
			this._rbtn_deposit_usepart.Size = new Size(150, 22);
			this._rbtn_deposit_usepart.TabIndex = 79;
			this._rbtn_deposit_usepart.Text = "一部使用";
			this._rbtn_deposit_usepart.AutoSize = false;
			this._rbtn_deposit_usepart.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_deposit_usepart);
			//
			// rbtn_deposit_none_use
			//
			this._rbtn_deposit_none_use.Location = new Point(12, 1484);
			this._rbtn_deposit_none_use.Name = "rbtn_deposit_none_use";
			this._rbtn_deposit_none_use.Size = new Size(150, 22);
			this._rbtn_deposit_none_use.TabIndex = 80;
			this._rbtn_deposit_none_use.Text = "使用しない";
			this._rbtn_deposit_none_use.AutoSize = false;
			this._rbtn_deposit_none_use.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._rbtn_deposit_none_use);
			//
			// lbl_payment_edit_creditcard_cap
			//
			this._lbl_payment_edit_creditcard_cap.Location = new Point(170, 1484);
			this._lbl_payment_edit_creditcard_cap.Name = "lbl_payment_edit_creditcard_cap";
			this._lbl_payment_edit_creditcard_cap.Size = new Size(120, 20);
			this._lbl_payment_edit_creditcard_cap.TabIndex = 81;
			this._lbl_payment_edit_creditcard_cap.Text = "カード";
			this._lbl_payment_edit_creditcard_cap.AutoSize = false;
			this.Controls.Add(this._lbl_payment_edit_creditcard_cap);
			//
			// lbl_payment_edit_cash_cap
			//
			this._lbl_payment_edit_cash_cap.Location = new Point(298, 1484);
			this._lbl_payment_edit_cash_cap.Name = "lbl_payment_edit_cash_cap";
			this._lbl_payment_edit_cash_cap.Size = new Size(120, 20);
			this._lbl_payment_edit_cash_cap.TabIndex = 82;
			this._lbl_payment_edit_cash_cap.Text = "現金";
			this._lbl_payment_edit_cash_cap.AutoSize = false;
			this.Controls.Add(this._lbl_payment_edit_cash_cap);
			//
			// lbl_bill_result
			//
			this._lbl_bill_result.Location = new Point(426, 1484);
			this._lbl_bill_result.Name = "lbl_bill_result";
			this._lbl_bill_result.Size = new Size(120, 20);
			this._lbl_bill_result.TabIndex = 83;
			this._lbl_bill_result.Text = "";
			this._lbl_bill_result.AutoSize = false;
			this.Controls.Add(this._lbl_bill_result);
			//
			// Label121
			//
			this._Label121.Location = new Point(12, 1514);
			this._Label121.Name = "Label121";
			this._Label121.Size = new Size(120, 20);
			this._Label121.TabIndex = 84;
			this._Label121.Text = "";
			this._Label121.AutoSize = false;
			this.Controls.Add(this._Label121);
			//
			// lbl_charge_line
			//
			this._lbl_charge_line.Location = new Point(140, 1514);
			this._lbl_charge_line.Name = "lbl_charge_line";
			this._lbl_charge_line.Size = new Size(120, 20);
			this._lbl_charge_line.TabIndex = 85;
			this._lbl_charge_line.Text = "";
			this._lbl_charge_line.AutoSize = false;
			this.Controls.Add(this._lbl_charge_line);
			//
			// Label123
			//
			this._Label123.Location = new Point(268, 1514);
			this._Label123.Name = "Label123";
			this._Label123.Size = new Size(120, 20);
			this._Label123.TabIndex = 86;
			this._Label123.Text = "";
			this._Label123.AutoSize = false;
			this.Controls.Add(this._Label123);
			//
			// Label124
			//
			this._Label124.Location = new Point(396, 1514);
			this._Label124.Name = "Label124";
			this._Label124.Size = new Size(120, 20);
			this._Label124.TabIndex = 87;
			this._Label124.Text = "";
			this._Label124.AutoSize = false;
			this.Controls.Add(this._Label124);
			//
			// Label125
			//
			this._Label125.Location = new Point(524, 1514);
			this._Label125.Name = "Label125";
			this._Label125.Size = new Size(120, 20);
			this._Label125.TabIndex = 88;
			this._Label125.Text = "";
			this._Label125.AutoSize = false;
			this.Controls.Add(this._Label125);
			//
			// lbl_deposit_remain
			//
			this._lbl_deposit_remain.Location = new Point(12, 1542);
			this._lbl_deposit_remain.Name = "lbl_deposit_remain";
			this._lbl_deposit_remain.Size = new Size(120, 20);
			this._lbl_deposit_remain.TabIndex = 89;
			this._lbl_deposit_remain.Text = "";
			this._lbl_deposit_remain.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_remain);
			//
			// lbl_deposit_total
			//
			this._lbl_deposit_total.Location = new Point(140, 1542);
			this._lbl_deposit_total.Name = "lbl_deposit_total";
			this._lbl_deposit_total.Size = new Size(120, 20);
			this._lbl_deposit_total.TabIndex = 90;
			this._lbl_deposit_total.Text = "";
			this._lbl_deposit_total.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_total);
			//
			// Label147
			//
			this._Label147.Location = new Point(268, 1542);
			this._Label147.Name = "Label147";
			this._Label147.Size = new Size(120, 20);
			this._Label147.TabIndex = 91;
			this._Label147.Text = "";
			this._Label147.AutoSize = false;
			this.Controls.Add(this._Label147);
			//
			// gbx_ins_specsheet
			//
			this._gbx_ins_specsheet.Location = new Point(396, 1542);
			this._gbx_ins_specsheet.Name = "gbx_ins_specsheet";
			this._gbx_ins_specsheet.Size = new Size(200, 70);
			this._gbx_ins_specsheet.TabIndex = 92;
			this._gbx_ins_specsheet.Text = "保険明細";
			this.Controls.Add(this._gbx_ins_specsheet);
			//
			// Label148
			//
			this._Label148.Location = new Point(12, 1620);
			this._Label148.Name = "Label148";
			this._Label148.Size = new Size(120, 20);
			this._Label148.TabIndex = 93;
			this._Label148.Text = "";
			this._Label148.AutoSize = false;
			this.Controls.Add(this._Label148);
			//
			// Label149
			//
			this._Label149.Location = new Point(140, 1620);
			this._Label149.Name = "Label149";
			this._Label149.Size = new Size(120, 20);
			this._Label149.TabIndex = 94;
			this._Label149.Text = "";
			this._Label149.AutoSize = false;
			this.Controls.Add(this._Label149);
			//
			// lbl_copayment
			//
			this._lbl_copayment.Location = new Point(268, 1620);
			this._lbl_copayment.Name = "lbl_copayment";
			this._lbl_copayment.Size = new Size(120, 20);
			this._lbl_copayment.TabIndex = 95;
			this._lbl_copayment.Text = "";
			this._lbl_copayment.AutoSize = false;
			this.Controls.Add(this._lbl_copayment);
			//
			// lbl_insurancepayment
			//
			this._lbl_insurancepayment.Location = new Point(396, 1620);
			this._lbl_insurancepayment.Name = "lbl_insurancepayment";
			this._lbl_insurancepayment.Size = new Size(120, 20);
			this._lbl_insurancepayment.TabIndex = 96;
			this._lbl_insurancepayment.Text = "";
			this._lbl_insurancepayment.AutoSize = false;
			this.Controls.Add(this._lbl_insurancepayment);
			//
			// lbl_op_count_specsheet
			//
			this._lbl_op_count_specsheet.Location = new Point(524, 1620);
			this._lbl_op_count_specsheet.Name = "lbl_op_count_specsheet";
			this._lbl_op_count_specsheet.Size = new Size(120, 20);
			this._lbl_op_count_specsheet.TabIndex = 97;
			this._lbl_op_count_specsheet.Text = "";
			this._lbl_op_count_specsheet.AutoSize = false;
			this.Controls.Add(this._lbl_op_count_specsheet);
			//
			// lbl_inpatient_count_specsheet
			//
			this._lbl_inpatient_count_specsheet.Location = new Point(12, 1648);
			this._lbl_inpatient_count_specsheet.Name = "lbl_inpatient_count_specsheet";
			this._lbl_inpatient_count_specsheet.Size = new Size(120, 20);
			this._lbl_inpatient_count_specsheet.TabIndex = 98;
			this._lbl_inpatient_count_specsheet.Text = "";
			this._lbl_inpatient_count_specsheet.AutoSize = false;
			this.Controls.Add(this._lbl_inpatient_count_specsheet);
			//
			// lbl_outpatient_count_specsheet
			//
			this._lbl_outpatient_count_specsheet.Location = new Point(140, 1648);
			this._lbl_outpatient_count_specsheet.Name = "lbl_outpatient_count_specsheet";
			this._lbl_outpatient_count_specsheet.Size = new Size(120, 20);
			this._lbl_outpatient_count_specsheet.TabIndex = 99;
			this._lbl_outpatient_count_specsheet.Text = "";
			this._lbl_outpatient_count_specsheet.AutoSize = false;
			this.Controls.Add(this._lbl_outpatient_count_specsheet);
			//
			// btn_pay
			//
			this._btn_pay.Location = new Point(268, 1648);
			this._btn_pay.Name = "btn_pay";
			this._btn_pay.Size = new Size(90, 28);
			this._btn_pay.TabIndex = 100;
			this._btn_pay.Text = "精算";
			this._btn_pay.UseVisualStyleBackColor = true;
			this._btn_pay.Click += new System.EventHandler(this.btn_pay_Click);
			this.Controls.Add(this._btn_pay);
			//
			// tbx_payment_creditcard
			//
			this._tbx_payment_creditcard.Location = new Point(366, 1648);
			this._tbx_payment_creditcard.Name = "tbx_payment_creditcard";
			this._tbx_payment_creditcard.Size = new Size(120, 22);
			this._tbx_payment_creditcard.TabIndex = 101;
			this._tbx_payment_creditcard.Enter += new System.EventHandler(this.TextBox_SelectAll);
			this._tbx_payment_creditcard.Leave += new System.EventHandler(this.SecondPayTextBox_Leave);
			this._tbx_payment_creditcard.TextChanged += new System.EventHandler(this.SecondPayTextBox_TextChanged);
			this._tbx_payment_creditcard.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.SecondPayTextBox_KeyPress);
			this._tbx_payment_creditcard.DoubleClick += new System.EventHandler(this.SecondPayTextBox_FillRemainder);
			this.Controls.Add(this._tbx_payment_creditcard);
			//
			// tbx_deposit_apply
			//
			this._tbx_deposit_apply.Location = new Point(494, 1648);
			this._tbx_deposit_apply.Name = "tbx_deposit_apply";
			this._tbx_deposit_apply.Size = new Size(120, 22);
			this._tbx_deposit_apply.TabIndex = 102;
			this._tbx_deposit_apply.Enter += new System.EventHandler(this.TextBox_SelectAll);
			this._tbx_deposit_apply.TextChanged += new System.EventHandler(this.UsePointTextBox_TextChanged);
			this.Controls.Add(this._tbx_deposit_apply);
			//
			// tbx_payment_cash
			//
			this._tbx_payment_cash.Location = new Point(12, 1684);
			this._tbx_payment_cash.Name = "tbx_payment_cash";
			this._tbx_payment_cash.Size = new Size(120, 22);
			this._tbx_payment_cash.TabIndex = 103;
			this._tbx_payment_cash.Enter += new System.EventHandler(this.TextBox_SelectAll);
			this._tbx_payment_cash.Leave += new System.EventHandler(this.FirstPayTextBox_Leave);
			this._tbx_payment_cash.TextChanged += new System.EventHandler(this.FirstPayTextBox_TextChanged);
			this._tbx_payment_cash.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.FirstPayTextBox_KeyPress);
			this._tbx_payment_cash.DoubleClick += new System.EventHandler(this.FirstPayTextBox_FillRemainder);
			this.Controls.Add(this._tbx_payment_cash);
			//
			// tbx_discount
			//
			this._tbx_discount.Location = new Point(140, 1684);
			this._tbx_discount.Name = "tbx_discount";
			this._tbx_discount.Size = new Size(120, 22);
			this._tbx_discount.TabIndex = 104;
			this._tbx_discount.Enter += new System.EventHandler(this.TextBox_SelectAll);
			this._tbx_discount.Validating += new System.ComponentModel.CancelEventHandler(this.DiscountTextBox_Validating);
			this.Controls.Add(this._tbx_discount);
			//
			// Label158
			//
			this._Label158.Location = new Point(268, 1684);
			this._Label158.Name = "Label158";
			this._Label158.Size = new Size(120, 20);
			this._Label158.TabIndex = 105;
			this._Label158.Text = "";
			this._Label158.AutoSize = false;
			this.Controls.Add(this._Label158);
			//
			// btn_print_specsheet
			//
			this._btn_print_specsheet.Location = new Point(396, 1684);
			this._btn_print_specsheet.Name = "btn_print_specsheet";
			this._btn_print_specsheet.Size = new Size(90, 28);
			this._btn_print_specsheet.TabIndex = 106;
			this._btn_print_specsheet.Text = "明細書印刷";
			this._btn_print_specsheet.UseVisualStyleBackColor = true;
			this._btn_print_specsheet.Click += new System.EventHandler(this.btn_print_specsheet_Click);
			this.Controls.Add(this._btn_print_specsheet);
			//
			// Label159
			//
			this._Label159.Location = new Point(494, 1684);
			this._Label159.Name = "Label159";
			this._Label159.Size = new Size(120, 20);
			this._Label159.TabIndex = 107;
			this._Label159.Text = "";
			this._Label159.AutoSize = false;
			this.Controls.Add(this._Label159);
			//
			// lbl_subtotal
			//
			this._lbl_subtotal.Location = new Point(12, 1720);
			this._lbl_subtotal.Name = "lbl_subtotal";
			this._lbl_subtotal.Size = new Size(120, 20);
			this._lbl_subtotal.TabIndex = 108;
			this._lbl_subtotal.Text = "";
			this._lbl_subtotal.AutoSize = false;
			this.Controls.Add(this._lbl_subtotal);
			//
			// Label171
			//
			this._Label171.Location = new Point(140, 1720);
			this._Label171.Name = "Label171";
			this._Label171.Size = new Size(120, 20);
			this._Label171.TabIndex = 109;
			this._Label171.Text = "";
			this._Label171.AutoSize = false;
			this.Controls.Add(this._Label171);
			//
			// Label172
			//
			this._Label172.Location = new Point(268, 1720);
			this._Label172.Name = "Label172";
			this._Label172.Size = new Size(120, 20);
			this._Label172.TabIndex = 110;
			this._Label172.Text = "";
			this._Label172.AutoSize = false;
			this.Controls.Add(this._Label172);
			//
			// lbl_payment_result_cap
			//
			this._lbl_payment_result_cap.Location = new Point(396, 1720);
			this._lbl_payment_result_cap.Name = "lbl_payment_result_cap";
			this._lbl_payment_result_cap.Size = new Size(120, 20);
			this._lbl_payment_result_cap.TabIndex = 111;
			this._lbl_payment_result_cap.Text = "入金額";
			this._lbl_payment_result_cap.AutoSize = false;
			this.Controls.Add(this._lbl_payment_result_cap);
			//
			// lbl_wotax_intax
			//
			this._lbl_wotax_intax.Location = new Point(524, 1720);
			this._lbl_wotax_intax.Name = "lbl_wotax_intax";
			this._lbl_wotax_intax.Size = new Size(120, 20);
			this._lbl_wotax_intax.TabIndex = 112;
			this._lbl_wotax_intax.Text = "";
			this._lbl_wotax_intax.AutoSize = false;
			this.Controls.Add(this._lbl_wotax_intax);
			//
			// lbl_tax_intax
			//
			this._lbl_tax_intax.Location = new Point(12, 1748);
			this._lbl_tax_intax.Name = "lbl_tax_intax";
			this._lbl_tax_intax.Size = new Size(120, 20);
			this._lbl_tax_intax.TabIndex = 113;
			this._lbl_tax_intax.Text = "";
			this._lbl_tax_intax.AutoSize = false;
			this.Controls.Add(this._lbl_tax_intax);
			//
			// Label176
			//
			this._Label176.Location = new Point(140, 1748);
			this._Label176.Name = "Label176";
			this._Label176.Size = new Size(120, 20);
			this._Label176.TabIndex = 114;
			this._Label176.Text = "";
			this._Label176.AutoSize = false;
			this.Controls.Add(this._Label176);
			//
			// Label177
			//
			this._Label177.Location = new Point(268, 1748);
			this._Label177.Name = "Label177";
			this._Label177.Size = new Size(120, 20);
			this._Label177.TabIndex = 115;
			this._Label177.Text = "";
			this._Label177.AutoSize = false;
			this.Controls.Add(this._Label177);
			//
			// lbl_remain_result
			//
			this._lbl_remain_result.Location = new Point(396, 1748);
			this._lbl_remain_result.Name = "lbl_remain_result";
			this._lbl_remain_result.Size = new Size(120, 20);
			this._lbl_remain_result.TabIndex = 116;
			this._lbl_remain_result.Text = "";
			this._lbl_remain_result.AutoSize = false;
			this._lbl_remain_result.TextChanged += new System.EventHandler(this.ChangeAmount_TextChanged);
			this.Controls.Add(this._lbl_remain_result);
			//
			// lbl_payment_result
			//
			this._lbl_payment_result.Location = new Point(524, 1748);
			this._lbl_payment_result.Name = "lbl_payment_result";
			this._lbl_payment_result.Size = new Size(120, 20);
			this._lbl_payment_result.TabIndex = 117;
			this._lbl_payment_result.Text = "";
			this._lbl_payment_result.AutoSize = false;
			this.Controls.Add(this._lbl_payment_result);
			//
			// lbl_total_intax
			//
			this._lbl_total_intax.Location = new Point(12, 1776);
			this._lbl_total_intax.Name = "lbl_total_intax";
			this._lbl_total_intax.Size = new Size(120, 20);
			this._lbl_total_intax.TabIndex = 118;
			this._lbl_total_intax.Text = "";
			this._lbl_total_intax.AutoSize = false;
			this.Controls.Add(this._lbl_total_intax);
			//
			// Label181
			//
			this._Label181.Location = new Point(140, 1776);
			this._Label181.Name = "Label181";
			this._Label181.Size = new Size(120, 20);
			this._Label181.TabIndex = 119;
			this._Label181.Text = "";
			this._Label181.AutoSize = false;
			this.Controls.Add(this._Label181);
			//
			// Label182
			//
			this._Label182.Location = new Point(268, 1776);
			this._Label182.Name = "Label182";
			this._Label182.Size = new Size(120, 20);
			this._Label182.TabIndex = 120;
			this._Label182.Text = "";
			this._Label182.AutoSize = false;
			this.Controls.Add(this._Label182);
			//
			// btn_change_discountmethod
			//
			this._btn_change_discountmethod.Location = new Point(396, 1776);
			this._btn_change_discountmethod.Name = "btn_change_discountmethod";
			this._btn_change_discountmethod.Size = new Size(90, 28);
			this._btn_change_discountmethod.TabIndex = 121;
			this._btn_change_discountmethod.Text = "値引方法";
			this._btn_change_discountmethod.UseVisualStyleBackColor = true;
			this._btn_change_discountmethod.Click += new System.EventHandler(this.btn_change_discountmethod_Click);
			this.Controls.Add(this._btn_change_discountmethod);
			//
			// pnl_deposit_edit
			//
			this._pnl_deposit_edit.Location = new Point(12, 1812);
			this._pnl_deposit_edit.Name = "pnl_deposit_edit";
			this._pnl_deposit_edit.Size = new Size(200, 60);
			this._pnl_deposit_edit.TabIndex = 122;
			this.Controls.Add(this._pnl_deposit_edit);
			//
			// pnl_deposit
			//
			this._pnl_deposit.Location = new Point(220, 1812);
			this._pnl_deposit.Name = "pnl_deposit";
			this._pnl_deposit.Size = new Size(200, 60);
			this._pnl_deposit.TabIndex = 123;
			this.Controls.Add(this._pnl_deposit);
			//
			// Label67
			//
			this._Label67.Location = new Point(428, 1812);
			this._Label67.Name = "Label67";
			this._Label67.Size = new Size(120, 20);
			this._Label67.TabIndex = 124;
			this._Label67.Text = "";
			this._Label67.AutoSize = false;
			this.Controls.Add(this._Label67);
			//
			// lbl_deposit_apply
			//
			this._lbl_deposit_apply.Location = new Point(12, 1880);
			this._lbl_deposit_apply.Name = "lbl_deposit_apply";
			this._lbl_deposit_apply.Size = new Size(120, 20);
			this._lbl_deposit_apply.TabIndex = 125;
			this._lbl_deposit_apply.Text = "預り金使用";
			this._lbl_deposit_apply.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_apply);
			//
			// pnl_charge
			//
			this._pnl_charge.Location = new Point(140, 1880);
			this._pnl_charge.Name = "pnl_charge";
			this._pnl_charge.Size = new Size(200, 60);
			this._pnl_charge.TabIndex = 126;
			this.Controls.Add(this._pnl_charge);
			//
			// pnl_payment_edit
			//
			this._pnl_payment_edit.Location = new Point(348, 1880);
			this._pnl_payment_edit.Name = "pnl_payment_edit";
			this._pnl_payment_edit.Size = new Size(200, 60);
			this._pnl_payment_edit.TabIndex = 127;
			this.Controls.Add(this._pnl_payment_edit);
			//
			// Label157
			//
			this._Label157.Location = new Point(12, 1948);
			this._Label157.Name = "Label157";
			this._Label157.Size = new Size(120, 20);
			this._Label157.TabIndex = 128;
			this._Label157.Text = "";
			this._Label157.AutoSize = false;
			this.Controls.Add(this._Label157);
			//
			// Label156
			//
			this._Label156.Location = new Point(140, 1948);
			this._Label156.Name = "Label156";
			this._Label156.Size = new Size(120, 20);
			this._Label156.TabIndex = 129;
			this._Label156.Text = "";
			this._Label156.AutoSize = false;
			this.Controls.Add(this._Label156);
			//
			// pnl_payment
			//
			this._pnl_payment.Location = new Point(268, 1948);
			this._pnl_payment.Name = "pnl_payment";
			this._pnl_payment.Size = new Size(200, 60);
			this._pnl_payment.TabIndex = 130;
			this.Controls.Add(this._pnl_payment);
			//
			// lbl_cap_payment
			//
			this._lbl_cap_payment.Location = new Point(476, 1948);
			this._lbl_cap_payment.Name = "lbl_cap_payment";
			this._lbl_cap_payment.Size = new Size(120, 20);
			this._lbl_cap_payment.TabIndex = 131;
			this._lbl_cap_payment.Text = "支払額";
			this._lbl_cap_payment.AutoSize = false;
			this.Controls.Add(this._lbl_cap_payment);
			//
			// lbl_payment_cash_title
			//
			this._lbl_payment_cash_title.Location = new Point(12, 2016);
			this._lbl_payment_cash_title.Name = "lbl_payment_cash_title";
			this._lbl_payment_cash_title.Size = new Size(120, 20);
			this._lbl_payment_cash_title.TabIndex = 132;
			this._lbl_payment_cash_title.Text = "現金";
			this._lbl_payment_cash_title.AutoSize = false;
			this.Controls.Add(this._lbl_payment_cash_title);
			//
			// lbl_payment_creditcard_title
			//
			this._lbl_payment_creditcard_title.Location = new Point(140, 2016);
			this._lbl_payment_creditcard_title.Name = "lbl_payment_creditcard_title";
			this._lbl_payment_creditcard_title.Size = new Size(120, 20);
			this._lbl_payment_creditcard_title.TabIndex = 133;
			this._lbl_payment_creditcard_title.Text = "カード";
			this._lbl_payment_creditcard_title.AutoSize = false;
			this.Controls.Add(this._lbl_payment_creditcard_title);
			//
			// lbl_payment_creditcard
			//
			this._lbl_payment_creditcard.Location = new Point(268, 2016);
			this._lbl_payment_creditcard.Name = "lbl_payment_creditcard";
			this._lbl_payment_creditcard.Size = new Size(120, 20);
			this._lbl_payment_creditcard.TabIndex = 134;
			this._lbl_payment_creditcard.Text = "";
			this._lbl_payment_creditcard.AutoSize = false;
			this.Controls.Add(this._lbl_payment_creditcard);
			//
			// lbl_payment_cash
			//
			this._lbl_payment_cash.Location = new Point(396, 2016);
			this._lbl_payment_cash.Name = "lbl_payment_cash";
			this._lbl_payment_cash.Size = new Size(120, 20);
			this._lbl_payment_cash.TabIndex = 135;
			this._lbl_payment_cash.Text = "";
			this._lbl_payment_cash.AutoSize = false;
			this.Controls.Add(this._lbl_payment_cash);
			//
			// lbl_payment_creditcardcorp
			//
			this._lbl_payment_creditcardcorp.Location = new Point(524, 2016);
			this._lbl_payment_creditcardcorp.Name = "lbl_payment_creditcardcorp";
			this._lbl_payment_creditcardcorp.Size = new Size(120, 20);
			this._lbl_payment_creditcardcorp.TabIndex = 136;
			this._lbl_payment_creditcardcorp.Text = "";
			this._lbl_payment_creditcardcorp.AutoSize = false;
			this.Controls.Add(this._lbl_payment_creditcardcorp);
			//
			// btn_point
			//
			this._btn_point.Location = new Point(12, 2044);
			this._btn_point.Name = "btn_point";
			this._btn_point.Size = new Size(90, 28);
			this._btn_point.TabIndex = 137;
			this._btn_point.Text = "ポイント";
			this._btn_point.UseVisualStyleBackColor = true;
			this._btn_point.Click += new System.EventHandler(this.btn_point_Click);
			this.Controls.Add(this._btn_point);
			//
			// pnl_selectspec_insdata_page2
			//
			this._pnl_selectspec_insdata_page2.Location = new Point(110, 2044);
			this._pnl_selectspec_insdata_page2.Name = "pnl_selectspec_insdata_page2";
			this._pnl_selectspec_insdata_page2.Size = new Size(200, 60);
			this._pnl_selectspec_insdata_page2.TabIndex = 138;
			this.Controls.Add(this._pnl_selectspec_insdata_page2);
			//
			// pnl_selectspec_insdata
			//
			this._pnl_selectspec_insdata.Location = new Point(318, 2044);
			this._pnl_selectspec_insdata.Name = "pnl_selectspec_insdata";
			this._pnl_selectspec_insdata.Size = new Size(200, 60);
			this._pnl_selectspec_insdata.TabIndex = 139;
			this.Controls.Add(this._pnl_selectspec_insdata);
			//
			// lbl_attending
			//
			this._lbl_attending.Location = new Point(526, 2044);
			this._lbl_attending.Name = "lbl_attending";
			this._lbl_attending.Size = new Size(120, 20);
			this._lbl_attending.TabIndex = 140;
			this._lbl_attending.Text = "";
			this._lbl_attending.AutoSize = false;
			this.Controls.Add(this._lbl_attending);
			//
			// lbl_attending_cap
			//
			this._lbl_attending_cap.Location = new Point(12, 2112);
			this._lbl_attending_cap.Name = "lbl_attending_cap";
			this._lbl_attending_cap.Size = new Size(120, 20);
			this._lbl_attending_cap.TabIndex = 141;
			this._lbl_attending_cap.Text = "担当医";
			this._lbl_attending_cap.AutoSize = false;
			this.Controls.Add(this._lbl_attending_cap);
			//
			// lbl_msg_specsheet
			//
			this._lbl_msg_specsheet.Location = new Point(140, 2112);
			this._lbl_msg_specsheet.Name = "lbl_msg_specsheet";
			this._lbl_msg_specsheet.Size = new Size(120, 20);
			this._lbl_msg_specsheet.TabIndex = 142;
			this._lbl_msg_specsheet.Text = "";
			this._lbl_msg_specsheet.AutoSize = false;
			this.Controls.Add(this._lbl_msg_specsheet);
			//
			// pnl_base_back
			//
			this._pnl_base_back.Location = new Point(268, 2112);
			this._pnl_base_back.Name = "pnl_base_back";
			this._pnl_base_back.Size = new Size(200, 60);
			this._pnl_base_back.TabIndex = 143;
			this.Controls.Add(this._pnl_base_back);
			//
			// lbl_approval_no
			//
			this._lbl_approval_no.Location = new Point(476, 2112);
			this._lbl_approval_no.Name = "lbl_approval_no";
			this._lbl_approval_no.Size = new Size(120, 20);
			this._lbl_approval_no.TabIndex = 144;
			this._lbl_approval_no.Text = "";
			this._lbl_approval_no.AutoSize = false;
			this.Controls.Add(this._lbl_approval_no);
			//
			// lbl_onsetdate
			//
			this._lbl_onsetdate.Location = new Point(12, 2180);
			this._lbl_onsetdate.Name = "lbl_onsetdate";
			this._lbl_onsetdate.Size = new Size(120, 20);
			this._lbl_onsetdate.TabIndex = 145;
			this._lbl_onsetdate.Text = "発症日";
			this._lbl_onsetdate.AutoSize = false;
			this.Controls.Add(this._lbl_onsetdate);
			//
			// lbl_ins_terminatedate
			//
			this._lbl_ins_terminatedate.Location = new Point(140, 2180);
			this._lbl_ins_terminatedate.Name = "lbl_ins_terminatedate";
			this._lbl_ins_terminatedate.Size = new Size(120, 20);
			this._lbl_ins_terminatedate.TabIndex = 146;
			this._lbl_ins_terminatedate.Text = "";
			this._lbl_ins_terminatedate.AutoSize = false;
			this.Controls.Add(this._lbl_ins_terminatedate);
			//
			// lbl_ins_no
			//
			this._lbl_ins_no.Location = new Point(268, 2180);
			this._lbl_ins_no.Name = "lbl_ins_no";
			this._lbl_ins_no.Size = new Size(120, 20);
			this._lbl_ins_no.TabIndex = 147;
			this._lbl_ins_no.Text = "";
			this._lbl_ins_no.AutoSize = false;
			this.Controls.Add(this._lbl_ins_no);
			//
			// pnl_outtax
			//
			this._pnl_outtax.Location = new Point(396, 2180);
			this._pnl_outtax.Name = "pnl_outtax";
			this._pnl_outtax.Size = new Size(200, 60);
			this._pnl_outtax.TabIndex = 148;
			this.Controls.Add(this._pnl_outtax);
			//
			// lbl_tax_outtax_cap
			//
			this._lbl_tax_outtax_cap.Location = new Point(12, 2248);
			this._lbl_tax_outtax_cap.Name = "lbl_tax_outtax_cap";
			this._lbl_tax_outtax_cap.Size = new Size(120, 20);
			this._lbl_tax_outtax_cap.TabIndex = 149;
			this._lbl_tax_outtax_cap.Text = "消費税";
			this._lbl_tax_outtax_cap.AutoSize = false;
			this.Controls.Add(this._lbl_tax_outtax_cap);
			//
			// lbl_tax_outtax
			//
			this._lbl_tax_outtax.Location = new Point(140, 2248);
			this._lbl_tax_outtax.Name = "lbl_tax_outtax";
			this._lbl_tax_outtax.Size = new Size(120, 20);
			this._lbl_tax_outtax.TabIndex = 150;
			this._lbl_tax_outtax.Text = "";
			this._lbl_tax_outtax.AutoSize = false;
			this.Controls.Add(this._lbl_tax_outtax);
			//
			// Label122
			//
			this._Label122.Location = new Point(268, 2248);
			this._Label122.Name = "Label122";
			this._Label122.Size = new Size(120, 20);
			this._Label122.TabIndex = 151;
			this._Label122.Text = "";
			this._Label122.AutoSize = false;
			this.Controls.Add(this._Label122);
			//
			// lbl_total_outtax
			//
			this._lbl_total_outtax.Location = new Point(396, 2248);
			this._lbl_total_outtax.Name = "lbl_total_outtax";
			this._lbl_total_outtax.Size = new Size(120, 20);
			this._lbl_total_outtax.TabIndex = 152;
			this._lbl_total_outtax.Text = "";
			this._lbl_total_outtax.AutoSize = false;
			this.Controls.Add(this._lbl_total_outtax);
			//
			// pnl_intax
			//
			this._pnl_intax.Location = new Point(12, 2276);
			this._pnl_intax.Name = "pnl_intax";
			this._pnl_intax.Size = new Size(200, 60);
			this._pnl_intax.TabIndex = 153;
			this.Controls.Add(this._pnl_intax);
			//
			// Label92
			//
			this._Label92.Location = new Point(220, 2276);
			this._Label92.Name = "Label92";
			this._Label92.Size = new Size(120, 20);
			this._Label92.TabIndex = 154;
			this._Label92.Text = "";
			this._Label92.AutoSize = false;
			this.Controls.Add(this._Label92);
			//
			// DEBUG_lbl_tax_type
			//
			this._DEBUG_lbl_tax_type.Location = new Point(348, 2276);
			this._DEBUG_lbl_tax_type.Name = "DEBUG_lbl_tax_type";
			this._DEBUG_lbl_tax_type.Size = new Size(120, 20);
			this._DEBUG_lbl_tax_type.TabIndex = 155;
			this._DEBUG_lbl_tax_type.Text = "";
			this._DEBUG_lbl_tax_type.AutoSize = false;
			this.Controls.Add(this._DEBUG_lbl_tax_type);
			//
			// Label154
			//
			this._Label154.Location = new Point(476, 2276);
			this._Label154.Name = "Label154";
			this._Label154.Size = new Size(120, 20);
			this._Label154.TabIndex = 156;
			this._Label154.Text = "";
			this._Label154.AutoSize = false;
			this.Controls.Add(this._Label154);
			//
			// Label151
			//
			this._Label151.Location = new Point(12, 2344);
			this._Label151.Name = "Label151";
			this._Label151.Size = new Size(120, 20);
			this._Label151.TabIndex = 157;
			this._Label151.Text = "";
			this._Label151.AutoSize = false;
			this.Controls.Add(this._Label151);
			//
			// Label133
			//
			this._Label133.Location = new Point(140, 2344);
			this._Label133.Name = "Label133";
			this._Label133.Size = new Size(120, 20);
			this._Label133.TabIndex = 158;
			this._Label133.Text = "";
			this._Label133.AutoSize = false;
			this.Controls.Add(this._Label133);
			//
			// Label152
			//
			this._Label152.Location = new Point(268, 2344);
			this._Label152.Name = "Label152";
			this._Label152.Size = new Size(120, 20);
			this._Label152.TabIndex = 159;
			this._Label152.Text = "";
			this._Label152.AutoSize = false;
			this.Controls.Add(this._Label152);
			//
			// Label150
			//
			this._Label150.Location = new Point(396, 2344);
			this._Label150.Name = "Label150";
			this._Label150.Size = new Size(120, 20);
			this._Label150.TabIndex = 160;
			this._Label150.Text = "";
			this._Label150.AutoSize = false;
			this.Controls.Add(this._Label150);
			//
			// Label132
			//
			this._Label132.Location = new Point(524, 2344);
			this._Label132.Name = "Label132";
			this._Label132.Size = new Size(120, 20);
			this._Label132.TabIndex = 161;
			this._Label132.Text = "";
			this._Label132.AutoSize = false;
			this.Controls.Add(this._Label132);
			//
			// tbx_consultdate
			//
			this._tbx_consultdate.Location = new Point(12, 2372);
			this._tbx_consultdate.Name = "tbx_consultdate";
			this._tbx_consultdate.Size = new Size(120, 22);
			this._tbx_consultdate.TabIndex = 162;
			this.Controls.Add(this._tbx_consultdate);
			//
			// pnl_diagnosis_pf
			//
			this._pnl_diagnosis_pf.Location = new Point(140, 2372);
			this._pnl_diagnosis_pf.Name = "pnl_diagnosis_pf";
			this._pnl_diagnosis_pf.Size = new Size(200, 60);
			this._pnl_diagnosis_pf.TabIndex = 163;
			this.Controls.Add(this._pnl_diagnosis_pf);
			//
			// pnl_diagnosis_anicom_ipet
			//
			this._pnl_diagnosis_anicom_ipet.Location = new Point(348, 2372);
			this._pnl_diagnosis_anicom_ipet.Name = "pnl_diagnosis_anicom_ipet";
			this._pnl_diagnosis_anicom_ipet.Size = new Size(200, 60);
			this._pnl_diagnosis_anicom_ipet.TabIndex = 164;
			this.Controls.Add(this._pnl_diagnosis_anicom_ipet);
			//
			// tbx_diagnosis2_anicom_ipet
			//
			this._tbx_diagnosis2_anicom_ipet.Location = new Point(12, 2440);
			this._tbx_diagnosis2_anicom_ipet.Name = "tbx_diagnosis2_anicom_ipet";
			this._tbx_diagnosis2_anicom_ipet.Size = new Size(120, 22);
			this._tbx_diagnosis2_anicom_ipet.TabIndex = 165;
			this.Controls.Add(this._tbx_diagnosis2_anicom_ipet);
			//
			// tbx_diagnosis1_anicom_ipet
			//
			this._tbx_diagnosis1_anicom_ipet.Location = new Point(140, 2440);
			this._tbx_diagnosis1_anicom_ipet.Name = "tbx_diagnosis1_anicom_ipet";
			this._tbx_diagnosis1_anicom_ipet.Size = new Size(120, 22);
			this._tbx_diagnosis1_anicom_ipet.TabIndex = 166;
			this.Controls.Add(this._tbx_diagnosis1_anicom_ipet);
			//
			// dbtn_consult_category8
			//
			this._dbtn_consult_category8.Location = new Point(268, 2440);
			this._dbtn_consult_category8.Name = "dbtn_consult_category8";
			this._dbtn_consult_category8.Size = new Size(90, 28);
			this._dbtn_consult_category8.TabIndex = 167;
			this._dbtn_consult_category8.Text = "";
			this._dbtn_consult_category8.UseVisualStyleBackColor = true;
			this._dbtn_consult_category8.Tag = "8";
			this._dbtn_consult_category8.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category8);
			//
			// dbtn_consult_category7
			//
			this._dbtn_consult_category7.Location = new Point(366, 2440);
			this._dbtn_consult_category7.Name = "dbtn_consult_category7";
			this._dbtn_consult_category7.Size = new Size(90, 28);
			this._dbtn_consult_category7.TabIndex = 168;
			this._dbtn_consult_category7.Text = "";
			this._dbtn_consult_category7.UseVisualStyleBackColor = true;
			this._dbtn_consult_category7.Tag = "7";
			this._dbtn_consult_category7.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category7);
			//
			// dbtn_consult_category6
			//
			this._dbtn_consult_category6.Location = new Point(464, 2440);
			this._dbtn_consult_category6.Name = "dbtn_consult_category6";
			this._dbtn_consult_category6.Size = new Size(90, 28);
			this._dbtn_consult_category6.TabIndex = 169;
			this._dbtn_consult_category6.Text = "";
			this._dbtn_consult_category6.UseVisualStyleBackColor = true;
			this._dbtn_consult_category6.Tag = "6";
			this._dbtn_consult_category6.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category6);
			//
			// dbtn_consult_category5
			//
			this._dbtn_consult_category5.Location = new Point(562, 2440);
			this._dbtn_consult_category5.Name = "dbtn_consult_category5";
			this._dbtn_consult_category5.Size = new Size(90, 28);
			this._dbtn_consult_category5.TabIndex = 170;
			this._dbtn_consult_category5.Text = "";
			this._dbtn_consult_category5.UseVisualStyleBackColor = true;
			this._dbtn_consult_category5.Tag = "5";
			this._dbtn_consult_category5.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category5);
			//
			// dbtn_consult_category4
			//
			this._dbtn_consult_category4.Location = new Point(12, 2476);
			this._dbtn_consult_category4.Name = "dbtn_consult_category4";
			this._dbtn_consult_category4.Size = new Size(90, 28);
			this._dbtn_consult_category4.TabIndex = 171;
			this._dbtn_consult_category4.Text = "";
			this._dbtn_consult_category4.UseVisualStyleBackColor = true;
			this._dbtn_consult_category4.Tag = "4";
			this._dbtn_consult_category4.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category4);
			//
			// dbtn_consult_category3
			//
			this._dbtn_consult_category3.Location = new Point(110, 2476);
			this._dbtn_consult_category3.Name = "dbtn_consult_category3";
			this._dbtn_consult_category3.Size = new Size(90, 28);
			this._dbtn_consult_category3.TabIndex = 172;
			this._dbtn_consult_category3.Text = "";
			this._dbtn_consult_category3.UseVisualStyleBackColor = true;
			this._dbtn_consult_category3.Tag = "3";
			this._dbtn_consult_category3.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category3);
			//
			// dbtn_consult_category2
			//
			this._dbtn_consult_category2.Location = new Point(208, 2476);
			this._dbtn_consult_category2.Name = "dbtn_consult_category2";
			this._dbtn_consult_category2.Size = new Size(90, 28);
			this._dbtn_consult_category2.TabIndex = 173;
			this._dbtn_consult_category2.Text = "";
			this._dbtn_consult_category2.UseVisualStyleBackColor = true;
			this._dbtn_consult_category2.Tag = "2";
			this._dbtn_consult_category2.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category2);
			//
			// dbtn_consult_category1
			//
			this._dbtn_consult_category1.Location = new Point(306, 2476);
			this._dbtn_consult_category1.Name = "dbtn_consult_category1";
			this._dbtn_consult_category1.Size = new Size(90, 28);
			this._dbtn_consult_category1.TabIndex = 174;
			this._dbtn_consult_category1.Text = "";
			this._dbtn_consult_category1.UseVisualStyleBackColor = true;
			this._dbtn_consult_category1.Tag = "1";
			this._dbtn_consult_category1.MouseClick += new System.Windows.Forms.MouseEventHandler(this.RyokinButton_MouseClick);
			this.Controls.Add(this._dbtn_consult_category1);
			//
			// lbl_karte_no
			//
			this._lbl_karte_no.Location = new Point(404, 2476);
			this._lbl_karte_no.Name = "lbl_karte_no";
			this._lbl_karte_no.Size = new Size(120, 20);
			this._lbl_karte_no.TabIndex = 175;
			this._lbl_karte_no.Text = "";
			this._lbl_karte_no.AutoSize = false;
			this.Controls.Add(this._lbl_karte_no);
			//
			// pnl_set_contents
			//
			this._pnl_set_contents.Location = new Point(12, 2512);
			this._pnl_set_contents.Name = "pnl_set_contents";
			this._pnl_set_contents.Size = new Size(200, 60);
			this._pnl_set_contents.TabIndex = 176;
			this.Controls.Add(this._pnl_set_contents);
			//
			// pnl_contentslist
			//
			this._pnl_contentslist.Location = new Point(220, 2512);
			this._pnl_contentslist.Name = "pnl_contentslist";
			this._pnl_contentslist.Size = new Size(200, 60);
			this._pnl_contentslist.TabIndex = 177;
			this.Controls.Add(this._pnl_contentslist);
			//
			// c1fg_specset
			//
			this._c1fg_specset.Location = new Point(12, 2580);
			this._c1fg_specset.Name = "c1fg_specset";
			this._c1fg_specset.Size = new Size(420, 200);
			this._c1fg_specset.TabIndex = 178;
			this._c1fg_specset.Rows.Count = 1;
			this.Controls.Add(this._c1fg_specset);
			//
			// lbl_disclaimer
			//
			this._lbl_disclaimer.Location = new Point(440, 2580);
			this._lbl_disclaimer.Name = "lbl_disclaimer";
			this._lbl_disclaimer.Size = new Size(120, 20);
			this._lbl_disclaimer.TabIndex = 179;
			this._lbl_disclaimer.Text = "";
			this._lbl_disclaimer.AutoSize = false;
			this.Controls.Add(this._lbl_disclaimer);
			//
			// lbl_inpatient_count
			//
			this._lbl_inpatient_count.Location = new Point(12, 2788);
			this._lbl_inpatient_count.Name = "lbl_inpatient_count";
			this._lbl_inpatient_count.Size = new Size(120, 20);
			this._lbl_inpatient_count.TabIndex = 180;
			this._lbl_inpatient_count.Text = "入院";
			this._lbl_inpatient_count.AutoSize = false;
			this.Controls.Add(this._lbl_inpatient_count);
			//
			// lbl_op_count
			//
			this._lbl_op_count.Location = new Point(140, 2788);
			this._lbl_op_count.Name = "lbl_op_count";
			this._lbl_op_count.Size = new Size(120, 20);
			this._lbl_op_count.TabIndex = 181;
			this._lbl_op_count.Text = "手術";
			this._lbl_op_count.AutoSize = false;
			this.Controls.Add(this._lbl_op_count);
			//
			// lbl_outpatient_count
			//
			this._lbl_outpatient_count.Location = new Point(268, 2788);
			this._lbl_outpatient_count.Name = "lbl_outpatient_count";
			this._lbl_outpatient_count.Size = new Size(120, 20);
			this._lbl_outpatient_count.TabIndex = 182;
			this._lbl_outpatient_count.Text = "通院";
			this._lbl_outpatient_count.AutoSize = false;
			this.Controls.Add(this._lbl_outpatient_count);
			//
			// tbx_diagnosis2_pf
			//
			this._tbx_diagnosis2_pf.Location = new Point(396, 2788);
			this._tbx_diagnosis2_pf.Name = "tbx_diagnosis2_pf";
			this._tbx_diagnosis2_pf.Size = new Size(120, 22);
			this._tbx_diagnosis2_pf.TabIndex = 183;
			this.Controls.Add(this._tbx_diagnosis2_pf);
			//
			// tbx_diagnosis1_pf
			//
			this._tbx_diagnosis1_pf.Location = new Point(524, 2788);
			this._tbx_diagnosis1_pf.Name = "tbx_diagnosis1_pf";
			this._tbx_diagnosis1_pf.Size = new Size(120, 22);
			this._tbx_diagnosis1_pf.TabIndex = 184;
			this.Controls.Add(this._tbx_diagnosis1_pf);
			//
			// btn_diagnosis
			//
			this._btn_diagnosis.Location = new Point(12, 2818);
			this._btn_diagnosis.Name = "btn_diagnosis";
			this._btn_diagnosis.Size = new Size(90, 28);
			this._btn_diagnosis.TabIndex = 185;
			this._btn_diagnosis.Text = "病名";
			this._btn_diagnosis.UseVisualStyleBackColor = true;
			this._btn_diagnosis.Click += new System.EventHandler(this.btn_diagnosis_Click);
			this.Controls.Add(this._btn_diagnosis);
			//
			// btn_diagnosis2_pf
			//
			this._btn_diagnosis2_pf.Location = new Point(110, 2818);
			this._btn_diagnosis2_pf.Name = "btn_diagnosis2_pf";
			this._btn_diagnosis2_pf.Size = new Size(90, 28);
			this._btn_diagnosis2_pf.TabIndex = 186;
			this._btn_diagnosis2_pf.Text = "病名2";
			this._btn_diagnosis2_pf.UseVisualStyleBackColor = true;
			this._btn_diagnosis2_pf.Click += new System.EventHandler(this.btn_diagnosis2_pf_Click);
			this.Controls.Add(this._btn_diagnosis2_pf);
			//
			// btn_diagnosis1_pf
			//
			this._btn_diagnosis1_pf.Location = new Point(208, 2818);
			this._btn_diagnosis1_pf.Name = "btn_diagnosis1_pf";
			this._btn_diagnosis1_pf.Size = new Size(90, 28);
			this._btn_diagnosis1_pf.TabIndex = 187;
			this._btn_diagnosis1_pf.Text = "病名1";
			this._btn_diagnosis1_pf.UseVisualStyleBackColor = true;
			this._btn_diagnosis1_pf.Click += new System.EventHandler(this.btn_diagnosis1_pf_Click);
			this.Controls.Add(this._btn_diagnosis1_pf);
			//
			// GroupBox13
			//
			this._GroupBox13.Location = new Point(306, 2818);
			this._GroupBox13.Name = "GroupBox13";
			this._GroupBox13.Size = new Size(200, 70);
			this._GroupBox13.TabIndex = 188;
			this._GroupBox13.Text = "";
			this.Controls.Add(this._GroupBox13);
			//
			// cbx_ins
			//
			this._cbx_ins.Location = new Point(12, 2896);
			this._cbx_ins.Name = "cbx_ins";
			this._cbx_ins.Size = new Size(150, 22);
			this._cbx_ins.TabIndex = 189;
			this._cbx_ins.Text = "保険を使う";
			this._cbx_ins.AutoSize = false;
			this._cbx_ins.CheckedChanged += new System.EventHandler(this.cbx_ins_CheckedChanged);
			this.Controls.Add(this._cbx_ins);
			//
			// Label5
			//
			this._Label5.Location = new Point(170, 2896);
			this._Label5.Name = "Label5";
			this._Label5.Size = new Size(120, 20);
			this._Label5.TabIndex = 190;
			this._Label5.Text = "";
			this._Label5.AutoSize = false;
			this.Controls.Add(this._Label5);
			//
			// lbl_is_use_ins
			//
			this._lbl_is_use_ins.Location = new Point(298, 2896);
			this._lbl_is_use_ins.Name = "lbl_is_use_ins";
			this._lbl_is_use_ins.Size = new Size(120, 20);
			this._lbl_is_use_ins.TabIndex = 191;
			this._lbl_is_use_ins.Text = "";
			this._lbl_is_use_ins.AutoSize = false;
			this.Controls.Add(this._lbl_is_use_ins);
			//
			// lbl_disclaimer_page2
			//
			this._lbl_disclaimer_page2.Location = new Point(426, 2896);
			this._lbl_disclaimer_page2.Name = "lbl_disclaimer_page2";
			this._lbl_disclaimer_page2.Size = new Size(120, 20);
			this._lbl_disclaimer_page2.TabIndex = 192;
			this._lbl_disclaimer_page2.Text = "";
			this._lbl_disclaimer_page2.AutoSize = false;
			this.Controls.Add(this._lbl_disclaimer_page2);
			//
			// lbl_approval_no_page2
			//
			this._lbl_approval_no_page2.Location = new Point(12, 2926);
			this._lbl_approval_no_page2.Name = "lbl_approval_no_page2";
			this._lbl_approval_no_page2.Size = new Size(120, 20);
			this._lbl_approval_no_page2.TabIndex = 193;
			this._lbl_approval_no_page2.Text = "";
			this._lbl_approval_no_page2.AutoSize = false;
			this.Controls.Add(this._lbl_approval_no_page2);
			//
			// lbl_onsetdate_page2
			//
			this._lbl_onsetdate_page2.Location = new Point(140, 2926);
			this._lbl_onsetdate_page2.Name = "lbl_onsetdate_page2";
			this._lbl_onsetdate_page2.Size = new Size(120, 20);
			this._lbl_onsetdate_page2.TabIndex = 194;
			this._lbl_onsetdate_page2.Text = "";
			this._lbl_onsetdate_page2.AutoSize = false;
			this.Controls.Add(this._lbl_onsetdate_page2);
			//
			// lbl_ins_terminatedate_page2
			//
			this._lbl_ins_terminatedate_page2.Location = new Point(268, 2926);
			this._lbl_ins_terminatedate_page2.Name = "lbl_ins_terminatedate_page2";
			this._lbl_ins_terminatedate_page2.Size = new Size(120, 20);
			this._lbl_ins_terminatedate_page2.TabIndex = 195;
			this._lbl_ins_terminatedate_page2.Text = "";
			this._lbl_ins_terminatedate_page2.AutoSize = false;
			this.Controls.Add(this._lbl_ins_terminatedate_page2);
			//
			// lbl_ins_no_page2
			//
			this._lbl_ins_no_page2.Location = new Point(396, 2926);
			this._lbl_ins_no_page2.Name = "lbl_ins_no_page2";
			this._lbl_ins_no_page2.Size = new Size(120, 20);
			this._lbl_ins_no_page2.TabIndex = 196;
			this._lbl_ins_no_page2.Text = "";
			this._lbl_ins_no_page2.AutoSize = false;
			this.Controls.Add(this._lbl_ins_no_page2);
			//
			// Label8
			//
			this._Label8.Location = new Point(524, 2926);
			this._Label8.Name = "Label8";
			this._Label8.Size = new Size(120, 20);
			this._Label8.TabIndex = 197;
			this._Label8.Text = "";
			this._Label8.AutoSize = false;
			this.Controls.Add(this._Label8);
			//
			// Label10
			//
			this._Label10.Location = new Point(12, 2954);
			this._Label10.Name = "Label10";
			this._Label10.Size = new Size(120, 20);
			this._Label10.TabIndex = 198;
			this._Label10.Text = "";
			this._Label10.AutoSize = false;
			this.Controls.Add(this._Label10);
			//
			// lbl_onsetdate_cap_page2
			//
			this._lbl_onsetdate_cap_page2.Location = new Point(140, 2954);
			this._lbl_onsetdate_cap_page2.Name = "lbl_onsetdate_cap_page2";
			this._lbl_onsetdate_cap_page2.Size = new Size(120, 20);
			this._lbl_onsetdate_cap_page2.TabIndex = 199;
			this._lbl_onsetdate_cap_page2.Text = "発症日";
			this._lbl_onsetdate_cap_page2.AutoSize = false;
			this.Controls.Add(this._lbl_onsetdate_cap_page2);
			//
			// Label12
			//
			this._Label12.Location = new Point(268, 2954);
			this._Label12.Name = "Label12";
			this._Label12.Size = new Size(120, 20);
			this._Label12.TabIndex = 200;
			this._Label12.Text = "";
			this._Label12.AutoSize = false;
			this.Controls.Add(this._Label12);
			//
			// Label16
			//
			this._Label16.Location = new Point(396, 2954);
			this._Label16.Name = "Label16";
			this._Label16.Size = new Size(120, 20);
			this._Label16.TabIndex = 201;
			this._Label16.Text = "";
			this._Label16.AutoSize = false;
			this.Controls.Add(this._Label16);
			//
			// Label19
			//
			this._Label19.Location = new Point(524, 2954);
			this._Label19.Name = "Label19";
			this._Label19.Size = new Size(120, 20);
			this._Label19.TabIndex = 202;
			this._Label19.Text = "";
			this._Label19.AutoSize = false;
			this.Controls.Add(this._Label19);
			//
			// Label22
			//
			this._Label22.Location = new Point(12, 2982);
			this._Label22.Name = "Label22";
			this._Label22.Size = new Size(120, 20);
			this._Label22.TabIndex = 203;
			this._Label22.Text = "";
			this._Label22.AutoSize = false;
			this.Controls.Add(this._Label22);
			//
			// Label23
			//
			this._Label23.Location = new Point(140, 2982);
			this._Label23.Name = "Label23";
			this._Label23.Size = new Size(120, 20);
			this._Label23.TabIndex = 204;
			this._Label23.Text = "";
			this._Label23.AutoSize = false;
			this.Controls.Add(this._Label23);
			//
			// Label30
			//
			this._Label30.Location = new Point(268, 2982);
			this._Label30.Name = "Label30";
			this._Label30.Size = new Size(120, 20);
			this._Label30.TabIndex = 205;
			this._Label30.Text = "";
			this._Label30.AutoSize = false;
			this.Controls.Add(this._Label30);
			//
			// Label40
			//
			this._Label40.Location = new Point(396, 2982);
			this._Label40.Name = "Label40";
			this._Label40.Size = new Size(120, 20);
			this._Label40.TabIndex = 206;
			this._Label40.Text = "";
			this._Label40.AutoSize = false;
			this.Controls.Add(this._Label40);
			//
			// lbl_inpatient_count_page2
			//
			this._lbl_inpatient_count_page2.Location = new Point(524, 2982);
			this._lbl_inpatient_count_page2.Name = "lbl_inpatient_count_page2";
			this._lbl_inpatient_count_page2.Size = new Size(120, 20);
			this._lbl_inpatient_count_page2.TabIndex = 207;
			this._lbl_inpatient_count_page2.Text = "";
			this._lbl_inpatient_count_page2.AutoSize = false;
			this.Controls.Add(this._lbl_inpatient_count_page2);
			//
			// lbl_outpatient_count_page2
			//
			this._lbl_outpatient_count_page2.Location = new Point(12, 3010);
			this._lbl_outpatient_count_page2.Name = "lbl_outpatient_count_page2";
			this._lbl_outpatient_count_page2.Size = new Size(120, 20);
			this._lbl_outpatient_count_page2.TabIndex = 208;
			this._lbl_outpatient_count_page2.Text = "";
			this._lbl_outpatient_count_page2.AutoSize = false;
			this.Controls.Add(this._lbl_outpatient_count_page2);
			//
			// lbl_op_count_page2
			//
			this._lbl_op_count_page2.Location = new Point(140, 3010);
			this._lbl_op_count_page2.Name = "lbl_op_count_page2";
			this._lbl_op_count_page2.Size = new Size(120, 20);
			this._lbl_op_count_page2.TabIndex = 209;
			this._lbl_op_count_page2.Text = "";
			this._lbl_op_count_page2.AutoSize = false;
			this.Controls.Add(this._lbl_op_count_page2);
			//
			// lbl_ins_planname_page2
			//
			this._lbl_ins_planname_page2.Location = new Point(268, 3010);
			this._lbl_ins_planname_page2.Name = "lbl_ins_planname_page2";
			this._lbl_ins_planname_page2.Size = new Size(120, 20);
			this._lbl_ins_planname_page2.TabIndex = 210;
			this._lbl_ins_planname_page2.Text = "";
			this._lbl_ins_planname_page2.AutoSize = false;
			this.Controls.Add(this._lbl_ins_planname_page2);
			//
			// pnl_ins_dates
			//
			this._pnl_ins_dates.Location = new Point(396, 3010);
			this._pnl_ins_dates.Name = "pnl_ins_dates";
			this._pnl_ins_dates.Size = new Size(200, 60);
			this._pnl_ins_dates.TabIndex = 211;
			this.Controls.Add(this._pnl_ins_dates);
			//
			// btn_set_today1
			//
			this._btn_set_today1.Location = new Point(12, 3078);
			this._btn_set_today1.Name = "btn_set_today1";
			this._btn_set_today1.Size = new Size(90, 28);
			this._btn_set_today1.TabIndex = 212;
			this._btn_set_today1.Text = "今日";
			this._btn_set_today1.UseVisualStyleBackColor = true;
			this._btn_set_today1.Click += new System.EventHandler(this.btn_set_today1_Click);
			this.Controls.Add(this._btn_set_today1);
			//
			// btn_set_yesterday1
			//
			this._btn_set_yesterday1.Location = new Point(110, 3078);
			this._btn_set_yesterday1.Name = "btn_set_yesterday1";
			this._btn_set_yesterday1.Size = new Size(90, 28);
			this._btn_set_yesterday1.TabIndex = 213;
			this._btn_set_yesterday1.Text = "昨日";
			this._btn_set_yesterday1.UseVisualStyleBackColor = true;
			this._btn_set_yesterday1.Click += new System.EventHandler(this.btn_set_yesterday1_Click);
			this.Controls.Add(this._btn_set_yesterday1);
			//
			// lbl_approval_no_method
			//
			this._lbl_approval_no_method.Location = new Point(208, 3078);
			this._lbl_approval_no_method.Name = "lbl_approval_no_method";
			this._lbl_approval_no_method.Size = new Size(120, 20);
			this._lbl_approval_no_method.TabIndex = 214;
			this._lbl_approval_no_method.Text = "";
			this._lbl_approval_no_method.AutoSize = false;
			this.Controls.Add(this._lbl_approval_no_method);
			//
			// pnl_is_use_ins
			//
			this._pnl_is_use_ins.Location = new Point(336, 3078);
			this._pnl_is_use_ins.Name = "pnl_is_use_ins";
			this._pnl_is_use_ins.Size = new Size(200, 60);
			this._pnl_is_use_ins.TabIndex = 215;
			this.Controls.Add(this._pnl_is_use_ins);
			//
			// rbtn_notuse_ins
			//
			this._rbtn_notuse_ins.Location = new Point(12, 3146);
			this._rbtn_notuse_ins.Name = "rbtn_notuse_ins";
			this._rbtn_notuse_ins.Size = new Size(150, 22);
			this._rbtn_notuse_ins.TabIndex = 216;
			this._rbtn_notuse_ins.Text = "保険を使わない";
			this._rbtn_notuse_ins.AutoSize = false;
			this.Controls.Add(this._rbtn_notuse_ins);
			//
			// rbtn_use_ins
			//
			this._rbtn_use_ins.Location = new Point(170, 3146);
			this._rbtn_use_ins.Name = "rbtn_use_ins";
			this._rbtn_use_ins.Size = new Size(150, 22);
			this._rbtn_use_ins.TabIndex = 217;
			this._rbtn_use_ins.Text = "保険を使う";
			this._rbtn_use_ins.AutoSize = false;
			this.Controls.Add(this._rbtn_use_ins);
			//
			// pnl_onsetdate
			//
			this._pnl_onsetdate.Location = new Point(328, 3146);
			this._pnl_onsetdate.Name = "pnl_onsetdate";
			this._pnl_onsetdate.Size = new Size(200, 60);
			this._pnl_onsetdate.TabIndex = 218;
			this.Controls.Add(this._pnl_onsetdate);
			//
			// lbl_notice_approval_no
			//
			this._lbl_notice_approval_no.Location = new Point(536, 3146);
			this._lbl_notice_approval_no.Name = "lbl_notice_approval_no";
			this._lbl_notice_approval_no.Size = new Size(120, 20);
			this._lbl_notice_approval_no.TabIndex = 219;
			this._lbl_notice_approval_no.Text = "";
			this._lbl_notice_approval_no.AutoSize = false;
			this.Controls.Add(this._lbl_notice_approval_no);
			//
			// pnl_approval_no
			//
			this._pnl_approval_no.Location = new Point(12, 3214);
			this._pnl_approval_no.Name = "pnl_approval_no";
			this._pnl_approval_no.Size = new Size(200, 60);
			this._pnl_approval_no.TabIndex = 220;
			this.Controls.Add(this._pnl_approval_no);
			//
			// pnl_onsetdate_page2
			//
			this._pnl_onsetdate_page2.Location = new Point(220, 3214);
			this._pnl_onsetdate_page2.Name = "pnl_onsetdate_page2";
			this._pnl_onsetdate_page2.Size = new Size(200, 60);
			this._pnl_onsetdate_page2.TabIndex = 221;
			this.Controls.Add(this._pnl_onsetdate_page2);
			//
			// pnl_approval_no_page2
			//
			this._pnl_approval_no_page2.Location = new Point(428, 3214);
			this._pnl_approval_no_page2.Name = "pnl_approval_no_page2";
			this._pnl_approval_no_page2.Size = new Size(200, 60);
			this._pnl_approval_no_page2.TabIndex = 222;
			this.Controls.Add(this._pnl_approval_no_page2);
			//
			// lbl_approval_no_method_page2
			//
			this._lbl_approval_no_method_page2.Location = new Point(12, 3282);
			this._lbl_approval_no_method_page2.Name = "lbl_approval_no_method_page2";
			this._lbl_approval_no_method_page2.Size = new Size(120, 20);
			this._lbl_approval_no_method_page2.TabIndex = 223;
			this._lbl_approval_no_method_page2.Text = "";
			this._lbl_approval_no_method_page2.AutoSize = false;
			this.Controls.Add(this._lbl_approval_no_method_page2);
			//
			// pnl_ins_dates_page2
			//
			this._pnl_ins_dates_page2.Location = new Point(140, 3282);
			this._pnl_ins_dates_page2.Name = "pnl_ins_dates_page2";
			this._pnl_ins_dates_page2.Size = new Size(200, 60);
			this._pnl_ins_dates_page2.TabIndex = 224;
			this.Controls.Add(this._pnl_ins_dates_page2);
			//
			// btn_set_today2
			//
			this._btn_set_today2.Location = new Point(348, 3282);
			this._btn_set_today2.Name = "btn_set_today2";
			this._btn_set_today2.Size = new Size(90, 28);
			this._btn_set_today2.TabIndex = 225;
			this._btn_set_today2.Text = "今日";
			this._btn_set_today2.UseVisualStyleBackColor = true;
			this._btn_set_today2.Click += new System.EventHandler(this.btn_set_today2_Click);
			this.Controls.Add(this._btn_set_today2);
			//
			// btn_set_yesterday2
			//
			this._btn_set_yesterday2.Location = new Point(446, 3282);
			this._btn_set_yesterday2.Name = "btn_set_yesterday2";
			this._btn_set_yesterday2.Size = new Size(90, 28);
			this._btn_set_yesterday2.TabIndex = 226;
			this._btn_set_yesterday2.Text = "昨日";
			this._btn_set_yesterday2.UseVisualStyleBackColor = true;
			this._btn_set_yesterday2.Click += new System.EventHandler(this.btn_set_yesterday2_Click);
			this.Controls.Add(this._btn_set_yesterday2);
			//
			// Label18
			//
			this._Label18.Location = new Point(12, 3350);
			this._Label18.Name = "Label18";
			this._Label18.Size = new Size(120, 20);
			this._Label18.TabIndex = 227;
			this._Label18.Text = "";
			this._Label18.AutoSize = false;
			this.Controls.Add(this._Label18);
			//
			// Label11
			//
			this._Label11.Location = new Point(140, 3350);
			this._Label11.Name = "Label11";
			this._Label11.Size = new Size(120, 20);
			this._Label11.TabIndex = 228;
			this._Label11.Text = "";
			this._Label11.AutoSize = false;
			this.Controls.Add(this._Label11);
			//
			// tbx_search
			//
			this._tbx_search.Location = new Point(268, 3350);
			this._tbx_search.Name = "tbx_search";
			this._tbx_search.Size = new Size(120, 22);
			this._tbx_search.TabIndex = 229;
			this.Controls.Add(this._tbx_search);
			//
			// Label7
			//
			this._Label7.Location = new Point(396, 3350);
			this._Label7.Name = "Label7";
			this._Label7.Size = new Size(120, 20);
			this._Label7.TabIndex = 230;
			this._Label7.Text = "";
			this._Label7.AutoSize = false;
			this.Controls.Add(this._Label7);
			//
			// lbl_expired
			//
			this._lbl_expired.Location = new Point(524, 3350);
			this._lbl_expired.Name = "lbl_expired";
			this._lbl_expired.Size = new Size(120, 20);
			this._lbl_expired.TabIndex = 231;
			this._lbl_expired.Text = "期限切れ";
			this._lbl_expired.AutoSize = false;
			this.Controls.Add(this._lbl_expired);
			//
			// lbl_expired_page2
			//
			this._lbl_expired_page2.Location = new Point(12, 3380);
			this._lbl_expired_page2.Name = "lbl_expired_page2";
			this._lbl_expired_page2.Size = new Size(120, 20);
			this._lbl_expired_page2.TabIndex = 232;
			this._lbl_expired_page2.Text = "期限切れ";
			this._lbl_expired_page2.AutoSize = false;
			this.Controls.Add(this._lbl_expired_page2);
			//
			// btn_paydate
			//
			this._btn_paydate.Location = new Point(140, 3380);
			this._btn_paydate.Name = "btn_paydate";
			this._btn_paydate.Size = new Size(90, 28);
			this._btn_paydate.TabIndex = 233;
			this._btn_paydate.Text = "カレンダー";
			this._btn_paydate.UseVisualStyleBackColor = true;
			this._btn_paydate.Click += new System.EventHandler(this.btn_paydate_Click);
			this.Controls.Add(this._btn_paydate);
			//
			// tbx_account_date
			//
			this._tbx_account_date.Location = new Point(238, 3380);
			this._tbx_account_date.Name = "tbx_account_date";
			this._tbx_account_date.Size = new Size(120, 22);
			this._tbx_account_date.TabIndex = 234;
			this._tbx_account_date.Enter += new System.EventHandler(this.tbx_account_date_Enter);
			this._tbx_account_date.Leave += new System.EventHandler(this.tbx_account_date_Leave);
			this._tbx_account_date.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.TextBox_KeyPress);
			this.Controls.Add(this._tbx_account_date);
			//
			// lbl_account_date_cap
			//
			this._lbl_account_date_cap.Location = new Point(366, 3380);
			this._lbl_account_date_cap.Name = "lbl_account_date_cap";
			this._lbl_account_date_cap.Size = new Size(120, 20);
			this._lbl_account_date_cap.TabIndex = 235;
			this._lbl_account_date_cap.Text = "会計日";
			this._lbl_account_date_cap.AutoSize = false;
			this.Controls.Add(this._lbl_account_date_cap);
			//
			// C1DockingTab1
			//
			this._C1DockingTab1.Location = new Point(12, 3416);
			this._C1DockingTab1.Name = "C1DockingTab1";
			this._C1DockingTab1.Size = new Size(420, 240);
			this._C1DockingTab1.TabIndex = 236;
			this.Controls.Add(this._C1DockingTab1);
			//
			// C1DockingTabPage1
			//
			this._C1DockingTabPage1.Name = "C1DockingTabPage1";
			this._C1DockingTabPage1.Text = "";
			this._C1DockingTab1.Controls.Add(this._C1DockingTabPage1);
			//
			// C1DockingTabPage2
			//
			this._C1DockingTabPage2.Name = "C1DockingTabPage2";
			this._C1DockingTabPage2.Text = "";
			this._C1DockingTab1.Controls.Add(this._C1DockingTabPage2);
			//
			// C1DockingTabPage3
			//
			this._C1DockingTabPage3.Name = "C1DockingTabPage3";
			this._C1DockingTabPage3.Text = "";
			this._C1DockingTab1.Controls.Add(this._C1DockingTabPage3);
			//
			// C1DockingTabPage4
			//
			this._C1DockingTabPage4.Name = "C1DockingTabPage4";
			this._C1DockingTabPage4.Text = "";
			this._C1DockingTab1.Controls.Add(this._C1DockingTabPage4);
			//
			// pnl_deposit_unpaid
			//
			this._pnl_deposit_unpaid.Location = new Point(440, 3416);
			this._pnl_deposit_unpaid.Name = "pnl_deposit_unpaid";
			this._pnl_deposit_unpaid.Size = new Size(200, 60);
			this._pnl_deposit_unpaid.TabIndex = 237;
			this.Controls.Add(this._pnl_deposit_unpaid);
			//
			// rbtn_deposit_payback
			//
			this._rbtn_deposit_payback.Location = new Point(12, 3664);
			this._rbtn_deposit_payback.Name = "rbtn_deposit_payback";
			this._rbtn_deposit_payback.Size = new Size(150, 22);
			this._rbtn_deposit_payback.TabIndex = 238;
			this._rbtn_deposit_payback.Text = "返金";
			this._rbtn_deposit_payback.AutoSize = false;
			this.Controls.Add(this._rbtn_deposit_payback);
			//
			// rbtn_deposit
			//
			this._rbtn_deposit.Location = new Point(170, 3664);
			this._rbtn_deposit.Name = "rbtn_deposit";
			this._rbtn_deposit.Size = new Size(150, 22);
			this._rbtn_deposit.TabIndex = 239;
			this._rbtn_deposit.Text = "預り";
			this._rbtn_deposit.AutoSize = false;
			this.Controls.Add(this._rbtn_deposit);
			//
			// tbx_payback_withdrawal_amount
			//
			this._tbx_payback_withdrawal_amount.Location = new Point(328, 3664);
			this._tbx_payback_withdrawal_amount.Name = "tbx_payback_withdrawal_amount";
			this._tbx_payback_withdrawal_amount.Size = new Size(120, 22);
			this._tbx_payback_withdrawal_amount.TabIndex = 240;
			this._tbx_payback_withdrawal_amount.Enter += new System.EventHandler(this.tbx_payback_withdrawal_amount_Enter);
			this._tbx_payback_withdrawal_amount.KeyPress += new System.Windows.Forms.KeyPressEventHandler(this.tbx_payback_withdrawal_amount_KeyPress);
			this.Controls.Add(this._tbx_payback_withdrawal_amount);
			//
			// tbx_payback_withdrawal_date
			//
			this._tbx_payback_withdrawal_date.Location = new Point(456, 3664);
			this._tbx_payback_withdrawal_date.Name = "tbx_payback_withdrawal_date";
			this._tbx_payback_withdrawal_date.Size = new Size(120, 22);
			this._tbx_payback_withdrawal_date.TabIndex = 241;
			this._tbx_payback_withdrawal_date.Enter += new System.EventHandler(this.tbx_bill_limitdate_Enter);
			this._tbx_payback_withdrawal_date.Validated += new System.EventHandler(this.tbx_bill_limitdate_Validated);
			this.Controls.Add(this._tbx_payback_withdrawal_date);
			//
			// lbl_cap_deposit_withdrawal
			//
			this._lbl_cap_deposit_withdrawal.Location = new Point(12, 3694);
			this._lbl_cap_deposit_withdrawal.Name = "lbl_cap_deposit_withdrawal";
			this._lbl_cap_deposit_withdrawal.Size = new Size(120, 20);
			this._lbl_cap_deposit_withdrawal.TabIndex = 242;
			this._lbl_cap_deposit_withdrawal.Text = "返金・引出";
			this._lbl_cap_deposit_withdrawal.AutoSize = false;
			this.Controls.Add(this._lbl_cap_deposit_withdrawal);
			//
			// Label29
			//
			this._Label29.Location = new Point(140, 3694);
			this._Label29.Name = "Label29";
			this._Label29.Size = new Size(120, 20);
			this._Label29.TabIndex = 243;
			this._Label29.Text = "";
			this._Label29.AutoSize = false;
			this.Controls.Add(this._Label29);
			//
			// lbl_payback_withdrawal_consult_name
			//
			this._lbl_payback_withdrawal_consult_name.Location = new Point(268, 3694);
			this._lbl_payback_withdrawal_consult_name.Name = "lbl_payback_withdrawal_consult_name";
			this._lbl_payback_withdrawal_consult_name.Size = new Size(120, 20);
			this._lbl_payback_withdrawal_consult_name.TabIndex = 244;
			this._lbl_payback_withdrawal_consult_name.Text = "";
			this._lbl_payback_withdrawal_consult_name.AutoSize = false;
			this.Controls.Add(this._lbl_payback_withdrawal_consult_name);
			//
			// lbl_payback_withdrawal_consult_no
			//
			this._lbl_payback_withdrawal_consult_no.Location = new Point(396, 3694);
			this._lbl_payback_withdrawal_consult_no.Name = "lbl_payback_withdrawal_consult_no";
			this._lbl_payback_withdrawal_consult_no.Size = new Size(120, 20);
			this._lbl_payback_withdrawal_consult_no.TabIndex = 245;
			this._lbl_payback_withdrawal_consult_no.Text = "";
			this._lbl_payback_withdrawal_consult_no.AutoSize = false;
			this.Controls.Add(this._lbl_payback_withdrawal_consult_no);
			//
			// Label28
			//
			this._Label28.Location = new Point(524, 3694);
			this._Label28.Name = "Label28";
			this._Label28.Size = new Size(120, 20);
			this._Label28.TabIndex = 246;
			this._Label28.Text = "";
			this._Label28.AutoSize = false;
			this.Controls.Add(this._Label28);
			//
			// Label27
			//
			this._Label27.Location = new Point(12, 3722);
			this._Label27.Name = "Label27";
			this._Label27.Size = new Size(120, 20);
			this._Label27.TabIndex = 247;
			this._Label27.Text = "";
			this._Label27.AutoSize = false;
			this.Controls.Add(this._Label27);
			//
			// btn_payback_withdrawal
			//
			this._btn_payback_withdrawal.Location = new Point(140, 3722);
			this._btn_payback_withdrawal.Name = "btn_payback_withdrawal";
			this._btn_payback_withdrawal.Size = new Size(90, 28);
			this._btn_payback_withdrawal.TabIndex = 248;
			this._btn_payback_withdrawal.Text = "返金・引出";
			this._btn_payback_withdrawal.UseVisualStyleBackColor = true;
			this._btn_payback_withdrawal.Click += new System.EventHandler(this.btn_payback_withdrawal_Click);
			this.Controls.Add(this._btn_payback_withdrawal);
			//
			// rbtn_withdrawal
			//
			this._rbtn_withdrawal.Location = new Point(238, 3722);
			this._rbtn_withdrawal.Name = "rbtn_withdrawal";
			this._rbtn_withdrawal.Size = new Size(150, 22);
			this._rbtn_withdrawal.TabIndex = 249;
			this._rbtn_withdrawal.Text = "引出";
			this._rbtn_withdrawal.AutoSize = false;
			this.Controls.Add(this._rbtn_withdrawal);
			//
			// Label33
			//
			this._Label33.Location = new Point(396, 3722);
			this._Label33.Name = "Label33";
			this._Label33.Size = new Size(120, 20);
			this._Label33.TabIndex = 250;
			this._Label33.Text = "";
			this._Label33.AutoSize = false;
			this.Controls.Add(this._Label33);
			//
			// Label41
			//
			this._Label41.Location = new Point(524, 3722);
			this._Label41.Name = "Label41";
			this._Label41.Size = new Size(120, 20);
			this._Label41.TabIndex = 251;
			this._Label41.Text = "";
			this._Label41.AutoSize = false;
			this.Controls.Add(this._Label41);
			//
			// Label39
			//
			this._Label39.Location = new Point(12, 3758);
			this._Label39.Name = "Label39";
			this._Label39.Size = new Size(120, 20);
			this._Label39.TabIndex = 252;
			this._Label39.Text = "";
			this._Label39.AutoSize = false;
			this.Controls.Add(this._Label39);
			//
			// lbl_deposit_cap
			//
			this._lbl_deposit_cap.Location = new Point(140, 3758);
			this._lbl_deposit_cap.Name = "lbl_deposit_cap";
			this._lbl_deposit_cap.Size = new Size(120, 20);
			this._lbl_deposit_cap.TabIndex = 253;
			this._lbl_deposit_cap.Text = "預り金";
			this._lbl_deposit_cap.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_cap);
			//
			// lbl_deposit_result
			//
			this._lbl_deposit_result.Location = new Point(268, 3758);
			this._lbl_deposit_result.Name = "lbl_deposit_result";
			this._lbl_deposit_result.Size = new Size(120, 20);
			this._lbl_deposit_result.TabIndex = 254;
			this._lbl_deposit_result.Text = "";
			this._lbl_deposit_result.AutoSize = false;
			this.Controls.Add(this._lbl_deposit_result);
			//
			// lbl_unpaid_result
			//
			this._lbl_unpaid_result.Location = new Point(396, 3758);
			this._lbl_unpaid_result.Name = "lbl_unpaid_result";
			this._lbl_unpaid_result.Size = new Size(120, 20);
			this._lbl_unpaid_result.TabIndex = 255;
			this._lbl_unpaid_result.Text = "";
			this._lbl_unpaid_result.AutoSize = false;
			this.Controls.Add(this._lbl_unpaid_result);
			//
			// lbl_payback_withdrawal_result_cash
			//
			this._lbl_payback_withdrawal_result_cash.Location = new Point(524, 3758);
			this._lbl_payback_withdrawal_result_cash.Name = "lbl_payback_withdrawal_result_cash";
			this._lbl_payback_withdrawal_result_cash.Size = new Size(120, 20);
			this._lbl_payback_withdrawal_result_cash.TabIndex = 256;
			this._lbl_payback_withdrawal_result_cash.Text = "";
			this._lbl_payback_withdrawal_result_cash.AutoSize = false;
			this.Controls.Add(this._lbl_payback_withdrawal_result_cash);
			//
			// lbl_payback_withdrawal_result
			//
			this._lbl_payback_withdrawal_result.Location = new Point(12, 3786);
			this._lbl_payback_withdrawal_result.Name = "lbl_payback_withdrawal_result";
			this._lbl_payback_withdrawal_result.Size = new Size(120, 20);
			this._lbl_payback_withdrawal_result.TabIndex = 257;
			this._lbl_payback_withdrawal_result.Text = "";
			this._lbl_payback_withdrawal_result.AutoSize = false;
			this.Controls.Add(this._lbl_payback_withdrawal_result);
			//
			// lbl_cap_payback_withdrawal_result
			//
			this._lbl_cap_payback_withdrawal_result.Location = new Point(140, 3786);
			this._lbl_cap_payback_withdrawal_result.Name = "lbl_cap_payback_withdrawal_result";
			this._lbl_cap_payback_withdrawal_result.Size = new Size(120, 20);
			this._lbl_cap_payback_withdrawal_result.TabIndex = 258;
			this._lbl_cap_payback_withdrawal_result.Text = "返金・引出額";
			this._lbl_cap_payback_withdrawal_result.AutoSize = false;
			this.Controls.Add(this._lbl_cap_payback_withdrawal_result);
			//
			// GroupBox1
			//
			this._GroupBox1.Location = new Point(268, 3786);
			this._GroupBox1.Name = "GroupBox1";
			this._GroupBox1.Size = new Size(200, 70);
			this._GroupBox1.TabIndex = 259;
			this._GroupBox1.Text = "";
			this.Controls.Add(this._GroupBox1);
			//
			// btn_payback_withdrawal_date
			//
			this._btn_payback_withdrawal_date.Location = new Point(476, 3786);
			this._btn_payback_withdrawal_date.Name = "btn_payback_withdrawal_date";
			this._btn_payback_withdrawal_date.Size = new Size(90, 28);
			this._btn_payback_withdrawal_date.TabIndex = 260;
			this._btn_payback_withdrawal_date.Text = "カレンダー";
			this._btn_payback_withdrawal_date.UseVisualStyleBackColor = true;
			this._btn_payback_withdrawal_date.Click += new System.EventHandler(this.btn_payback_withdrawal_date_Click);
			this.Controls.Add(this._btn_payback_withdrawal_date);
			//
			// lbl_payback_withdrawal_date
			//
			this._lbl_payback_withdrawal_date.Location = new Point(12, 3864);
			this._lbl_payback_withdrawal_date.Name = "lbl_payback_withdrawal_date";
			this._lbl_payback_withdrawal_date.Size = new Size(120, 20);
			this._lbl_payback_withdrawal_date.TabIndex = 261;
			this._lbl_payback_withdrawal_date.Text = "日付";
			this._lbl_payback_withdrawal_date.AutoSize = false;
			this.Controls.Add(this._lbl_payback_withdrawal_date);
			//
			// Label42
			//
			this._Label42.Location = new Point(140, 3864);
			this._Label42.Name = "Label42";
			this._Label42.Size = new Size(120, 20);
			this._Label42.TabIndex = 262;
			this._Label42.Text = "";
			this._Label42.AutoSize = false;
			this.Controls.Add(this._Label42);
			//
			// pnl_unpaid
			//
			this._pnl_unpaid.Location = new Point(268, 3864);
			this._pnl_unpaid.Name = "pnl_unpaid";
			this._pnl_unpaid.Size = new Size(200, 60);
			this._pnl_unpaid.TabIndex = 263;
			this.Controls.Add(this._pnl_unpaid);
			//
			// Label24
			//
			this._Label24.Location = new Point(476, 3864);
			this._Label24.Name = "Label24";
			this._Label24.Size = new Size(120, 20);
			this._Label24.TabIndex = 264;
			this._Label24.Text = "";
			this._Label24.AutoSize = false;
			this.Controls.Add(this._Label24);
			//
			// lbl_unpaid_withdrawal
			//
			this._lbl_unpaid_withdrawal.Location = new Point(12, 3932);
			this._lbl_unpaid_withdrawal.Name = "lbl_unpaid_withdrawal";
			this._lbl_unpaid_withdrawal.Size = new Size(120, 20);
			this._lbl_unpaid_withdrawal.TabIndex = 265;
			this._lbl_unpaid_withdrawal.Text = "";
			this._lbl_unpaid_withdrawal.AutoSize = false;
			this.Controls.Add(this._lbl_unpaid_withdrawal);
			//
			// tbx_DEBUG_update
			//
			this._tbx_DEBUG_update.Location = new Point(140, 3932);
			this._tbx_DEBUG_update.Name = "tbx_DEBUG_update";
			this._tbx_DEBUG_update.Size = new Size(120, 22);
			this._tbx_DEBUG_update.TabIndex = 266;
			this.Controls.Add(this._tbx_DEBUG_update);
			//
			// Label25
			//
			this._Label25.Location = new Point(268, 3932);
			this._Label25.Name = "Label25";
			this._Label25.Size = new Size(120, 20);
			this._Label25.TabIndex = 267;
			this._Label25.Text = "";
			this._Label25.AutoSize = false;
			this.Controls.Add(this._Label25);
			//
			// gbx_cashier
			//
			this._gbx_cashier.Location = new Point(396, 3932);
			this._gbx_cashier.Name = "gbx_cashier";
			this._gbx_cashier.Size = new Size(200, 70);
			this._gbx_cashier.TabIndex = 268;
			this._gbx_cashier.Text = "レジ担当";
			this.Controls.Add(this._gbx_cashier);
			//
			// cbbx_cashier
			//
			this._cbbx_cashier.Location = new Point(12, 4010);
			this._cbbx_cashier.Name = "cbbx_cashier";
			this._cbbx_cashier.Size = new Size(140, 22);
			this._cbbx_cashier.TabIndex = 269;
			this.Controls.Add(this._cbbx_cashier);
			//
			// pnl_payback_withdrawal
			//
			this._pnl_payback_withdrawal.Location = new Point(160, 4010);
			this._pnl_payback_withdrawal.Name = "pnl_payback_withdrawal";
			this._pnl_payback_withdrawal.Size = new Size(200, 60);
			this._pnl_payback_withdrawal.TabIndex = 270;
			this.Controls.Add(this._pnl_payback_withdrawal);
			//
			// btn_print_receipt_withdrawal
			//
			this._btn_print_receipt_withdrawal.Location = new Point(368, 4010);
			this._btn_print_receipt_withdrawal.Name = "btn_print_receipt_withdrawal";
			this._btn_print_receipt_withdrawal.Size = new Size(90, 28);
			this._btn_print_receipt_withdrawal.TabIndex = 271;
			this._btn_print_receipt_withdrawal.Text = "領収書印刷";
			this._btn_print_receipt_withdrawal.UseVisualStyleBackColor = true;
			this._btn_print_receipt_withdrawal.Click += new System.EventHandler(this.btn_print_receipt_withdrawal_Click);
			this.Controls.Add(this._btn_print_receipt_withdrawal);
			//
			// cbbx_sheettype_receipt_withdrawal
			//
			this._cbbx_sheettype_receipt_withdrawal.Location = new Point(466, 4010);
			this._cbbx_sheettype_receipt_withdrawal.Name = "cbbx_sheettype_receipt_withdrawal";
			this._cbbx_sheettype_receipt_withdrawal.Size = new Size(140, 22);
			this._cbbx_sheettype_receipt_withdrawal.TabIndex = 272;
			this.Controls.Add(this._cbbx_sheettype_receipt_withdrawal);
			//
			// Label43
			//
			this._Label43.Location = new Point(12, 4078);
			this._Label43.Name = "Label43";
			this._Label43.Size = new Size(120, 20);
			this._Label43.TabIndex = 273;
			this._Label43.Text = "";
			this._Label43.AutoSize = false;
			this.Controls.Add(this._Label43);
			//
			// gbx_bill
			//
			this._gbx_bill.Location = new Point(140, 4078);
			this._gbx_bill.Name = "gbx_bill";
			this._gbx_bill.Size = new Size(200, 70);
			this._gbx_bill.TabIndex = 274;
			this._gbx_bill.Text = "請求書";
			this.Controls.Add(this._gbx_bill);
			//
			// rbtn_bill_limit_empty
			//
			this._rbtn_bill_limit_empty.Location = new Point(348, 4078);
			this._rbtn_bill_limit_empty.Name = "rbtn_bill_limit_empty";
			this._rbtn_bill_limit_empty.Size = new Size(150, 22);
			this._rbtn_bill_limit_empty.TabIndex = 275;
			this._rbtn_bill_limit_empty.Text = "指定なし";
			this._rbtn_bill_limit_empty.AutoSize = false;
			this.Controls.Add(this._rbtn_bill_limit_empty);
			//
			// GroupBox5
			//
			this._GroupBox5.Location = new Point(12, 4156);
			this._GroupBox5.Name = "GroupBox5";
			this._GroupBox5.Size = new Size(200, 70);
			this._GroupBox5.TabIndex = 276;
			this._GroupBox5.Text = "";
			this.Controls.Add(this._GroupBox5);
			//
			// lbl_bank_account_name
			//
			this._lbl_bank_account_name.Location = new Point(220, 4156);
			this._lbl_bank_account_name.Name = "lbl_bank_account_name";
			this._lbl_bank_account_name.Size = new Size(120, 20);
			this._lbl_bank_account_name.TabIndex = 277;
			this._lbl_bank_account_name.Text = "";
			this._lbl_bank_account_name.AutoSize = false;
			this.Controls.Add(this._lbl_bank_account_name);
			//
			// Label51
			//
			this._Label51.Location = new Point(348, 4156);
			this._Label51.Name = "Label51";
			this._Label51.Size = new Size(120, 20);
			this._Label51.TabIndex = 278;
			this._Label51.Text = "";
			this._Label51.AutoSize = false;
			this.Controls.Add(this._Label51);
			//
			// lbl_bank_account_no
			//
			this._lbl_bank_account_no.Location = new Point(476, 4156);
			this._lbl_bank_account_no.Name = "lbl_bank_account_no";
			this._lbl_bank_account_no.Size = new Size(120, 20);
			this._lbl_bank_account_no.TabIndex = 279;
			this._lbl_bank_account_no.Text = "";
			this._lbl_bank_account_no.AutoSize = false;
			this.Controls.Add(this._lbl_bank_account_no);
			//
			// Label50
			//
			this._Label50.Location = new Point(12, 4234);
			this._Label50.Name = "Label50";
			this._Label50.Size = new Size(120, 20);
			this._Label50.TabIndex = 280;
			this._Label50.Text = "";
			this._Label50.AutoSize = false;
			this.Controls.Add(this._Label50);
			//
			// lbl_bank_name
			//
			this._lbl_bank_name.Location = new Point(140, 4234);
			this._lbl_bank_name.Name = "lbl_bank_name";
			this._lbl_bank_name.Size = new Size(120, 20);
			this._lbl_bank_name.TabIndex = 281;
			this._lbl_bank_name.Text = "";
			this._lbl_bank_name.AutoSize = false;
			this.Controls.Add(this._lbl_bank_name);
			//
			// Label49
			//
			this._Label49.Location = new Point(268, 4234);
			this._Label49.Name = "Label49";
			this._Label49.Size = new Size(120, 20);
			this._Label49.TabIndex = 282;
			this._Label49.Text = "";
			this._Label49.AutoSize = false;
			this.Controls.Add(this._Label49);
			//
			// Label52
			//
			this._Label52.Location = new Point(396, 4234);
			this._Label52.Name = "Label52";
			this._Label52.Size = new Size(120, 20);
			this._Label52.TabIndex = 283;
			this._Label52.Text = "";
			this._Label52.AutoSize = false;
			this.Controls.Add(this._Label52);
			//
			// rbtn_bill_limit_nextmonth
			//
			this._rbtn_bill_limit_nextmonth.Location = new Point(12, 4262);
			this._rbtn_bill_limit_nextmonth.Name = "rbtn_bill_limit_nextmonth";
			this._rbtn_bill_limit_nextmonth.Size = new Size(150, 22);
			this._rbtn_bill_limit_nextmonth.TabIndex = 284;
			this._rbtn_bill_limit_nextmonth.Text = "翌月末";
			this._rbtn_bill_limit_nextmonth.AutoSize = false;
			this.Controls.Add(this._rbtn_bill_limit_nextmonth);
			//
			// btn_print_bill
			//
			this._btn_print_bill.Location = new Point(170, 4262);
			this._btn_print_bill.Name = "btn_print_bill";
			this._btn_print_bill.Size = new Size(90, 28);
			this._btn_print_bill.TabIndex = 285;
			this._btn_print_bill.Text = "請求書印刷";
			this._btn_print_bill.UseVisualStyleBackColor = true;
			this._btn_print_bill.Click += new System.EventHandler(this.btn_print_bill_Click);
			this.Controls.Add(this._btn_print_bill);
			//
			// rbtn_bill_limit_month
			//
			this._rbtn_bill_limit_month.Location = new Point(268, 4262);
			this._rbtn_bill_limit_month.Name = "rbtn_bill_limit_month";
			this._rbtn_bill_limit_month.Size = new Size(150, 22);
			this._rbtn_bill_limit_month.TabIndex = 286;
			this._rbtn_bill_limit_month.Text = "当月末";
			this._rbtn_bill_limit_month.AutoSize = false;
			this.Controls.Add(this._rbtn_bill_limit_month);
			//
			// btn_bill_limitdate
			//
			this._btn_bill_limitdate.Location = new Point(426, 4262);
			this._btn_bill_limitdate.Name = "btn_bill_limitdate";
			this._btn_bill_limitdate.Size = new Size(90, 28);
			this._btn_bill_limitdate.TabIndex = 287;
			this._btn_bill_limitdate.Text = "カレンダー";
			this._btn_bill_limitdate.UseVisualStyleBackColor = true;
			this._btn_bill_limitdate.Click += new System.EventHandler(this.btn_bill_limitdate_Click);
			this.Controls.Add(this._btn_bill_limitdate);
			//
			// btn_bill_date
			//
			this._btn_bill_date.Location = new Point(524, 4262);
			this._btn_bill_date.Name = "btn_bill_date";
			this._btn_bill_date.Size = new Size(90, 28);
			this._btn_bill_date.TabIndex = 288;
			this._btn_bill_date.Text = "カレンダー";
			this._btn_bill_date.UseVisualStyleBackColor = true;
			this._btn_bill_date.Click += new System.EventHandler(this.btn_bill_date_Click);
			this.Controls.Add(this._btn_bill_date);
			//
			// tbx_bill_comment
			//
			this._tbx_bill_comment.Location = new Point(12, 4298);
			this._tbx_bill_comment.Name = "tbx_bill_comment";
			this._tbx_bill_comment.Size = new Size(120, 22);
			this._tbx_bill_comment.TabIndex = 289;
			this.Controls.Add(this._tbx_bill_comment);
			//
			// tbx_bill_limitdate
			//
			this._tbx_bill_limitdate.Location = new Point(140, 4298);
			this._tbx_bill_limitdate.Name = "tbx_bill_limitdate";
			this._tbx_bill_limitdate.Size = new Size(120, 22);
			this._tbx_bill_limitdate.TabIndex = 290;
			this._tbx_bill_limitdate.Enter += new System.EventHandler(this.tbx_bill_limitdate_Enter);
			this._tbx_bill_limitdate.Validated += new System.EventHandler(this.tbx_bill_limitdate_Validated);
			this.Controls.Add(this._tbx_bill_limitdate);
			//
			// tbx_bill_amount
			//
			this._tbx_bill_amount.Location = new Point(268, 4298);
			this._tbx_bill_amount.Name = "tbx_bill_amount";
			this._tbx_bill_amount.Size = new Size(120, 22);
			this._tbx_bill_amount.TabIndex = 291;
			this.Controls.Add(this._tbx_bill_amount);
			//
			// tbx_bill_name
			//
			this._tbx_bill_name.Location = new Point(396, 4298);
			this._tbx_bill_name.Name = "tbx_bill_name";
			this._tbx_bill_name.Size = new Size(120, 22);
			this._tbx_bill_name.TabIndex = 292;
			this.Controls.Add(this._tbx_bill_name);
			//
			// tbx_bill_date
			//
			this._tbx_bill_date.Location = new Point(524, 4298);
			this._tbx_bill_date.Name = "tbx_bill_date";
			this._tbx_bill_date.Size = new Size(120, 22);
			this._tbx_bill_date.TabIndex = 293;
			this._tbx_bill_date.Enter += new System.EventHandler(this.tbx_bill_date_Enter);
			this._tbx_bill_date.Validated += new System.EventHandler(this.tbx_bill_date_Validated);
			this.Controls.Add(this._tbx_bill_date);
			//
			// Label47
			//
			this._Label47.Location = new Point(12, 4328);
			this._Label47.Name = "Label47";
			this._Label47.Size = new Size(120, 20);
			this._Label47.TabIndex = 294;
			this._Label47.Text = "";
			this._Label47.AutoSize = false;
			this.Controls.Add(this._Label47);
			//
			// Label46
			//
			this._Label46.Location = new Point(140, 4328);
			this._Label46.Name = "Label46";
			this._Label46.Size = new Size(120, 20);
			this._Label46.TabIndex = 295;
			this._Label46.Text = "";
			this._Label46.AutoSize = false;
			this.Controls.Add(this._Label46);
			//
			// Label45
			//
			this._Label45.Location = new Point(268, 4328);
			this._Label45.Name = "Label45";
			this._Label45.Size = new Size(120, 20);
			this._Label45.TabIndex = 296;
			this._Label45.Text = "";
			this._Label45.AutoSize = false;
			this.Controls.Add(this._Label45);
			//
			// Label44
			//
			this._Label44.Location = new Point(396, 4328);
			this._Label44.Name = "Label44";
			this._Label44.Size = new Size(120, 20);
			this._Label44.TabIndex = 297;
			this._Label44.Text = "";
			this._Label44.AutoSize = false;
			this.Controls.Add(this._Label44);
			//
			// Label26
			//
			this._Label26.Location = new Point(524, 4328);
			this._Label26.Name = "Label26";
			this._Label26.Size = new Size(120, 20);
			this._Label26.TabIndex = 298;
			this._Label26.Text = "";
			this._Label26.AutoSize = false;
			this.Controls.Add(this._Label26);
			//
			// GroupBox6
			//
			this._GroupBox6.Location = new Point(12, 4356);
			this._GroupBox6.Name = "GroupBox6";
			this._GroupBox6.Size = new Size(200, 70);
			this._GroupBox6.TabIndex = 299;
			this._GroupBox6.Text = "";
			this.Controls.Add(this._GroupBox6);
			//
			// rbtn_receipt_disp_taxfree
			//
			this._rbtn_receipt_disp_taxfree.Location = new Point(220, 4356);
			this._rbtn_receipt_disp_taxfree.Name = "rbtn_receipt_disp_taxfree";
			this._rbtn_receipt_disp_taxfree.Size = new Size(150, 22);
			this._rbtn_receipt_disp_taxfree.TabIndex = 300;
			this._rbtn_receipt_disp_taxfree.Text = "税抜";
			this._rbtn_receipt_disp_taxfree.AutoSize = false;
			this.Controls.Add(this._rbtn_receipt_disp_taxfree);
			//
			// rbtn_receipt_disp_include_tax
			//
			this._rbtn_receipt_disp_include_tax.Location = new Point(378, 4356);
			this._rbtn_receipt_disp_include_tax.Name = "rbtn_receipt_disp_include_tax";
			this._rbtn_receipt_disp_include_tax.Size = new Size(150, 22);
			this._rbtn_receipt_disp_include_tax.TabIndex = 301;
			this._rbtn_receipt_disp_include_tax.Text = "税込";
			this._rbtn_receipt_disp_include_tax.AutoSize = false;
			this.Controls.Add(this._rbtn_receipt_disp_include_tax);
			//
			// rbtn_receipt_disp_with_tax
			//
			this._rbtn_receipt_disp_with_tax.Location = new Point(12, 4434);
			this._rbtn_receipt_disp_with_tax.Name = "rbtn_receipt_disp_with_tax";
			this._rbtn_receipt_disp_with_tax.Size = new Size(150, 22);
			this._rbtn_receipt_disp_with_tax.TabIndex = 302;
			this._rbtn_receipt_disp_with_tax.Text = "税額表示";
			this._rbtn_receipt_disp_with_tax.AutoSize = false;
			this.Controls.Add(this._rbtn_receipt_disp_with_tax);
			//
			// btn_print_receipt
			//
			this._btn_print_receipt.Location = new Point(170, 4434);
			this._btn_print_receipt.Name = "btn_print_receipt";
			this._btn_print_receipt.Size = new Size(90, 28);
			this._btn_print_receipt.TabIndex = 303;
			this._btn_print_receipt.Text = "領収書印刷";
			this._btn_print_receipt.UseVisualStyleBackColor = true;
			this._btn_print_receipt.Click += new System.EventHandler(this.btn_print_receipt_Click);
			this.Controls.Add(this._btn_print_receipt);
			//
			// btn_receipt_date
			//
			this._btn_receipt_date.Location = new Point(268, 4434);
			this._btn_receipt_date.Name = "btn_receipt_date";
			this._btn_receipt_date.Size = new Size(90, 28);
			this._btn_receipt_date.TabIndex = 304;
			this._btn_receipt_date.Text = "カレンダー";
			this._btn_receipt_date.UseVisualStyleBackColor = true;
			this._btn_receipt_date.Click += new System.EventHandler(this.btn_receipt_date_Click);
			this.Controls.Add(this._btn_receipt_date);
			//
			// tbx_receipt_total
			//
			this._tbx_receipt_total.Location = new Point(366, 4434);
			this._tbx_receipt_total.Name = "tbx_receipt_total";
			this._tbx_receipt_total.Size = new Size(120, 22);
			this._tbx_receipt_total.TabIndex = 305;
			this.Controls.Add(this._tbx_receipt_total);
			//
			// tbx_receipt_addressee
			//
			this._tbx_receipt_addressee.Location = new Point(494, 4434);
			this._tbx_receipt_addressee.Name = "tbx_receipt_addressee";
			this._tbx_receipt_addressee.Size = new Size(120, 22);
			this._tbx_receipt_addressee.TabIndex = 306;
			this.Controls.Add(this._tbx_receipt_addressee);
			//
			// tbx_receipt_date
			//
			this._tbx_receipt_date.Location = new Point(12, 4470);
			this._tbx_receipt_date.Name = "tbx_receipt_date";
			this._tbx_receipt_date.Size = new Size(120, 22);
			this._tbx_receipt_date.TabIndex = 307;
			this._tbx_receipt_date.Enter += new System.EventHandler(this.tbx_bill_date_Enter);
			this._tbx_receipt_date.Validated += new System.EventHandler(this.tbx_bill_date_Validated);
			this.Controls.Add(this._tbx_receipt_date);
			//
			// Label61
			//
			this._Label61.Location = new Point(140, 4470);
			this._Label61.Name = "Label61";
			this._Label61.Size = new Size(120, 20);
			this._Label61.TabIndex = 308;
			this._Label61.Text = "";
			this._Label61.AutoSize = false;
			this.Controls.Add(this._Label61);
			//
			// Label62
			//
			this._Label62.Location = new Point(268, 4470);
			this._Label62.Name = "Label62";
			this._Label62.Size = new Size(120, 20);
			this._Label62.TabIndex = 309;
			this._Label62.Text = "";
			this._Label62.AutoSize = false;
			this.Controls.Add(this._Label62);
			//
			// Label63
			//
			this._Label63.Location = new Point(396, 4470);
			this._Label63.Name = "Label63";
			this._Label63.Size = new Size(120, 20);
			this._Label63.TabIndex = 310;
			this._Label63.Text = "";
			this._Label63.AutoSize = false;
			this.Controls.Add(this._Label63);
			//
			// tbx_receipt_wotax
			//
			this._tbx_receipt_wotax.Location = new Point(524, 4470);
			this._tbx_receipt_wotax.Name = "tbx_receipt_wotax";
			this._tbx_receipt_wotax.Size = new Size(120, 22);
			this._tbx_receipt_wotax.TabIndex = 311;
			this.Controls.Add(this._tbx_receipt_wotax);
			//
			// lbl_receipt_tax
			//
			this._lbl_receipt_tax.Location = new Point(12, 4500);
			this._lbl_receipt_tax.Name = "lbl_receipt_tax";
			this._lbl_receipt_tax.Size = new Size(120, 20);
			this._lbl_receipt_tax.TabIndex = 312;
			this._lbl_receipt_tax.Text = "";
			this._lbl_receipt_tax.AutoSize = false;
			this.Controls.Add(this._lbl_receipt_tax);
			//
			// cap_receipt_tax
			//
			this._cap_receipt_tax.Location = new Point(140, 4500);
			this._cap_receipt_tax.Name = "cap_receipt_tax";
			this._cap_receipt_tax.Size = new Size(120, 20);
			this._cap_receipt_tax.TabIndex = 313;
			this._cap_receipt_tax.Text = "消費税";
			this._cap_receipt_tax.AutoSize = false;
			this.Controls.Add(this._cap_receipt_tax);
			//
			// cap_receipt_subtotal
			//
			this._cap_receipt_subtotal.Location = new Point(268, 4500);
			this._cap_receipt_subtotal.Name = "cap_receipt_subtotal";
			this._cap_receipt_subtotal.Size = new Size(120, 20);
			this._cap_receipt_subtotal.TabIndex = 314;
			this._cap_receipt_subtotal.Text = "小計";
			this._cap_receipt_subtotal.AutoSize = false;
			this.Controls.Add(this._cap_receipt_subtotal);
			//
			// Label53
			//
			this._Label53.Location = new Point(396, 4500);
			this._Label53.Name = "Label53";
			this._Label53.Size = new Size(120, 20);
			this._Label53.TabIndex = 315;
			this._Label53.Text = "";
			this._Label53.AutoSize = false;
			this.Controls.Add(this._Label53);
			//
			// lbl_receipt_subtotal
			//
			this._lbl_receipt_subtotal.Location = new Point(524, 4500);
			this._lbl_receipt_subtotal.Name = "lbl_receipt_subtotal";
			this._lbl_receipt_subtotal.Size = new Size(120, 20);
			this._lbl_receipt_subtotal.TabIndex = 316;
			this._lbl_receipt_subtotal.Text = "";
			this._lbl_receipt_subtotal.AutoSize = false;
			this.Controls.Add(this._lbl_receipt_subtotal);
			//
			// GroupBox7
			//
			this._GroupBox7.Location = new Point(12, 4528);
			this._GroupBox7.Name = "GroupBox7";
			this._GroupBox7.Size = new Size(200, 70);
			this._GroupBox7.TabIndex = 317;
			this._GroupBox7.Text = "";
			this.Controls.Add(this._GroupBox7);
			//
			// cbx_loss_unpaid
			//
			this._cbx_loss_unpaid.Location = new Point(220, 4528);
			this._cbx_loss_unpaid.Name = "cbx_loss_unpaid";
			this._cbx_loss_unpaid.Size = new Size(150, 22);
			this._cbx_loss_unpaid.TabIndex = 318;
			this._cbx_loss_unpaid.Text = "未収金を損金にする";
			this._cbx_loss_unpaid.AutoSize = false;
			this._cbx_loss_unpaid.CheckedChanged += new System.EventHandler(this.cbx_loss_unpaid_CheckedChanged);
			this.Controls.Add(this._cbx_loss_unpaid);
			//
			// Label48
			//
			this._Label48.Location = new Point(378, 4528);
			this._Label48.Name = "Label48";
			this._Label48.Size = new Size(120, 20);
			this._Label48.TabIndex = 319;
			this._Label48.Text = "";
			this._Label48.AutoSize = false;
			this.Controls.Add(this._Label48);
			//
			// cbbx_cashier_deposit_withdrawal
			//
			this._cbbx_cashier_deposit_withdrawal.Location = new Point(506, 4528);
			this._cbbx_cashier_deposit_withdrawal.Name = "cbbx_cashier_deposit_withdrawal";
			this._cbbx_cashier_deposit_withdrawal.Size = new Size(140, 22);
			this._cbbx_cashier_deposit_withdrawal.TabIndex = 320;
			this.Controls.Add(this._cbbx_cashier_deposit_withdrawal);
			//
			// Label54
			//
			this._Label54.Location = new Point(12, 4606);
			this._Label54.Name = "Label54";
			this._Label54.Size = new Size(120, 20);
			this._Label54.TabIndex = 321;
			this._Label54.Text = "";
			this._Label54.AutoSize = false;
			this.Controls.Add(this._Label54);
			//
			// cbx_userflag2
			//
			this._cbx_userflag2.Location = new Point(140, 4606);
			this._cbx_userflag2.Name = "cbx_userflag2";
			this._cbx_userflag2.Size = new Size(150, 22);
			this._cbx_userflag2.TabIndex = 322;
			this._cbx_userflag2.Text = "ユーザーフラグ2";
			this._cbx_userflag2.AutoSize = false;
			this._cbx_userflag2.CheckedChanged += new System.EventHandler(this.cbx_userflag2_CheckedChanged);
			this.Controls.Add(this._cbx_userflag2);
			//
			// cbx_userflag1
			//
			this._cbx_userflag1.Location = new Point(298, 4606);
			this._cbx_userflag1.Name = "cbx_userflag1";
			this._cbx_userflag1.Size = new Size(150, 22);
			this._cbx_userflag1.TabIndex = 323;
			this._cbx_userflag1.Text = "ユーザーフラグ1";
			this._cbx_userflag1.AutoSize = false;
			this._cbx_userflag1.CheckedChanged += new System.EventHandler(this.cbx_userflag1_CheckedChanged);
			this.Controls.Add(this._cbx_userflag1);
			//
			// cbx_DEBUG_webapproval
			//
			this._cbx_DEBUG_webapproval.Location = new Point(456, 4606);
			this._cbx_DEBUG_webapproval.Name = "cbx_DEBUG_webapproval";
			this._cbx_DEBUG_webapproval.Size = new Size(150, 22);
			this._cbx_DEBUG_webapproval.TabIndex = 324;
			this._cbx_DEBUG_webapproval.Text = "";
			this._cbx_DEBUG_webapproval.AutoSize = false;
			this.Controls.Add(this._cbx_DEBUG_webapproval);
			//
			// lbl_ipet_is_approvaled
			//
			this._lbl_ipet_is_approvaled.Location = new Point(12, 4636);
			this._lbl_ipet_is_approvaled.Name = "lbl_ipet_is_approvaled";
			this._lbl_ipet_is_approvaled.Size = new Size(120, 20);
			this._lbl_ipet_is_approvaled.TabIndex = 325;
			this._lbl_ipet_is_approvaled.Text = "";
			this._lbl_ipet_is_approvaled.AutoSize = false;
			this.Controls.Add(this._lbl_ipet_is_approvaled);
			//
			// updown_DEBUG_Timeout
			//
			this._updown_DEBUG_Timeout.Location = new Point(140, 4636);
			this._updown_DEBUG_Timeout.Name = "updown_DEBUG_Timeout";
			this._updown_DEBUG_Timeout.Size = new Size(80, 22);
			this._updown_DEBUG_Timeout.TabIndex = 326;
			this.Controls.Add(this._updown_DEBUG_Timeout);
			//
			// Label55
			//
			this._Label55.Location = new Point(228, 4636);
			this._Label55.Name = "Label55";
			this._Label55.Size = new Size(120, 20);
			this._Label55.TabIndex = 327;
			this._Label55.Text = "";
			this._Label55.AutoSize = false;
			this.Controls.Add(this._Label55);
			//
			// Panel2
			//
			this._Panel2.Location = new Point(356, 4636);
			this._Panel2.Name = "Panel2";
			this._Panel2.Size = new Size(200, 60);
			this._Panel2.TabIndex = 328;
			this.Controls.Add(this._Panel2);
			//
			// btn_ltab_speclist
			//
			this._btn_ltab_speclist.Location = new Point(564, 4636);
			this._btn_ltab_speclist.Name = "btn_ltab_speclist";
			this._btn_ltab_speclist.Size = new Size(90, 28);
			this._btn_ltab_speclist.TabIndex = 329;
			this._btn_ltab_speclist.Text = "明細一覧";
			this._btn_ltab_speclist.UseVisualStyleBackColor = true;
			this._btn_ltab_speclist.Click += new System.EventHandler(this.ReturnToSpecList);
			this.Controls.Add(this._btn_ltab_speclist);
			//
			// btn_ltab_account
			//
			this._btn_ltab_account.Location = new Point(12, 4704);
			this._btn_ltab_account.Name = "btn_ltab_account";
			this._btn_ltab_account.Size = new Size(90, 28);
			this._btn_ltab_account.TabIndex = 330;
			this._btn_ltab_account.Text = "会計";
			this._btn_ltab_account.UseVisualStyleBackColor = true;
			this._btn_ltab_account.Click += new System.EventHandler(this.IgnoreEvent);
			this.Controls.Add(this._btn_ltab_account);
			//
			// btn_back
			//
			this._btn_back.Location = new Point(110, 4704);
			this._btn_back.Name = "btn_back";
			this._btn_back.Size = new Size(90, 28);
			this._btn_back.TabIndex = 331;
			this._btn_back.Text = "戻る";
			this._btn_back.UseVisualStyleBackColor = true;
			this._btn_back.Click += new System.EventHandler(this.ReturnToSpecList);
			this.Controls.Add(this._btn_back);
			//
			// Label56
			//
			this._Label56.Location = new Point(208, 4704);
			this._Label56.Name = "Label56";
			this._Label56.Size = new Size(120, 20);
			this._Label56.TabIndex = 332;
			this._Label56.Text = "";
			this._Label56.AutoSize = false;
			this.Controls.Add(this._Label56);
			//
			// lbl_title
			//
			this._lbl_title.Location = new Point(336, 4704);
			this._lbl_title.Name = "lbl_title";
			this._lbl_title.Size = new Size(120, 20);
			this._lbl_title.TabIndex = 333;
			this._lbl_title.Text = "会計";
			this._lbl_title.AutoSize = false;
			this.Controls.Add(this._lbl_title);
			//
			// btn_unregist
			//
			this._btn_unregist.Location = new Point(464, 4704);
			this._btn_unregist.Name = "btn_unregist";
			this._btn_unregist.Size = new Size(90, 28);
			this._btn_unregist.TabIndex = 334;
			this._btn_unregist.Text = "未登録";
			this._btn_unregist.UseVisualStyleBackColor = true;
			this._btn_unregist.Click += new System.EventHandler(this.btn_unregist_Click);
			this.Controls.Add(this._btn_unregist);
			//
			// Panel5
			//
			this._Panel5.Location = new Point(12, 4740);
			this._Panel5.Name = "Panel5";
			this._Panel5.Size = new Size(200, 60);
			this._Panel5.TabIndex = 335;
			this.Controls.Add(this._Panel5);
			//
			// Panel3
			//
			this._Panel3.Location = new Point(220, 4740);
			this._Panel3.Name = "Panel3";
			this._Panel3.Size = new Size(200, 60);
			this._Panel3.TabIndex = 336;
			this.Controls.Add(this._Panel3);
			//
			// FlowLayoutPanel1
			//
			this._FlowLayoutPanel1.Location = new Point(428, 4740);
			this._FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this._FlowLayoutPanel1.Size = new Size(200, 60);
			this._FlowLayoutPanel1.TabIndex = 337;
			this.Controls.Add(this._FlowLayoutPanel1);
			//
			// pnl_taboo
			//
			this._pnl_taboo.Location = new Point(12, 4808);
			this._pnl_taboo.Name = "pnl_taboo";
			this._pnl_taboo.Size = new Size(200, 60);
			this._pnl_taboo.TabIndex = 338;
			this.Controls.Add(this._pnl_taboo);
			//
			// PanelEx1
			//
			this._PanelEx1.Location = new Point(220, 4808);
			this._PanelEx1.Name = "PanelEx1";
			this._PanelEx1.Size = new Size(200, 60);
			this._PanelEx1.TabIndex = 339;
			this.Controls.Add(this._PanelEx1);
			//
			// lbl_title_taboo
			//
			this._lbl_title_taboo.Location = new Point(428, 4808);
			this._lbl_title_taboo.Name = "lbl_title_taboo";
			this._lbl_title_taboo.Size = new Size(120, 20);
			this._lbl_title_taboo.TabIndex = 340;
			this._lbl_title_taboo.Text = "禁忌";
			this._lbl_title_taboo.AutoSize = false;
			this.Controls.Add(this._lbl_title_taboo);
			//
			// lbl_taboo
			//
			this._lbl_taboo.Location = new Point(12, 4876);
			this._lbl_taboo.Name = "lbl_taboo";
			this._lbl_taboo.Size = new Size(120, 20);
			this._lbl_taboo.TabIndex = 341;
			this._lbl_taboo.Text = "";
			this._lbl_taboo.AutoSize = false;
			this.Controls.Add(this._lbl_taboo);
			//
			// cbx_unpaid_notpay
			//
			this._cbx_unpaid_notpay.Location = new Point(140, 4876);
			this._cbx_unpaid_notpay.Name = "cbx_unpaid_notpay";
			this._cbx_unpaid_notpay.Size = new Size(150, 22);
			this._cbx_unpaid_notpay.TabIndex = 342;
			this._cbx_unpaid_notpay.Text = "未収金を精算しない";
			this._cbx_unpaid_notpay.AutoSize = false;
			this._cbx_unpaid_notpay.CheckedChanged += new System.EventHandler(this.Recalc_Changed);
			this.Controls.Add(this._cbx_unpaid_notpay);
			//
			// lbl_userflag_not_use
			//
			this._lbl_userflag_not_use.Location = new Point(298, 4876);
			this._lbl_userflag_not_use.Name = "lbl_userflag_not_use";
			this._lbl_userflag_not_use.Size = new Size(120, 20);
			this._lbl_userflag_not_use.TabIndex = 343;
			this._lbl_userflag_not_use.Text = "";
			this._lbl_userflag_not_use.AutoSize = false;
			this.Controls.Add(this._lbl_userflag_not_use);
			//
			// btn_bill_today
			//
			this._btn_bill_today.Location = new Point(426, 4876);
			this._btn_bill_today.Name = "btn_bill_today";
			this._btn_bill_today.Size = new Size(90, 28);
			this._btn_bill_today.TabIndex = 344;
			this._btn_bill_today.Text = "今日";
			this._btn_bill_today.UseVisualStyleBackColor = true;
			this._btn_bill_today.Click += new System.EventHandler(this.btn_bill_today_Click);
			this.Controls.Add(this._btn_bill_today);
			//
			// btn_receipt
			//
			this._btn_receipt.Location = new Point(524, 4876);
			this._btn_receipt.Name = "btn_receipt";
			this._btn_receipt.Size = new Size(90, 28);
			this._btn_receipt.TabIndex = 345;
			this._btn_receipt.Text = "領収書";
			this._btn_receipt.UseVisualStyleBackColor = true;
			this._btn_receipt.Click += new System.EventHandler(this.btn_print_receipt_Click);
			this.Controls.Add(this._btn_receipt);
			//
			// btn_dummy
			//
			this._btn_dummy.Location = new Point(12, 4912);
			this._btn_dummy.Name = "btn_dummy";
			this._btn_dummy.Size = new Size(90, 28);
			this._btn_dummy.TabIndex = 346;
			this._btn_dummy.Text = "";
			this._btn_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_dummy);
			//
			// lbl_discount
			//
			this._lbl_discount.Location = new Point(110, 4912);
			this._lbl_discount.Name = "lbl_discount";
			this._lbl_discount.Size = new Size(120, 20);
			this._lbl_discount.TabIndex = 347;
			this._lbl_discount.Text = "値引";
			this._lbl_discount.AutoSize = false;
			this.Controls.Add(this._lbl_discount);
			//
			// btn_change_discount_by_spec
			//
			this._btn_change_discount_by_spec.Location = new Point(238, 4912);
			this._btn_change_discount_by_spec.Name = "btn_change_discount_by_spec";
			this._btn_change_discount_by_spec.Size = new Size(90, 28);
			this._btn_change_discount_by_spec.TabIndex = 348;
			this._btn_change_discount_by_spec.Text = "明細書ごとの値引";
			this._btn_change_discount_by_spec.UseVisualStyleBackColor = true;
			this._btn_change_discount_by_spec.Click += new System.EventHandler(this.btn_change_discount_by_spec_Click);
			this.Controls.Add(this._btn_change_discount_by_spec);
			//
			// tbx_discount_by_spec
			//
			this._tbx_discount_by_spec.Location = new Point(336, 4912);
			this._tbx_discount_by_spec.Name = "tbx_discount_by_spec";
			this._tbx_discount_by_spec.Size = new Size(120, 22);
			this._tbx_discount_by_spec.TabIndex = 349;
			this._tbx_discount_by_spec.Enter += new System.EventHandler(this.TextBox_SelectAll);
			this._tbx_discount_by_spec.Validating += new System.ComponentModel.CancelEventHandler(this.DiscountBySpecTextBox_Validating);
			this.Controls.Add(this._tbx_discount_by_spec);
			//
			// pnl_discount
			//
			this._pnl_discount.Location = new Point(12, 4948);
			this._pnl_discount.Name = "pnl_discount";
			this._pnl_discount.Size = new Size(200, 60);
			this._pnl_discount.TabIndex = 350;
			this.Controls.Add(this._pnl_discount);
			//
			// Label57
			//
			this._Label57.Location = new Point(220, 4948);
			this._Label57.Name = "Label57";
			this._Label57.Size = new Size(120, 20);
			this._Label57.TabIndex = 351;
			this._Label57.Text = "";
			this._Label57.AutoSize = false;
			this.Controls.Add(this._Label57);
			//
			// pnl_insdata_page1_detail
			//
			this._pnl_insdata_page1_detail.Location = new Point(348, 4948);
			this._pnl_insdata_page1_detail.Name = "pnl_insdata_page1_detail";
			this._pnl_insdata_page1_detail.Size = new Size(200, 60);
			this._pnl_insdata_page1_detail.TabIndex = 352;
			this.Controls.Add(this._pnl_insdata_page1_detail);
			//
			// pnl_insdata_page2_detail
			//
			this._pnl_insdata_page2_detail.Location = new Point(12, 5016);
			this._pnl_insdata_page2_detail.Name = "pnl_insdata_page2_detail";
			this._pnl_insdata_page2_detail.Size = new Size(200, 60);
			this._pnl_insdata_page2_detail.TabIndex = 353;
			this.Controls.Add(this._pnl_insdata_page2_detail);
			//
			// lbl_ipet_is_approvaled_page2
			//
			this._lbl_ipet_is_approvaled_page2.Location = new Point(220, 5016);
			this._lbl_ipet_is_approvaled_page2.Name = "lbl_ipet_is_approvaled_page2";
			this._lbl_ipet_is_approvaled_page2.Size = new Size(120, 20);
			this._lbl_ipet_is_approvaled_page2.TabIndex = 354;
			this._lbl_ipet_is_approvaled_page2.Text = "";
			this._lbl_ipet_is_approvaled_page2.AutoSize = false;
			this.Controls.Add(this._lbl_ipet_is_approvaled_page2);
			//
			// btn_dummy_frm
			//
			this._btn_dummy_frm.Location = new Point(348, 5016);
			this._btn_dummy_frm.Name = "btn_dummy_frm";
			this._btn_dummy_frm.Size = new Size(90, 28);
			this._btn_dummy_frm.TabIndex = 355;
			this._btn_dummy_frm.Text = "";
			this._btn_dummy_frm.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_dummy_frm);
			//
			// lbl_specsheet_ins_not_use
			//
			this._lbl_specsheet_ins_not_use.Location = new Point(446, 5016);
			this._lbl_specsheet_ins_not_use.Name = "lbl_specsheet_ins_not_use";
			this._lbl_specsheet_ins_not_use.Size = new Size(120, 20);
			this._lbl_specsheet_ins_not_use.TabIndex = 356;
			this._lbl_specsheet_ins_not_use.Text = "保険不使用";
			this._lbl_specsheet_ins_not_use.AutoSize = false;
			this.Controls.Add(this._lbl_specsheet_ins_not_use);
			//
			// btn_ryokin_disp_type
			//
			this._btn_ryokin_disp_type.Location = new Point(12, 5084);
			this._btn_ryokin_disp_type.Name = "btn_ryokin_disp_type";
			this._btn_ryokin_disp_type.Size = new Size(90, 28);
			this._btn_ryokin_disp_type.TabIndex = 357;
			this._btn_ryokin_disp_type.Text = "料金表示";
			this._btn_ryokin_disp_type.UseVisualStyleBackColor = true;
			this._btn_ryokin_disp_type.Click += new System.EventHandler(this.cmd_shwy_Click);
			this.Controls.Add(this._btn_ryokin_disp_type);
			//
			// lbl_ryokin_disp_type
			//
			this._lbl_ryokin_disp_type.Location = new Point(110, 5084);
			this._lbl_ryokin_disp_type.Name = "lbl_ryokin_disp_type";
			this._lbl_ryokin_disp_type.Size = new Size(120, 20);
			this._lbl_ryokin_disp_type.TabIndex = 358;
			this._lbl_ryokin_disp_type.Text = "";
			this._lbl_ryokin_disp_type.AutoSize = false;
			this.Controls.Add(this._lbl_ryokin_disp_type);
			//
			// pbx_discount_by_pet
			//
			this._pbx_discount_by_pet.Location = new Point(238, 5084);
			this._pbx_discount_by_pet.Name = "pbx_discount_by_pet";
			this._pbx_discount_by_pet.Size = new Size(48, 48);
			this._pbx_discount_by_pet.TabIndex = 359;
			this.Controls.Add(this._pbx_discount_by_pet);
			//
			// cbbx_deposit_cardcorp
			//
			this._cbbx_deposit_cardcorp.Location = new Point(294, 5084);
			this._cbbx_deposit_cardcorp.Name = "cbbx_deposit_cardcorp";
			this._cbbx_deposit_cardcorp.Size = new Size(140, 22);
			this._cbbx_deposit_cardcorp.TabIndex = 360;
			this.Controls.Add(this._cbbx_deposit_cardcorp);
			//
			// cbx_deposit_card
			//
			this._cbx_deposit_card.Location = new Point(442, 5084);
			this._cbx_deposit_card.Name = "cbx_deposit_card";
			this._cbx_deposit_card.Size = new Size(150, 22);
			this._cbx_deposit_card.TabIndex = 361;
			this._cbx_deposit_card.Text = "カード";
			this._cbx_deposit_card.AutoSize = false;
			this.Controls.Add(this._cbx_deposit_card);
			//
			// btn_consult_date_next
			//
			this._btn_consult_date_next.Location = new Point(12, 5140);
			this._btn_consult_date_next.Name = "btn_consult_date_next";
			this._btn_consult_date_next.Size = new Size(90, 28);
			this._btn_consult_date_next.TabIndex = 362;
			this._btn_consult_date_next.Text = "翌日";
			this._btn_consult_date_next.UseVisualStyleBackColor = true;
			this._btn_consult_date_next.Click += new System.EventHandler(this.btn_consult_date_next_Click);
			this.Controls.Add(this._btn_consult_date_next);
			//
			// btn_consult_date_prev
			//
			this._btn_consult_date_prev.Location = new Point(110, 5140);
			this._btn_consult_date_prev.Name = "btn_consult_date_prev";
			this._btn_consult_date_prev.Size = new Size(90, 28);
			this._btn_consult_date_prev.TabIndex = 363;
			this._btn_consult_date_prev.Text = "前日";
			this._btn_consult_date_prev.UseVisualStyleBackColor = true;
			this._btn_consult_date_prev.Click += new System.EventHandler(this.btn_consult_date_prev_Click);
			this.Controls.Add(this._btn_consult_date_prev);
			//
			// btn_sort_spec_detail
			//
			this._btn_sort_spec_detail.Location = new Point(208, 5140);
			this._btn_sort_spec_detail.Name = "btn_sort_spec_detail";
			this._btn_sort_spec_detail.Size = new Size(90, 28);
			this._btn_sort_spec_detail.TabIndex = 364;
			this._btn_sort_spec_detail.Text = "並べ替え";
			this._btn_sort_spec_detail.UseVisualStyleBackColor = true;
			this._btn_sort_spec_detail.Click += new System.EventHandler(this.btn_sort_spec_detail_Click);
			this.Controls.Add(this._btn_sort_spec_detail);
			//
			// pnl_pt
			//
			this._pnl_pt.Location = new Point(306, 5140);
			this._pnl_pt.Name = "pnl_pt";
			this._pnl_pt.Size = new Size(200, 60);
			this._pnl_pt.TabIndex = 365;
			this.Controls.Add(this._pnl_pt);
			//
			// GroupBox8
			//
			this._GroupBox8.Location = new Point(12, 5208);
			this._GroupBox8.Name = "GroupBox8";
			this._GroupBox8.Size = new Size(200, 70);
			this._GroupBox8.TabIndex = 366;
			this._GroupBox8.Text = "";
			this.Controls.Add(this._GroupBox8);
			//
			// lbl_pt
			//
			this._lbl_pt.Location = new Point(220, 5208);
			this._lbl_pt.Name = "lbl_pt";
			this._lbl_pt.Size = new Size(120, 20);
			this._lbl_pt.TabIndex = 367;
			this._lbl_pt.Text = "ポイント";
			this._lbl_pt.AutoSize = false;
			this.Controls.Add(this._lbl_pt);
			//
			// btn_do_last_diag_anicom_ipet
			//
			this._btn_do_last_diag_anicom_ipet.Location = new Point(348, 5208);
			this._btn_do_last_diag_anicom_ipet.Name = "btn_do_last_diag_anicom_ipet";
			this._btn_do_last_diag_anicom_ipet.Size = new Size(90, 28);
			this._btn_do_last_diag_anicom_ipet.TabIndex = 368;
			this._btn_do_last_diag_anicom_ipet.Text = "前回病名";
			this._btn_do_last_diag_anicom_ipet.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_do_last_diag_anicom_ipet);
			//
			// btn_do_last_diag2_pf
			//
			this._btn_do_last_diag2_pf.Location = new Point(446, 5208);
			this._btn_do_last_diag2_pf.Name = "btn_do_last_diag2_pf";
			this._btn_do_last_diag2_pf.Size = new Size(90, 28);
			this._btn_do_last_diag2_pf.TabIndex = 369;
			this._btn_do_last_diag2_pf.Text = "前回病名";
			this._btn_do_last_diag2_pf.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_do_last_diag2_pf);
			//
			// btn_do_last_diag1_pf
			//
			this._btn_do_last_diag1_pf.Location = new Point(544, 5208);
			this._btn_do_last_diag1_pf.Name = "btn_do_last_diag1_pf";
			this._btn_do_last_diag1_pf.Size = new Size(90, 28);
			this._btn_do_last_diag1_pf.TabIndex = 370;
			this._btn_do_last_diag1_pf.Text = "前回病名";
			this._btn_do_last_diag1_pf.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_do_last_diag1_pf);
			//
			// btn_attending_default_page1
			//
			this._btn_attending_default_page1.Location = new Point(12, 5286);
			this._btn_attending_default_page1.Name = "btn_attending_default_page1";
			this._btn_attending_default_page1.Size = new Size(90, 28);
			this._btn_attending_default_page1.TabIndex = 371;
			this._btn_attending_default_page1.Text = "既定の担当医";
			this._btn_attending_default_page1.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_attending_default_page1);
			//
			// btn_cashier_default
			//
			this._btn_cashier_default.Location = new Point(110, 5286);
			this._btn_cashier_default.Name = "btn_cashier_default";
			this._btn_cashier_default.Size = new Size(90, 28);
			this._btn_cashier_default.TabIndex = 372;
			this._btn_cashier_default.Text = "既定のレジ担当";
			this._btn_cashier_default.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_cashier_default);
			//
			// pnl_DEBUG
			//
			this._pnl_DEBUG.Location = new Point(208, 5286);
			this._pnl_DEBUG.Name = "pnl_DEBUG";
			this._pnl_DEBUG.Size = new Size(200, 60);
			this._pnl_DEBUG.TabIndex = 373;
			this.Controls.Add(this._pnl_DEBUG);
			//
			// pnl_subdisplay
			//
			this._pnl_subdisplay.Location = new Point(416, 5286);
			this._pnl_subdisplay.Name = "pnl_subdisplay";
			this._pnl_subdisplay.Size = new Size(200, 60);
			this._pnl_subdisplay.TabIndex = 374;
			this.Controls.Add(this._pnl_subdisplay);
			//
			// lbl_subdisplay_R4
			//
			this._lbl_subdisplay_R4.Location = new Point(12, 5354);
			this._lbl_subdisplay_R4.Name = "lbl_subdisplay_R4";
			this._lbl_subdisplay_R4.Size = new Size(120, 20);
			this._lbl_subdisplay_R4.TabIndex = 375;
			this._lbl_subdisplay_R4.Text = "";
			this._lbl_subdisplay_R4.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_R4);
			//
			// lbl_subdisplay_R3
			//
			this._lbl_subdisplay_R3.Location = new Point(140, 5354);
			this._lbl_subdisplay_R3.Name = "lbl_subdisplay_R3";
			this._lbl_subdisplay_R3.Size = new Size(120, 20);
			this._lbl_subdisplay_R3.TabIndex = 376;
			this._lbl_subdisplay_R3.Text = "";
			this._lbl_subdisplay_R3.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_R3);
			//
			// lbl_subdisplay_R2
			//
			this._lbl_subdisplay_R2.Location = new Point(268, 5354);
			this._lbl_subdisplay_R2.Name = "lbl_subdisplay_R2";
			this._lbl_subdisplay_R2.Size = new Size(120, 20);
			this._lbl_subdisplay_R2.TabIndex = 377;
			this._lbl_subdisplay_R2.Text = "";
			this._lbl_subdisplay_R2.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_R2);
			//
			// lbl_subdisplay_R1
			//
			this._lbl_subdisplay_R1.Location = new Point(396, 5354);
			this._lbl_subdisplay_R1.Name = "lbl_subdisplay_R1";
			this._lbl_subdisplay_R1.Size = new Size(120, 20);
			this._lbl_subdisplay_R1.TabIndex = 378;
			this._lbl_subdisplay_R1.Text = "";
			this._lbl_subdisplay_R1.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_R1);
			//
			// lbl_subdisplay_L4
			//
			this._lbl_subdisplay_L4.Location = new Point(524, 5354);
			this._lbl_subdisplay_L4.Name = "lbl_subdisplay_L4";
			this._lbl_subdisplay_L4.Size = new Size(120, 20);
			this._lbl_subdisplay_L4.TabIndex = 379;
			this._lbl_subdisplay_L4.Text = "";
			this._lbl_subdisplay_L4.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_L4);
			//
			// lbl_subdisplay_L3
			//
			this._lbl_subdisplay_L3.Location = new Point(12, 5382);
			this._lbl_subdisplay_L3.Name = "lbl_subdisplay_L3";
			this._lbl_subdisplay_L3.Size = new Size(120, 20);
			this._lbl_subdisplay_L3.TabIndex = 380;
			this._lbl_subdisplay_L3.Text = "";
			this._lbl_subdisplay_L3.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_L3);
			//
			// lbl_subdisplay_L2
			//
			this._lbl_subdisplay_L2.Location = new Point(140, 5382);
			this._lbl_subdisplay_L2.Name = "lbl_subdisplay_L2";
			this._lbl_subdisplay_L2.Size = new Size(120, 20);
			this._lbl_subdisplay_L2.TabIndex = 381;
			this._lbl_subdisplay_L2.Text = "";
			this._lbl_subdisplay_L2.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_L2);
			//
			// lbl_subdisplay_L1
			//
			this._lbl_subdisplay_L1.Location = new Point(268, 5382);
			this._lbl_subdisplay_L1.Name = "lbl_subdisplay_L1";
			this._lbl_subdisplay_L1.Size = new Size(120, 20);
			this._lbl_subdisplay_L1.TabIndex = 382;
			this._lbl_subdisplay_L1.Text = "";
			this._lbl_subdisplay_L1.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_L1);
			//
			// pnl_subdisplay_calc
			//
			this._pnl_subdisplay_calc.Location = new Point(396, 5382);
			this._pnl_subdisplay_calc.Name = "pnl_subdisplay_calc";
			this._pnl_subdisplay_calc.Size = new Size(200, 60);
			this._pnl_subdisplay_calc.TabIndex = 383;
			this.Controls.Add(this._pnl_subdisplay_calc);
			//
			// Label69
			//
			this._Label69.Location = new Point(12, 5450);
			this._Label69.Name = "Label69";
			this._Label69.Size = new Size(120, 20);
			this._Label69.TabIndex = 384;
			this._Label69.Text = "";
			this._Label69.AutoSize = false;
			this.Controls.Add(this._Label69);
			//
			// lbl_subdisplay_calc_change
			//
			this._lbl_subdisplay_calc_change.Location = new Point(140, 5450);
			this._lbl_subdisplay_calc_change.Name = "lbl_subdisplay_calc_change";
			this._lbl_subdisplay_calc_change.Size = new Size(120, 20);
			this._lbl_subdisplay_calc_change.TabIndex = 385;
			this._lbl_subdisplay_calc_change.Text = "";
			this._lbl_subdisplay_calc_change.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_calc_change);
			//
			// Label59
			//
			this._Label59.Location = new Point(268, 5450);
			this._Label59.Name = "Label59";
			this._Label59.Size = new Size(120, 20);
			this._Label59.TabIndex = 386;
			this._Label59.Text = "";
			this._Label59.AutoSize = false;
			this.Controls.Add(this._Label59);
			//
			// lbl_subdisplay_calc_receive
			//
			this._lbl_subdisplay_calc_receive.Location = new Point(396, 5450);
			this._lbl_subdisplay_calc_receive.Name = "lbl_subdisplay_calc_receive";
			this._lbl_subdisplay_calc_receive.Size = new Size(120, 20);
			this._lbl_subdisplay_calc_receive.TabIndex = 387;
			this._lbl_subdisplay_calc_receive.Text = "";
			this._lbl_subdisplay_calc_receive.AutoSize = false;
			this.Controls.Add(this._lbl_subdisplay_calc_receive);
			//
			// Label2
			//
			this._Label2.Location = new Point(524, 5450);
			this._Label2.Name = "Label2";
			this._Label2.Size = new Size(120, 20);
			this._Label2.TabIndex = 388;
			this._Label2.Text = "";
			this._Label2.AutoSize = false;
			this.Controls.Add(this._Label2);
			//
			// pnl_multi
			//
			this._pnl_multi.Location = new Point(12, 5478);
			this._pnl_multi.Name = "pnl_multi";
			this._pnl_multi.Size = new Size(200, 60);
			this._pnl_multi.TabIndex = 389;
			this.Controls.Add(this._pnl_multi);
			//
			// cbx_multi_auto_print
			//
			this._cbx_multi_auto_print.Location = new Point(220, 5478);
			this._cbx_multi_auto_print.Name = "cbx_multi_auto_print";
			this._cbx_multi_auto_print.Size = new Size(150, 22);
			this._cbx_multi_auto_print.TabIndex = 390;
			this._cbx_multi_auto_print.Text = "自動印刷";
			this._cbx_multi_auto_print.AutoSize = false;
			this.Controls.Add(this._cbx_multi_auto_print);
			//
			// pnl_multi_spec_sheet
			//
			this._pnl_multi_spec_sheet.Location = new Point(378, 5478);
			this._pnl_multi_spec_sheet.Name = "pnl_multi_spec_sheet";
			this._pnl_multi_spec_sheet.Size = new Size(200, 60);
			this._pnl_multi_spec_sheet.TabIndex = 391;
			this.Controls.Add(this._pnl_multi_spec_sheet);
			//
			// pnl_multi_ins
			//
			this._pnl_multi_ins.Location = new Point(12, 5546);
			this._pnl_multi_ins.Name = "pnl_multi_ins";
			this._pnl_multi_ins.Size = new Size(200, 60);
			this._pnl_multi_ins.TabIndex = 392;
			this.Controls.Add(this._pnl_multi_ins);
			//
			// Label20
			//
			this._Label20.Location = new Point(220, 5546);
			this._Label20.Name = "Label20";
			this._Label20.Size = new Size(120, 20);
			this._Label20.TabIndex = 393;
			this._Label20.Text = "";
			this._Label20.AutoSize = false;
			this.Controls.Add(this._Label20);
			//
			// gbx_multi_ins
			//
			this._gbx_multi_ins.Location = new Point(348, 5546);
			this._gbx_multi_ins.Name = "gbx_multi_ins";
			this._gbx_multi_ins.Size = new Size(200, 70);
			this._gbx_multi_ins.TabIndex = 394;
			this._gbx_multi_ins.Text = "保険";
			this.Controls.Add(this._gbx_multi_ins);
			//
			// lbl_multi_sum_copayment
			//
			this._lbl_multi_sum_copayment.Location = new Point(12, 5624);
			this._lbl_multi_sum_copayment.Name = "lbl_multi_sum_copayment";
			this._lbl_multi_sum_copayment.Size = new Size(120, 20);
			this._lbl_multi_sum_copayment.TabIndex = 395;
			this._lbl_multi_sum_copayment.Text = "";
			this._lbl_multi_sum_copayment.AutoSize = false;
			this.Controls.Add(this._lbl_multi_sum_copayment);
			//
			// lbl_multi_sum_inspayment
			//
			this._lbl_multi_sum_inspayment.Location = new Point(140, 5624);
			this._lbl_multi_sum_inspayment.Name = "lbl_multi_sum_inspayment";
			this._lbl_multi_sum_inspayment.Size = new Size(120, 20);
			this._lbl_multi_sum_inspayment.TabIndex = 396;
			this._lbl_multi_sum_inspayment.Text = "";
			this._lbl_multi_sum_inspayment.AutoSize = false;
			this.Controls.Add(this._lbl_multi_sum_inspayment);
			//
			// Label32
			//
			this._Label32.Location = new Point(268, 5624);
			this._Label32.Name = "Label32";
			this._Label32.Size = new Size(120, 20);
			this._Label32.TabIndex = 397;
			this._Label32.Text = "";
			this._Label32.AutoSize = false;
			this.Controls.Add(this._Label32);
			//
			// Label58
			//
			this._Label58.Location = new Point(396, 5624);
			this._Label58.Name = "Label58";
			this._Label58.Size = new Size(120, 20);
			this._Label58.TabIndex = 398;
			this._Label58.Text = "";
			this._Label58.AutoSize = false;
			this.Controls.Add(this._Label58);
			//
			// lbl_multi_payment_result
			//
			this._lbl_multi_payment_result.Location = new Point(524, 5624);
			this._lbl_multi_payment_result.Name = "lbl_multi_payment_result";
			this._lbl_multi_payment_result.Size = new Size(120, 20);
			this._lbl_multi_payment_result.TabIndex = 399;
			this._lbl_multi_payment_result.Text = "";
			this._lbl_multi_payment_result.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_result);
			//
			// lbl_multi_payment_result_cap
			//
			this._lbl_multi_payment_result_cap.Location = new Point(12, 5652);
			this._lbl_multi_payment_result_cap.Name = "lbl_multi_payment_result_cap";
			this._lbl_multi_payment_result_cap.Size = new Size(120, 20);
			this._lbl_multi_payment_result_cap.TabIndex = 400;
			this._lbl_multi_payment_result_cap.Text = "入金額";
			this._lbl_multi_payment_result_cap.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_result_cap);
			//
			// Label64
			//
			this._Label64.Location = new Point(140, 5652);
			this._Label64.Name = "Label64";
			this._Label64.Size = new Size(120, 20);
			this._Label64.TabIndex = 401;
			this._Label64.Text = "";
			this._Label64.AutoSize = false;
			this.Controls.Add(this._Label64);
			//
			// pnl_multi_charge
			//
			this._pnl_multi_charge.Location = new Point(268, 5652);
			this._pnl_multi_charge.Name = "pnl_multi_charge";
			this._pnl_multi_charge.Size = new Size(200, 60);
			this._pnl_multi_charge.TabIndex = 402;
			this.Controls.Add(this._pnl_multi_charge);
			//
			// lbl_multi_bill_result_cap
			//
			this._lbl_multi_bill_result_cap.Location = new Point(476, 5652);
			this._lbl_multi_bill_result_cap.Name = "lbl_multi_bill_result_cap";
			this._lbl_multi_bill_result_cap.Size = new Size(120, 20);
			this._lbl_multi_bill_result_cap.TabIndex = 403;
			this._lbl_multi_bill_result_cap.Text = "請求額";
			this._lbl_multi_bill_result_cap.AutoSize = false;
			this.Controls.Add(this._lbl_multi_bill_result_cap);
			//
			// lbl_multi_charge_line
			//
			this._lbl_multi_charge_line.Location = new Point(12, 5720);
			this._lbl_multi_charge_line.Name = "lbl_multi_charge_line";
			this._lbl_multi_charge_line.Size = new Size(120, 20);
			this._lbl_multi_charge_line.TabIndex = 404;
			this._lbl_multi_charge_line.Text = "";
			this._lbl_multi_charge_line.AutoSize = false;
			this.Controls.Add(this._lbl_multi_charge_line);
			//
			// lbl_multi_bill_result
			//
			this._lbl_multi_bill_result.Location = new Point(140, 5720);
			this._lbl_multi_bill_result.Name = "lbl_multi_bill_result";
			this._lbl_multi_bill_result.Size = new Size(120, 20);
			this._lbl_multi_bill_result.TabIndex = 405;
			this._lbl_multi_bill_result.Text = "";
			this._lbl_multi_bill_result.AutoSize = false;
			this.Controls.Add(this._lbl_multi_bill_result);
			//
			// lbl_multi_remain_result
			//
			this._lbl_multi_remain_result.Location = new Point(268, 5720);
			this._lbl_multi_remain_result.Name = "lbl_multi_remain_result";
			this._lbl_multi_remain_result.Size = new Size(120, 20);
			this._lbl_multi_remain_result.TabIndex = 406;
			this._lbl_multi_remain_result.Text = "";
			this._lbl_multi_remain_result.AutoSize = false;
			this.Controls.Add(this._lbl_multi_remain_result);
			//
			// pnl_multi_sum_total
			//
			this._pnl_multi_sum_total.Location = new Point(396, 5720);
			this._pnl_multi_sum_total.Name = "pnl_multi_sum_total";
			this._pnl_multi_sum_total.Size = new Size(200, 60);
			this._pnl_multi_sum_total.TabIndex = 407;
			this.Controls.Add(this._pnl_multi_sum_total);
			//
			// Label66
			//
			this._Label66.Location = new Point(12, 5788);
			this._Label66.Name = "Label66";
			this._Label66.Size = new Size(120, 20);
			this._Label66.TabIndex = 408;
			this._Label66.Text = "";
			this._Label66.AutoSize = false;
			this.Controls.Add(this._Label66);
			//
			// lbl_multi_sum_total
			//
			this._lbl_multi_sum_total.Location = new Point(140, 5788);
			this._lbl_multi_sum_total.Name = "lbl_multi_sum_total";
			this._lbl_multi_sum_total.Size = new Size(120, 20);
			this._lbl_multi_sum_total.TabIndex = 409;
			this._lbl_multi_sum_total.Text = "";
			this._lbl_multi_sum_total.AutoSize = false;
			this.Controls.Add(this._lbl_multi_sum_total);
			//
			// Label68
			//
			this._Label68.Location = new Point(268, 5788);
			this._Label68.Name = "Label68";
			this._Label68.Size = new Size(120, 20);
			this._Label68.TabIndex = 410;
			this._Label68.Text = "";
			this._Label68.AutoSize = false;
			this.Controls.Add(this._Label68);
			//
			// pnl_multi_pt
			//
			this._pnl_multi_pt.Location = new Point(396, 5788);
			this._pnl_multi_pt.Name = "pnl_multi_pt";
			this._pnl_multi_pt.Size = new Size(200, 60);
			this._pnl_multi_pt.TabIndex = 411;
			this.Controls.Add(this._pnl_multi_pt);
			//
			// GroupBox9
			//
			this._GroupBox9.Location = new Point(12, 5856);
			this._GroupBox9.Name = "GroupBox9";
			this._GroupBox9.Size = new Size(200, 70);
			this._GroupBox9.TabIndex = 412;
			this._GroupBox9.Text = "";
			this.Controls.Add(this._GroupBox9);
			//
			// lbl_multi_pt
			//
			this._lbl_multi_pt.Location = new Point(220, 5856);
			this._lbl_multi_pt.Name = "lbl_multi_pt";
			this._lbl_multi_pt.Size = new Size(120, 20);
			this._lbl_multi_pt.TabIndex = 413;
			this._lbl_multi_pt.Text = "ポイント";
			this._lbl_multi_pt.AutoSize = false;
			this.Controls.Add(this._lbl_multi_pt);
			//
			// btn_multi_point
			//
			this._btn_multi_point.Location = new Point(348, 5856);
			this._btn_multi_point.Name = "btn_multi_point";
			this._btn_multi_point.Size = new Size(90, 28);
			this._btn_multi_point.TabIndex = 414;
			this._btn_multi_point.Text = "ポイント";
			this._btn_multi_point.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_point);
			//
			// btn_multi_dummy
			//
			this._btn_multi_dummy.Location = new Point(446, 5856);
			this._btn_multi_dummy.Name = "btn_multi_dummy";
			this._btn_multi_dummy.Size = new Size(90, 28);
			this._btn_multi_dummy.TabIndex = 415;
			this._btn_multi_dummy.Text = "";
			this._btn_multi_dummy.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_dummy);
			//
			// cbx_multi_userflag2
			//
			this._cbx_multi_userflag2.Location = new Point(12, 5934);
			this._cbx_multi_userflag2.Name = "cbx_multi_userflag2";
			this._cbx_multi_userflag2.Size = new Size(150, 22);
			this._cbx_multi_userflag2.TabIndex = 416;
			this._cbx_multi_userflag2.Text = "ユーザーフラグ2";
			this._cbx_multi_userflag2.AutoSize = false;
			this.Controls.Add(this._cbx_multi_userflag2);
			//
			// cbx_multi_userflag1
			//
			this._cbx_multi_userflag1.Location = new Point(170, 5934);
			this._cbx_multi_userflag1.Name = "cbx_multi_userflag1";
			this._cbx_multi_userflag1.Size = new Size(150, 22);
			this._cbx_multi_userflag1.TabIndex = 417;
			this._cbx_multi_userflag1.Text = "ユーザーフラグ1";
			this._cbx_multi_userflag1.AutoSize = false;
			this.Controls.Add(this._cbx_multi_userflag1);
			//
			// lbl_multi_userflag_not_use
			//
			this._lbl_multi_userflag_not_use.Location = new Point(328, 5934);
			this._lbl_multi_userflag_not_use.Name = "lbl_multi_userflag_not_use";
			this._lbl_multi_userflag_not_use.Size = new Size(120, 20);
			this._lbl_multi_userflag_not_use.TabIndex = 418;
			this._lbl_multi_userflag_not_use.Text = "";
			this._lbl_multi_userflag_not_use.AutoSize = false;
			this.Controls.Add(this._lbl_multi_userflag_not_use);
			//
			// tbx_multi_account_date
			//
			this._tbx_multi_account_date.Location = new Point(456, 5934);
			this._tbx_multi_account_date.Name = "tbx_multi_account_date";
			this._tbx_multi_account_date.Size = new Size(120, 22);
			this._tbx_multi_account_date.TabIndex = 419;
			this.Controls.Add(this._tbx_multi_account_date);
			//
			// lbl_multi_account_date_cap
			//
			this._lbl_multi_account_date_cap.Location = new Point(12, 5964);
			this._lbl_multi_account_date_cap.Name = "lbl_multi_account_date_cap";
			this._lbl_multi_account_date_cap.Size = new Size(120, 20);
			this._lbl_multi_account_date_cap.TabIndex = 420;
			this._lbl_multi_account_date_cap.Text = "会計日";
			this._lbl_multi_account_date_cap.AutoSize = false;
			this.Controls.Add(this._lbl_multi_account_date_cap);
			//
			// btn_multi_paydate
			//
			this._btn_multi_paydate.Location = new Point(140, 5964);
			this._btn_multi_paydate.Name = "btn_multi_paydate";
			this._btn_multi_paydate.Size = new Size(90, 28);
			this._btn_multi_paydate.TabIndex = 421;
			this._btn_multi_paydate.Text = "カレンダー";
			this._btn_multi_paydate.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_paydate);
			//
			// Label70
			//
			this._Label70.Location = new Point(238, 5964);
			this._Label70.Name = "Label70";
			this._Label70.Size = new Size(120, 20);
			this._Label70.TabIndex = 422;
			this._Label70.Text = "";
			this._Label70.AutoSize = false;
			this.Controls.Add(this._Label70);
			//
			// btn_multi_pay
			//
			this._btn_multi_pay.Location = new Point(366, 5964);
			this._btn_multi_pay.Name = "btn_multi_pay";
			this._btn_multi_pay.Size = new Size(90, 28);
			this._btn_multi_pay.TabIndex = 423;
			this._btn_multi_pay.Text = "精算";
			this._btn_multi_pay.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_pay);
			//
			// Label71
			//
			this._Label71.Location = new Point(464, 5964);
			this._Label71.Name = "Label71";
			this._Label71.Size = new Size(120, 20);
			this._Label71.TabIndex = 424;
			this._Label71.Text = "";
			this._Label71.AutoSize = false;
			this.Controls.Add(this._Label71);
			//
			// btn_multi_print_specsheet
			//
			this._btn_multi_print_specsheet.Location = new Point(12, 6000);
			this._btn_multi_print_specsheet.Name = "btn_multi_print_specsheet";
			this._btn_multi_print_specsheet.Size = new Size(90, 28);
			this._btn_multi_print_specsheet.TabIndex = 425;
			this._btn_multi_print_specsheet.Text = "明細書印刷";
			this._btn_multi_print_specsheet.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_print_specsheet);
			//
			// pnl_multi_payment_edit
			//
			this._pnl_multi_payment_edit.Location = new Point(110, 6000);
			this._pnl_multi_payment_edit.Name = "pnl_multi_payment_edit";
			this._pnl_multi_payment_edit.Size = new Size(200, 60);
			this._pnl_multi_payment_edit.TabIndex = 426;
			this.Controls.Add(this._pnl_multi_payment_edit);
			//
			// Label72
			//
			this._Label72.Location = new Point(318, 6000);
			this._Label72.Name = "Label72";
			this._Label72.Size = new Size(120, 20);
			this._Label72.TabIndex = 427;
			this._Label72.Text = "";
			this._Label72.AutoSize = false;
			this.Controls.Add(this._Label72);
			//
			// lbl_multi_close_paymentedit
			//
			this._lbl_multi_close_paymentedit.Location = new Point(446, 6000);
			this._lbl_multi_close_paymentedit.Name = "lbl_multi_close_paymentedit";
			this._lbl_multi_close_paymentedit.Size = new Size(120, 20);
			this._lbl_multi_close_paymentedit.TabIndex = 428;
			this._lbl_multi_close_paymentedit.Text = "閉じる";
			this._lbl_multi_close_paymentedit.AutoSize = false;
			this.Controls.Add(this._lbl_multi_close_paymentedit);
			//
			// gbx_multi_paymentterm
			//
			this._gbx_multi_paymentterm.Location = new Point(12, 6068);
			this._gbx_multi_paymentterm.Name = "gbx_multi_paymentterm";
			this._gbx_multi_paymentterm.Size = new Size(200, 70);
			this._gbx_multi_paymentterm.TabIndex = 429;
			this._gbx_multi_paymentterm.Text = "支払方法";
			this.Controls.Add(this._gbx_multi_paymentterm);
			//
			// rbtn_multi_payment_creditcardall
			//
			this._rbtn_multi_payment_creditcardall.Location = new Point(220, 6068);
			this._rbtn_multi_payment_creditcardall.Name = "rbtn_multi_payment_creditcardall";
			this._rbtn_multi_payment_creditcardall.Size = new Size(150, 22);
			this._rbtn_multi_payment_creditcardall.TabIndex = 430;
			this._rbtn_multi_payment_creditcardall.Text = "全額カード";
			this._rbtn_multi_payment_creditcardall.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_payment_creditcardall);
			//
			// cbbx_multi_payment_creditcardcorp
			//
			this._cbbx_multi_payment_creditcardcorp.Location = new Point(378, 6068);
			this._cbbx_multi_payment_creditcardcorp.Name = "cbbx_multi_payment_creditcardcorp";
			this._cbbx_multi_payment_creditcardcorp.Size = new Size(140, 22);
			this._cbbx_multi_payment_creditcardcorp.TabIndex = 431;
			this.Controls.Add(this._cbbx_multi_payment_creditcardcorp);
			//
			// rbtn_multi_payment_cashall
			//
			this._rbtn_multi_payment_cashall.Location = new Point(12, 6146);
			this._rbtn_multi_payment_cashall.Name = "rbtn_multi_payment_cashall";
			this._rbtn_multi_payment_cashall.Size = new Size(150, 22);
			this._rbtn_multi_payment_cashall.TabIndex = 432;
			this._rbtn_multi_payment_cashall.Text = "全額現金";
			this._rbtn_multi_payment_cashall.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_payment_cashall);
			//
			// rbtn_multi_payment_none
			//
			this._rbtn_multi_payment_none.Location = new Point(170, 6146);
			this._rbtn_multi_payment_none.Name = "rbtn_multi_payment_none";
			this._rbtn_multi_payment_none.Size = new Size(150, 22);
			this._rbtn_multi_payment_none.TabIndex = 433;
			this._rbtn_multi_payment_none.Text = "支払なし";
			this._rbtn_multi_payment_none.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_payment_none);
			//
			// pnl_multi_deposit
			//
			this._pnl_multi_deposit.Location = new Point(328, 6146);
			this._pnl_multi_deposit.Name = "pnl_multi_deposit";
			this._pnl_multi_deposit.Size = new Size(200, 60);
			this._pnl_multi_deposit.TabIndex = 434;
			this.Controls.Add(this._pnl_multi_deposit);
			//
			// Label73
			//
			this._Label73.Location = new Point(536, 6146);
			this._Label73.Name = "Label73";
			this._Label73.Size = new Size(120, 20);
			this._Label73.TabIndex = 435;
			this._Label73.Text = "";
			this._Label73.AutoSize = false;
			this.Controls.Add(this._Label73);
			//
			// lbl_multi_open_depositedit
			//
			this._lbl_multi_open_depositedit.Location = new Point(12, 6214);
			this._lbl_multi_open_depositedit.Name = "lbl_multi_open_depositedit";
			this._lbl_multi_open_depositedit.Size = new Size(120, 20);
			this._lbl_multi_open_depositedit.TabIndex = 436;
			this._lbl_multi_open_depositedit.Text = "変更";
			this._lbl_multi_open_depositedit.AutoSize = false;
			this.Controls.Add(this._lbl_multi_open_depositedit);
			//
			// lbl_multi_deposit_apply
			//
			this._lbl_multi_deposit_apply.Location = new Point(140, 6214);
			this._lbl_multi_deposit_apply.Name = "lbl_multi_deposit_apply";
			this._lbl_multi_deposit_apply.Size = new Size(120, 20);
			this._lbl_multi_deposit_apply.TabIndex = 437;
			this._lbl_multi_deposit_apply.Text = "預り金使用";
			this._lbl_multi_deposit_apply.AutoSize = false;
			this.Controls.Add(this._lbl_multi_deposit_apply);
			//
			// Label74
			//
			this._Label74.Location = new Point(268, 6214);
			this._Label74.Name = "Label74";
			this._Label74.Size = new Size(120, 20);
			this._Label74.TabIndex = 438;
			this._Label74.Text = "";
			this._Label74.AutoSize = false;
			this.Controls.Add(this._Label74);
			//
			// pnl_multi_deposit_edit
			//
			this._pnl_multi_deposit_edit.Location = new Point(396, 6214);
			this._pnl_multi_deposit_edit.Name = "pnl_multi_deposit_edit";
			this._pnl_multi_deposit_edit.Size = new Size(200, 60);
			this._pnl_multi_deposit_edit.TabIndex = 439;
			this.Controls.Add(this._pnl_multi_deposit_edit);
			//
			// lbl_multi_close_depositedit
			//
			this._lbl_multi_close_depositedit.Location = new Point(12, 6282);
			this._lbl_multi_close_depositedit.Name = "lbl_multi_close_depositedit";
			this._lbl_multi_close_depositedit.Size = new Size(120, 20);
			this._lbl_multi_close_depositedit.TabIndex = 440;
			this._lbl_multi_close_depositedit.Text = "閉じる";
			this._lbl_multi_close_depositedit.AutoSize = false;
			this.Controls.Add(this._lbl_multi_close_depositedit);
			//
			// Label75
			//
			this._Label75.Location = new Point(140, 6282);
			this._Label75.Name = "Label75";
			this._Label75.Size = new Size(120, 20);
			this._Label75.TabIndex = 441;
			this._Label75.Text = "";
			this._Label75.AutoSize = false;
			this.Controls.Add(this._Label75);
			//
			// gbx_multi_deposit
			//
			this._gbx_multi_deposit.Location = new Point(268, 6282);
			this._gbx_multi_deposit.Name = "gbx_multi_deposit";
			this._gbx_multi_deposit.Size = new Size(200, 70);
			this._gbx_multi_deposit.TabIndex = 442;
			this._gbx_multi_deposit.Text = "預り金";
			this.Controls.Add(this._gbx_multi_deposit);
			//
			// rbtn_multi_deposit_payoff
			//
			this._rbtn_multi_deposit_payoff.Location = new Point(476, 6282);
			this._rbtn_multi_deposit_payoff.Name = "rbtn_multi_deposit_payoff";
			this._rbtn_multi_deposit_payoff.Size = new Size(150, 22);
			this._rbtn_multi_deposit_payoff.TabIndex = 443;
			this._rbtn_multi_deposit_payoff.Text = "全額使用";
			this._rbtn_multi_deposit_payoff.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_deposit_payoff);
			//
			// rbtn_multi_deposit_usepart
			//
			this._rbtn_multi_deposit_usepart.Location = new Point(12, 6360);
			this._rbtn_multi_deposit_usepart.Name = "rbtn_multi_deposit_usepart";
			this._rbtn_multi_deposit_usepart.Size = new Size(150, 22);
			this._rbtn_multi_deposit_usepart.TabIndex = 444;
			this._rbtn_multi_deposit_usepart.Text = "一部使用";
			this._rbtn_multi_deposit_usepart.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_deposit_usepart);
			//
			// rbtn_multi_deposit_none_use
			//
			this._rbtn_multi_deposit_none_use.Location = new Point(170, 6360);
			this._rbtn_multi_deposit_none_use.Name = "rbtn_multi_deposit_none_use";
			this._rbtn_multi_deposit_none_use.Size = new Size(150, 22);
			this._rbtn_multi_deposit_none_use.TabIndex = 445;
			this._rbtn_multi_deposit_none_use.Text = "使用しない";
			this._rbtn_multi_deposit_none_use.AutoSize = false;
			this.Controls.Add(this._rbtn_multi_deposit_none_use);
			//
			// tbx_multi_deposit_apply
			//
			this._tbx_multi_deposit_apply.Location = new Point(328, 6360);
			this._tbx_multi_deposit_apply.Name = "tbx_multi_deposit_apply";
			this._tbx_multi_deposit_apply.Size = new Size(120, 22);
			this._tbx_multi_deposit_apply.TabIndex = 446;
			this.Controls.Add(this._tbx_multi_deposit_apply);
			//
			// lbl_multi_deposit_total
			//
			this._lbl_multi_deposit_total.Location = new Point(456, 6360);
			this._lbl_multi_deposit_total.Name = "lbl_multi_deposit_total";
			this._lbl_multi_deposit_total.Size = new Size(120, 20);
			this._lbl_multi_deposit_total.TabIndex = 447;
			this._lbl_multi_deposit_total.Text = "";
			this._lbl_multi_deposit_total.AutoSize = false;
			this.Controls.Add(this._lbl_multi_deposit_total);
			//
			// lbl_multi_deposit_remain
			//
			this._lbl_multi_deposit_remain.Location = new Point(12, 6390);
			this._lbl_multi_deposit_remain.Name = "lbl_multi_deposit_remain";
			this._lbl_multi_deposit_remain.Size = new Size(120, 20);
			this._lbl_multi_deposit_remain.TabIndex = 448;
			this._lbl_multi_deposit_remain.Text = "";
			this._lbl_multi_deposit_remain.AutoSize = false;
			this.Controls.Add(this._lbl_multi_deposit_remain);
			//
			// Label76
			//
			this._Label76.Location = new Point(140, 6390);
			this._Label76.Name = "Label76";
			this._Label76.Size = new Size(120, 20);
			this._Label76.TabIndex = 449;
			this._Label76.Text = "";
			this._Label76.AutoSize = false;
			this.Controls.Add(this._Label76);
			//
			// Label77
			//
			this._Label77.Location = new Point(268, 6390);
			this._Label77.Name = "Label77";
			this._Label77.Size = new Size(120, 20);
			this._Label77.TabIndex = 450;
			this._Label77.Text = "";
			this._Label77.AutoSize = false;
			this.Controls.Add(this._Label77);
			//
			// Label79
			//
			this._Label79.Location = new Point(396, 6390);
			this._Label79.Name = "Label79";
			this._Label79.Size = new Size(120, 20);
			this._Label79.TabIndex = 451;
			this._Label79.Text = "";
			this._Label79.AutoSize = false;
			this.Controls.Add(this._Label79);
			//
			// pnl_multi_unpaid
			//
			this._pnl_multi_unpaid.Location = new Point(12, 6418);
			this._pnl_multi_unpaid.Name = "pnl_multi_unpaid";
			this._pnl_multi_unpaid.Size = new Size(200, 60);
			this._pnl_multi_unpaid.TabIndex = 452;
			this.Controls.Add(this._pnl_multi_unpaid);
			//
			// Label81
			//
			this._Label81.Location = new Point(220, 6418);
			this._Label81.Name = "Label81";
			this._Label81.Size = new Size(120, 20);
			this._Label81.TabIndex = 453;
			this._Label81.Text = "";
			this._Label81.AutoSize = false;
			this.Controls.Add(this._Label81);
			//
			// cbx_multi_unpaid_notpay
			//
			this._cbx_multi_unpaid_notpay.Location = new Point(348, 6418);
			this._cbx_multi_unpaid_notpay.Name = "cbx_multi_unpaid_notpay";
			this._cbx_multi_unpaid_notpay.Size = new Size(150, 22);
			this._cbx_multi_unpaid_notpay.TabIndex = 454;
			this._cbx_multi_unpaid_notpay.Text = "未収金を精算しない";
			this._cbx_multi_unpaid_notpay.AutoSize = false;
			this.Controls.Add(this._cbx_multi_unpaid_notpay);
			//
			// Label83
			//
			this._Label83.Location = new Point(506, 6418);
			this._Label83.Name = "Label83";
			this._Label83.Size = new Size(120, 20);
			this._Label83.TabIndex = 455;
			this._Label83.Text = "";
			this._Label83.AutoSize = false;
			this.Controls.Add(this._Label83);
			//
			// lbl_multi_unpaid_withdrawal
			//
			this._lbl_multi_unpaid_withdrawal.Location = new Point(12, 6486);
			this._lbl_multi_unpaid_withdrawal.Name = "lbl_multi_unpaid_withdrawal";
			this._lbl_multi_unpaid_withdrawal.Size = new Size(120, 20);
			this._lbl_multi_unpaid_withdrawal.TabIndex = 456;
			this._lbl_multi_unpaid_withdrawal.Text = "";
			this._lbl_multi_unpaid_withdrawal.AutoSize = false;
			this.Controls.Add(this._lbl_multi_unpaid_withdrawal);
			//
			// pnl_multi_payment
			//
			this._pnl_multi_payment.Location = new Point(140, 6486);
			this._pnl_multi_payment.Name = "pnl_multi_payment";
			this._pnl_multi_payment.Size = new Size(200, 60);
			this._pnl_multi_payment.TabIndex = 457;
			this.Controls.Add(this._pnl_multi_payment);
			//
			// lbl_multi_payment
			//
			this._lbl_multi_payment.Location = new Point(348, 6486);
			this._lbl_multi_payment.Name = "lbl_multi_payment";
			this._lbl_multi_payment.Size = new Size(120, 20);
			this._lbl_multi_payment.TabIndex = 458;
			this._lbl_multi_payment.Text = "";
			this._lbl_multi_payment.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment);
			//
			// lbl_multi_open_paymentedit
			//
			this._lbl_multi_open_paymentedit.Location = new Point(476, 6486);
			this._lbl_multi_open_paymentedit.Name = "lbl_multi_open_paymentedit";
			this._lbl_multi_open_paymentedit.Size = new Size(120, 20);
			this._lbl_multi_open_paymentedit.TabIndex = 459;
			this._lbl_multi_open_paymentedit.Text = "変更";
			this._lbl_multi_open_paymentedit.AutoSize = false;
			this.Controls.Add(this._lbl_multi_open_paymentedit);
			//
			// lbl_multi_cap_payment
			//
			this._lbl_multi_cap_payment.Location = new Point(12, 6554);
			this._lbl_multi_cap_payment.Name = "lbl_multi_cap_payment";
			this._lbl_multi_cap_payment.Size = new Size(120, 20);
			this._lbl_multi_cap_payment.TabIndex = 460;
			this._lbl_multi_cap_payment.Text = "支払額";
			this._lbl_multi_cap_payment.AutoSize = false;
			this.Controls.Add(this._lbl_multi_cap_payment);
			//
			// lbl_multi_payment_title
			//
			this._lbl_multi_payment_title.Location = new Point(140, 6554);
			this._lbl_multi_payment_title.Name = "lbl_multi_payment_title";
			this._lbl_multi_payment_title.Size = new Size(120, 20);
			this._lbl_multi_payment_title.TabIndex = 461;
			this._lbl_multi_payment_title.Text = "支払";
			this._lbl_multi_payment_title.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_title);
			//
			// lbl_multi_payment_creditcardcorp
			//
			this._lbl_multi_payment_creditcardcorp.Location = new Point(268, 6554);
			this._lbl_multi_payment_creditcardcorp.Name = "lbl_multi_payment_creditcardcorp";
			this._lbl_multi_payment_creditcardcorp.Size = new Size(120, 20);
			this._lbl_multi_payment_creditcardcorp.TabIndex = 462;
			this._lbl_multi_payment_creditcardcorp.Text = "";
			this._lbl_multi_payment_creditcardcorp.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_creditcardcorp);
			//
			// btn_multi_next_prev
			//
			this._btn_multi_next_prev.Location = new Point(396, 6554);
			this._btn_multi_next_prev.Name = "btn_multi_next_prev";
			this._btn_multi_next_prev.Size = new Size(90, 28);
			this._btn_multi_next_prev.TabIndex = 463;
			this._btn_multi_next_prev.Text = "次へ";
			this._btn_multi_next_prev.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_next_prev);
			//
			// pnl_multi_spec_list
			//
			this._pnl_multi_spec_list.Location = new Point(12, 6590);
			this._pnl_multi_spec_list.Name = "pnl_multi_spec_list";
			this._pnl_multi_spec_list.Size = new Size(200, 60);
			this._pnl_multi_spec_list.TabIndex = 464;
			this.Controls.Add(this._pnl_multi_spec_list);
			//
			// scrollbar_multi_spec
			//
			this._scrollbar_multi_spec.Location = new Point(220, 6590);
			this._scrollbar_multi_spec.Name = "scrollbar_multi_spec";
			this._scrollbar_multi_spec.Size = new Size(17, 120);
			this._scrollbar_multi_spec.TabIndex = 465;
			this.Controls.Add(this._scrollbar_multi_spec);
			//
			// rbtn_pet_multi
			//
			this._rbtn_pet_multi.Location = new Point(245, 6590);
			this._rbtn_pet_multi.Name = "rbtn_pet_multi";
			this._rbtn_pet_multi.Size = new Size(150, 22);
			this._rbtn_pet_multi.TabIndex = 466;
			this._rbtn_pet_multi.Text = "複数ペット";
			this._rbtn_pet_multi.AutoSize = false;
			this.Controls.Add(this._rbtn_pet_multi);
			//
			// lbl_multi_payment_edit
			//
			this._lbl_multi_payment_edit.Location = new Point(403, 6590);
			this._lbl_multi_payment_edit.Name = "lbl_multi_payment_edit";
			this._lbl_multi_payment_edit.Size = new Size(120, 20);
			this._lbl_multi_payment_edit.TabIndex = 467;
			this._lbl_multi_payment_edit.Text = "";
			this._lbl_multi_payment_edit.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_edit);
			//
			// lbl_multi_payment_edit_cap
			//
			this._lbl_multi_payment_edit_cap.Location = new Point(531, 6590);
			this._lbl_multi_payment_edit_cap.Name = "lbl_multi_payment_edit_cap";
			this._lbl_multi_payment_edit_cap.Size = new Size(120, 20);
			this._lbl_multi_payment_edit_cap.TabIndex = 468;
			this._lbl_multi_payment_edit_cap.Text = "";
			this._lbl_multi_payment_edit_cap.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_edit_cap);
			//
			// lbl_open_depositedit
			//
			this._lbl_open_depositedit.Location = new Point(12, 6718);
			this._lbl_open_depositedit.Name = "lbl_open_depositedit";
			this._lbl_open_depositedit.Size = new Size(120, 20);
			this._lbl_open_depositedit.TabIndex = 469;
			this._lbl_open_depositedit.Text = "変更";
			this._lbl_open_depositedit.AutoSize = false;
			this.Controls.Add(this._lbl_open_depositedit);
			//
			// lbl_close_depositedit
			//
			this._lbl_close_depositedit.Location = new Point(140, 6718);
			this._lbl_close_depositedit.Name = "lbl_close_depositedit";
			this._lbl_close_depositedit.Size = new Size(120, 20);
			this._lbl_close_depositedit.TabIndex = 470;
			this._lbl_close_depositedit.Text = "閉じる";
			this._lbl_close_depositedit.AutoSize = false;
			this.Controls.Add(this._lbl_close_depositedit);
			//
			// lbl_open_paymentedit
			//
			this._lbl_open_paymentedit.Location = new Point(268, 6718);
			this._lbl_open_paymentedit.Name = "lbl_open_paymentedit";
			this._lbl_open_paymentedit.Size = new Size(120, 20);
			this._lbl_open_paymentedit.TabIndex = 471;
			this._lbl_open_paymentedit.Text = "変更";
			this._lbl_open_paymentedit.AutoSize = false;
			this.Controls.Add(this._lbl_open_paymentedit);
			//
			// lbl_close_paymentedit
			//
			this._lbl_close_paymentedit.Location = new Point(396, 6718);
			this._lbl_close_paymentedit.Name = "lbl_close_paymentedit";
			this._lbl_close_paymentedit.Size = new Size(120, 20);
			this._lbl_close_paymentedit.TabIndex = 472;
			this._lbl_close_paymentedit.Text = "閉じる";
			this._lbl_close_paymentedit.AutoSize = false;
			this.Controls.Add(this._lbl_close_paymentedit);
			//
			// lbl_multi_payment_info
			//
			this._lbl_multi_payment_info.Location = new Point(524, 6718);
			this._lbl_multi_payment_info.Name = "lbl_multi_payment_info";
			this._lbl_multi_payment_info.Size = new Size(120, 20);
			this._lbl_multi_payment_info.TabIndex = 473;
			this._lbl_multi_payment_info.Text = "";
			this._lbl_multi_payment_info.AutoSize = false;
			this.Controls.Add(this._lbl_multi_payment_info);
			//
			// pnl_payment_spread1_msg
			//
			this._pnl_payment_spread1_msg.Location = new Point(12, 6746);
			this._pnl_payment_spread1_msg.Name = "pnl_payment_spread1_msg";
			this._pnl_payment_spread1_msg.Size = new Size(200, 60);
			this._pnl_payment_spread1_msg.TabIndex = 474;
			this.Controls.Add(this._pnl_payment_spread1_msg);
			//
			// pnl_multi_payment_spread1_msg
			//
			this._pnl_multi_payment_spread1_msg.Location = new Point(220, 6746);
			this._pnl_multi_payment_spread1_msg.Name = "pnl_multi_payment_spread1_msg";
			this._pnl_multi_payment_spread1_msg.Size = new Size(200, 60);
			this._pnl_multi_payment_spread1_msg.TabIndex = 475;
			this.Controls.Add(this._pnl_multi_payment_spread1_msg);
			//
			// lbl_spread1_msg2
			//
			this._lbl_spread1_msg2.Location = new Point(428, 6746);
			this._lbl_spread1_msg2.Name = "lbl_spread1_msg2";
			this._lbl_spread1_msg2.Size = new Size(120, 20);
			this._lbl_spread1_msg2.TabIndex = 476;
			this._lbl_spread1_msg2.Text = "";
			this._lbl_spread1_msg2.AutoSize = false;
			this.Controls.Add(this._lbl_spread1_msg2);
			//
			// lbl_spread1_msg1
			//
			this._lbl_spread1_msg1.Location = new Point(12, 6814);
			this._lbl_spread1_msg1.Name = "lbl_spread1_msg1";
			this._lbl_spread1_msg1.Size = new Size(120, 20);
			this._lbl_spread1_msg1.TabIndex = 477;
			this._lbl_spread1_msg1.Text = "";
			this._lbl_spread1_msg1.AutoSize = false;
			this.Controls.Add(this._lbl_spread1_msg1);
			//
			// Panel6
			//
			this._Panel6.Location = new Point(140, 6814);
			this._Panel6.Name = "Panel6";
			this._Panel6.Size = new Size(200, 60);
			this._Panel6.TabIndex = 478;
			this.Controls.Add(this._Panel6);
			//
			// Panel7
			//
			this._Panel7.Location = new Point(348, 6814);
			this._Panel7.Name = "Panel7";
			this._Panel7.Size = new Size(200, 60);
			this._Panel7.TabIndex = 479;
			this.Controls.Add(this._Panel7);
			//
			// Label65
			//
			this._Label65.Location = new Point(12, 6882);
			this._Label65.Name = "Label65";
			this._Label65.Size = new Size(120, 20);
			this._Label65.TabIndex = 480;
			this._Label65.Text = "";
			this._Label65.AutoSize = false;
			this.Controls.Add(this._Label65);
			//
			// Label85
			//
			this._Label85.Location = new Point(140, 6882);
			this._Label85.Name = "Label85";
			this._Label85.Size = new Size(120, 20);
			this._Label85.TabIndex = 481;
			this._Label85.Text = "";
			this._Label85.AutoSize = false;
			this.Controls.Add(this._Label85);
			//
			// gbx_multi_spread1_anicom
			//
			this._gbx_multi_spread1_anicom.Location = new Point(268, 6882);
			this._gbx_multi_spread1_anicom.Name = "gbx_multi_spread1_anicom";
			this._gbx_multi_spread1_anicom.Size = new Size(200, 70);
			this._gbx_multi_spread1_anicom.TabIndex = 482;
			this._gbx_multi_spread1_anicom.Text = "アニコム";
			this.Controls.Add(this._gbx_multi_spread1_anicom);
			//
			// Label86
			//
			this._Label86.Location = new Point(476, 6882);
			this._Label86.Name = "Label86";
			this._Label86.Size = new Size(120, 20);
			this._Label86.TabIndex = 483;
			this._Label86.Text = "";
			this._Label86.AutoSize = false;
			this.Controls.Add(this._Label86);
			//
			// pnl_spec_editing
			//
			this._pnl_spec_editing.Location = new Point(12, 6960);
			this._pnl_spec_editing.Name = "pnl_spec_editing";
			this._pnl_spec_editing.Size = new Size(200, 60);
			this._pnl_spec_editing.TabIndex = 484;
			this.Controls.Add(this._pnl_spec_editing);
			//
			// cbbx_specselect_edit_disp
			//
			this._cbbx_specselect_edit_disp.Location = new Point(220, 6960);
			this._cbbx_specselect_edit_disp.Name = "cbbx_specselect_edit_disp";
			this._cbbx_specselect_edit_disp.Size = new Size(140, 22);
			this._cbbx_specselect_edit_disp.TabIndex = 485;
			this.Controls.Add(this._cbbx_specselect_edit_disp);
			//
			// btn_copy_spec_detail
			//
			this._btn_copy_spec_detail.Location = new Point(368, 6960);
			this._btn_copy_spec_detail.Name = "btn_copy_spec_detail";
			this._btn_copy_spec_detail.Size = new Size(90, 28);
			this._btn_copy_spec_detail.TabIndex = 486;
			this._btn_copy_spec_detail.Text = "明細コピー";
			this._btn_copy_spec_detail.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_copy_spec_detail);
			//
			// tbx_diagnosis1_anicom_ipet_disp
			//
			this._tbx_diagnosis1_anicom_ipet_disp.Location = new Point(466, 6960);
			this._tbx_diagnosis1_anicom_ipet_disp.Name = "tbx_diagnosis1_anicom_ipet_disp";
			this._tbx_diagnosis1_anicom_ipet_disp.Size = new Size(120, 22);
			this._tbx_diagnosis1_anicom_ipet_disp.TabIndex = 487;
			this.Controls.Add(this._tbx_diagnosis1_anicom_ipet_disp);
			//
			// tbx_diagnosis2_anicom_ipet_disp
			//
			this._tbx_diagnosis2_anicom_ipet_disp.Location = new Point(12, 7028);
			this._tbx_diagnosis2_anicom_ipet_disp.Name = "tbx_diagnosis2_anicom_ipet_disp";
			this._tbx_diagnosis2_anicom_ipet_disp.Size = new Size(120, 22);
			this._tbx_diagnosis2_anicom_ipet_disp.TabIndex = 488;
			this.Controls.Add(this._tbx_diagnosis2_anicom_ipet_disp);
			//
			// lbl_multi_selfreg_print_info
			//
			this._lbl_multi_selfreg_print_info.Location = new Point(140, 7028);
			this._lbl_multi_selfreg_print_info.Name = "lbl_multi_selfreg_print_info";
			this._lbl_multi_selfreg_print_info.Size = new Size(120, 20);
			this._lbl_multi_selfreg_print_info.TabIndex = 489;
			this._lbl_multi_selfreg_print_info.Text = "";
			this._lbl_multi_selfreg_print_info.AutoSize = false;
			this.Controls.Add(this._lbl_multi_selfreg_print_info);
			//
			// lbl_selfreg_print_info
			//
			this._lbl_selfreg_print_info.Location = new Point(268, 7028);
			this._lbl_selfreg_print_info.Name = "lbl_selfreg_print_info";
			this._lbl_selfreg_print_info.Size = new Size(120, 20);
			this._lbl_selfreg_print_info.TabIndex = 490;
			this._lbl_selfreg_print_info.Text = "";
			this._lbl_selfreg_print_info.AutoSize = false;
			this.Controls.Add(this._lbl_selfreg_print_info);
			//
			// btn_print_specsheet_setting_only
			//
			this._btn_print_specsheet_setting_only.Location = new Point(396, 7028);
			this._btn_print_specsheet_setting_only.Name = "btn_print_specsheet_setting_only";
			this._btn_print_specsheet_setting_only.Size = new Size(90, 28);
			this._btn_print_specsheet_setting_only.TabIndex = 491;
			this._btn_print_specsheet_setting_only.Text = "印刷設定";
			this._btn_print_specsheet_setting_only.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_print_specsheet_setting_only);
			//
			// btn_multi_print_specsheet_setting_only
			//
			this._btn_multi_print_specsheet_setting_only.Location = new Point(494, 7028);
			this._btn_multi_print_specsheet_setting_only.Name = "btn_multi_print_specsheet_setting_only";
			this._btn_multi_print_specsheet_setting_only.Size = new Size(90, 28);
			this._btn_multi_print_specsheet_setting_only.TabIndex = 492;
			this._btn_multi_print_specsheet_setting_only.Text = "印刷設定";
			this._btn_multi_print_specsheet_setting_only.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_multi_print_specsheet_setting_only);
			//
			// btn_print_receipt_withdrawal_setting_only
			//
			this._btn_print_receipt_withdrawal_setting_only.Location = new Point(12, 7064);
			this._btn_print_receipt_withdrawal_setting_only.Name = "btn_print_receipt_withdrawal_setting_only";
			this._btn_print_receipt_withdrawal_setting_only.Size = new Size(90, 28);
			this._btn_print_receipt_withdrawal_setting_only.TabIndex = 493;
			this._btn_print_receipt_withdrawal_setting_only.Text = "印刷設定";
			this._btn_print_receipt_withdrawal_setting_only.UseVisualStyleBackColor = true;
			this.Controls.Add(this._btn_print_receipt_withdrawal_setting_only);
			//
			// pbx_ins_payment_detail
			//
			this._pbx_ins_payment_detail.Location = new Point(110, 7064);
			this._pbx_ins_payment_detail.Name = "pbx_ins_payment_detail";
			this._pbx_ins_payment_detail.Size = new Size(48, 48);
			this._pbx_ins_payment_detail.TabIndex = 494;
			this.Controls.Add(this._pbx_ins_payment_detail);
			//
			// lbl_disclaimer_specsheet
			//
			this._lbl_disclaimer_specsheet.Location = new Point(166, 7064);
			this._lbl_disclaimer_specsheet.Name = "lbl_disclaimer_specsheet";
			this._lbl_disclaimer_specsheet.Size = new Size(120, 20);
			this._lbl_disclaimer_specsheet.TabIndex = 495;
			this._lbl_disclaimer_specsheet.Text = "";
			this._lbl_disclaimer_specsheet.AutoSize = false;
			this.Controls.Add(this._lbl_disclaimer_specsheet);
			//
			// FormAccount
			//
			this.AutoScaleDimensions = new SizeF(6F, 12F);
			this.AutoScaleMode = AutoScaleMode.Font;
			this.AutoScroll = true;
			this.ClientSize = new Size(1024, 768);
			this.Name = "FormAccount";
			this.ResumeLayout(false);
		}
	}
}
