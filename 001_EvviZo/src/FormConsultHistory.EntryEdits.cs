/*
 * Handles the edit and close events for the entries in the consult history form: vital signs,
 * vaccines, filaria, nomi, kyoken, exams and kensa. Click handlers first pass CheckLicense(true),
 * read a record id from the clicked control's Tag, load the row with a SqlDataAdapter and open the
 * matching dialog modally over this form. FormClosing handlers take the closed dialog and save it
 * through a Save*Entry method. When that returns an id other than -1 and the dialog asks for a
 * certificate, they hide the dialog and open the certificate setup for that id. SQL text is built
 * by joining kk fragments with the TBL_ and MST_ fields of w.ac, and the state shared across
 * handlers is VitalData, CurrentKarte and the dialog fields.
 */
using g;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;

namespace EvviZo
{
	public partial class FormConsultHistory
	{
		/// <summary>
		/// Opens the vital dialog on the current VitalData. Only when the dialog reports Edited
		/// does it write the dialog's data set back with an update statement, redraw the thumbnails
		/// and refresh the consult day.
		/// </summary>
		private void VitalEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				frm_vital_edit = new EvviZo.DialogVitalAddEdit(VitalData);
				bool flag2 = frm_vital_edit.ShowDialog() == DialogVitalAddEdit.Result.Edited;
				if (flag2)
				{
					// VitalData must be replaced before the SQL is built, because
					// Consult_History_Update_Sentence reads the new values and history_id from
					// this object.
					VitalData = frm_vital_edit.ds_vtl;
					// Uses the first connection string, the same one the row loaders in this class
					// use.
					System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
					try
					{
						cn.Open();
						System.Data.SqlClient.SqlCommand cmd = cn.CreateCommand();
						try
						{
							cmd.CommandText = Consult_History_Update_Sentence(VitalData);
							cmd.ExecuteNonQuery();
						}
						catch (System.Exception ex)
						{
							// A failed update shows a message but does not stop the method, so the
							// connection is still closed and the thumbnails and day view below are
							// refreshed from the edited VitalData.
							ProjectData.SetProjectError(ex);
							System.Exception ex2 = ex;
							System.Windows.Forms.MessageBox.Show(
									string.Concat((string) kk.aplt(), ex2.Message),
									(string) kk.aofc(), System.Windows.Forms.MessageBoxButtons.OK,
									System.Windows.Forms.MessageBoxIcon.Exclamation);
							ProjectData.ClearProjectError();
						}
						cn.Close();
					}
					finally
					{
						// Dispose runs even when Open throws; an exception from Open is not caught
						// in this method and leaves the click handler after this line, skipping
						// the refresh.
						if (cn != null) ((System.IDisposable) cn).Dispose();
					}
					this.DispThumbnails(VitalData);
					RefreshConsultDay();
				}
			}
		}

		/// <summary>
		/// Builds one insert statement as text for the consult history table. Column names come
		/// from fixed kk fragments, then the values follow: CurrentKarte.w appended bare,
		/// CurrentKarte.aao and cl1.date each wrapped between kk.zfi() and kk.ydw(), four numbers,
		/// the escaped attending name and the current time.
		/// </summary>
		private string Consult_History_Insert_Sentence(DataSet_Vital cl1)
		{
			System.Text.StringBuilder stringBuilder = new System.Text.StringBuilder();
			stringBuilder.Append(
					string.Concat((string) kk.zej(), global::w.ac.TBL_CONSULT_HISTORY,
							(string) kk.amyt()));
			stringBuilder.Append(Conversions.ToString(kk.zge()));
			stringBuilder.Append(Conversions.ToString(kk.amyu()));
			stringBuilder.Append(Conversions.ToString(kk.amyv()));
			stringBuilder.Append(Conversions.ToString(kk.amyw()));
			stringBuilder.Append(Conversions.ToString(kk.amyx()));
			stringBuilder.Append(Conversions.ToString(kk.amyy()));
			stringBuilder.Append(Conversions.ToString(kk.amza()));
			stringBuilder.Append(Conversions.ToString(kk.amzb()));
			stringBuilder.Append(Conversions.ToString(kk.zfh()));
			stringBuilder.Append(CurrentKarte.w);
			stringBuilder.Append(
					string.Concat((string) kk.zfi(), CurrentKarte.aao, (string) kk.ydw()));
			stringBuilder.Append(string.Concat((string) kk.zfi(), cl1.date,
					(string) kk.ydw()));
			stringBuilder.Append(Conversions.ToString(kk.ypo()));
			// Each of the four numeric fields is written as its number only when non-zero, and 0.0
			// is replaced by the fixed kk.absg() fragment. For example, bw = 5.2 appends 5.2 as
			// converted by Conversions.ToString, while bw = 0.0 appends the fragment instead.
			bool flag = cl1.bw != 0.0;
			if (flag)
			{
				stringBuilder.Append(Conversions.ToString(cl1.bw));
			}
			else
			{
				stringBuilder.Append(Conversions.ToString(kk.absg()));
			}
			stringBuilder.Append(Conversions.ToString(kk.ypo()));
			bool flag2 = cl1.bt != 0.0;
			if (flag2)
			{
				stringBuilder.Append(Conversions.ToString(cl1.bt));
			}
			else
			{
				stringBuilder.Append(Conversions.ToString(kk.absg()));
			}
			stringBuilder.Append(Conversions.ToString(kk.ypo()));
			bool flag3 = cl1.p_rate != 0.0;
			if (flag3)
			{
				stringBuilder.Append(Conversions.ToString(cl1.p_rate));
			}
			else
			{
				stringBuilder.Append(Conversions.ToString(kk.absg()));
			}
			stringBuilder.Append(Conversions.ToString(kk.ypo()));
			bool flag4 = cl1.r_rate != 0.0;
			if (flag4)
			{
				stringBuilder.Append(Conversions.ToString(cl1.r_rate));
			}
			else
			{
				stringBuilder.Append(Conversions.ToString(kk.absg()));
			}
			// attending goes through EscapeSqlLiteral, so any quote in the name is doubled before
			// it is placed between the quote fragments.
			stringBuilder.Append(
					string.Concat((string) kk.zfi(), EscapeSqlLiteral(cl1.attending), (string) kk.ydw()));
			stringBuilder.Append(Conversions.ToString(kk.zfi()));
			// The timestamp comes from the local clock at the time the statement is built,
			// formatted with the pattern from kk.zfl().
			stringBuilder.Append(DateAndTime.Now.ToString((string) kk.zfl()));
			stringBuilder.Append(Conversions.ToString(kk.ydw()));
			stringBuilder.Append(Conversions.ToString(kk.ytg()));
			return stringBuilder.ToString();
		}

		/// <summary>
		/// Builds the update statement for one consult history row, with the row chosen by
		/// cl1.history_id appended last. Unlike the insert builder, bw, bt, p_rate and r_rate are
		/// written as their numbers even when zero. attending is escaped, and the timestamp is set
		/// to now with the same kk.zfl() pattern.
		/// </summary>
		private string Consult_History_Update_Sentence(DataSet_Vital cl1)
		{
			System.Text.StringBuilder stringBuilder = new System.Text.StringBuilder();
			stringBuilder.Append(Conversions.ToString(kk.yyj()));
			stringBuilder.Append(global::w.ac.TBL_CONSULT_HISTORY);
			stringBuilder.Append(Conversions.ToString(kk.abpf()));
			stringBuilder.Append(Conversions.ToString(kk.aplm()));
			stringBuilder.Append(Conversions.ToString(cl1.bw));
			stringBuilder.Append(Conversions.ToString(kk.apln()));
			stringBuilder.Append(Conversions.ToString(cl1.bt));
			stringBuilder.Append(Conversions.ToString(kk.aplo()));
			stringBuilder.Append(Conversions.ToString(cl1.p_rate));
			stringBuilder.Append(Conversions.ToString(kk.aplp()));
			stringBuilder.Append(Conversions.ToString(cl1.r_rate));
			stringBuilder.Append(string.Concat((string) kk.aplq(), EscapeSqlLiteral(cl1.attending), (string) kk.ydw()));
			stringBuilder.Append(string.Concat((string) kk.aplr(), DateAndTime.Now.ToString((string) kk.zfl()),
					(string) kk.ydw()));
			stringBuilder.Append(string.Concat((string) kk.apls(), Conversions.ToString(cl1.history_id)));
			return stringBuilder.ToString();
		}

		/// <summary>
		/// Doubles every single quote so the value can sit inside a quoted SQL literal; for
		/// example, it's becomes it''s. A null input is returned as null, which string.Concat then
		/// treats as an empty string.
		/// </summary>
		private static string EscapeSqlLiteral(string value)
		{
			return value == null ? value : value.Replace("'", "''");
		}

		/// <summary>
		/// Tells whether the consult record for the current karte on this_date already holds a
		/// vaccine item of the given category and number. It reads one column of the first returned
		/// row and splits it into items. For each item containing cate, it parses the second comma
		/// field as a category id and looks up that id's number. The result is false when there is
		/// no row, when the column is null or empty, or when any error occurs, in which case the
		/// message is shown.
		/// </summary>
		private bool IsSelected(string cate, int vac_no, string this_date)
		{
			bool result = false;
			try
			{
				// The query filters on CurrentKarte.w and on this_date, which is placed as given
				// between the kk.amzw() and kk.ydw() fragments.
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
						new System.Data.SqlClient.SqlDataAdapter(
								kk.anwm() + global::w.ac.TBL_CONSULT_HISTORY + kk.ypz()
								+ Conversions.ToString(CurrentKarte.w) + kk.amzw() + this_date + kk.ydw(),
								global::w.ac.ConnectionString1);
				try
				{
					System.Data.DataTable dataTable = new System.Data.DataTable();
					sqlDataAdapter.Fill(dataTable);
					bool flag = dataTable.Rows.Count == 0;
					if (flag)
					{
						return false;
					}

					bool flag2 = Information.IsDBNull(dataTable.Rows[0][(string) kk.anwo()])
					             || Operators.CompareString(
							             Conversions.ToString(dataTable.Rows[0][(string) kk.anwo()]), "",
							             false) == 0;
					if (flag2)
					{
						return false;
					}

					// Strings.Split with limit -1 keeps every piece, including empty ones, and the
					// separator comes from kk.ypl().
					System.Collections.Generic.List<string> list = new System.Collections.Generic.List<string>((System.Collections.Generic.IEnumerable<string>) Strings.Split(Conversions.ToString(dataTable.Rows[0][(string) kk.anwo()]), (string) kk.ypl(), -1));
					int num = 0;
					int num2 = checked(list.Count - 1);
					for (int num3 = num; num3 <= num2; num3 = checked(num3 + 1))
					{
						// Contains is a substring test, so cate also matches items where it
						// appears inside a longer text.
						bool flag3 = list[num3].Contains(cate);
						if (flag3)
						{
							// The item must have at least two comma-separated fields; without a
							// comma, index [1] throws, the outer catch shows the message, and the
							// method returns false. Example: a matching item X,7 gives category id
							// 7, and the result is true when Get_VaccineNo(7) equals vac_no.
							int vac_category_id = Conversions.ToInteger(list[num3].Split(',')[1]);
							// Each matching item costs one extra database query, and the loop
							// stops at the first hit.
							bool flag4 = vac_no == Get_VaccineNo(vac_category_id);
							if (flag4)
							{
								result = true;
								break;
							}
						}
					}
				}
				finally
				{
					if (sqlDataAdapter != null) ((System.IDisposable) sqlDataAdapter).Dispose();
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(ex2.Message);
				ProjectData.ClearProjectError();
			}

			return result;
		}

		/// <summary>
		/// Reads one scalar from the vaccine table for the given category id and converts it to
		/// int. On any exception it shows the message and returns 0, so a failure and a stored 0
		/// give the same result.
		/// </summary>
		private int Get_VaccineNo(int vac_category_id)
		{
			int result = 0;
			try
			{
				System.Data.SqlClient.SqlConnection sqlConnection =
						new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					System.Data.SqlClient.SqlCommand sqlCommand = new System.Data.SqlClient.SqlCommand(
							string.Concat((string) kk.aplj(), global::w.ac.TBL_VACCINE,
									(string) kk.acgt(), Conversions.ToString(vac_category_id)), sqlConnection);
					// The connection opens only after the command is built; the Dispose in finally
					// closes it even when ExecuteScalar or the conversion throws.
					sqlConnection.Open();
					result = Conversions.ToInteger(sqlCommand.ExecuteScalar());
					sqlConnection.Close();
				}
				finally
				{
					if (sqlConnection != null) ((System.IDisposable) sqlConnection).Dispose();
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(ex2.Message);
				ProjectData.ClearProjectError();
			}

			return result;
		}

		/// <summary>
		/// Loads the vaccine row whose id is the clicked control's Tag and opens the vaccine dialog
		/// on it modally. The third constructor argument is true only when the row's kk.ajkr()
		/// column equals w.ac.pf under the binary, case-sensitive comparison of CompareString with
		/// false; otherwise it is false.
		/// </summary>
		private void VaccineEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int vac_id = Conversions.ToInteger(control.Tag);
				System.Data.DataTable dataTable = new System.Data.DataTable();
				try
				{
					System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
							new System.Data.SqlClient.SqlDataAdapter(
									kk.ypv() + global::w.ac.TBL_VACCINE + kk.acgt()
									                                   + Conversions.ToString(vac_id) +
									                                   kk.yqa(), global::w.ac.ConnectionString1);
					sqlDataAdapter.Fill(dataTable);
					// Rows[0] throws when no row has this id, and the exception goes to the catch
					// below without any dialog being opened.
					System.Data.DataRow dataRow = dataTable.Rows[0];
					bool flag2 = Operators.CompareString(
							Conversions.ToString(dataTable.Rows[0][(string) kk.ajkr()]), global::w.ac.pf,
							false) == 0;
					if (flag2)
					{
						frm_vac_edit = new EvviZo.DialogVaccineAddEdit(CurrentKarte, dataRow, true);
					}
					else
					{
						frm_vac_edit = new EvviZo.DialogVaccineAddEdit(CurrentKarte, dataRow,
								false);
					}

					frm_vac_edit.ShowDialog(this);
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
			}
		}

		/// <summary>
		/// After the filaria dialog closes, saves it through SaveFilariaEntry. A returned id other
		/// than -1 together with OpenCertificate hides the dialog and opens the filaria certificate
		/// setup for that id, while -1 skips that step. Errors show a message with the kk.aocd()
		/// prefix, and the finally block brings the MDI parent to the front in every case.
		/// </summary>
		private void FilariaAddEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			try
			{
				EvviZo.DialogFilariaAddEdit dialogFilariaAddEdit =
						(EvviZo.DialogFilariaAddEdit) sender;
				int num = this.SaveFilariaEntry(dialogFilariaAddEdit);
				bool flag = num != -1 && dialogFilariaAddEdit.OpenCertificate;
				if (flag)
				{
					dialogFilariaAddEdit.Visible = false;
					filariaCertificateSettingToolStripMenuItem(num);
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(
						string.Concat((string) kk.aocd(), ex2.Message),
						(string) kk.aoce(), System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// Passes the license check, then forwards the record id from the sender's Tag to
		/// OpenFilariaEdit.
		/// </summary>
		private void FilariaEdit_Click(object _param1, System.EventArgs _param2)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				int num = Conversions.ToInteger(
						((System.Windows.Forms.Control) _param1).Tag);
				OpenFilariaEdit(num);
			}
		}

		/// <summary>
		/// Loads the filaria row with this id and opens the filaria dialog modally, with false as
		/// the third argument. Unlike the nomi and kyoken editors, this one checks for an empty
		/// result and then opens nothing. Any error shows the fixed kk.aplh() text without the
		/// exception message.
		/// </summary>
		private void OpenFilariaEdit(int tag_data)
		{
			try
			{
				System.Data.DataTable dataTable = new System.Data.DataTable();
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
						new System.Data.SqlClient.SqlDataAdapter(
								kk.ypv() + global::w.ac.TBL_FILARIA + kk.acfc()
								                                   + Conversions.ToString(tag_data) +
								                                   kk.yqa(), global::w.ac.ConnectionString1);
				try
				{
					sqlDataAdapter.Fill(dataTable);
				}
				finally
				{
					// The adapter is disposed right after Fill, before the modal dialog is shown,
					// so it is not kept alive while the user edits.
					if (sqlDataAdapter != null) ((System.IDisposable) sqlDataAdapter).Dispose();
				}
				bool flag = dataTable.Rows.Count > 0;
				if (flag)
				{
					System.Data.DataRow dataRow = dataTable.Rows[0];
					frm_fila_edit = new EvviZo.DialogFilariaAddEdit(CurrentKarte, dataRow, false);
					frm_fila_edit.ShowDialog(this);
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Windows.Forms.MessageBox.Show((string) kk.aplh(), (string) kk.abco(),
						System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// Opens the filaria certificate setup directly for the Tag id, without any editing dialog.
		/// </summary>
		private void FilariaShow_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int num = Conversions.ToInteger(control.Tag);
				filariaCertificateSettingToolStripMenuItem(num);
			}
		}

		/// <summary>
		/// Saves the closed nomi dialog through SaveNomiEntry. Its result is not used, so no
		/// certificate step follows. Errors show a message with the kk.aple() prefix, and the MDI
		/// parent is brought to the front afterwards.
		/// </summary>
		private void NomiAddEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			try
			{
				EvviZo.DialogNomiAddEdit dialogNomiAddEdit =
						(EvviZo.DialogNomiAddEdit) sender;
				this.SaveNomiEntry(dialogNomiAddEdit);
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(
						string.Concat((string) kk.aple(), ex2.Message),
						(string) kk.abcu(), System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// Passes the license check, then forwards the Tag id to OpenNomiEdit.
		/// </summary>
		private void NomiEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int num = Conversions.ToInteger(control.Tag);
				OpenNomiEdit(num);
			}
		}

		/// <summary>
		/// Loads the nomi row with this id and opens the nomi dialog modally. On an empty result,
		/// Rows[0] throws, and the catch shows kk.apld() followed by the exception text.
		/// </summary>
		private void OpenNomiEdit(int tag_data)
		{
			try
			{
				System.Data.DataTable dataTable = new System.Data.DataTable();
				string sql = kk.ypv() + global::w.ac.TBL_NOMI + kk.alja()
				                      + Conversions.ToString(tag_data) + kk.yqa();
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
						new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
				try
				{
					sqlDataAdapter.Fill(dataTable);
				}
				finally
				{
					if (sqlDataAdapter != null) ((System.IDisposable) sqlDataAdapter).Dispose();
				}
				System.Data.DataRow dataRow = dataTable.Rows[0];
				string fascd = GetShownConsultDate();
				string @string = Conversions.ToString(dataRow[(string) kk.ajjb()]);
				string string2 = Conversions.ToString(dataRow[(string) kk.abct()]);
				frm_nomi_edit = new EvviZo.DialogNomiAddEdit(CurrentKarte, dataRow, false);
				frm_nomi_edit.ShowDialog(this);
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(
						string.Concat((string) kk.apld(), ex2.Message), "",
						System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// The handler body is empty, so raising this event has no effect.
		/// </summary>
		private void NoOp_Click(object sender, System.EventArgs e)
		{
		}

		/// <summary>
		/// Saves the closed kyoken dialog through SaveKyokenEntry. For a saved id with
		/// OpenCertificate set, it hides the dialog and opens the vaccine certificate setup with
		/// that id. ReleaseDialog runs after the save whether or not the save returned -1, but it
		/// is skipped when the save or the certificate step throws.
		/// </summary>
		private void KyokenAddEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			try
			{
				EvviZo.DialogKyokenAddEdit dialogKyokenAddEdit =
						(EvviZo.DialogKyokenAddEdit) sender;
				int num = this.SaveKyokenEntry(dialogKyokenAddEdit);
				bool flag = num != -1 && dialogKyokenAddEdit.OpenCertificate;
				if (flag)
				{
					dialogKyokenAddEdit.Visible = false;
					vaccineCertificateSettingToolStripMenuItem2(num);
				}

				global::w.EtcFunction.ReleaseDialog((System.Windows.Forms.Form) dialogKyokenAddEdit);
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(
						string.Concat((string) kk.aplb(), ex2.Message),
						(string) kk.aiqo(), System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// Passes the license check, then forwards the Tag id to OpenKyokenEdit.
		/// </summary>
		private void KyokenEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int num = Conversions.ToInteger(control.Tag);
				OpenKyokenEdit(num);
			}
		}

		/// <summary>
		/// Loads the kyoken row with this id and opens the kyoken dialog modally through its
		/// two-argument constructor. An empty result throws at Rows[0], and the catch shows it with
		/// the kk.apla() prefix.
		/// </summary>
		private void OpenKyokenEdit(int tag_data)
		{
			try
			{
				System.Data.DataTable dataTable = new System.Data.DataTable();
				System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
						new System.Data.SqlClient.SqlDataAdapter(
								kk.ypv() + global::w.ac.TBL_KYOKEN + kk.anym()
								         + Conversions.ToString(tag_data) +
								         kk.yqa(), global::w.ac.ConnectionString1);
				try
				{
					sqlDataAdapter.Fill(dataTable);
				}
				finally
				{
					if (sqlDataAdapter != null) ((System.IDisposable) sqlDataAdapter).Dispose();
				}
				System.Data.DataRow dataRow = dataTable.Rows[0];
				frm_kyoken_edit = new DialogKyokenAddEdit(CurrentKarte, dataRow);
				frm_kyoken_edit.ShowDialog(this);
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				System.Exception ex2 = ex;
				System.Windows.Forms.MessageBox.Show(
						string.Concat((string) kk.apla(), ex2.Message), "",
						System.Windows.Forms.MessageBoxButtons.OK,
						System.Windows.Forms.MessageBoxIcon.Exclamation);
				ProjectData.ClearProjectError();
			}
			finally
			{
				global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
			}
		}

		/// <summary>
		/// Using the second connection string, finds the first health center row whose kk.aamf()
		/// column equals fas_cd and keeps its kk.apkx() column as an int, starting from -1. It then
		/// runs one command that always holds the first update statement. A second update for the
		/// found id is appended only when a row matched. A failed Fill passes out of the method,
		/// while a failed execute shows its message.
		/// </summary>
		private void UpdateHealthCenter(string fas_cd)
		{
			int num = -1;
			System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
					new System.Data.SqlClient.SqlDataAdapter(
							kk.ypv() + global::w.ac.MST_HEALTH_CENTER + kk.aame(),
							global::w.ac.ConnectionString2);
			System.Data.DataTable dataTable = new System.Data.DataTable();
			try
			{
				sqlDataAdapter.Fill(dataTable);
				int num2 = 0;
				int num3 = checked(dataTable.Rows.Count - 1);
				int num4 = num2;
				// Rows are scanned in order: a mismatch advances and continues, while a match or
				// running past the last row reaches the break. An empty table leaves num at -1.
				// Example: with rows coded A, B, B and fas_cd = B, the id comes from the second
				// row.
				while (true)
				{
					if (num4 <= num3)
					{
						System.Data.DataRow dataRow = dataTable.Rows[num4];
						bool flag = Operators.CompareString(
								Conversions.ToString(dataRow[(string) kk.aamf()]), fas_cd, false) == 0;
						if (!flag)
						{
							num4 = checked(num4 + 1);
							continue;
						}

						num = Conversions.ToInteger(dataRow[(string) kk.apkx()]);
					}

					break;
				}
			}
			finally
			{
				if (sqlDataAdapter != null) ((System.IDisposable) sqlDataAdapter).Dispose();
			}

			System.Data.SqlClient.SqlConnection sqlConnection =
					new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString2);
			try
			{
				sqlConnection.Open();
				System.Data.SqlClient.SqlCommand sqlCommand2 = sqlConnection.CreateCommand();
				sqlCommand2.CommandText = kk.yyj() + global::w.ac.MST_HEALTH_CENTER
				                                   + kk.apky();
				// Without a match, only the base statement runs; with one, the found id is placed
				// between the kk.apkz() and kk.yqa() fragments of the appended statement.
				bool flag2 = num != -1;
				if (flag2)
				{
					System.Data.SqlClient.SqlCommand sqlCommand3 = sqlCommand2;
					sqlCommand3.CommandText = sqlCommand2.CommandText + kk.yyj()
					                                                    + global::w.ac.MST_HEALTH_CENTER
					                                                    + kk.apkz()
					                                                    + Conversions.ToString(num) + kk.yqa();
				}

				try
				{
					sqlCommand2.ExecuteNonQuery();
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					System.Exception ex2 = ex;
					System.Windows.Forms.MessageBox.Show(ex2.Message);
					ProjectData.ClearProjectError();
				}

				sqlConnection.Close();
			}
			finally
			{
				if (sqlConnection != null) ((System.IDisposable) sqlConnection).Dispose();
			}
		}

		/// <summary>
		/// Opens the vaccine certificate setup directly for the Tag id; the kyoken close handler
		/// makes the same call after a successful save.
		/// </summary>
		private void KyokenShow_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int num = Conversions.ToInteger(control.Tag);
				vaccineCertificateSettingToolStripMenuItem2(num);
			}
		}

		/// <summary>
		/// Acts only when the exam dialog has set m_is_regist. If HasFilaExamOn finds an exam
		/// already on the chosen date, it shows a notice and refreshes the day without saving.
		/// Otherwise it saves and, for a saved id, may open the certificate setup before releasing
		/// the dialog. Exceptions from these calls are not caught in this handler.
		/// </summary>
		private void FilariaExamAdd_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			EvviZo.DialogFilariaExamAdd dialogFilariaExamAdd =
					(EvviZo.DialogFilariaExamAdd) sender;
			if (dialogFilariaExamAdd.m_is_regist)
			{
				bool flag = HasFilaExamOn(dialogFilariaExamAdd.m_fila_exam_date);
				if (flag)
				{
					System.Windows.Forms.MessageBox.Show((string) kk.apkv(),
							(string) kk.annx(), System.Windows.Forms.MessageBoxButtons.OK,
							System.Windows.Forms.MessageBoxIcon.Asterisk);
					RefreshConsultDay();
				}
				else
				{
					int num = this.SaveFilaExamEntry(dialogFilariaExamAdd);
					// A -1 result skips both the certificate step and ReleaseDialog, unlike the
					// kyoken handler, which releases the dialog regardless of the result.
					bool flag2 = num != -1;
					if (flag2)
					{
						bool dpb = dialogFilariaExamAdd.OpenCertificate;
						if (dpb)
						{
							dialogFilariaExamAdd.Visible = false;
							OpenFilaExamCertificateSetting(num);
						}

						global::w.EtcFunction.ReleaseDialog((System.Windows.Forms.Form) dialogFilariaExamAdd);
					}
				}
			}
		}

		/// <summary>
		/// Passes the license check, then forwards the Tag id to OpenFilaExamEdit.
		/// </summary>
		private void FilariaExamEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int num = Conversions.ToInteger(control.Tag);
				OpenFilaExamEdit(num);
			}
		}

		/// <summary>
		/// Follows the filaria exam flow and acts only when is_registered is set. A date already
		/// taken according to HasNekoExamOn gives a notice and a refresh instead of a save. A saved
		/// id opens OpenNekoExamCertificateSetting when faf is true, and ReleaseDialog runs only
		/// for a saved id.
		/// </summary>
		private void NekoExamAdd_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			EvviZo.DialogNekoExamAdd dialogNekoExamAdd =
					(EvviZo.DialogNekoExamAdd) sender;
			bool is_registered = dialogNekoExamAdd.is_registered;
			if (is_registered)
			{
				bool flag = HasNekoExamOn(dialogNekoExamAdd.neko_exam_date);
				if (flag)
				{
					System.Windows.Forms.MessageBox.Show((string) kk.apkt(),
							(string) kk.annv(), System.Windows.Forms.MessageBoxButtons.OK,
							System.Windows.Forms.MessageBoxIcon.Asterisk);
					RefreshConsultDay();
				}
				else
				{
					int num = this.SaveNekoExamEntry(dialogNekoExamAdd);
					bool flag2 = num != -1;
					if (flag2)
					{
						bool faf = dialogNekoExamAdd.faf;
						if (faf)
						{
							dialogNekoExamAdd.Visible = false;
							OpenNekoExamCertificateSetting(num);
						}

						global::w.EtcFunction.ReleaseDialog((System.Windows.Forms.Form) dialogNekoExamAdd);
					}
				}
			}
		}

		/// <summary>
		/// Unlike the other edit clicks, this one loads the neko exam row itself and passes the
		/// DataRow to OpenNekoExamEdit. A missing row throws at Rows[0], and the catch shows the
		/// exception message.
		/// </summary>
		private void NekoExamEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int neko_exam_id = Conversions.ToInteger(control.Tag);
				try
				{
					string sql = kk.ypv() + global::w.ac.TBL_NEKO_EXAM + kk.anye()
					                      + Conversions.ToString(neko_exam_id) + kk.yqa();
					System.Data.SqlClient.SqlDataAdapter sqlDataAdapter =
							new System.Data.SqlClient.SqlDataAdapter(sql, global::w.ac.ConnectionString1);
					System.Data.DataTable dataTable = new System.Data.DataTable();
					sqlDataAdapter.Fill(dataTable);
					System.Data.DataRow dataRow = dataTable.Rows[0];
					OpenNekoExamEdit(dataRow);
				}
				catch (System.Exception ex)
				{
					ProjectData.SetProjectError(ex);
					System.Exception ex2 = ex;
					System.Windows.Forms.MessageBox.Show(ex2.Message);
					ProjectData.ClearProjectError();
				}
			}
		}

		/// <summary>
		/// Opens the kensa dialog for the Tag id and the currently shown consult date. ShowDialog
		/// blocks until the dialog closes, so is_edited is read only after the user has finished,
		/// and a notice is shown when it is true.
		/// </summary>
		private void KensaEdit_Click(object _p0, System.EventArgs _p1)
		{
			bool flag = !global::w.EtcFunction.CheckLicense(true);
			if (!flag)
			{
				System.Windows.Forms.Control control = (System.Windows.Forms.Control) _p0;
				int kensa_id = Conversions.ToInteger(control.Tag);
				string par_cd = GetShownConsultDate();
				frm_kensa_addedit = new EvviZo.DialogKensaAddEdit(par_cd, CurrentKarte,
						kensa_id);
				frm_kensa_addedit.ShowDialog(this);
				bool is_edited = frm_kensa_addedit.is_edited;
				if (is_edited)
				{
					global::w.EtcFunction.ShowNotice((string) kk.anqt());
				}
			}
		}

		/// <summary>
		/// Hands this form, the closing kensa dialog and its event arguments to
		/// FormConsultHistory.Accessors.OnKensaDialogClosing.
		/// </summary>
		public void frm_kensa_addedit_FormClosing(object sender,
				System.Windows.Forms.FormClosingEventArgs e)
		{
			FormConsultHistory.Accessors.OnKensaDialogClosing(this, sender, e);
		}

		/// <summary>
		/// Saves the closed nyo exam dialog when is_registered is set. Unlike the filaria and neko
		/// exam handlers, it does no duplicate-date check. For a saved id, it opens the certificate
		/// setup when OpenCertificate is set and then releases the dialog; a -1 result does
		/// neither.
		/// </summary>
		private void NyoExamAddEdit_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			EvviZo.DialogNyoExamAddEdit dialogNyoExamAddEdit =
					(EvviZo.DialogNyoExamAddEdit) sender;
			bool is_registered = dialogNyoExamAddEdit.is_registered;
			if (is_registered)
			{
				int num = this.SaveNyoExamEntry(dialogNyoExamAddEdit);
				bool flag = num != -1;
				if (flag)
				{
					bool fgt = dialogNyoExamAddEdit.OpenCertificate;
					if (fgt)
					{
						dialogNyoExamAddEdit.Visible = false;
						OpenNyoExamCertificateSetting(num);
					}

					global::w.EtcFunction.ReleaseDialog((System.Windows.Forms.Form) dialogNyoExamAddEdit);
				}
			}
		}
	}
}
