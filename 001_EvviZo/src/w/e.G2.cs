using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Members of w.e used by the customer and card screens.
	static partial class e
	{
		// Text of an ABS1231.DLL return code.
		internal static object xfx(int code)
		{
			return global::w.v.getDecordDLLReturnCode(ref code);
		}

		// The label-width shortening of ә.υ under its readable name.
		internal static string GetAjustLengthString(string text, System.Windows.Forms.Label label)
		{
			return ә.υ(text, label);
		}

		// One 100 ms step of Sleep: the window handles its messages meanwhile.
		internal static void Sleep()
		{
			Sleep(100L);
		}

		// FCR and Regius links: the customer and pet go out in the files ә.WriteFcrFile and
		// ә.WriteRegiusFile write (patient = karte no, family name = owner, first name = pet).
		internal static bool OutputFcr(string karte_no, string cust_name, string cust_name_ruby, string pet_name, string pet_name_ruby, string birthday, string sex)
		{
			return ә.WriteFcrFile(karte_no, cust_name, cust_name_ruby, pet_name, pet_name_ruby, birthday, sex);
		}

		internal static bool OutputRegius(string karte_no, string cust_name, string cust_name_ruby, string pet_name, string pet_name_ruby, string birthday, string sex)
		{
			return ә.WriteRegiusFile(karte_no, cust_name, cust_name_ruby, pet_name, pet_name_ruby, birthday, sex);
		}

		// Whether a customer with this customer number is in the customer table.
		internal static bool ExistsCustNo(string cust_no)
		{
			using (SqlConnection connection = new SqlConnection(ac.Q))
			{
				SqlCommand command = connection.CreateCommand();
				command.CommandText = "SELECT COUNT(*) FROM " + ac.TBL_CUSTDATA + " WHERE " + global::g.kk.aauf() + " = @no";
				command.Parameters.AddWithValue("@no", cust_no ?? "");
				connection.Open();
				return Conversions.ToInteger(command.ExecuteScalar()) > 0;
			}
		}

		// The customer whose pets are being read becomes the main window's selected customer.
		internal static void xgr(string cust_no)
		{
			global::a.ab.Forms.MDIParentStart.m_cust_no_selected = cust_no;
		}

		// A spec can be edited here when no other PC holds its lock.
		internal static bool LockSpec(int spec_id)
		{
			return !ә.IsSpecLockedByOthers(spec_id, global::a.ab.Forms.MDIParentStart.m_pc_nickname);
		}

		// Tells who holds the lock of the spec (and lets it be released).
		internal static void ShowLockingMsg(int spec_id)
		{
			ә.CheckSpecLock(spec_id);
		}

		// A date as the VitaCR file writes it (yyyyMMdd); not a date gives "".
		internal static string xgm(object date)
		{
			if (date == null || !Information.IsDate(date))
			{
				return "";
			}
			return Conversions.ToDate(date).ToString("yyyyMMdd");
		}

		// Width of a text in pixels when drawn with the font.
		internal static double GetTextPixel(string text, System.Drawing.Font font)
		{
			return System.Windows.Forms.TextRenderer.MeasureText(text ?? "", font).Width;
		}

		// Delete/move records of monitored pets: nothing to write when no pet is monitored.
		internal static string MakeSql_WarningCustRec_Insert(List<int> pet_ids)
		{
			if (pet_ids == null || pet_ids.Count == 0)
			{
				return "";
			}
			throw new NotSupportedException("MakeSql_WarningCustRec_Insert");
		}

		// The links below hand a customer or pet to an outside program (cloud sync, CR and
		// V-file links, spec history); their file layouts and SQL are not in this tree.
		internal static void SyncOneCustomer(string karte_no)
		{
			throw new NotSupportedException("SyncOneCustomer");
		}

		internal static void xfb(string karte_no)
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

		internal static string xid(int spec_id)
		{
			throw new NotSupportedException("xid");
		}

		internal static bool OutputVitaCR(string karte_no, string cust_name, string pet_name, int sex, string birthday, string tel, string code, string state)
		{
			throw new NotSupportedException("OutputVitaCR");
		}
	}
}
