/*
 * Turns exam records into HTML fragments for the consultation history and routes link actions on
 * those fragments to the matching dialogs and record operations. Each builder reads an exam row
 * through ConnectionString1 and an HTML template through ConnectionString2, filtered by wG. It
 * swaps placeholders for field values, then passes the result to InsertLinkTags with an exam kind
 * and id so the fragment carries action links. Each Dispatch method compares the action against
 * CertificateLink, LabelLink, EditLink and DeleteLink and calls the handler for its exam type. The
 * edit and delete handlers first check the licence and then CheckRequestState; if either fails
 * they return before touching the record.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;


namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Returns the given blood exam ids in the order the query yields its rows, read from
		/// column acfv. The ids go into the query text one after another. An empty list adds no
		/// ids, but the query still runs. Ids the query does not return are dropped from the
		/// result.
		/// </summary>
		private List<int> OrderBloodExamIds(List<int> ids)
		{
			List<int> list = new List<int>();
			StringBuilder query = new StringBuilder();
			query.Append((string)g.kk.aoem() + global::w.ac.TBL_BLOOD_EXAM);
			query.Append((string)g.kk.aoen());
			for (int i = 0; i < ids.Count; i++)
			{
				object separator;
				// No separator goes before the first id. For [5, 9] the text becomes "5", then the
				// ypo separator, then "9".
				if (i != 0)
				{
					separator = g.kk.ypo();
				}
				else
				{
					separator = "";
				}
				query.Append((string)separator + Conversions.ToString(ids[i]));
			}
			query.Append((string)g.kk.ycw());
			query.Append((string)g.kk.aoeo());
			query.Append((string)g.kk.yqa());
			DataTable dataTable = new DataTable();
			SqlDataAdapter adapter = new SqlDataAdapter(query.ToString(), global::w.ac.ConnectionString1);
			try
			{
				// The finally block disposes the adapter whether Fill succeeds or throws. The rows
				// already loaded into dataTable stay readable afterwards.
				adapter.Fill(dataTable);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			foreach (DataRow row in dataTable.Rows)
			{
				list.Add(Conversions.ToInteger(row[(string)g.kk.acfv()]));
			}
			return list;
		}

		/// <summary>
		/// Loads the fila exam row for examId and picks one of two layouts from its ackx flag: the
		/// values layout when the flag is true, the items layout otherwise. With no matching row
		/// the result is an empty string.
		/// </summary>
		private string BuildFilaExamHtml(int examId)
		{
			string result = "";
			try
			{
				DataTable dataTable = new DataTable();
				try
				{
					SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.ypv() + global::w.ac.TBL_FILA_EXAM + (string)g.kk.anap() + Conversions.ToString(examId) + (string)g.kk.yqa(), global::w.ac.ConnectionString1);
					try
					{
						adapter.Fill(dataTable);
					}
					finally
					{
						if (adapter != null)
						{
							((IDisposable)adapter).Dispose();
						}
					}
					// This early return still runs the inner finally, so dataTable is disposed on
					// this path too.
					if (dataTable.Rows.Count == 0)
					{
						return "";
					}
					DataRow row = dataTable.Rows[0];
					if (Conversions.ToBoolean(row[(string)g.kk.ackx()]))
					{
						result = BuildFilaExamValuesHtml(examId, row);
					}
					else
					{
						result = BuildFilaExamItemsHtml(examId, row);
					}
				}
				finally
				{
					dataTable.Dispose();
				}
			}
			catch (Exception ex)
			{
				// The exception is recorded for the Visual Basic Err object and then thrown again,
				// so a failure in either layout reaches the caller.
				ProjectData.SetProjectError(ex);
				throw ex;
			}
			return result;
		}

		/// <summary>
		/// Fills the items layout. The template comes from the aoeh column of the first row of the
		/// wG query, so at least one template row must exist, or Rows[0] throws. The matched
		/// placeholders are replaced with an item list built from three flags and with the remarks
		/// text.
		/// </summary>
		private string BuildFilaExamItemsHtml(int examId, DataRow row)
		{
			string template = "";
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.aoeg() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			DataTable dataTable;
			try
			{
				dataTable = new DataTable();
				adapter.Fill(dataTable);
				template = Conversions.ToString(dataTable.Rows[0][(string)g.kk.aoeh()]);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			template = CleanTemplate(template);
			string items = "";
			string remarks = "";
			// Each of the three flags adds its own fixed text, and ypo goes only between non-empty
			// parts. With alzp false, alzr true and alzs true, items becomes aoei, then ypo, then
			// aoej. With all three false, items stays empty.
			if (Conversions.ToBoolean(row[(string)g.kk.alzp()]))
			{
				items = (string)g.kk.ammx();
			}
			if (Conversions.ToBoolean(row[(string)g.kk.alzr()]))
			{
				object separator;
				if (Operators.CompareString(items, "", false) != 0)
				{
					separator = g.kk.ypo();
				}
				else
				{
					separator = "";
				}
				items = items + Conversions.ToString(separator) + (string)g.kk.aoei();
			}
			if (Conversions.ToBoolean(row[(string)g.kk.alzs()]))
			{
				object separator2;
				if (Operators.CompareString(items, "", false) != 0)
				{
					separator2 = g.kk.ypo();
				}
				else
				{
					separator2 = "";
				}
				items = items + Conversions.ToString(separator2) + (string)g.kk.aoej();
			}
			// A DBNull remarks column becomes an empty string, so the placeholder is still
			// replaced rather than left in the output.
			remarks = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.alzq()])) ? "" : Conversions.ToString(row[(string)g.kk.alzq()]));
			// String.Replace swaps every occurrence of the placeholder, not just the first.
			template = template.Replace((string)g.kk.aoek(), items);
			template = template.Replace((string)g.kk.aoel(), remarks);
			// InsertLinkTags takes the template by ref and changes it in place. It gets
			// FilaExamKind and the exam id so the links identify this record.
			this.InsertLinkTags(ref template, this.FilaExamKind, examId);
			return template;
		}

		/// <summary>
		/// Fills the values layout. It uses the same aodz/anvn template query that
		/// BuildNekoExamHtml uses, so fila values and neko exams share one layout.
		/// </summary>
		private string BuildFilaExamValuesHtml(int examId, DataRow row)
		{
			string template = "";
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.aodz() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			DataTable dataTable;
			try
			{
				dataTable = new DataTable();
				adapter.Fill(dataTable);
				template = Conversions.ToString(dataTable.Rows[0][(string)g.kk.anvn()]);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			template = CleanTemplate(template);
			// Each of the three columns becomes an empty string when it is DBNull.
			string firstValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.ackz()])) ? "" : Conversions.ToString(row[(string)g.kk.ackz()]));
			string secondValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.aclb()])) ? "" : Conversions.ToString(row[(string)g.kk.aclb()]));
			string thirdValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.aclc()])) ? "" : Conversions.ToString(row[(string)g.kk.aclc()]));
			// The ahjr placeholder is swapped for fixed text first. Each of the next three
			// placeholders gets a fixed prefix followed by its value, and the prefix is written
			// even when the value is empty.
			template = template.Replace((string)g.kk.ahjr(), (string)g.kk.aoea());
			template = template.Replace((string)g.kk.aoeb(), (string)g.kk.aoec() + firstValue);
			template = template.Replace((string)g.kk.anvq(), (string)g.kk.aoed() + secondValue);
			template = template.Replace((string)g.kk.aoee(), (string)g.kk.aoef() + thirdValue);
			this.InsertLinkTags(ref template, this.FilaExamKind, examId);
			return template;
		}

		/// <summary>
		/// CompareString with false compares binary, so case matters. An action that matches none
		/// of the four links does nothing.
		/// </summary>
		private void DispatchFilaExamLink(string action, int examId)
		{
			if (Operators.CompareString(action, this.CertificateLink, false) == 0)
			{
				OpenFilaExamCertificateSetting(examId);
			}
			else if (Operators.CompareString(action, this.LabelLink, false) == 0)
			{
				PrintFilaExamLabel(examId);
			}
			else if (Operators.CompareString(action, this.EditLink, false) == 0)
			{
				EditFilaExam(examId);
			}
			else if (Operators.CompareString(action, this.DeleteLink, false) == 0)
			{
				DeleteFilaExam(examId);
			}
		}

		/// <summary>
		/// The anqn title is the same one DeleteFilaExam passes to exportMemoMainLogic.
		/// </summary>
		private void PrintFilaExamLabel(int examId)
		{
			wvk((string)g.kk.anqn(), examId);
		}

		private void EditFilaExam(int examId)
		{
			// If the licence check fails, the method returns without showing a message of its own.
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			// The record check runs only after the licence check passes. On failure the message
			// comes back from CheckRequestState(...) and is shown, then RefreshConsultDay() runs and nothing is printed.
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.FilaExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqo(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			// ReloadFilaExamTable() runs before the exam id is passed on, so it is called only once the check
			// above has passed.
			ReloadFilaExamTable();
			OpenFilaExamEdit(examId);
		}

		/// <summary>
		/// After the licence and record-state checks pass, the rest of the work goes to
		/// exportMemoMainLogic with title anqn, kind ahiq and the exam id.
		/// </summary>
		private void DeleteFilaExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.FilaExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqm(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			string title = (string)g.kk.anqn();
			string kind = (string)g.kk.ahiq();
			// The same title string is passed here and to wvk in PrintFilaExamLabel, so both paths for this exam
			// use one caption.
			this.exportMemoMainLogic(title, kind, examId);
		}

		/// <summary>
		/// Builds the neko exam fragment. The exam row is read first, and the template is fetched
		/// only when that row exists. There is no catch here, so query and conversion errors pass
		/// straight to the caller.
		/// </summary>
		private string BuildNekoExamHtml(int examId)
		{
			DataTable dataTable = new DataTable();
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.ypv() + global::w.ac.TBL_NEKO_EXAM + (string)g.kk.anye() + Conversions.ToString(examId) + (string)g.kk.yqa(), global::w.ac.ConnectionString1);
			try
			{
				adapter.Fill(dataTable);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			string result;
			// With no matching row the result is an empty string and the template query never
			// runs.
			if (dataTable.Rows.Count == 0)
			{
				result = "";
			}
			else
			{
				string template = "";
				SqlDataAdapter templateAdapter = new SqlDataAdapter((string)g.kk.aodz() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
				DataTable templateTable;
				try
				{
					templateTable = new DataTable();
					templateAdapter.Fill(templateTable);
					template = Conversions.ToString(templateTable.Rows[0][(string)g.kk.anvn()]);
				}
				finally
				{
					if (templateAdapter != null)
					{
						((IDisposable)templateAdapter).Dispose();
					}
				}
				// The template must have at least one row, as in the other builders, because
				// Rows[0] is read directly.
				template = CleanTemplate(template);
				DataRow row = dataTable.Rows[0];
				string firstValue = "";
				string secondValue = "";
				string thirdValue = "";
				firstValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.amac()])) ? "" : Conversions.ToString(row[(string)g.kk.amac()]));
				secondValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.amae()])) ? "" : Conversions.ToString(row[(string)g.kk.amae()]));
				thirdValue = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)g.kk.amag()])) ? "" : Conversions.ToString(row[(string)g.kk.amag()]));
				template = template.Replace((string)g.kk.anvo(), firstValue);
				// The length of the second value picks the placeholder. A value of length 0 to 4,
				// such as "12.3", replaces anvp as it is. A value of 5 or more characters, such as
				// "123.45", replaces anvq with the anvr prefix put in front. The placeholder that
				// is not chosen is left untouched.
				if (secondValue.Length < 5)
				{
					template = template.Replace((string)g.kk.anvp(), secondValue);
				}
				else
				{
					template = template.Replace((string)g.kk.anvq(), (string)g.kk.anvr() + secondValue);
				}
				// The third value fills its placeholder on both paths of the length check above.
				template = template.Replace((string)g.kk.anvs(), thirdValue);
				this.InsertLinkTags(ref template, this.NekoExamKind, examId);
				result = template;
			}
			return result;
		}

		/// <summary>
		/// Same routing as DispatchFilaExamLink, but to the neko handlers. Unmatched actions are
		/// ignored.
		/// </summary>
		private void DispatchNekoExamLink(string action, int examId)
		{
			if (Operators.CompareString(action, this.CertificateLink, false) == 0)
			{
				OpenNekoExamCertificateSetting(examId);
			}
			else if (Operators.CompareString(action, this.LabelLink, false) == 0)
			{
				PrintNekoExamLabel(examId);
			}
			else if (Operators.CompareString(action, this.EditLink, false) == 0)
			{
				EditNekoExam(examId);
			}
			else if (Operators.CompareString(action, this.DeleteLink, false) == 0)
			{
				DeleteNekoExam(examId);
			}
		}

		private void OpenNekoExamCertificateSetting(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// NekoExamId is a field shared with the rest of the form. The Select below reads it,
			// and it keeps this value after the method returns.
			this.NekoExamId = examId;
			ReloadNekoExamTable();
			// The lookup reads the cached table filled by ReloadNekoExamTable(), so ReloadNekoExamTable() must run first. The
			// dialog opens only when a row matches the id.
			DataRow[] rows = this.NekoExamTable.Select((string)g.kk.anql() + Conversions.ToString(this.NekoExamId));
			if (rows.Length > 0)
			{
				// A DBNull print type is passed to the dialog as an empty string.
				string printType = (Information.IsDBNull(RuntimeHelpers.GetObjectValue(rows[0][(string)g.kk.aher()])) ? "" : Conversions.ToString(rows[0][(string)g.kk.aher()]));
				FormPrintSettingCertificate formPrintSettingCertificate = new FormPrintSettingCertificate(FormPrintSettingCertificate.NEKOKENSA, printType, false);
				// ShowDialog with this as the owner blocks until the certificate dialog is closed.
				formPrintSettingCertificate.ShowDialog(this);
			}
		}

		private void PrintNekoExamLabel(int examId)
		{
			// The anqj title is the same one DeleteNekoExam passes to exportMemoMainLogic.
			wvk((string)g.kk.anqj(), examId);
		}

		private void EditNekoExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.NekoExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqk(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			ReloadNekoExamTable();
			// [0] throws if no row matches. This relies on the preceding CheckRequestState(...) check and ReloadNekoExamTable()
			// reload having confirmed that the record exists.
			this.OpenNekoExamEdit(this.NekoExamTable.Select((string)g.kk.anql() + Conversions.ToString(examId))[0]);
		}

		private void DeleteNekoExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.NekoExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqi(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			// The title matches PrintNekoExamLabel's. Together with the kind and id, it goes to
			// exportMemoMainLogic only after both checks have passed.
			string title = (string)g.kk.anqj();
			string kind = (string)g.kk.ahjr();
			this.exportMemoMainLogic(title, kind, examId);
		}

		/// <summary>
		/// Reads the shared aody/anvm template once and appends one block per id, in list order. An
		/// id with no record adds an empty string. An empty list gives an empty result, but the
		/// template query still runs.
		/// </summary>
		private string BuildNyoExamsHtml(List<int> ids)
		{
			StringBuilder builder = new StringBuilder();
			string template = "";
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.aody() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			DataTable dataTable;
			try
			{
				dataTable = new DataTable();
				adapter.Fill(dataTable);
				template = Conversions.ToString(dataTable.Rows[0][(string)g.kk.anvm()]);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			// The template is cleaned once, before the loop. Every id reuses the same cleaned
			// text, since BuildNyoBenExamHtml cannot change the caller's string.
			template = CleanTemplate(template);
			for (int i = 0; i < ids.Count; i++)
			{
				int examId = ids[i];
				// NyoExamKind selects the first table branch in BuildNyoBenExamHtml.
				builder.Append(this.BuildNyoBenExamHtml(examId, this.NyoExamKind, template));
			}
			return builder.ToString();
		}

		/// <summary>
		/// Same routing as the other Dispatch methods, but to the nyo handlers.
		/// </summary>
		private void DispatchNyoExamLink(string action, int examId)
		{
			if (Operators.CompareString(action, this.CertificateLink, false) == 0)
			{
				OpenNyoExamCertificateSetting(examId);
			}
			else if (Operators.CompareString(action, this.LabelLink, false) == 0)
			{
				PrintNyoExamLabel(examId);
			}
			else if (Operators.CompareString(action, this.EditLink, false) == 0)
			{
				EditNyoExam(examId);
			}
			else if (Operators.CompareString(action, this.DeleteLink, false) == 0)
			{
				DeleteNyoExam(examId);
			}
		}

		private void OpenNyoExamCertificateSetting(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// The first argument picks the exam type, 0 here and 1 in OpenBenExamCertificateSetting, and the dialog uses it
			// with the same examId.
			DialogPrintSettingCertiNyoBen dialogPrintSettingCertiNyoBen = new DialogPrintSettingCertiNyoBen(0, examId);
			dialogPrintSettingCertiNyoBen.ShowDialog(this);
		}

		private void PrintNyoExamLabel(int examId)
		{
			// The anqg title is also the title DeleteNyoExam uses.
			wvk((string)g.kk.anqg(), examId);
		}

		private void EditNyoExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.NyoExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqh(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			ReloadNyoExamTable();
			OpenNyoExamEdit(examId);
		}

		private void DeleteNyoExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.NyoExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqf(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			string title = (string)g.kk.anqg();
			// The kind amlz is the same string BuildNyoBenExamHtml uses as the nyo title.
			string kind = (string)g.kk.amlz();
			this.exportMemoMainLogic(title, kind, examId);
		}

		/// <summary>
		/// Uses the same template query and column as BuildNyoExamsHtml, so nyo and ben blocks
		/// share one layout and differ only in the kind passed per id.
		/// </summary>
		private string BuildBenExamsHtml(List<int> ids)
		{
			StringBuilder builder = new StringBuilder();
			string template = "";
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.aody() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			DataTable dataTable;
			try
			{
				dataTable = new DataTable();
				adapter.Fill(dataTable);
				template = Conversions.ToString(dataTable.Rows[0][(string)g.kk.anvm()]);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			template = CleanTemplate(template);
			for (int i = 0; i < ids.Count; i++)
			{
				int examId = ids[i];
				// BenExamKind selects the second table branch in BuildNyoBenExamHtml.
				builder.Append(this.BuildNyoBenExamHtml(examId, this.BenExamKind, template));
			}
			return builder.ToString();
		}

		/// <summary>
		/// Same routing as the other Dispatch methods, but to the ben handlers.
		/// </summary>
		private void DispatchBenExamLink(string action, int examId)
		{
			if (Operators.CompareString(action, this.CertificateLink, false) == 0)
			{
				OpenBenExamCertificateSetting(examId);
			}
			else if (Operators.CompareString(action, this.LabelLink, false) == 0)
			{
				PrintBenExamLabel(examId);
			}
			else if (Operators.CompareString(action, this.EditLink, false) == 0)
			{
				EditBenExam(examId);
			}
			else if (Operators.CompareString(action, this.DeleteLink, false) == 0)
			{
				DeleteBenExam(examId);
			}
		}

		private void OpenBenExamCertificateSetting(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			DialogPrintSettingCertiNyoBen dialogPrintSettingCertiNyoBen = new DialogPrintSettingCertiNyoBen(1, examId);
			dialogPrintSettingCertiNyoBen.ShowDialog(this);
		}

		private void PrintBenExamLabel(int examId)
		{
			// The anqd title is also the title DeleteBenExam uses.
			wvk((string)g.kk.anqd(), examId);
		}

		private void EditBenExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.BenExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqe(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			ReloadBenExamTable();
			this.OpenBenExamEdit(examId);
		}

		private void DeleteBenExam(int examId)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			string message = "";
			if (!this.CheckRequestState(FormConsultHistory.ConsultTypeEnum.BenExam, examId, ref message))
			{
				MessageBox.Show(message, (string)g.kk.anqc(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				RefreshConsultDay();
				return;
			}
			string title = (string)g.kk.anqd();
			// The kind amlv is the same string BuildNyoBenExamHtml uses as the ben title.
			string kind = (string)g.kk.amlv();
			this.exportMemoMainLogic(title, kind, examId);
		}

		/// <summary>
		/// Fills one certificate block for a single exam from a shared template. The kind decides
		/// which table is read and which title and judgement are used. A kind matching neither NyoExamKind
		/// nor BenExamKind reads no record and gets a fixed title and judgement. Strings are immutable, so
		/// the caller's template is left unchanged and can be reused for every id.
		/// </summary>
		private string BuildNyoBenExamHtml(int examId, string kind, string template)
		{
			DataTable dataTable = new DataTable();
			string title = "";
			string judgement = "";
			string[] query;
			if (Operators.CompareString(kind, this.NyoExamKind, false) == 0)
			{
				title = (string)g.kk.amlz();
				query = new string[5]
				{
					(string)g.kk.ypv(),
					global::w.ac.TBL_NYO_EXAM,
					(string)g.kk.anyf(),
					Conversions.ToString(examId),
					(string)g.kk.yqa()
				};
				SqlDataAdapter adapter = new SqlDataAdapter(string.Concat(query), global::w.ac.ConnectionString1);
				try
				{
					adapter.Fill(dataTable);
				}
				finally
				{
					if (adapter != null)
					{
						((IDisposable)adapter).Dispose();
					}
				}
				if (dataTable.Rows.Count == 0)
				{
					return "";
				}
				// In the nyo branch a DBNull acnd leaves the judgement empty. Otherwise false
				// selects alzf and true selects alzg.
				if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dataTable.Rows[0][(string)g.kk.acnd()])))
				{
					object value;
					if (!Conversions.ToBoolean(dataTable.Rows[0][(string)g.kk.acnd()]))
					{
						value = g.kk.alzf();
					}
					else
					{
						value = g.kk.alzg();
					}
					judgement = (string)value;
				}
				else
				{
					judgement = "";
				}
			}
			else if (Operators.CompareString(kind, this.BenExamKind, false) == 0)
			{
				title = (string)g.kk.amlv();
				query = new string[5]
				{
					(string)g.kk.ypv(),
					global::w.ac.TBL_BEN_EXAM,
					(string)g.kk.anyg(),
					Conversions.ToString(examId),
					(string)g.kk.yqa()
				};
				SqlDataAdapter adapter2 = new SqlDataAdapter(string.Concat(query), global::w.ac.ConnectionString1);
				try
				{
					adapter2.Fill(dataTable);
				}
				finally
				{
					if (adapter2 != null)
					{
						((IDisposable)adapter2).Dispose();
					}
				}
				if (dataTable.Rows.Count == 0)
				{
					return "";
				}
				object value2;
				// The ben branch maps alze to the same two judgement strings as the nyo branch:
				// false gives alzf and true gives alzg.
				if (!Conversions.ToBoolean(dataTable.Rows[0][(string)g.kk.alze()]))
				{
					value2 = g.kk.alzf();
				}
				else
				{
					value2 = g.kk.alzg();
				}
				judgement = (string)value2;
			}
			else
			{
				title = (string)g.kk.yya();
				judgement = (string)g.kk.anuz();
			}
			// Only the local copy of the template changes. Every occurrence of the title and
			// judgement placeholders is replaced.
			template = template.Replace((string)g.kk.anva(), title);
			template = template.Replace((string)g.kk.anvb(), judgement);
			// The kind passed in goes straight to InsertLinkTags, so a kind from the fallback
			// branch is also used to build the links.
			this.InsertLinkTags(ref template, kind, examId);
			return template;
		}

		/// <summary>
		/// Sorts the keys into three id lists and one single id by which marker each key contains,
		/// then builds one prevention section. Each id is the second piece of the key after
		/// splitting on zae, so a key without zae would make index 1 throw. One key can contain
		/// more than one marker and then lands in more than one group.
		/// </summary>
		private string BuildPreventionHtml(List<string> keys)
		{
			string template = "";
			if (keys.Count == 0)
			{
				return "";
			}
			List<int> firstIds = new List<int>();
			List<int> secondIds = new List<int>();
			List<int> thirdIds = new List<int>();
			// -1 marks that no key with the anur marker was found.
			int singleId = -1;
			for (int i = 0; i < keys.Count; i++)
			{
				if (keys[i].Contains((string)g.kk.amzf()))
				{
					firstIds.Add(Conversions.ToInteger(Strings.Split(keys[i], (string)g.kk.zae(), -1, CompareMethod.Binary)[1]));
				}
			}
			// Lists with more than one id are replaced by getVvpCode's result. A single id is kept
			// as it is, and the same applies to the second and third lists.
			if (firstIds.Count > 1)
			{
				firstIds = this.getVvpCode(firstIds);
			}
			for (int i = 0; i < keys.Count; i++)
			{
				if (keys[i].Contains((string)g.kk.anup()))
				{
					secondIds.Add(Conversions.ToInteger(Strings.Split(keys[i], (string)g.kk.zae(), -1, CompareMethod.Binary)[1]));
				}
			}
			if (secondIds.Count > 1)
			{
				secondIds = this.getPhpCode(secondIds);
			}
			for (int i = 0; i < keys.Count; i++)
			{
				if (keys[i].Contains((string)g.kk.anuq()))
				{
					thirdIds.Add(Conversions.ToInteger(Strings.Split(keys[i], (string)g.kk.zae(), -1, CompareMethod.Binary)[1]));
				}
			}
			if (thirdIds.Count > 1)
			{
				thirdIds = this.getPinCode(thirdIds);
			}
			for (int i = 0; i < keys.Count; i++)
			{
				if (keys[i].Contains((string)g.kk.anur()))
				{
					// Only the first key with the anur marker is used, because the loop stops at
					// the break.
					singleId = Conversions.ToInteger(Strings.Split(keys[i], (string)g.kk.zae(), -1, CompareMethod.Binary)[1]);
					break;
				}
			}
			// If no key matched any marker, the method returns an empty string before either
			// template query runs.
			if (firstIds.Count == 0 && secondIds.Count == 0 && thirdIds.Count == 0 && singleId == -1)
			{
				return "";
			}
			// Two templates are read, an outer one from aodw/anus and an item template from
			// aodx/anuv. Both must return at least one row.
			SqlDataAdapter adapter = new SqlDataAdapter((string)g.kk.aodw() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			try
			{
				DataTable dataTable = new DataTable();
				adapter.Fill(dataTable);
				template = Conversions.ToString(dataTable.Rows[0][(string)g.kk.anus()]);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			template = CleanTemplate(template);
			StringBuilder body = new StringBuilder();
			string itemTemplate = "";
			SqlDataAdapter itemAdapter = new SqlDataAdapter((string)g.kk.aodx() + global::w.ac.wG + (string)g.kk.yqa(), global::w.ac.ConnectionString2);
			try
			{
				DataTable itemTable = new DataTable();
				itemAdapter.Fill(itemTable);
				itemTemplate = Conversions.ToString(itemTable.Rows[0][(string)g.kk.anuv()]);
			}
			finally
			{
				if (itemAdapter != null)
				{
					((IDisposable)itemAdapter).Dispose();
				}
			}
			itemTemplate = CleanTemplate(itemTemplate);
			// Blocks are always added in a fixed order: first list, second list, third list, then
			// the single id, whatever order the keys came in.
			if (firstIds.Count > 0)
			{
				body.Append(this.BuildVaccineBlocks(firstIds, itemTemplate));
			}
			if (secondIds.Count > 0)
			{
				body.Append(this.BuildFilariaBlocks(secondIds, itemTemplate));
			}
			if (thirdIds.Count > 0)
			{
				body.Append(BuildNomiBlocks(thirdIds, itemTemplate));
			}
			if (singleId != -1)
			{
				// The single id is built by wvn, which is not given the item template.
				body.Append(this.wvn(singleId));
			}
			// The combined body fills the anuw placeholder of the outer template.
			template = template.Replace((string)g.kk.anuw(), body.ToString());
			return template;
		}

		/// <summary>
		/// Concatenates one block per id, in list order, reusing the same item template for each.
		/// An empty list gives an empty string.
		/// </summary>
		private string BuildVaccineBlocks(List<int> ids, string template)
		{
			StringBuilder builder = new StringBuilder();
			for (int i = 0; i < ids.Count; i++)
			{
				int examId = ids[i];
				builder.Append(this.BuildVaccineBlock(examId, template));
			}
			return builder.ToString();
		}
	}
}
