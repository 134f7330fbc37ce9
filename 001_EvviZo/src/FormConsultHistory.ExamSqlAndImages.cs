/*
 * Turns dialog results for blood, filaria and cat exams into SQL command text, and fills the
 * form's attachment thumbnails. The Build methods only return strings: values are concatenated
 * between fixed fragments in a set order, alongside _dayid and a timestamp taken when the text is
 * built. ShowAllAttachments and ShowAttachmentsOfKind stop the load thread, clear the page labels,
 * refill AttachmentList and hand it to DispThumbnails, which calls DispThumbnailHandler through
 * Invoke once per index. ShowThumbnail sets up one ThumbnailFrame from a DataRow and picks a
 * renderer by kind. The one-letter method a rewrites the order of attachment rows inside a single
 * transaction.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using EvviZo;
using EvviZo.My;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using w;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Precondition: kensa_eval, kensa_finding and kensa_comment are non-null, because Replace
		/// is called on each, and kensa_sp1_8 holds at least eight entries.
		/// </summary>
		private string BuildBloodExamSql(DialogKensaAddEdit _entity, int _dayid)
		{
			string kensa_time = _entity.kensa_time;
			string kensa_age = _entity.kensa_age;

			string kensa_eval_id = Conversions.ToString(_entity.kensa_eval_id);
			// The same Replace pair is applied to the three free-text fields only; kensa_time,
			// kensa_age and tempkensaType go in unchanged.
			string kensa_eval = _entity.kensa_eval.Replace(global::g.kk.ydw(), global::g.kk.yry());
			string kensa_finding = _entity.kensa_finding.Replace(global::g.kk.ydw(), global::g.kk.yry());
			string kensa_comment = _entity.kensa_comment.Replace(global::g.kk.ydw(), global::g.kk.yry());
			string[] array = _entity.kensa_sp1_8;
			string tempkensaType = _entity.kensa_typical_category;
			StringBuilder stringBuilder = new StringBuilder();
			stringBuilder.Append(global::g.kk.zej() + global::w.ac.TBL_BLOOD_EXAM);
			stringBuilder.Append(global::g.kk.amty());
			stringBuilder.Append(global::g.kk.aoar());
			stringBuilder.Append(global::g.kk.aoas());
			stringBuilder.Append(global::g.kk.aoat());
			stringBuilder.Append(global::g.kk.aoau());
			stringBuilder.Append(global::g.kk.aoav());
			stringBuilder.Append(global::g.kk.aoaw());
			stringBuilder.Append(global::g.kk.aoax());
			stringBuilder.Append(global::g.kk.aoay());
			stringBuilder.Append(global::g.kk.aoaz());
			stringBuilder.Append(global::g.kk.aoba());
			stringBuilder.Append(global::g.kk.zfh());
			stringBuilder.Append(Conversions.ToString(_dayid));
			stringBuilder.Append(global::g.kk.zfi() + kensa_time + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + kensa_age + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.ypo() + kensa_eval_id);
			stringBuilder.Append(global::g.kk.zfi() + kensa_eval + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + kensa_finding + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + kensa_comment + global::g.kk.ydw());
			StringBuilder stringBuilder2 = stringBuilder;
			// Entries 0 to 3 of kensa_sp1_8 are joined with the abre fragment into one quoted
			// value; the ninth slot starts null and is filled with the closing fragment just
			// below.
			string[] array2 = new string[9]
			{
				(string)global::g.kk.zfi(),
				array[0],
				global::g.kk.abre(),
				array[1],
				global::g.kk.abre(),
				array[2],
				global::g.kk.abre(),
				array[3],
				null
			};
			string arg = global::g.kk.ydw();
			array2[8] = arg;
			stringBuilder2.Append(string.Concat(array2));

			StringBuilder stringBuilder3 = stringBuilder;
			// The right-hand side reads elements 4 to 7 of the old array before the variable is
			// reassigned, so the second group still comes from kensa_sp1_8.
			array = new string[9]
			{
				(string)global::g.kk.zfi(),
				array[4],
				global::g.kk.abre(),
				array[5],
				global::g.kk.abre(),
				array[6],
				global::g.kk.abre(),
				array[7],
				null
			};
			arg = global::g.kk.ydw();
			array[8] = arg;
			stringBuilder3.Append(string.Concat(array));
			stringBuilder.Append(global::g.kk.zfi() + tempkensaType + global::g.kk.ydw());
			StringBuilder stringBuilder4 = stringBuilder;
			arg = (string)global::g.kk.zfi();
			DateTime now = DateAndTime.Now;
			// The timestamp is DateAndTime.Now formatted with the zfl pattern at the moment the
			// text is built, not at execution.
			stringBuilder4.Append(string.Concat(arg, now.ToString((string)global::g.kk.zfl()), global::g.kk.ydw()));
			stringBuilder.Append(global::g.kk.ytg());
			stringBuilder.Append(global::g.kk.yyi());
			return stringBuilder.ToString();
		}

		/// <summary>
		/// Values follow the column fragments in this order: _dayid, is_mf, is_antigen, is_outer,
		/// result, fk_update, is_ver2, result_mf, result_antigen, result_outer; reordering one side
		/// without the other misaligns the columns.
		/// </summary>
		private string BuildFilaExamSql(DialogFilariaExamAdd _entity, int _dayid)
		{
			DataSet_FilaExam doz = _entity.FilaExamDataSet;
			StringBuilder stringBuilder = new StringBuilder();
			stringBuilder.Append(global::g.kk.zej() + global::w.ac.TBL_FILA_EXAM);
			stringBuilder.Append(global::g.kk.amty());
			stringBuilder.Append(global::g.kk.amvx());
			stringBuilder.Append(global::g.kk.amvy());
			stringBuilder.Append(global::g.kk.amvz());
			stringBuilder.Append(global::g.kk.amwa());
			stringBuilder.Append(global::g.kk.amwb());
			stringBuilder.Append(global::g.kk.aoal());
			stringBuilder.Append(global::g.kk.aoam());
			stringBuilder.Append(global::g.kk.aoan());
			stringBuilder.Append(global::g.kk.aoao());
			stringBuilder.Append(global::g.kk.zfh());
			stringBuilder.Append(_dayid.ToString());
			StringBuilder stringBuilder2 = stringBuilder;
			// Each boolean is written as the digit 0 or 1 without quotes, for example is_mf true
			// gives 1.
			object arg = global::g.kk.ypo();
			int num;
			if (!doz.is_mf)
			{
				num = 0;
			}
			else
			{
				num = 1;
			}

			stringBuilder2.Append(string.Concat(arg, Conversions.ToString(num)));
			StringBuilder stringBuilder3 = stringBuilder;
			arg = global::g.kk.ypo();
			int num2;
			if (!doz.is_antigen)
			{
				num2 = 0;
			}
			else
			{
				num2 = 1;
			}

			stringBuilder3.Append(string.Concat(arg, Conversions.ToString(num2)));
			StringBuilder stringBuilder4 = stringBuilder;
			arg = global::g.kk.ypo();
			int num3;
			if (!doz.is_outer)
			{
				num3 = 0;
			}
			else
			{
				num3 = 1;
			}

			stringBuilder4.Append(string.Concat(arg, Conversions.ToString(num3)));
			stringBuilder.Append(global::g.kk.zfi() + doz.result + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + doz.fk_update + global::g.kk.ydw());
			StringBuilder stringBuilder5 = stringBuilder;
			arg = global::g.kk.ypo();
			int num4;
			if (!doz.is_ver2)
			{
				num4 = 0;
			}
			else
			{
				num4 = 1;
			}

			stringBuilder5.Append(string.Concat(arg, Conversions.ToString(num4)));
			stringBuilder.Append(global::g.kk.zfi() + doz.result_mf + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + doz.result_antigen + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + doz.result_outer + global::g.kk.ydw());
			// Unlike the blood and neko builders, no yyi fragment is appended at the end.
			stringBuilder.Append(global::g.kk.ytg());
			return stringBuilder.ToString();
		}

		private string BuildNekoExamSql(DialogNekoExamAdd _entity, int _dayid)
		{
			string neko_exam_date = _entity.neko_exam_date;
			string text = _entity.result_FIV;
			string text2 = _entity.result_FeLV;
			string text3 = _entity.result_FIP;
			string text4;

			// A label constant is written only when its result is non-empty; CompareString treats
			// null as empty, so result_FIV null or "" makes both the label and the result empty,
			// while "+" writes NEKO_EXAM_FIV and "+".
			if (Operators.CompareString(text, "", false) == 0)
			{
				text4 = "";
			}
			else
			{
				text4 = global::w.ac.NEKO_EXAM_FIV;
			}

			string text5 = text4;
			string text6;
			if (Operators.CompareString(text2, "", false) == 0)
			{
				text6 = "";
			}
			else
			{
				text6 = global::w.ac.NEKO_EXAM_FeLV;
			}

			string text7 = text6;
			string text8;
			if (Operators.CompareString(text3, "", false) == 0)
			{
				text8 = "";
			}
			else
			{
				text8 = global::w.ac.NEKO_EXAM_FIP;
			}

			string text9 = text8;
			DateTime now = DateAndTime.Now;
			string text10 = now.ToString((string)global::g.kk.zfl());
			StringBuilder stringBuilder = new StringBuilder();
			stringBuilder.Append(global::g.kk.zej() + global::w.ac.TBL_NEKO_EXAM);
			stringBuilder.Append(global::g.kk.amty());
			stringBuilder.Append(global::g.kk.zgd());
			stringBuilder.Append(global::g.kk.amvp());
			stringBuilder.Append(global::g.kk.amvq());
			stringBuilder.Append(global::g.kk.amvr());
			stringBuilder.Append(global::g.kk.amvs());
			stringBuilder.Append(global::g.kk.amvt());
			stringBuilder.Append(global::g.kk.amvu());
			stringBuilder.Append(global::g.kk.amvv());
			stringBuilder.Append(global::g.kk.amvw());
			// Value order: _dayid, CurrentKarte.w, exam date, then label and result for FIV, FeLV
			// and FIP, then the build timestamp.
			stringBuilder.Append(global::g.kk.zfh());
			stringBuilder.Append(Conversions.ToString(_dayid));
			stringBuilder.Append(global::g.kk.ypo() + Conversions.ToString(CurrentKarte.w));
			stringBuilder.Append(global::g.kk.zfi() + neko_exam_date + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text5 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text7 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text2 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text9 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text3 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.zfi() + text10 + global::g.kk.ydw());
			stringBuilder.Append(global::g.kk.ytg());
			stringBuilder.Append(global::g.kk.yyi());
			return stringBuilder.ToString();
		}

		/// <summary>
		/// iView is read as text "start,end" and the handler is invoked for every index from start
		/// to end inclusive; "3,5" gives three calls, for 3, 4 and 5, and a start above end gives
		/// none.
		/// </summary>
		private void DispThumbnails(object iView)
		{
			try
			{
				string[] array = Conversions.ToString(iView).Split(new char[1]
				{
					','
				});
				int num = Conversions.ToInteger(array[0]);
				int num2 = Conversions.ToInteger(array[1]);
				int num3 = num;
				int num4 = num2;
				while (num3 <= num4)
				{
					string arg = Conversions.ToString(iView) + global::g.kk.zae() + Conversions.ToString(num3);
					// Invoke runs the handler on the form's UI thread and blocks until it returns,
					// so thumbnails appear one at a time.
					Invoke(DispThumbnailHandler, new object[1]
					{
						arg
					});
					num3 = checked(num3 + 1);
				}
			}
			catch (ThreadAbortException ex)
			{
				// A ThreadAbortException from stopping the loader is swallowed like any other
				// error, ending the loop quietly.
				ProjectData.SetProjectError(ex);
				ThreadAbortException ex2 = ex;
				ProjectData.ClearProjectError();
			}
			catch (Exception ex3)
			{
				ProjectData.SetProjectError(ex3);
				Exception ex4 = ex3;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// When the ahax column is DBNull the frame is hidden and Perforation cleared; otherwise
		/// the frame is named, rendered according to the anja kind, and shown.
		/// </summary>
		private void ShowThumbnail(DataRow iROW, ThumbnailFrame iDTL)
		{
			try
			{
				if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(iROW[global::g.kk.ahax()])))
				{
					iDTL.Perforation = false;
					iDTL.PNL.Visible = false;
				}
				else
				{
					ThumbnailFrame fd = iDTL;
					string text;
					if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(iROW[global::g.kk.aaqu()])))
					{
						text = Conversions.ToString(iROW[global::g.kk.aaqu()]);
					}
					else
					{
						text = "";
					}

					fd.Name = text;
					string text2 = Conversions.ToString(iROW[global::g.kk.anja()]);
					string text3 = text2;
					// Four kinds are recognised; any other kind runs no renderer and falls to the
					// image check below.
					if (Operators.CompareString(text3, global::g.kk.ynu(), false) == 0)
					{
						ShowImageThumbnail(iROW, iDTL);
					}
					else if (Operators.CompareString(text3, global::g.kk.ynt(), false) == 0)
					{
						ShowPdfThumbnail(global::w.ac.PATH_DATA_TREATMENT_DIR + global::g.kk.aaqx() + Conversions.ToString(iROW[global::g.kk.aaqu()]), iDTL);
					}
					else if (Operators.CompareString(text3, global::g.kk.ynv(), false) == 0)
					{
						wq(iROW, iDTL);
					}
					else if (Operators.CompareString(text3, global::g.kk.ynw(), false) == 0)
					{
						nak(iROW, iDTL);
					}

					// A frame with no image is hidden unless ErrMsg is set, so a missing PDF still
					// shows its panel with the date label while an unmatched kind does not.
					if (!iDTL.ErrMsg && iDTL.PBX.Image == null)
					{
						iDTL.PBX.BackColor = Color.White;
						iDTL.PNL.Visible = false;
						return;
					}
					iDTL.LBL_DATE.Text = global::g.kk.anzx() + Conversions.ToString(iROW[global::g.kk.ahbi()]);
					iDTL.DispType = text2;
					// The panel Tag carries the row's abtd value for later use by handlers outside
					// this file.
					iDTL.PNL.Tag = RuntimeHelpers.GetObjectValue(iROW[global::g.kk.abtd()]);
					iDTL.PBX.Visible = true;
					iDTL.PNL.Visible = true;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// The PDF icon is used whenever the file exists; otherwise ErrMsg is set, and
		/// ShowThumbnail then keeps the panel visible without an image.
		/// </summary>
		private void ShowPdfThumbnail(string iPath, ThumbnailFrame iDtl)
		{
			if (File.Exists(iPath))
			{
				iDtl.PBX.Image = EvviZo.My.Resources.Resources.icon_pdf;
				iDtl.PBX.BackColor = Color.Transparent;
			}
			else
			{
				iDtl.ErrMsg = true;
			}
		}

		/// <summary>
		/// All generated statements are appended to one command text and executed once under a
		/// single transaction; on any exception Commit is not reached and the error is swallowed.
		/// </summary>
		private void a(string imgPath, DataRow itemROW, bool _isReplace)
		{
			try
			{
				string iImageKit = Conversions.ToString(itemROW[global::g.kk.anja()]);
				int key_id = Conversions.ToInteger(itemROW[global::g.kk.abtd()]);
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					sqlConnection.Open();

					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					sqlCommand.Transaction = sqlConnection.BeginTransaction();
					int num = Conversions.ToInteger(itemROW[global::g.kk.ahax()]);
					// The overload receives the same command, already bound to the transaction,
					// before its CommandText is replaced for the query below.
					int num2 = a(imgPath, sqlCommand);
					sqlCommand.CommandText = global::g.kk.yxz() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.ypz() + Conversions.ToString(CurrentKarte.w) + global::g.kk.amzw() + imgPath.Replace("'", "''") + global::g.kk.aapp();
					// flag records whether TBL_CONSULT_HISTORY already holds imgPath for
					// CurrentKarte.w; it decides whether the moved row's position continues an
					// existing sequence or starts at 1.
					bool flag = (Conversions.ToInteger(sqlCommand.ExecuteScalar()) > 0);
					StringBuilder stringBuilder = new StringBuilder();
					if (Operators.CompareString(iImageKit, global::g.kk.ynu(), false) == 0)
					{
						int num3 = 1;
						DataRow[] array = AttachmentTable.Select(global::g.kk.anze() + Conversions.ToString(num), global::g.kk.anjc());
						int i = 0;
						DataRow dataRow;
						int num4;
						while (i < array.Length)
						{
							dataRow = array[i];
							num4 = Conversions.ToInteger(dataRow[global::g.kk.abtd()]);
							// Siblings under num, except the moved row, are renumbered from 1 in
							// anjc order; with ids 10, 11, 12 and key_id 11, row 10 gets 1 and row
							// 12 gets 2.
							if (num4 != key_id)
							{
								stringBuilder.Append(global::g.kk.yyj() + global::w.ac.L + global::g.kk.anzf() + Conversions.ToString(num3) + global::g.kk.anig() + Conversions.ToString(num4) + global::g.kk.yqa());
								num3 = checked(num3 + 1);
							}
							i = checked(i + 1);
						}
						int num5 = 1;
						// When flag is set, the moved row gets the first anzg-ordered anjj value
						// under num2 plus one, for example 4 when that value is 3; without a match
						// it stays 1.
						if (flag)
						{
							DataRow[] array2 = AttachmentTable.Select(global::g.kk.anze() + Conversions.ToString(num2), global::g.kk.anzg());
							if (array2.Length > 0)
							{
								num5 = checked(Conversions.ToInteger(array2[0][global::g.kk.anjj()]) + 1);
							}
						}
						else
						{
							num5 = 1;
						}

						stringBuilder.Append(global::g.kk.yyj() + global::w.ac.L + global::g.kk.anzh() + Conversions.ToString(num2) + global::g.kk.anzi() + Conversions.ToString(num5) + global::g.kk.anig() + Conversions.ToString(key_id) + global::g.kk.yqa());
					}
					else
					{
						// The non-image branch repeats the same renumbering on TBL_IMAGES and also
						// writes the quote-escaped imgPath with the moved row.
						int num6 = 1;
						DataRow[] array3 = AttachmentTable.Select(global::g.kk.anzj() + Conversions.ToString(num), global::g.kk.anjc());
						int j = 0;
						while (j < array3.Length)
						{
							DataRow dataRow2 = array3[j];
							int num7 = Conversions.ToInteger(dataRow2[global::g.kk.abtd()]);
							if (num7 != key_id)
							{
								stringBuilder.Append(global::g.kk.yyj() + global::w.ac.TBL_IMAGES + global::g.kk.anzk() + Conversions.ToString(num6) + global::g.kk.anhi() + Conversions.ToString(num7) + global::g.kk.yqa());
								num6 = checked(num6 + 1);
							}
							j = checked(j + 1);
						}
						int num8 = 1;
						if (flag)
						{
							DataRow[] array4 = AttachmentTable.Select(global::g.kk.anzj() + Conversions.ToString(num2), global::g.kk.anzg());
							if (array4.Length > 0)
							{
								num8 = checked(Conversions.ToInteger(array4[0][global::g.kk.anjj()]) + 1);
							}
						}
						else
						{
							num8 = 1;
						}

						stringBuilder.Append(global::g.kk.yyj() + global::w.ac.TBL_IMAGES + global::g.kk.anzh() + Conversions.ToString(num2) + global::g.kk.anzl() + imgPath.Replace("'", "''") + global::g.kk.anzm() + Conversions.ToString(num8) + global::g.kk.anhi() + Conversions.ToString(key_id) + global::g.kk.yqa());
					}
					// With _isReplace set, a statement on TBL_CONSULT_HISTORY for the old parent
					// num is added to the same batch.
					if (_isReplace)
					{
						stringBuilder.Append(global::g.kk.yyl() + global::w.ac.TBL_CONSULT_HISTORY + global::g.kk.ahaz() + Conversions.ToString(num) + global::g.kk.yqa());
					}
					sqlCommand.CommandText = stringBuilder.ToString();
					sqlCommand.ExecuteNonQuery();
					sqlCommand.Transaction.Commit();
				}
				finally
				{
					if (sqlConnection != null)
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// StopLoadThread and ClearImagePageLabels run before the try, so exceptions from them
		/// reach the caller; an empty _convSwStr leaves the list cleared and shows nothing.
		/// </summary>
		private void ShowAttachmentsOfKind(string _convSwStr)
		{
			StopLoadThread();
			ClearImagePageLabels();
			try
			{
				AttachmentList.Clear();
				if (Operators.CompareString(_convSwStr, "", false) != 0)
				{
					AttachmentList.AddRange(GetAttachmentsOfKind(_convSwStr));
					DispThumbnails(AttachmentList);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}

		private void ShowAllAttachments()
		{
			StopLoadThread();
			ClearImagePageLabels();
			try
			{
				AttachmentList.Clear();
				// A null filter selects every row of AttachmentTable, sorted by the anyx
				// expression.
				DataRow[] array = AttachmentTable.Select(null, global::g.kk.anyx());
				for (int i = 0; i < array.Length; i = checked(i + 1))
				{
					DataRow item = array[i];
					AttachmentList.Add(item);
				}
				DispThumbnails(AttachmentList);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
		}
	}
}
