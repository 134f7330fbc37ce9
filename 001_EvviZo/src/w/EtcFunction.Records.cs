using System.Data.SqlClient;
using Microsoft.VisualBasic.CompilerServices;

namespace w
{
	// Records of the clinic database: whether a customer number is taken, the INSERTs of a new customer and pet, and
	// the locks of the specs.
	static partial class EtcFunction
	{
		// Whether a customer with this customer number is in the customer table.
		internal static bool ExistsCustNo(string cust_no)
		{
			using (SqlConnection connection = new SqlConnection(ac.ConnectionString1))
			{
				SqlCommand command = connection.CreateCommand();
				command.CommandText = "SELECT COUNT(*) FROM " + ac.TBL_CUSTDATA + " WHERE " + global::g.kk.aauf() + " = @no";
				command.Parameters.AddWithValue("@no", cust_no ?? "");
				connection.Open();
				return Conversions.ToInteger(command.ExecuteScalar()) > 0;
			}
		}

		// INSERT of a new customer / pet (the caller appends the id query); the same statements
		// as FormReceptionEpark.BuildInsertCustomerSql / BuildInsertPetSql, stamped with now.
		internal static string BuildCustomerInsertSql(System.Data.SqlClient.SqlCommand cmd, string cust_no, string cust_name_family, string cust_name_first, string now)
		{
			cmd.Parameters.Clear();
			System.Text.StringBuilder sb = new System.Text.StringBuilder();
			sb.Append(((string)global::g.kk.zej()) + ac.TBL_CUSTDATA);
			foreach (object part in new object[] { global::g.kk.aarv(), global::g.kk.zgb(), global::g.kk.aarw(), global::g.kk.aarx(), global::g.kk.aary(), global::g.kk.aarz(), global::g.kk.aasa(), global::g.kk.aasb(), global::g.kk.aasc(), global::g.kk.aasd(), global::g.kk.aase(), global::g.kk.aasf(), global::g.kk.aasg(), global::g.kk.aash(), global::g.kk.aasi(), global::g.kk.aasj(), global::g.kk.aask(), global::g.kk.aasl(), global::g.kk.aasm(), global::g.kk.aasn(), global::g.kk.aaso(), global::g.kk.aasp(), global::g.kk.aasq(), global::g.kk.aasr(), global::g.kk.aass(), global::g.kk.aast(), global::g.kk.aasu(), global::g.kk.aasv(), global::g.kk.aasw(), global::g.kk.aasx(), global::g.kk.aasy(), global::g.kk.aasz(), global::g.kk.aata(), global::g.kk.aatb(), global::g.kk.aatc(), global::g.kk.zfh() })
			{
				sb.Append((string)part);
			}
			sb.Append("@clinic_no");
			sb.Append(((string)global::g.kk.zfi()) + "@cust_no" + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + "@cust_name_family" + ((string)global::g.kk.ydw()));
			sb.Append(((string)global::g.kk.zfi()) + "@cust_name_first" + ((string)global::g.kk.ydw()));
			cmd.Parameters.AddWithValue("@clinic_no", GetClinicNo());
			cmd.Parameters.AddWithValue("@cust_no", cust_no ?? "");
			cmd.Parameters.AddWithValue("@cust_name_family", cust_name_family ?? "");
			cmd.Parameters.AddWithValue("@cust_name_first", cust_name_first ?? "");
			cmd.Parameters.AddWithValue("@now", now ?? "");
			for (int col = 0; col < 30; col++)
			{
				sb.Append((string)global::g.kk.zhq());
			}
			sb.Append(((string)global::g.kk.zfi()) + "@now" + ((string)global::g.kk.ydw()));
			sb.Append((string)global::g.kk.ytg());
			sb.Append(((string)global::g.kk.agrg()) + ac.TBL_CUSTDATA + ((string)global::g.kk.agrh()));
			return sb.ToString();
		}

		internal static string BuildPetInsertSql(System.Data.SqlClient.SqlCommand cmd, int customer_id, string karte_no, string pet_name, string now)
		{
			string cust_no = karte_no.Split('-')[0];
			cmd.Parameters.Clear();
			cmd.Parameters.AddWithValue("@customer_id", customer_id);
			cmd.Parameters.AddWithValue("@cust_no", cust_no);
			cmd.Parameters.AddWithValue("@karte_no", karte_no);
			cmd.Parameters.AddWithValue("@pet_name", pet_name ?? "");
			cmd.Parameters.AddWithValue("@now", now ?? "");
			string SQL = ((string)global::g.kk.zej()) + ac.TBL_PETDATA;
			foreach (object part in new object[] { global::g.kk.aarr(), global::g.kk.zgb(), global::g.kk.zge(), global::g.kk.zgf(), global::g.kk.aars(), global::g.kk.zgg(), global::g.kk.aaru(), global::g.kk.zfh() })
			{
				SQL = SQL + ((string)part);
			}
			SQL = SQL + "@customer_id";
			SQL = SQL + ((string)global::g.kk.zfi()) + "@cust_no" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@karte_no" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@pet_name" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zhq());
			SQL = SQL + ((string)global::g.kk.zfi()) + "@now" + ((string)global::g.kk.ydw());
			SQL = SQL + ((string)global::g.kk.ytg());
			SQL = SQL + ((string)global::g.kk.agrg()) + ac.TBL_PETDATA + ((string)global::g.kk.agrh());
			return SQL;
		}

		// A spec can be edited here when no other PC holds its lock.
		internal static bool LockSpec(int spec_id)
		{
			return !Impl.IsSpecLockedByOthers(spec_id, global::EvviZo.My.MyProject.Forms.MDIParentStart.m_pc_nickname);
		}

		// Tells who holds the lock of the spec (and lets it be released).
		internal static void ShowLockingMsg(int spec_id)
		{
			Impl.CheckSpecLock(spec_id);
		}

		// Another PC holds the lock of the spec.
		internal static bool IsLocking_AnotherUser(int spec_id, string address)
		{
			return Impl.IsSpecLockedByOthers(spec_id, address);
		}

		// Releases this PC's lock of the spec.
		internal static void UnLockSpec(int spec_id)
		{
			Impl.DeleteOwnSpecLock(spec_id);
		}
	}
}
