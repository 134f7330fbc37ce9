using System;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormAccount
	{
		// Members the pieces call that no piece of the class holds; each names its callers (and, for a
		// handler, the control of FormAccount.Designer.cs it is wired to). Until their bodies are written
		// from the callers they refuse, as FormConsultHistory.Missing.cs does. The open/close labels of the
		// deposit and payment edits show and hide their edit panels (BillingForm names them
		// Open/CloseDepositEditLabel_Click; the payment panel's VisibleChanged reacts to it).

		// .4.Designer.cs:76 (_btn_do_last_diag_anicom_ipet Click)
		private void vo(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.vo");
		}

		// .4.Designer.cs:101 (_btn_do_last_diag2_pf Click)
		private void xm(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.xm");
		}

		// .4.Designer.cs:126 (_btn_do_last_diag1_pf Click)
		private void xu(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.xu");
		}

		// .4.Designer.cs:152 (_btn_attending_default_page1)
		private void qf(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.qf");
		}

		// .4.Designer.cs:179 (_btn_cashier_default Click)
		private void qC(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.qC");
		}

		// .4.Designer.cs:459 (_cbx_multi_auto_print CheckedChanged)
		private void Kt(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kt");
		}

		// .4.Designer.cs:806 (_btn_multi_point Click)
		private void Kz(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kz");
		}

		// .4.Designer.cs:845 (_cbx_multi_userflag2 CheckedChanged)
		private void Kd(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kd");
		}

		// .4.Designer.cs:870 (_cbx_multi_userflag1 CheckedChanged)
		private void KK(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KK");
		}

		// .4.Designer.cs:954 (_btn_multi_paydate Click)
		private void Kr(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kr");
		}

		// .4.Designer.cs:993 (_btn_multi_pay Click)
		private void Ky(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Ky");
		}

		// .4.Designer.cs:1032 (_btn_multi_print_specsheet Click)
		private void K1(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.K1");
		}

		// .4.Designer.cs:1085 (_lbl_multi_close_paymentedit Click)
		private void Kw(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = false;
		}

		// .4.Designer.cs:1124 (_rbtn_multi_payment_creditcardall CheckedChanged)
		private void KW(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KW");
		}

		// .4.Designer.cs:1174 (_rbtn_multi_payment_cashall CheckedChanged)
		private void K7(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.K7");
		}

		// .4.Designer.cs:1199 (_rbtn_multi_payment_none CheckedChanged)
		private void Kh(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kh");
		}

		// .4.Designer.cs:1252 (_lbl_multi_open_depositedit Click)
		private void qm(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = true;
		}

		// .4.Designer.cs:1319 (_lbl_multi_close_depositedit Click)
		private void qP(object sender, EventArgs e)
		{
			_pnl_multi_deposit_edit.Visible = false;
		}

		// .4.Designer.cs:1372 (_rbtn_multi_deposit_payoff CheckedChanged)
		private void K9(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.K9");
		}

		// .4.Designer.cs:1397 (_rbtn_multi_deposit_usepart CheckedChanged)
		private void Kx(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kx");
		}

		// .4.Designer.cs:1422 (_rbtn_multi_deposit_none_use CheckedChanged)
		private void Kc(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kc");
		}

		// .4.Designer.cs:1447 (_tbx_multi_deposit_apply Leave)
		private void Kb(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kb");
		}

		// .4.Designer.cs:1448 (_tbx_multi_deposit_apply Leave)
		private void KF(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KF");
		}

		// .4.Designer.cs:1449 (_tbx_multi_deposit_apply Leave)
		private void KQ(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KQ");
		}

		// .4.cs:126 (_cbx_multi_unpaid_notpay CheckedChanged)
		private void Kg(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.Kg");
		}

		// .4.cs:218 (_lbl_multi_open_paymentedit Click)
		private void Ka(object sender, EventArgs e)
		{
			_pnl_multi_payment_edit.Visible = true;
		}

		// .4.cs:294 (_btn_multi_next_prev Click)
		private void q4(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.q4");
		}

		// .4.cs:346 (_rbtn_pet_multi CheckedChanged)
		private void qu(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.qu");
		}

		// .4.cs:398 (_lbl_open_depositedit Click)
		private void G9(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = true;
		}

		// .4.cs:422 (_lbl_close_depositedit Click)
		private void Gx(object sender, EventArgs e)
		{
			_pnl_deposit_edit.Visible = false;
		}

		// .4.cs:446 (_lbl_open_paymentedit Click)
		private void zu(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = true;
		}

		// .4.cs:470 (_lbl_close_paymentedit Click)
		private void zm(object sender, EventArgs e)
		{
			_pnl_payment_edit.Visible = false;
		}

		// .4.cs:664 (_cbbx_specselect_edit_disp SelectedIndexChanged)
		private void br(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.br");
		}

		// .4.cs:688 (_btn_copy_spec_detail Click)
		private void c8(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.c8");
		}

		// .4.cs:714 (_tbx_diagnosis1_anicom_ipet_disp Leave)
		private void KS(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KS");
		}

		// .4.cs:715 (_tbx_diagnosis1_anicom_ipet_disp Enter)
		private void KM(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KM");
		}

		// .4.cs:742 (_tbx_diagnosis2_anicom_ipet_disp Leave)
		private void K2(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.K2");
		}

		// .4.cs:743 (_tbx_diagnosis2_anicom_ipet_disp Enter)
		private void KE(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KE");
		}

		// .4.cs:797 (_btn_print_specsheet_setting_only Click)
		private void KX(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KX");
		}

		// .4.cs:821 (_btn_multi_print_specsheet_setting_only Click)
		private void KN(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KN");
		}

		// .4.cs:845 (_btn_print_receipt_withdrawal_setting_only Click)
		private void KA(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.KA");
		}

		// .4.cs:978 (Activated)
		private void zj(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.zj");
		}

		// .4.cs:980 (Shown)
		private void z3(object sender, EventArgs e)
		{
			throw new NotSupportedException("FormAccount.z3");
		}

		// .4.Designer.cs:909 (_tbx_multi_account_date KeyPress)
		private void wp(object sender, KeyPressEventArgs e)
		{
			throw new NotSupportedException("FormAccount.wp");
		}

		// .8.Designer.cs:468 (discount tooltip Popup)
		private void kym(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.kym");
		}

		// .8.Designer.cs:482 (insurance payment tooltip Popup)
		private void kyn(object sender, C1.Win.C1SuperTooltip.PopupEventArgs e)
		{
			throw new NotSupportedException("FormAccount.kyn");
		}

		// .8.cs:919 (calendar FormClosed)
		private void kyd(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormAccount.kyd");
		}

		// .8.cs:943 (spec sheet print setting FormClosed)
		private void c(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormAccount.c");
		}

		// .9.cs:100 (fee item drop-down FormClosed)
		private void DropDownItems_FormClosed(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormAccount.DropDownItems_FormClosed");
		}

		// .6.designer.cs:523 (onset date calendar FormClosed; the piece names it g, which the namespace g hides)
		private void FirstDateCalendar_FormClosed(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormAccount.FirstDateCalendar_FormClosed");
		}

		// .6.designer.cs:541 (onset date calendar FormClosed)
		private void F(object sender, FormClosedEventArgs e)
		{
			throw new NotSupportedException("FormAccount.F");
		}

		// .4.cs:1160: the constructor's designer call, made (in the VB order) after the fields have their starting values.
		private void wlq()
		{
			InitializeComponent();
		}

		// .4.cs:1177 (LoadMasterData, after the fee tables)
		private void woa()
		{
			throw new NotSupportedException("FormAccount.woa");
		}

		// .4.cs:1187 (LoadMasterData)
		private void wmv()
		{
			throw new NotSupportedException("FormAccount.wmv");
		}

		// .4.cs:1201 (FormAccount_Load)
		private void wmu()
		{
			throw new NotSupportedException("FormAccount.wmu");
		}

		// .4.cs:1238 (ReturnToSpecList: may the screen be left)
		private bool wov()
		{
			throw new NotSupportedException("FormAccount.wov");
		}

		// .4.cs:1240 (ReturnToSpecList)
		private void wE()
		{
			throw new NotSupportedException("FormAccount.wE");
		}

		// .4.cs:1277, .8.cs:505 (before FormHiding is raised)
		private void wnz()
		{
			throw new NotSupportedException("FormAccount.wnz");
		}

		// .5.Designer.cs:103,157,194 (after a discount/deposit entry)
		private void wnp()
		{
			throw new NotSupportedException("FormAccount.wnp");
		}

		// .5.Designer.cs:104,158,195,336 (recalculation)
		private void wnq()
		{
			throw new NotSupportedException("FormAccount.wnq");
		}

		// .5.cs:220
		private void wox()
		{
			throw new NotSupportedException("FormAccount.wox");
		}

		// .6.cs:138
		private void N(int p0)
		{
			throw new NotSupportedException("FormAccount.N");
		}

		// .6.cs:259 (SQL text)
		private string wok(int p0, int p1)
		{
			throw new NotSupportedException("FormAccount.wok");
		}

		// .6.cs:667 (InTax)
		private int wlz()
		{
			throw new NotSupportedException("FormAccount.wlz");
		}

		// .6.cs:671 (OutTax/Free)
		private int woq()
		{
			throw new NotSupportedException("FormAccount.woq");
		}

		// .6.cs:680 (InTax)
		private int wor()
		{
			throw new NotSupportedException("FormAccount.wor");
		}

		// .6.cs:684 (OutTax/Free)
		private int G()
		{
			throw new NotSupportedException("FormAccount.G");
		}

		// .6.designer.cs:417, .7.cs:87 (insurance fields reset)
		private void v()
		{
			throw new NotSupportedException("FormAccount.v");
		}

		// .6.designer.cs:449 (detail count)
		private int wlw()
		{
			throw new NotSupportedException("FormAccount.wlw");
		}

		// .6.designer.cs:465, .8.cs:556 (first amount, insurance upper limit)
		private int wmd()
		{
			throw new NotSupportedException("FormAccount.wmd");
		}

		// .6.designer.cs:475 (second amount)
		private int wmb()
		{
			throw new NotSupportedException("FormAccount.wmb");
		}

		// .7.Designer.cs:409
		private void gQ()
		{
			throw new NotSupportedException("FormAccount.gQ");
		}

		// .7.Designer.cs:456
		private void woj(System.Data.DataRow[] p0)
		{
			throw new NotSupportedException("FormAccount.woj");
		}

		// .7.Designer.cs:473
		private void wms()
		{
			throw new NotSupportedException("FormAccount.wms");
		}

		// .7.cs:723 (current balance)
		private decimal wna()
		{
			throw new NotSupportedException("FormAccount.wna");
		}

		// .7.Designer.cs:524
		private decimal wnb()
		{
			throw new NotSupportedException("FormAccount.wnb");
		}

		// .7.cs:93
		private void wmp()
		{
			throw new NotSupportedException("FormAccount.wmp");
		}

		// .7.cs:92
		private void wod()
		{
			throw new NotSupportedException("FormAccount.wod");
		}

		// .7.cs:90
		private void h(bool p0)
		{
			throw new NotSupportedException("FormAccount.h");
		}

		// .7.cs:45 (attending of the insurance spec)
		private string q()
		{
			throw new NotSupportedException("FormAccount.q");
		}

		// .8.cs:861
		private void wlr()
		{
			throw new NotSupportedException("FormAccount.wlr");
		}

		// .8.Designer.cs:230
		private global::w.W wlu()
		{
			throw new NotSupportedException("FormAccount.wlu");
		}

		// .5.cs:338,654
		private void I()
		{
			throw new NotSupportedException("FormAccount.I");
		}

		// .7.cs:91
		private void j(int p0)
		{
			throw new NotSupportedException("FormAccount.j");
		}

		// .5.Designer.cs:685
		private void x(ref C1.C1Report.C1Report p0)
		{
			throw new NotSupportedException("FormAccount.x");
		}

		// .8.cs:216, .8.Designer.cs:74
		private void kyd(ref C1.C1Report.C1Report p0)
		{
			throw new NotSupportedException("FormAccount.kyd");
		}

		// .7.cs:437
		private C1.C1Report.C1Report kyd(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.kyd");
		}

		// .7.cs:191
		private C1.C1Report.C1Report a(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .4.cs:1367 (items of a fee category)
		private System.Collections.Generic.List<string[]> a(int p0)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .4.cs:1390, .5.cs:96
		private void a(System.Data.DataRow[] p0)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .6.cs:229
		private global::w.ac.DataSet_SpecIns a(System.Data.DataRow p0)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .7.Designer.cs:622
		private string a(int p0, System.Data.DataRow p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .7.cs:89
		private void a(string p0, bool p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .8.Designer.cs:407
		private System.Drawing.Printing.Margins a(string p0, System.Drawing.Printing.PrintDocument p1, double p2)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .9.cs:88
		private void GetAccount(bool p0)
		{
			throw new NotSupportedException("FormAccount.GetAccount");
		}
		// .7.Designer.cs:317 (after w.e.xhr)
		private void J(string p0)
		{
			throw new NotSupportedException("FormAccount.J");
		}

		// .6.cs:585, .7.Designer.cs:105 (the sibling of __n7902699be42c8a8e46fbbb45(DataTable))
		private void __n7902699be42c8a8e46fbbb45(bool p0)
		{
			throw new NotSupportedException("FormAccount.__n7902699be42c8a8e46fbbb45");
		}

		// .7.cs:200,446 (fills the bill/receipt report from the print setting dialog)
		private void a(DialogPrintSettingBillReceipt p0, C1.C1Report.C1Report p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .7.cs:358 (the receipt report of PrintAccountReceipt; the piece names it w, which the namespace w hides)
		private C1.C1Report.C1Report CreateReceiptReport(string p0, DialogPrintSettingBillReceipt p1)
		{
			throw new NotSupportedException("FormAccount.CreateReceiptReport");
		}

		// .8.cs:365 (get_report)
		private C1.C1Report.C1Report a(string p0, cls_seikyu_select_sql.CLS_SEIKYU_ITEMS p1)
		{
			throw new NotSupportedException("FormAccount.a");
		}

		// .5.Designer.cs:89,109,134 … (is the entered text a number; else the caller shows its message)
		private bool wos(string text)
		{
			return Versioned.IsNumeric(text);
		}

		// .5.Designer.cs:91-292, .5.cs:569,603, .7.cs:708, .8.cs:604, w/ae.2.Designer.cs:229 (the number an entry holds, after wos)
		internal int kyd(string text)
		{
			return Versioned.IsNumeric(text) ? Conversions.ToInteger(text) : 0;
		}

		// .6.designer.cs:229: the components container the tool tips are made in.
		private System.ComponentModel.IContainer jye
		{
			get { return components; }
		}

		// Controls the pieces name by their short names whose control in FormAccount.Designer.cs is not
		// evident from the code: .5.Designer.cs:109 (change amount), .7.cs:727 and .7.Designer.cs:536 (remains),
		// .7.Designer.cs:480,487 (copied texts), .8.cs:604 (amount).
		private Control uyd { get { throw new NotSupportedException("FormAccount.uyd"); } }
		private Control uyk { get { throw new NotSupportedException("FormAccount.uyk"); } }
		private Control x1 { get { throw new NotSupportedException("FormAccount.x1"); } }
		private Control xI { get { throw new NotSupportedException("FormAccount.xI"); } }
		private Control xU { get { throw new NotSupportedException("FormAccount.xU"); } }
		private Control xY { get { throw new NotSupportedException("FormAccount.xY"); } }
		private Control xp { get { throw new NotSupportedException("FormAccount.xp"); } }
		private Control xv { get { throw new NotSupportedException("FormAccount.xv"); } }

		// The names FormAccount.9.cs (Accessors) gives the fields of the print setting forms, the FormHiding
		// delegate and the fee item drop-down.
		private FormPrintSettingReceipt _formPrintSettingReceipt { get { return ksj; } set { ksj = value; } }
		private FormPrintSettingBill _formPrintSettingBill { get { return ksk; } set { ksk = value; } }
		private FormHidingEventHandler mFormHiding { get { return kuv; } set { kuv = value; } }
		private DropDownItems __dropDownItems { get { return kux; } set { kux = value; } }
		private int mAccount_pet_id;
		private int mAccount_visitor_id;
		private int mAccount_spec_id;

		// The accessors of FormAccount.9.cs under the names the pieces call them by (.4.cs:920-1343, .7.cs).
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

			// .7.cs:249 (ShowPrintForm_Receipt_Deposit_Withdrawal)
			internal static void bbyl(FormAccount form, bool is_copies)
			{
				throw new NotSupportedException("FormAccount.Ф.bbyl");
			}

			// .7.cs:370 (ShowPrintForm_Bill)
			internal static void υ(FormAccount form, bool is_copies, bool is_feeburden)
			{
				throw new NotSupportedException("FormAccount.Ф.υ(bill)");
			}

			// .7.cs:481 (ShowPrintForm_Receipt_Normal)
			internal static void υ(FormAccount form, bool is_copies, string receipt_no, string sequential_no, string proviso)
			{
				throw new NotSupportedException("FormAccount.Ф.υ(receipt)");
			}
		}
	}
}
