using System;
using System.Collections.Generic;

namespace w
{
	// Members the screens and the other pieces call whose work no piece of w.EtcFunction holds: each throws
	// NotSupportedException with its name. The comments name the callers.
	static partial class EtcFunction
	{
		// The customer and card screens: delete/move records of monitored pets; nothing to write when no pet is
		// monitored.
		internal static string MakeSql_WarningCustRec_Insert(List<int> pet_ids)
		{
			if (pet_ids == null || pet_ids.Count == 0)
			{
				return "";
			}
			throw new NotSupportedException("MakeSql_WarningCustRec_Insert");
		}

		// Links that hand a customer or pet to an outside program (cloud sync, CR and V-file links, spec history).
		internal static void SyncOneCustomer(string karte_no)
		{
			throw new NotSupportedException("SyncOneCustomer");
		}

		internal static void OutputSugodaseCR(string karte_no)
		{
			throw new NotSupportedException("xfb");
		}

		internal static string calcAge(int spec_id)
		{
			throw new NotSupportedException("calcAge");
		}

		internal static string MakeCmdSpecInsert(int customer_id, int pet_id, string karte_no)
		{
			throw new NotSupportedException("MakeCmdSpecInsert");
		}

		internal static void UpdateVitaCR_VFile_PetInf(int id, string name, int key, string kind, string item, string mode, string text, string note, decimal amount)
		{
			throw new NotSupportedException("UpdateVitaCR_VFile_PetInf");
		}

		// Next date of a preventive treatment of the pet for the card (vaccine, filaria ...).
		internal static string a(int pet_index, string karte_no, bool with_date)
		{
			throw new NotSupportedException("a(int, string, bool)");
		}

		// Whether a pet can be added for the customer, and which notice tells why not.
		internal static bool g(int customer_id)
		{
			throw new NotSupportedException("g(int)");
		}

		internal static bool xim(int kind)
		{
			throw new NotSupportedException("xim");
		}

		internal static string GetSpecSummaryText(int spec_id)
		{
			throw new NotSupportedException("xid");
		}

		internal static bool OutputVitaCR(string karte_no, string cust_name, string pet_name, int sex, string birthday, string tel, string code, string state)
		{
			throw new NotSupportedException("OutputVitaCR");
		}

		// The search, reception and reservation screens: links to outside programs (CR / lab / shop links).
		internal static void OutputLaboQualCR(string cust_no)
		{
			throw new NotSupportedException("xfr");
		}

		internal static void OutputLaboQualCR(int customer_id)
		{
			throw new NotSupportedException("xgb");
		}

		internal static void OutputPeppy(int pet_id)
		{
			throw new NotSupportedException("rqu");
		}

		// The e-karte screen (FormConsultHistory; see FormConsultHistory.Missing.cs).
		internal static void M()
		{
			throw new System.NotSupportedException("w.EtcFunction.M");
		}

		internal static void x()
		{
			throw new System.NotSupportedException("w.EtcFunction.x()");
		}

		internal static bool a(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.EtcFunction.a(int, string, string)");
		}

		internal static bool a(int ident, string pet_id, string org_cid, ref string facility)
		{
			throw new System.NotSupportedException("w.EtcFunction.a(int, string, string, ref string)");
		}

		internal static bool a(string address, int consult_id)
		{
			throw new System.NotSupportedException("w.EtcFunction.a(string, int)");
		}

		internal static void a(int record_id, string record_key, int spec_id, string kind, string item, string action, string before_text, string after_text, decimal amount)
		{
			throw new System.NotSupportedException("w.EtcFunction.a(int, string, int, ...)");
		}

		internal static bool w(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.EtcFunction.w(int, string, string)");
		}

		// A text box that loses the focus hides its caret (as modCaret.DestroyCaret does for the medical memo);
		// another control has no caret to hide.
		internal static void HideCaretOnLeave(System.Windows.Forms.Control control)
		{
			System.Windows.Forms.TextBoxBase box = control as System.Windows.Forms.TextBoxBase;
			if (box != null)
			{
				box.HideSelection = true;
			}
		}

		internal static void xgd(int ident, string pet_id, string org_cid)
		{
			throw new System.NotSupportedException("w.EtcFunction.xgd");
		}

		internal static void xih(string text)
		{
			throw new System.NotSupportedException("w.EtcFunction.xih");
		}

		// The accounting screen (FormAccount), the karte billing (DialogEkarteAccont) and the sales entry (w.SalesEntryForm).
		// FormAccount.LoadMasterData
		internal static void c()
		{
			throw new NotSupportedException("w.EtcFunction.c");
		}

		// FormAccount.__n4e07408562bedb8b60ce05c1 (a value sent on)
		internal static void xhr(string value)
		{
			throw new NotSupportedException("w.EtcFunction.xhr");
		}

		// FormAccount.j (the customer display text)
		internal static void xgp(string view)
		{
			throw new NotSupportedException("w.EtcFunction.xgp");
		}

		// FormAccount.j (after xgp)
		internal static void Q()
		{
			throw new NotSupportedException("w.EtcFunction.Q");
		}

		// FormAccount.CheckSetting
		internal static bool xio(int number, string value)
		{
			throw new NotSupportedException("w.EtcFunction.xio");
		}

		// FormAccount.FormatByByteLength, DialogEkarteAccont.split_text_by_bytes (the text of a byte array up to a break position)
		internal static object GetStrPosFromByteAry(byte[] bytes, int position)
		{
			throw new NotSupportedException("w.EtcFunction.GetStrPosFromByteAry");
		}

		// ae.SaveSales (the key of a record written by the command)
		internal static string a(System.Data.SqlClient.SqlCommand command, int id)
		{
			throw new NotSupportedException("w.EtcFunction.a(SqlCommand, int)");
		}

		// ae.SaveSales (are the keys still free)
		internal static bool rqu(System.Collections.Generic.List<string> keys)
		{
			throw new NotSupportedException("w.EtcFunction.rqu(List<string>)");
		}

		// FormSpreadsheet.setFocusedbtn (which names w.EtcFunction GradButton): the gradient buttons back to their normal colours.
		internal static void btnResetColor()
		{
			throw new NotSupportedException("w.EtcFunction.btnResetColor");
		}

		// The insurance record export (CreateRecordInfoFile(petId, hokenMode)).
		// BuildRecordHeader ... (the separator written before every field but the first)
		private static string RecordSeparator
		{
			get { throw new NotSupportedException("w.EtcFunction.rpm"); }
		}

		// BuildRecordHeader ... (the text of one field as written to the record)
		private static string FormatRecordField(string value)
		{
			throw new NotSupportedException("w.EtcFunction.FormatRecordField");
		}

		// BuildRecordLine (the weight as written when record_weight_converted is on)
		private static string FormatRecordWeight(string weight)
		{
			throw new NotSupportedException("w.EtcFunction.FormatRecordWeight");
		}

		// a (the text of the sex code)
		private static string GetRecordSexText(int sex)
		{
			throw new NotSupportedException("w.EtcFunction.GetRecordSexText");
		}
	}
}
