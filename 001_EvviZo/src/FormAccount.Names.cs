namespace EvviZo
{
	/// <summary>
	/// The logic pieces of this class name the fields of FormAccount.Designer.cs by their short
	/// names, in declaration order from _lbl_approval_no_cap (kaa, field 48) to _debugLog, skipping the public spec_detail_copy_itemlist;
	/// these properties join the two. Fields the constructors set (readonly in FormAccount.Designer.cs) and two whose type the code
	/// names otherwise (kvv, kwn) are fields of their own, and so is kuf, whose members the code sets.
	/// </summary>
	public partial class FormAccount
	{
		private DropDownButton key { get { return _dbtn_consult_category4; } set { _dbtn_consult_category4 = value; } }
		private global::System.Windows.Forms.Label kid { get { return _Label33; } set { _Label33 = value; } }
		private global::System.Windows.Forms.Panel kmp { get { return _pnl_pt; } set { _pnl_pt = value; } }
		private global::System.Windows.Forms.GroupBox kmq { get { return _GroupBox8; } set { _GroupBox8 = value; } }
		private global::System.Windows.Forms.Label kmr { get { return _lbl_pt; } set { _lbl_pt = value; } }
		private global::System.Windows.Forms.Timer kms { get { return _Timer1; } set { _Timer1 = value; } }
		private global::System.Windows.Forms.Button kmt { get { return _btn_do_last_diag_anicom_ipet; } set { _btn_do_last_diag_anicom_ipet = value; } }
		private global::System.Windows.Forms.Button kmu { get { return _btn_do_last_diag2_pf; } set { _btn_do_last_diag2_pf = value; } }
		private global::System.Windows.Forms.Button kmv { get { return _btn_do_last_diag1_pf; } set { _btn_do_last_diag1_pf = value; } }
		private global::System.Windows.Forms.Button kmw { get { return _btn_attending_default_page1; } set { _btn_attending_default_page1 = value; } }
		private global::System.Windows.Forms.Button kmx { get { return _btn_cashier_default; } set { _btn_cashier_default = value; } }
		private global::C1.Win.C1Sizer.C1SizerLight kmy { get { return _C1SizerLight1; } set { _C1SizerLight1 = value; } }
		private global::System.Windows.Forms.Panel kmz { get { return _pnl_DEBUG; } set { _pnl_DEBUG = value; } }
		private global::System.Windows.Forms.Panel kna { get { return _pnl_subdisplay; } set { _pnl_subdisplay = value; } }
		private global::System.Windows.Forms.Label knb { get { return _lbl_subdisplay_R4; } set { _lbl_subdisplay_R4 = value; } }
		private global::System.Windows.Forms.Label knc { get { return _lbl_subdisplay_R3; } set { _lbl_subdisplay_R3 = value; } }
		private global::System.Windows.Forms.Label knd { get { return _lbl_subdisplay_R2; } set { _lbl_subdisplay_R2 = value; } }
		private global::System.Windows.Forms.Label kne { get { return _lbl_subdisplay_R1; } set { _lbl_subdisplay_R1 = value; } }
		private global::System.Windows.Forms.Label knf { get { return _lbl_subdisplay_L4; } set { _lbl_subdisplay_L4 = value; } }
		private global::System.Windows.Forms.Label kng { get { return _lbl_subdisplay_L3; } set { _lbl_subdisplay_L3 = value; } }
		private global::System.Windows.Forms.Label knh { get { return _lbl_subdisplay_L2; } set { _lbl_subdisplay_L2 = value; } }
		private global::System.Windows.Forms.Label kni { get { return _lbl_subdisplay_L1; } set { _lbl_subdisplay_L1 = value; } }
		private global::System.Windows.Forms.Panel knj { get { return _pnl_subdisplay_calc; } set { _pnl_subdisplay_calc = value; } }
		private global::System.Windows.Forms.Label knk { get { return _Label69; } set { _Label69 = value; } }
		private global::System.Windows.Forms.Label knl { get { return _lbl_subdisplay_calc_change; } set { _lbl_subdisplay_calc_change = value; } }
		private global::System.Windows.Forms.Label knm { get { return _Label59; } set { _Label59 = value; } }
		private global::System.Windows.Forms.Label knn { get { return _lbl_subdisplay_calc_receive; } set { _lbl_subdisplay_calc_receive = value; } }
		private global::System.Windows.Forms.Label kno { get { return _Label2; } set { _Label2 = value; } }
		private global::System.Windows.Forms.Panel knp { get { return _pnl_multi; } set { _pnl_multi = value; } }
		private global::System.Windows.Forms.CheckBox knq { get { return _cbx_multi_auto_print; } set { _cbx_multi_auto_print = value; } }
		private global::System.Windows.Forms.Panel knr { get { return _pnl_multi_spec_sheet; } set { _pnl_multi_spec_sheet = value; } }
		private global::System.Windows.Forms.Panel kns { get { return _pnl_multi_ins; } set { _pnl_multi_ins = value; } }
		private global::System.Windows.Forms.Label knt { get { return _Label20; } set { _Label20 = value; } }
		private global::System.Windows.Forms.GroupBox knu { get { return _gbx_multi_ins; } set { _gbx_multi_ins = value; } }
		private global::System.Windows.Forms.Label knv { get { return _lbl_multi_sum_copayment; } set { _lbl_multi_sum_copayment = value; } }
		private global::System.Windows.Forms.Label knw { get { return _lbl_multi_sum_inspayment; } set { _lbl_multi_sum_inspayment = value; } }
		private global::System.Windows.Forms.Label knx { get { return _Label32; } set { _Label32 = value; } }
		private global::System.Windows.Forms.Label kny { get { return _Label58; } set { _Label58 = value; } }
		private global::System.Windows.Forms.Label knz { get { return _lbl_multi_payment_result; } set { _lbl_multi_payment_result = value; } }
		private global::System.Windows.Forms.Label koa { get { return _lbl_multi_payment_result_cap; } set { _lbl_multi_payment_result_cap = value; } }
		private global::System.Windows.Forms.Label kob { get { return _Label64; } set { _Label64 = value; } }
		private global::System.Windows.Forms.Panel koc { get { return _pnl_multi_charge; } set { _pnl_multi_charge = value; } }
		private global::System.Windows.Forms.Label kod { get { return _lbl_multi_bill_result_cap; } set { _lbl_multi_bill_result_cap = value; } }
		private global::System.Windows.Forms.Label koe { get { return _lbl_multi_charge_line; } set { _lbl_multi_charge_line = value; } }
		private global::System.Windows.Forms.Label kof { get { return _lbl_multi_bill_result; } set { _lbl_multi_bill_result = value; } }
		private global::System.Windows.Forms.Label kog { get { return _lbl_multi_remain_result; } set { _lbl_multi_remain_result = value; } }
		private global::System.Windows.Forms.Panel koh { get { return _pnl_multi_sum_total; } set { _pnl_multi_sum_total = value; } }
		private global::System.Windows.Forms.Label koi { get { return _Label66; } set { _Label66 = value; } }
		private global::System.Windows.Forms.Label koj { get { return _lbl_multi_sum_total; } set { _lbl_multi_sum_total = value; } }
		private global::System.Windows.Forms.Label kok { get { return _Label68; } set { _Label68 = value; } }
		private global::System.Windows.Forms.Panel kol { get { return _pnl_multi_pt; } set { _pnl_multi_pt = value; } }
		private global::System.Windows.Forms.GroupBox kom { get { return _GroupBox9; } set { _GroupBox9 = value; } }
		private global::System.Windows.Forms.Label kon { get { return _lbl_multi_pt; } set { _lbl_multi_pt = value; } }
		private global::System.Windows.Forms.Button koo { get { return _btn_multi_point; } set { _btn_multi_point = value; } }
		private global::System.Windows.Forms.Button kop { get { return _btn_multi_dummy; } set { _btn_multi_dummy = value; } }
		private global::System.Windows.Forms.CheckBox koq { get { return _cbx_multi_userflag2; } set { _cbx_multi_userflag2 = value; } }
		private global::System.Windows.Forms.CheckBox kor { get { return _cbx_multi_userflag1; } set { _cbx_multi_userflag1 = value; } }
		private global::System.Windows.Forms.Label kos { get { return _lbl_multi_userflag_not_use; } set { _lbl_multi_userflag_not_use = value; } }
		private global::System.Windows.Forms.TextBox kot { get { return _tbx_multi_account_date; } set { _tbx_multi_account_date = value; } }
		private global::System.Windows.Forms.Label kou { get { return _lbl_multi_account_date_cap; } set { _lbl_multi_account_date_cap = value; } }
		private global::System.Windows.Forms.Button kov { get { return _btn_multi_paydate; } set { _btn_multi_paydate = value; } }
		private global::System.Windows.Forms.Label kow { get { return _Label70; } set { _Label70 = value; } }
		private global::System.Windows.Forms.Button kox { get { return _btn_multi_pay; } set { _btn_multi_pay = value; } }
		private global::System.Windows.Forms.Label koy { get { return _Label71; } set { _Label71 = value; } }
		private global::System.Windows.Forms.Button koz { get { return _btn_multi_print_specsheet; } set { _btn_multi_print_specsheet = value; } }
		private global::System.Windows.Forms.Panel kpa { get { return _pnl_multi_payment_edit; } set { _pnl_multi_payment_edit = value; } }
		private global::System.Windows.Forms.Label kpb { get { return _Label72; } set { _Label72 = value; } }
		private global::System.Windows.Forms.Label kpc { get { return _lbl_multi_close_paymentedit; } set { _lbl_multi_close_paymentedit = value; } }
		private global::System.Windows.Forms.GroupBox kpd { get { return _gbx_multi_paymentterm; } set { _gbx_multi_paymentterm = value; } }
		private global::System.Windows.Forms.RadioButton kpe { get { return _rbtn_multi_payment_creditcardall; } set { _rbtn_multi_payment_creditcardall = value; } }
		private global::System.Windows.Forms.ComboBox kpf { get { return _cbbx_multi_payment_creditcardcorp; } set { _cbbx_multi_payment_creditcardcorp = value; } }
		private global::System.Windows.Forms.RadioButton kpg { get { return _rbtn_multi_payment_cashall; } set { _rbtn_multi_payment_cashall = value; } }
		private global::System.Windows.Forms.RadioButton kph { get { return _rbtn_multi_payment_none; } set { _rbtn_multi_payment_none = value; } }
		private global::System.Windows.Forms.Panel kpi { get { return _pnl_multi_deposit; } set { _pnl_multi_deposit = value; } }
		private global::System.Windows.Forms.Label kpj { get { return _Label73; } set { _Label73 = value; } }
		private global::System.Windows.Forms.Label kpk { get { return _lbl_multi_open_depositedit; } set { _lbl_multi_open_depositedit = value; } }
		private global::System.Windows.Forms.Label kpl { get { return _lbl_multi_deposit_apply; } set { _lbl_multi_deposit_apply = value; } }
		private global::System.Windows.Forms.Label kpm { get { return _Label74; } set { _Label74 = value; } }
		private global::System.Windows.Forms.Panel kpn { get { return _pnl_multi_deposit_edit; } set { _pnl_multi_deposit_edit = value; } }
		private global::System.Windows.Forms.Label kpo { get { return _lbl_multi_close_depositedit; } set { _lbl_multi_close_depositedit = value; } }
		private global::System.Windows.Forms.Label kpp { get { return _Label75; } set { _Label75 = value; } }
		private global::System.Windows.Forms.GroupBox kpq { get { return _gbx_multi_deposit; } set { _gbx_multi_deposit = value; } }
		private global::System.Windows.Forms.RadioButton kpr { get { return _rbtn_multi_deposit_payoff; } set { _rbtn_multi_deposit_payoff = value; } }
		private global::System.Windows.Forms.RadioButton kps { get { return _rbtn_multi_deposit_usepart; } set { _rbtn_multi_deposit_usepart = value; } }
		private global::System.Windows.Forms.RadioButton kpt { get { return _rbtn_multi_deposit_none_use; } set { _rbtn_multi_deposit_none_use = value; } }
		private global::System.Windows.Forms.TextBox kpu { get { return _tbx_multi_deposit_apply; } set { _tbx_multi_deposit_apply = value; } }
		private global::System.Windows.Forms.Label kpv { get { return _lbl_multi_deposit_total; } set { _lbl_multi_deposit_total = value; } }
		private global::System.Windows.Forms.Label kpw { get { return _lbl_multi_deposit_remain; } set { _lbl_multi_deposit_remain = value; } }
		private global::System.Windows.Forms.Label kpx { get { return _Label76; } set { _Label76 = value; } }
		private global::System.Windows.Forms.Label kpy { get { return _Label77; } set { _Label77 = value; } }
		private global::System.Windows.Forms.Label kpz { get { return _Label79; } set { _Label79 = value; } }
		private global::System.Windows.Forms.Panel kqa { get { return _pnl_multi_unpaid; } set { _pnl_multi_unpaid = value; } }
		private global::System.Windows.Forms.Label kqb { get { return _Label81; } set { _Label81 = value; } }
		private global::System.Windows.Forms.CheckBox kqc { get { return _cbx_multi_unpaid_notpay; } set { _cbx_multi_unpaid_notpay = value; } }
		private global::System.Windows.Forms.Label kqd { get { return _Label83; } set { _Label83 = value; } }
		private global::System.Windows.Forms.Label kqe { get { return _lbl_multi_unpaid_withdrawal; } set { _lbl_multi_unpaid_withdrawal = value; } }
		private global::System.Windows.Forms.Panel kqf { get { return _pnl_multi_payment; } set { _pnl_multi_payment = value; } }
		private global::System.Windows.Forms.Label kqg { get { return _lbl_multi_payment; } set { _lbl_multi_payment = value; } }
		private global::System.Windows.Forms.Label kqh { get { return _lbl_multi_open_paymentedit; } set { _lbl_multi_open_paymentedit = value; } }
		private global::System.Windows.Forms.Label kqi { get { return _lbl_multi_cap_payment; } set { _lbl_multi_cap_payment = value; } }
		private global::System.Windows.Forms.Label kqj { get { return _lbl_multi_payment_title; } set { _lbl_multi_payment_title = value; } }
		private global::System.Windows.Forms.Label kqk { get { return _lbl_multi_payment_creditcardcorp; } set { _lbl_multi_payment_creditcardcorp = value; } }
		private global::System.Windows.Forms.Button kql { get { return _btn_multi_next_prev; } set { _btn_multi_next_prev = value; } }
		private global::System.Windows.Forms.Panel kqm { get { return _pnl_multi_spec_list; } set { _pnl_multi_spec_list = value; } }
		private global::System.Windows.Forms.VScrollBar kqn { get { return _scrollbar_multi_spec; } set { _scrollbar_multi_spec = value; } }
		private global::System.Windows.Forms.RadioButton kqo { get { return _rbtn_pet_multi; } set { _rbtn_pet_multi = value; } }
		private global::System.Windows.Forms.Label kqp { get { return _lbl_multi_payment_edit; } set { _lbl_multi_payment_edit = value; } }
		private global::System.Windows.Forms.Label kqq { get { return _lbl_multi_payment_edit_cap; } set { _lbl_multi_payment_edit_cap = value; } }
		private global::System.Windows.Forms.Label kqr { get { return _lbl_open_depositedit; } set { _lbl_open_depositedit = value; } }
		private global::System.Windows.Forms.Label kqs { get { return _lbl_close_depositedit; } set { _lbl_close_depositedit = value; } }
		private global::System.Windows.Forms.Label kqt { get { return _lbl_open_paymentedit; } set { _lbl_open_paymentedit = value; } }
		private global::System.Windows.Forms.Label kqu { get { return _lbl_close_paymentedit; } set { _lbl_close_paymentedit = value; } }
		private global::System.Windows.Forms.Label kqv { get { return _lbl_multi_payment_info; } set { _lbl_multi_payment_info = value; } }
		private global::System.Windows.Forms.Panel kqw { get { return _pnl_payment_spread1_msg; } set { _pnl_payment_spread1_msg = value; } }
		private global::System.Windows.Forms.Panel kqx { get { return _pnl_multi_payment_spread1_msg; } set { _pnl_multi_payment_spread1_msg = value; } }
		private global::System.Windows.Forms.Label kqy { get { return _lbl_spread1_msg2; } set { _lbl_spread1_msg2 = value; } }
		private global::System.Windows.Forms.Label kqz { get { return _lbl_spread1_msg1; } set { _lbl_spread1_msg1 = value; } }
		private global::System.Windows.Forms.Panel kra { get { return _Panel6; } set { _Panel6 = value; } }
		private global::System.Windows.Forms.Panel krb { get { return _Panel7; } set { _Panel7 = value; } }
		private global::System.Windows.Forms.Label krc { get { return _Label65; } set { _Label65 = value; } }
		private global::System.Windows.Forms.Label krd { get { return _Label85; } set { _Label85 = value; } }
		private global::System.Windows.Forms.GroupBox kre { get { return _gbx_multi_spread1_anicom; } set { _gbx_multi_spread1_anicom = value; } }
		private global::System.Windows.Forms.Label krf { get { return _Label86; } set { _Label86 = value; } }
		private global::System.Windows.Forms.Panel krg { get { return _pnl_spec_editing; } set { _pnl_spec_editing = value; } }
		private global::System.Windows.Forms.ComboBox krh { get { return _cbbx_specselect_edit_disp; } set { _cbbx_specselect_edit_disp = value; } }
		private global::System.Windows.Forms.Button kri { get { return _btn_copy_spec_detail; } set { _btn_copy_spec_detail = value; } }
		private global::System.Windows.Forms.TextBox krj { get { return _tbx_diagnosis1_anicom_ipet_disp; } set { _tbx_diagnosis1_anicom_ipet_disp = value; } }
		private global::System.Windows.Forms.TextBox krk { get { return _tbx_diagnosis2_anicom_ipet_disp; } set { _tbx_diagnosis2_anicom_ipet_disp = value; } }
		private global::System.Windows.Forms.Label krl { get { return _lbl_multi_selfreg_print_info; } set { _lbl_multi_selfreg_print_info = value; } }
		private global::System.Windows.Forms.Label krm { get { return _lbl_selfreg_print_info; } set { _lbl_selfreg_print_info = value; } }
		private global::System.Windows.Forms.Button krn { get { return _btn_print_specsheet_setting_only; } set { _btn_print_specsheet_setting_only = value; } }
		private global::System.Windows.Forms.Button kro { get { return _btn_multi_print_specsheet_setting_only; } set { _btn_multi_print_specsheet_setting_only = value; } }
		private global::System.Windows.Forms.Button krp { get { return _btn_print_receipt_withdrawal_setting_only; } set { _btn_print_receipt_withdrawal_setting_only = value; } }
		private global::System.Windows.Forms.PictureBox krq { get { return _pbx_ins_payment_detail; } set { _pbx_ins_payment_detail = value; } }
		private global::System.Windows.Forms.Label krr { get { return _lbl_disclaimer_specsheet; } set { _lbl_disclaimer_specsheet = value; } }
		private static readonly int krs;
		private static readonly string krt;
		private static readonly string kru;
		private static readonly string krv;
		private static readonly string krw;
		private static readonly string krx;
		private int kry;
		private int krz;
		private global::System.Drawing.Color ksa;
		private global::System.Drawing.Color ksb;
		private global::System.Drawing.Color ksc;
		private global::System.Drawing.Color ksd;
		private global::System.Drawing.Color kse;
		private static readonly string ksf;
		private global::System.Drawing.Color ksg { get { return _colorSaved; } set { _colorSaved = value; } }
		private FormCalendar ksh { get { return _frm_calendar; } set { _frm_calendar = value; } }
		private FormPrintSettingSpecSheet ksi { get { return _frm_printsetting_specsheet; } set { _frm_printsetting_specsheet = value; } }
		private FormPrintSettingReceipt ksj { get { return _frm_printsetting_receipt; } set { _frm_printsetting_receipt = value; } }
		private FormPrintSettingBill ksk { get { return _frm_printsetting_bill; } set { _frm_printsetting_bill = value; } }
		private global::System.Data.DataTable ksl { get { return _dtSpec; } set { _dtSpec = value; } }
		private global::System.Data.DataTable ksm { get { return _dtSpecDetail; } set { _dtSpecDetail = value; } }
		private decimal ksn { get { return _detailSubtotal; } set { _detailSubtotal = value; } }
		private int kso { get { return _customerId; } set { _customerId = value; } }
		private int ksp { get { return _petId; } set { _petId = value; } }
		private int ksq { get { return _karteNo; } set { _karteNo = value; } }
		private int ksr { get { return _consultNo; } set { _consultNo = value; } }
		private int kss { get { return _specNo; } set { _specNo = value; } }
		private int kst { get { return _attendingId; } set { _attendingId = value; } }
		private int ksu { get { return _cashierId; } set { _cashierId = value; } }
		private int ksv { get { return _insuranceId; } set { _insuranceId = value; } }
		private int ksw { get { return _insPlanId; } set { _insPlanId = value; } }
		private int ksx { get { return _copaymentRate; } set { _copaymentRate = value; } }
		private decimal ksy { get { return _insurancePayment; } set { _insurancePayment = value; } }
		private int ksz { get { return _outpatientCount; } set { _outpatientCount = value; } }
		private int kta { get { return _inpatientCount; } set { _inpatientCount = value; } }
		private int ktb { get { return _opCount; } set { _opCount = value; } }
		private int ktc { get { return _outpatientLimit; } set { _outpatientLimit = value; } }
		private int ktd { get { return _inpatientLimit; } set { _inpatientLimit = value; } }
		private int kte { get { return _opLimit; } set { _opLimit = value; } }
		private bool ktf { get { return _isUseIns; } set { _isUseIns = value; } }
		private decimal ktg { get { return _copayment; } set { _copayment = value; } }
		private int kth { get { return _specIndex; } set { _specIndex = value; } }
		private int kti { get { return _specCount; } set { _specCount = value; } }
		private int ktj { get { return _pageIndex; } set { _pageIndex = value; } }
		private int ktk { get { return _selectedRow; } set { _selectedRow = value; } }
		private int ktl { get { return _dispType; } set { _dispType = value; } }
		private int ktm { get { return _petDispType; } set { _petDispType = value; } }
		private bool ktn { get { return _isLoading; } set { _isLoading = value; } }
		private int ktq { get { return _discountType; } set { _discountType = value; } }
		private int ktr { get { return _taxType; } set { _taxType = value; } }
		private int kts { get { return _roundType; } set { _roundType = value; } }
		private int ktt { get { return _receiptDispType; } set { _receiptDispType = value; } }
		private int ktu;
		private int ktv;
		private int ktw;
		private int ktx;
		private int kty;
		private bool ktz { get { return _isChanged; } set { _isChanged = value; } }
		private global::System.Data.DataTable kua { get { return _dtContents; } set { _dtContents = value; } }
		private global::w.PetRecord kub { get { return _currentSpec; } set { _currentSpec = value; } }
		private global::w.CustomerRecord kuc { get { return _customer; } set { _customer = value; } }
		private global::System.Collections.Generic.List<global::w.PetRecord> kud { get { return _specList; } set { _specList = value; } }
		private global::w.PetRecord kue { get { return _editingSpec; } set { _editingSpec = value; } }
		private global::w.ac.DataSet_SpecIns kuf;
		private string kuh { get { return _insuranceName; } set { _insuranceName = value; } }
		private global::System.Collections.Generic.List<FormAccount.AccountDataSet> kui { get { return _accountDataList; } set { _accountDataList = value; } }
		private int kuj { get { return _accountIndex; } set { _accountIndex = value; } }
		private global::System.Collections.Hashtable kuk { get { return _itemTable; } set { _itemTable = value; } }
		private bool kul { get { return _isMulti; } set { _isMulti = value; } }
		private int kum { get { return _multiScrollOffset; } set { _multiScrollOffset = value; } }
		private global::System.Data.DataTable kun { get { return _dtSpecSet; } set { _dtSpecSet = value; } }
		private global::System.Collections.Generic.List<global::w.ac.DataSet_SpecDetailCopyPaste> kuo { get { return specDetailCopyList; } set { specDetailCopyList = value; } }
		private bool kup { get { return isSpecDetailCopied; } set { isSpecDetailCopied = value; } }
		private bool kuq { get { return _isClosing; } set { _isClosing = value; } }
		private string kur { get { return _consultDateText; } set { _consultDateText = value; } }
		private int kuu { get { return _returnMode; } set { _returnMode = value; } }
		private FormAccount.FormHidingEventHandler kuv { get { return FormHidingEvent; } set { FormHidingEvent = value; } }
		private global::System.Data.DataRow[] kuw { get { return _selectedRows; } set { _selectedRows = value; } }
		private DropDownItems kux { get { return _frm_item; } set { _frm_item = value; } }
		private int kuy { get { return _categoryIndex; } set { _categoryIndex = value; } }
		private string kuz { get { return _diagnosis1; } set { _diagnosis1 = value; } }
		private string kva { get { return _diagnosis2; } set { _diagnosis2 = value; } }
		private string kvb { get { return _approvalNo; } set { _approvalNo = value; } }
		private bool kvc { get { return _isWebApproval; } set { _isWebApproval = value; } }
		private bool kvd { get { return _isApproved; } set { _isApproved = value; } }
		private global::System.Windows.Forms.ToolTip kve { get { return _toolTip; } set { _toolTip = value; } }
		private global::System.Windows.Forms.ToolTip kvf { get { return _toolTipError; } set { _toolTipError = value; } }
		private double kvg { get { return _scaleX; } set { _scaleX = value; } }
		private double kvh { get { return _scaleY; } set { _scaleY = value; } }
		private double kvi { get { return _baseWidth; } set { _baseWidth = value; } }
		private double kvj { get { return _baseHeight; } set { _baseHeight = value; } }
		private double kvk { get { return _fontScale; } set { _fontScale = value; } }
		private float kvl { get { return _baseFontSize; } set { _baseFontSize = value; } }
		private double kvm { get { return _multiScale; } set { _multiScale = value; } }
		private double kvn { get { return _multiOffset; } set { _multiOffset = value; } }
		private int kvo { get { return _multiRowHeight; } set { _multiRowHeight = value; } }
		private int kvp { get { return _multiRowCount; } set { _multiRowCount = value; } }
		private int kvq { get { return _multiVisibleCount; } set { _multiVisibleCount = value; } }
		private double kvr { get { return _scrollRatio; } set { _scrollRatio = value; } }
		private double kvs { get { return _scrollPos; } set { _scrollPos = value; } }
		private int kvt { get { return _scrollMax; } set { _scrollMax = value; } }
		private global::w.SpecSheetSetting kvv;
		private bool kvw { get { return _isSubDisplayEnabled; } set { _isSubDisplayEnabled = value; } }
		private bool kvx { get { return _isCalcMode; } set { _isCalcMode = value; } }
		private decimal kvy { get { return _receiveAmount; } set { _receiveAmount = value; } }
		private decimal kvz { get { return _changeAmount; } set { _changeAmount = value; } }
		private string kwa { get { return _receiptAddressee; } set { _receiptAddressee = value; } }
		private string kwb { get { return _billName; } set { _billName = value; } }
		private string kwc { get { return _billComment; } set { _billComment = value; } }
		private bool kwd { get { return _isPrinted; } set { _isPrinted = value; } }
		private global::System.Collections.Generic.List<object[]> kwe { get { return _printItems; } set { _printItems = value; } }
		private bool kwf { get { return _isTaxIncluded; } set { _isTaxIncluded = value; } }
		private global::System.Collections.Generic.Dictionary<int, string> kwg { get { return _creditCardCorps; } set { _creditCardCorps = value; } }
		private bool kwh { get { return _isPointEnabled; } set { _isPointEnabled = value; } }
		private string kwi { get { return _pointText; } set { _pointText = value; } }
		private bool kwj { get { return _isUserFlag1; } set { _isUserFlag1 = value; } }
		private bool kwk { get { return _isUserFlag2; } set { _isUserFlag2 = value; } }
		private string kwl { get { return _tabooText; } set { _tabooText = value; } }
		private global::System.Data.DataTable kwm { get { return _dtMultiSpec; } set { _dtMultiSpec = value; } }
		private global::System.Collections.Generic.List<global::w.SpecSheetData> kwn;
		private int kwo;
		private int kwp;
		private int kwq;
		private global::System.Windows.Forms.Timer kwr { get { return _timerSubDisplay; } set { _timerSubDisplay = value; } }
		private global::System.Windows.Forms.Timer kws { get { return _timerMultiScroll; } set { _timerMultiScroll = value; } }
		private decimal kwt { get { return _total; } set { _total = value; } }
		private decimal kwu { get { return _totalWithoutTax; } set { _totalWithoutTax = value; } }
		private decimal kwv { get { return _tax; } set { _tax = value; } }
		private decimal kww { get { return _discount; } set { _discount = value; } }
		private decimal kwx { get { return _discountBySpec; } set { _discountBySpec = value; } }
		private decimal kwy { get { return _depositTotal; } set { _depositTotal = value; } }
		private decimal kwz { get { return _depositApply; } set { _depositApply = value; } }
		private decimal kxa { get { return _depositRemain; } set { _depositRemain = value; } }
		private decimal kxb { get { return _unpaidTotal; } set { _unpaidTotal = value; } }
		private decimal kxc { get { return _unpaidWithdrawal; } set { _unpaidWithdrawal = value; } }
		private decimal kxd { get { return _paymentCash; } set { _paymentCash = value; } }
		private decimal kxe { get { return _paymentCreditCard; } set { _paymentCreditCard = value; } }
		private decimal kxf { get { return _remain; } set { _remain = value; } }
		private string kxg { get { return _creditCardCorp; } set { _creditCardCorp = value; } }
		private decimal kxh { get { return _pointUse; } set { _pointUse = value; } }
		private decimal kxi { get { return _pointBalance; } set { _pointBalance = value; } }
		private string kxj { get { return paybackWithdrawalConsultNo; } set { paybackWithdrawalConsultNo = value; } }
		private decimal kxk { get { return paybackWithdrawalAmount; } set { paybackWithdrawalAmount = value; } }
		private global::System.Collections.Generic.List<global::C1.C1Report.C1Report> kxl { get { return _reports; } set { _reports = value; } }
		private bool kxm { get { return _isPrinting; } set { _isPrinting = value; } }
		private global::System.Windows.Forms.Timer kxn { get { return _timerTooltip; } set { _timerTooltip = value; } }
		private global::C1.Win.C1SuperTooltip.C1SuperTooltip kxo { get { return _superTooltipDiscount; } set { _superTooltipDiscount = value; } }
		private global::C1.Win.C1SuperTooltip.C1SuperTooltip kxp { get { return _superTooltipInsPayment; } set { _superTooltipInsPayment = value; } }
		private string kxq;
		private int kxr { get { return _printCount; } set { _printCount = value; } }
		private bool kxs { get { return _isSelfRegister; } set { _isSelfRegister = value; } }
		private int kxt { get { return _selfRegisterStatus; } set { _selfRegisterStatus = value; } }
		private string kxu;
		private string kxv { get { return _selfRegPrintInfo; } set { _selfRegPrintInfo = value; } }
		private string kxw { get { return _multiSelfRegPrintInfo; } set { _multiSelfRegPrintInfo = value; } }
		private global::System.Windows.Forms.Timer kxx { get { return _timerSelfRegister; } set { _timerSelfRegister = value; } }
		private bool kxy { get { return _isSorted; } set { _isSorted = value; } }
		private global::System.Collections.Generic.List<string[]> kxz { get { return _sortOrder; } set { _sortOrder = value; } }
		private int kya;
		private string kyb;
		private global::System.Text.StringBuilder kyc { get { return _debugLog; } set { _debugLog = value; } }
	}
}
