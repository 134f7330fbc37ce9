using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Text;
using System.Windows.Forms;
using C1.Win.C1FlexGrid;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		// The date of a row of the consult date list (its first column).
		private string ConsultDateOfRow(int row)
		{
			return Conversions.ToString(ekarteConsultDateGrid[row, ekarteConsultDateGrid.Cols.Fixed]);
		}

		// Shows a consult day of the open karte in the daily panel and reads the karte of that day.
		private void ShowConsultDay(string date)
		{
			ekarteConsultDateLabel.Text = date;
			if (CurrentKarte != null)
			{
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		// Reads the pet's karte and shows the day: the consult of the day alone, or with the consults
		// before it (dispHistoryRadio), newest first. The tables of the consults shown (SOAP, treatment,
		// exams, comments, prevention) are read on one connection, the exam lists show them, and each
		// consult is drawn by wq for the screen (not for print); a failure in reading or drawing is
		// told in a message.
		private void ShowConsultDay(int petId, string date)
		{
			ekarteConsultDateLabel.Text = date;
			List<int> shown = new List<int>();
			try
			{
				using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					SqlCommand command = connection.CreateCommand();
					command.CommandText = "SELECT " + (string)global::g.kk.ahax() + " FROM " + global::w.ac.TBL_CONSULT_HISTORY + " WHERE gairai_id = @pet_id AND consult_day " + (dispOneRadio.Checked ? "=" : "<=") + " @consult_day ORDER BY consult_day DESC";
					command.Parameters.AddWithValue("@pet_id", petId);
					command.Parameters.AddWithValue("@consult_day", date);
					using (SqlDataReader reader = command.ExecuteReader())
					{
						while (reader.Read())
						{
							shown.Add(Conversions.ToInteger(reader[0]));
						}
					}
					command.Parameters.Clear();
					LoadSoapTable(command, shown);
					LoadTreatTable(command, shown);
					LoadAnnotationTable(command, shown);
					LoadConsultSummaryTable(command, shown);
					LoadEtcExamTable(command, shown);
					LoadCommentTable(command);
					LoadBloodExamTable(command);
					LoadFilaExamTable(command);
					LoadNekoExamTable(command);
					LoadNyoExamTable(command);
					LoadBenExamTable(command);
					VaccineTable.Clear();
					FilariaTable.Clear();
					NomiTable.Clear();
					KyokenTable.Clear();
					LoadVaccineTable(command);
					LoadFilariaTable(command);
					LoadNomiTable(command);
					LoadKyokenTable(command);
				}
				FillListGrid(fkGrid, FilaExamTable);
				FillListGrid(nkGrid, NekoExamTable);
				FillListGrid(nyGrid, NyoExamTable);
				FillListGrid(bkGrid, BenExamTable);
				LoadTemplateTable();
				StringBuilder karte = new StringBuilder();
				foreach (int historyId in shown)
				{
					karte.Append(BuildConsultHtml(historyId, false));
				}
				dailyWebBrowser.DocumentText = karte.ToString();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
			}
		}

		// Enters a new comment on its day's consult (made when the day has none).
		private bool AddConsultComment(DataSet_ConsultCommet comment)
		{
			try
			{
				using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					SqlCommand command = connection.CreateCommand();
					int historyId = GetHistoryId(comment.comment_date, command);
					command.CommandText = "INSERT INTO " + global::w.ac.TBL_COMMENT + " (" + (string)global::g.kk.ahax() + ", " + (string)global::g.kk.apgm() + ", " + (string)global::g.kk.anru() + ", " + (string)global::g.kk.afvl() + ", " + (string)global::g.kk.acso() + ", " + (string)global::g.kk.anrv() + ", " + (string)global::g.kk.anrw() + ", " + (string)global::g.kk.anom() + ") VALUES (@history_id, @subject_idx, @subject, @comment, @anamnesis, @is_op, @is_anesthesia, @co_update)";
					command.Parameters.AddWithValue("@history_id", historyId);
					command.Parameters.AddWithValue("@subject_idx", comment.subject_idx);
					command.Parameters.AddWithValue("@subject", comment.subject ?? "");
					command.Parameters.AddWithValue("@comment", comment.comment ?? "");
					command.Parameters.AddWithValue("@anamnesis", comment.anamnesis ?? "");
					command.Parameters.AddWithValue("@is_op", comment.is_op ? 1 : 0);
					command.Parameters.AddWithValue("@is_anesthesia", comment.is_anesthesia ? 1 : 0);
					command.Parameters.AddWithValue("@co_update", DateAndTime.Now.ToString((string)global::g.kk.zfl()));
					command.ExecuteNonQuery();
				}
				return true;
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return false;
			}
		}

		// Enters a new record of a kind (an exam, a prevention record) on its day's consult (made when the day
		// has none) with the insert its builder makes for the consult, and puts it among the consult's items;
		// the record's id, or -1 when it could not be saved (told in a message).
		private int AddConsultItem(string date, string itemType, Func<int, string> insertSql)
		{
			int historyId;
			int itemId;
			try
			{
				using (SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					connection.Open();
					SqlCommand command = connection.CreateCommand();
					command.Transaction = connection.BeginTransaction();
					historyId = GetHistoryId(date, command);
					command.CommandText = insertSql(historyId);
					itemId = Conversions.ToInteger(command.ExecuteScalar());
					command.Transaction.Commit();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message);
				return -1;
			}
			AddHistoryItem(historyId, itemType, itemId);
			return itemId;
		}

		// Gives the pet a consult on the day (K makes it when the day has none) and shows it.
		private void AddConsultDay(string date)
		{
			if (EnsureConsultHistory(date))
			{
				ShowConsultDay(date);
			}
		}

		// Adds images, PDFs or movies to the consult shown: each file is entered in the image table
		// (nak) and copied into the karte's folder under the name it gets there.
		private void AddAttachments(ConsultTypeEnum kind)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			using (OpenFileDialog dialog = new OpenFileDialog())
			{
				dialog.Multiselect = true;
				if (kind == ConsultTypeEnum.Img)
				{
					dialog.Filter = "画像ファイル|*.jpg;*.jpeg;*.png;*.bmp;*.gif";
				}
				else if (kind == ConsultTypeEnum.Pdf)
				{
					dialog.Filter = "PDFファイル|*.pdf";
				}
				else
				{
					dialog.Filter = "動画ファイル|*.mp4;*.avi;*.mov;*.wmv;*.mpg";
				}
				if (dialog.ShowDialog(this) != DialogResult.OK)
				{
					return;
				}
				string date = GetShownConsultDate();
				try
				{
					foreach (string file in dialog.FileNames)
					{
						string name = MoveToImageFolder(-1, date, Path.GetFileName(file));
						File.Copy(file, Path.Combine(AttachmentFolder(kind), name));
					}
				}
				catch (Exception ex)
				{
					MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				}
				ShowConsultDay(CurrentKarte.w, date);
			}
		}

		// The folder a karte's files of the kind are kept in: movies in the movie folder, the rest
		// in the image folder.
		private string AttachmentFolder(ConsultTypeEnum kind)
		{
			return kind == ConsultTypeEnum.Movie ? global::w.ClinicSettings.GetMoviePath() : ImageFolder;
		}

		// Shows the pet's specs in the spec choice, which is open only for choosing one spec.
		private void ShowSpecList()
		{
			ekarteSpecSelectComboBox.Enabled = ekarteSpecSelectDateRadio.Checked;
			if (CurrentKarte == null)
			{
				return;
			}
			LoadSpecData(CurrentKarte.w);
			ekarteSpecSelectComboBox.Items.Clear();
			foreach (DataRow row in SpecTable.Rows)
			{
				ekarteSpecSelectComboBox.Items.Add(Conversions.ToString(row[(string)global::g.kk.yhl()]));
			}
			if (ekarteSpecSelectComboBox.Items.Count > 0)
			{
				ekarteSpecSelectComboBox.SelectedIndex = 0;
			}
		}

		// The spec chosen in the spec choice, -1 without one.
		private int SelectedSpecId()
		{
			int specId;
			return int.TryParse(Conversions.ToString(ekarteSpecSelectComboBox.SelectedItem), out specId) ? specId : -1;
		}

		// Fills one of the karte's list grids with the rows of a table; each grid row keeps its data row.
		private static void FillListGrid(C1FlexGrid grid, DataTable table)
		{
			grid.Rows.Count = grid.Rows.Fixed;
			if (table == null)
			{
				return;
			}
			grid.Cols.Count = grid.Cols.Fixed + table.Columns.Count;
			for (int c = 0; c < table.Columns.Count; c++)
			{
				grid.Cols[grid.Cols.Fixed + c].Name = table.Columns[c].ColumnName;
			}
			foreach (DataRow row in table.Rows)
			{
				grid.AddItem(row.ItemArray, grid.Rows.Count, grid.Cols.Fixed).UserData = row;
			}
		}

		// The data row of the row chosen in a list grid, null without one.
		private static DataRow SelectedListRow(C1FlexGrid grid)
		{
			return grid.Row >= grid.Rows.Fixed ? grid.Rows[grid.Row].UserData as DataRow : null;
		}

		// A list grid's yes/no cell is drawn as a check mark.
		private void DrawListCell(C1FlexGrid grid, OwnerDrawCellEventArgs e)
		{
			if (e.Row < grid.Rows.Fixed || e.Col < grid.Cols.Fixed || !(grid[e.Row, e.Col] is bool))
			{
				return;
			}
			e.Text = "";
			e.DrawCell();
			if ((bool)grid[e.Row, e.Col])
			{
				DrawCheckMark(e);
			}
			e.Handled = true;
		}

		// Enter opens the chosen row of a list grid, Delete deletes it.
		private static void ListGridKeyUp(KeyEventArgs e, EventHandler open, EventHandler delete)
		{
			if (e.KeyCode == Keys.Enter)
			{
				open(null, EventArgs.Empty);
			}
			else if (e.KeyCode == Keys.Delete)
			{
				delete(null, EventArgs.Empty);
			}
		}

		// One tick of a held arrow: the daily karte moves a step; once the button is let go the
		// timer ends (null).
		private Timer ScrollDailyKarte(Timer timer, int step)
		{
			if (Control.MouseButtons == MouseButtons.None)
			{
				timer.Stop();
				timer.Dispose();
				return null;
			}
			HtmlDocument document = dailyWebBrowser.Document;
			if (document != null && document.Body != null)
			{
				document.Body.ScrollTop += step;
			}
			return timer;
		}
	}
}
