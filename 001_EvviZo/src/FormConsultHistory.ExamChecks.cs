/*
 * Answers yes-or-no questions for the consultation history form by running one scalar SQL command
 * per call. There are three kinds of check: whether a row exists for an id, whether a value is
 * already present for CurrentKarte.w, and whether the text stored under an id equals a given
 * string. These checks are repeated across the vaccine, filaria, nomi and kyoken tables and the
 * fila, neko, ben and nyo exam tables. Each call opens its own SqlConnection on
 * w.ac.ConnectionString1, builds the command text by concatenation, reads ExecuteScalar and closes
 * the connection, so calls share no state besides CurrentKarte.w and may run in any order.
 * Failures while opening or executing are swallowed, which turns into false for the callers.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.FileIO;
using Microsoft.VisualBasic.Devices;
using Microsoft.VisualBasic.Logging;
using System;
using System.Data;
using System.Web.Security;
using System.Data.SqlClient;
using System.Windows.Forms;
using System.Drawing.Imaging;
using System.Data.OleDb;
using System.Management;
using System.Runtime.CompilerServices;
using w;
using g;

namespace EvviZo
{
	public partial class FormConsultHistory : System.Windows.Forms.Form
	{
		/// <summary>
		/// Doubles each single quote before a value is placed between quotes in command text, for
		/// example O'Neil becomes O''Neil; a null input returns null, which the later string
		/// concatenation treats as empty.
		/// </summary>
		private static string EscapeConsultSqlText(string value)
		{
			return value == null ? null : value.Replace("'", "''");
		}

		/// <summary>
		/// The result is true only when the scalar returned for id on TBL_VACCINE converts to an
		/// integer above zero; when no row comes back, ExecuteScalar gives null,
		/// Conversions.ToInteger turns that into 0, and the method returns false.
		/// </summary>
		private bool VaccineIdExists(int id)
		{
			bool exists = false;
			// A fresh connection per call; the using block disposes it after the finally has
			// already closed it.
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				// The id goes into the text as plain digits, so id 42 contributes the characters
				// 42 and needs no escaping.
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_VACCINE + (string)g.kk.acgt() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					// Setting and at once clearing the VB project error discards the exception, so
					// a failed open or query leaves exists at its initial false and the caller
					// cannot tell failure from absence.
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// True when TBL_FILARIA yields a positive count-like scalar for the pair of CurrentKarte.w
		/// and the escaped value; same swallow-on-failure rule as the id checks.
		/// </summary>
		private bool FilariaExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				// Only the string value is escaped; a value such as a'b enters the text as a''b,
				// and a null value adds nothing between the surrounding fragments.
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_FILARIA + (string)g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.aopz() + EscapeConsultSqlText(value) + (string)g.kk.aapp(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Reads the single stored string for id from TBL_FILARIA and reports whether it equals
		/// value; the database is only read, never written.
		/// </summary>
		private bool FilariaValueMatches(string value, int id)
		{
			bool matches = false;
			// Starting at empty means a failed query is compared as if an empty string had been
			// stored.
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopy() + w.ac.TBL_FILARIA + (string)g.kk.acfc() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					// DBNull is mapped to empty text; a missing row gives null from ExecuteScalar,
					// and ToString keeps that as null.
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			// CompareString with false is a binary, case-sensitive comparison that treats null and
			// empty as equal, so value "" matches a missing, NULL or empty stored field, and "Abc"
			// never matches "abc".
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Same pattern as VaccineIdExists, against TBL_FILARIA, with a different fragment placed
		/// before the id.
		/// </summary>
		private bool FilariaIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_FILARIA + (string)g.kk.acfc() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Same pattern as FilariaExists against TBL_NOMI, pairing CurrentKarte.w with the escaped
		/// value.
		/// </summary>
		private bool NomiExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_NOMI + (string)g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.aopx() + EscapeConsultSqlText(value) + (string)g.kk.aapp(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Same pattern as FilariaValueMatches against TBL_NOMI; the same null-equals-empty
		/// comparison rule applies.
		/// </summary>
		private bool NomiValueMatches(string value, int id)
		{
			bool matches = false;
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopw() + w.ac.TBL_NOMI + (string)g.kk.alja() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Id existence check on TBL_NOMI, reusing the id fragment from NomiValueMatches.
		/// </summary>
		private bool NomiIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_NOMI + (string)g.kk.alja() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Value check on TBL_KYOKEN for CurrentKarte.w, with the value quote-escaped.
		/// </summary>
		private bool KyokenExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_KYOKEN + (string)g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.aopv() + EscapeConsultSqlText(value) + (string)g.kk.aapp(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Stored-text comparison for id on TBL_KYOKEN; a failure compares value against empty.
		/// </summary>
		private bool KyokenValueMatches(string value, int id)
		{
			bool matches = false;
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopu() + w.ac.TBL_KYOKEN + (string)g.kk.anym() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Id existence check on TBL_KYOKEN, returning false on failure or when no row comes back.
		/// </summary>
		private bool KyokenIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_KYOKEN + (string)g.kk.anym() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Unlike the single-table value checks, this command names both TBL_FILA_EXAM and
		/// TBL_CONSULT_HISTORY before CurrentKarte.w and the escaped value, so the answer comes
		/// from one query over the two tables.
		/// </summary>
		private bool FilaExamExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				// Piece order: exam table, consult history table, CurrentKarte.w, escaped value;
				// the neko, ben and nyo variants keep this order with their own fragments.
				string sql = (string)g.kk.yxz() + w.ac.TBL_FILA_EXAM + (string)g.kk.aops() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.aopt() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.amzw() + EscapeConsultSqlText(value) + (string)g.kk.aapp();
				var command = new System.Data.SqlClient.SqlCommand(sql, connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Stored-text comparison for id on TBL_FILA_EXAM, using binary comparison where null
		/// equals empty.
		/// </summary>
		private bool FilaExamValueMatches(string value, int id)
		{
			bool matches = false;
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopr() + w.ac.TBL_FILA_EXAM + (string)g.kk.anap() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Id existence check on TBL_FILA_EXAM.
		/// </summary>
		private bool FilaExamIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_FILA_EXAM + (string)g.kk.anap() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Two-table value check pairing TBL_NEKO_EXAM with TBL_CONSULT_HISTORY, built like
		/// FilaExamExists.
		/// </summary>
		private bool NekoExamExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				string sql = (string)g.kk.yxz() + w.ac.TBL_NEKO_EXAM + (string)g.kk.aopp() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.aopq() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.amzw() + EscapeConsultSqlText(value) + (string)g.kk.aapp();
				var command = new System.Data.SqlClient.SqlCommand(sql, connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Stored-text comparison for id on TBL_NEKO_EXAM.
		/// </summary>
		private bool NekoExamValueMatches(string value, int id)
		{
			bool matches = false;
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopo() + w.ac.TBL_NEKO_EXAM + (string)g.kk.anye() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Id existence check on TBL_NEKO_EXAM.
		/// </summary>
		private bool NekoExamIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_NEKO_EXAM + (string)g.kk.anye() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Two-table value check pairing TBL_BEN_EXAM with TBL_CONSULT_HISTORY.
		/// </summary>
		private bool BenExamExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				string sql = (string)g.kk.yxz() + w.ac.TBL_BEN_EXAM + (string)g.kk.aohy() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.aopn() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.amzw() + EscapeConsultSqlText(value) + (string)g.kk.aapp();
				var command = new System.Data.SqlClient.SqlCommand(sql, connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Stored-text comparison for id on TBL_BEN_EXAM.
		/// </summary>
		private bool BenExamValueMatches(string value, int id)
		{
			bool matches = false;
			string stored = "";
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.aopm() + w.ac.TBL_BEN_EXAM + (string)g.kk.anyg() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					object scalar = RuntimeHelpers.GetObjectValue(command.ExecuteScalar());
					stored = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(scalar)) ? Conversions.ToString(scalar) : "";
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			matches = Operators.CompareString(value, stored, false) == 0;
			bool result = matches;
			return result;
		}

		/// <summary>
		/// Id existence check on TBL_BEN_EXAM.
		/// </summary>
		private bool BenExamIdExists(int id)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				var command = new System.Data.SqlClient.SqlCommand((string)g.kk.yxz() + w.ac.TBL_BEN_EXAM + (string)g.kk.anyg() + Conversions.ToString(id) + (string)g.kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}

		/// <summary>
		/// Two-table value check pairing TBL_NYO_EXAM with TBL_CONSULT_HISTORY; like the other exam
		/// checks it returns false on any failure during open or execute.
		/// </summary>
		private bool NyoExamExists(string value)
		{
			bool exists = false;
			using (System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(w.ac.ConnectionString1))
			{
				string sql = (string)g.kk.yxz() + w.ac.TBL_NYO_EXAM + (string)g.kk.aohu() + w.ac.TBL_CONSULT_HISTORY + (string)g.kk.aopl() + Conversions.ToString(CurrentKarte.w) + (string)g.kk.amzw() + EscapeConsultSqlText(value) + (string)g.kk.aapp();
				var command = new System.Data.SqlClient.SqlCommand(sql, connection);
				try
				{
					connection.Open();
					exists = Conversions.ToInteger(command.ExecuteScalar()) > 0;
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			bool result = exists;
			return result;
		}
	}
}
