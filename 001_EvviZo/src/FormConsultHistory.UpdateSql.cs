/*
 * Builds SQL text for vital and consult-history rows, and checks whether stored medicine, comment
 * and bc values still equal a given string. It also decides whether a karte can be locked for
 * editing, and loads cached photo and movie thumbnails into ThumbnailFrame controls. The
 * Create*Sql methods only build and return text; executing it is left to the caller. Text pieces
 * come from kk and table names from ac. The thumbnail loaders look up a cache row by kind and row
 * number and compare a stored hash with the data row's hash_code. On a miss they rebuild the image
 * and update or insert the cache row, passing the image bytes as the @photo parameter.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.IO;
using System.Management;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Returns one insert statement for a vital row, taken from ds; nothing is executed here.
		/// </summary>
		private string CreateVitalInsertSql(DataSet_Vital ds)
		{
			StringBuilder sb = new StringBuilder();

			try
			{
				int Ident = ds.history_id;
				// Convert.ToDecimal throws on text it cannot parse. The catch below turns that
				// into a plain Exception carrying the same message.
				decimal vbw = Convert.ToDecimal(ds.bw);
				decimal vbt = Convert.ToDecimal(ds.bt);
				decimal vpr = Convert.ToDecimal(ds.p_rate);
				decimal vrr = Convert.ToDecimal(ds.r_rate);

				sb.Append("insert into " + global::w.ac.O);
				sb.Append((string)global::g.kk.angf());
				sb.Append((string)global::g.kk.angg());
				sb.Append((string)global::g.kk.angh());
				sb.Append((string)global::g.kk.angi());
				sb.Append((string)global::g.kk.angj());
				sb.Append((string)global::g.kk.angk());
				sb.Append((string)global::g.kk.angl());
				sb.Append((string)global::g.kk.zfh());

				// These two appends emit '' followed by ", ", an empty quoted literal as the first
				// value.
				sb.Append("'").Append("");
				sb.Append("'").Append(", ");
				// The history id and CurrentKarte.w are joined by the kk.ypo() separator, the same
				// one placed before every numeric value below.
				sb.Append(Conversions.ToString(Ident) + (string)global::g.kk.ypo() + Conversions.ToString(CurrentKarte.w));
				sb.Append((string)global::g.kk.zfi() + ds.date + (string)global::g.kk.ydw());
				// A zero weight is not written as a number: for vbw = 0 the kk.absg() text goes
				// in, and for vbw = 12.5 the value is formatted with kk.yfx(). The three lines
				// after apply the same rule to temperature, pulse and respiration.
				sb.Append((string)global::g.kk.ypo() + ((decimal.Compare(vbw, 0m) != 0) ? vbw.ToString((string)global::g.kk.yfx()) : ((string)global::g.kk.absg())));
				sb.Append((string)global::g.kk.ypo() + ((decimal.Compare(vbt, 0m) != 0) ? vbt.ToString((string)global::g.kk.yfx()) : ((string)global::g.kk.absg())));
				sb.Append((string)global::g.kk.ypo() + ((decimal.Compare(vpr, 0m) != 0) ? vpr.ToString((string)global::g.kk.yfx()) : ((string)global::g.kk.absg())));
				sb.Append((string)global::g.kk.ypo() + ((decimal.Compare(vrr, 0m) != 0) ? vrr.ToString((string)global::g.kk.yfx()) : ((string)global::g.kk.absg())));
				sb.Append((string)global::g.kk.zhs());
				sb.Append(");");
			}
			catch (Exception ex)
			{
                // SetProjectError records the exception for the VB runtime. The rethrow keeps only
                // the message, so the exception type and stack trace are not passed on.
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				throw new Exception(ex2.Message);
			}

			string str = sb.ToString();
			return str;
		}
		/// <summary>
		/// Builds one update statement for the consult row with the given id, setting lid, pid and
		/// a timestamp.
		/// </summary>
		private string CreateUpdateSql(int id, int lid, string pid)
		{
			StringBuilder sb = new StringBuilder();

			try
			{
				sb.Append("update " + global::w.ac.B);
				// lid = -1 means no value: it writes kk.absg() instead of the number. Any other
				// lid, such as 7, is written as "7".
				sb.Append((string)global::g.kk.angc() + ((lid != -1) ? Conversions.ToString(lid) : ((string)global::g.kk.absg())));
				// pid is placed between the kk.angd() and kk.ydw() pieces exactly as given. Unlike
				// attending in CreateConsultInsertSql, its single quotes are not doubled.
				sb.Append((string)global::g.kk.angd() + pid + (string)global::g.kk.ydw());
				// The timestamp is 14 digits, year through second, taken from the local clock when
				// the text is built.
				sb.Append((string)global::g.kk.ange() + DateAndTime.Now.ToString("yyyyMMddHHmmss") + (string)global::g.kk.ydw());
                sb.Append((string)global::g.kk.anfw() + Conversions.ToString(id) + ";");
			}
			catch (Exception ex)
			{
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				throw new Exception(ex2.Message);
			}

			string str = sb.ToString();
			return str;
		}
		/// <summary>
		/// Builds the insert for a new consult-history row. Values are appended in the order of the
		/// column pieces listed before kk.zfh().
		/// </summary>
		private string CreateConsultInsertSql(int hosId, DataSet_Vital ds)
		{
			StringBuilder sb = new StringBuilder();

			try
			{
				// Now is read once, so the two timestamps below (one in the kk.agir() format, one
				// as 14 digits) come from the same instant.
				var now = DateAndTime.Now;
				int Ident = ds.history_id;
				sb.Append("insert into " + global::w.ac.B);
				sb.Append((string)global::g.kk.amty());
				sb.Append((string)global::g.kk.zgd());
				sb.Append((string)global::g.kk.amya());
				sb.Append((string)global::g.kk.amyl());
				sb.Append((string)global::g.kk.amym());
				sb.Append((string)global::g.kk.amyn());
				sb.Append((string)global::g.kk.amyo());
				sb.Append((string)global::g.kk.amyp());
				sb.Append((string)global::g.kk.amyq());
				sb.Append((string)global::g.kk.amyr());
				sb.Append((string)global::g.kk.amys());
				sb.Append((string)global::g.kk.zfh());
				sb.Append(Ident);
                sb.Append((string)global::g.kk.ypo() + Conversions.ToString(CurrentKarte.w));
                // hosId = -1 gets the same kk.absg() substitution as lid in CreateUpdateSql.
                sb.Append((string)global::g.kk.ypo() + ((hosId != -1) ? Conversions.ToString(hosId) : ((string)global::g.kk.absg())));
				sb.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.agir()) + (string)global::g.kk.ydw());
				sb.Append((string)global::g.kk.zhq());
				// A null attending becomes "", and each single quote is doubled, so a'b is written
				// as a''b inside the quoted literal.
				sb.Append((string)global::g.kk.zfi() + (ds.attending ?? "").Replace("'", "''") + (string)global::g.kk.ydw());
				// Each kk.zhq() fills one column position with a fixed piece, four of them before
				// the final timestamp.
				sb.Append((string)global::g.kk.zhq());
				sb.Append((string)global::g.kk.zhq());
				sb.Append((string)global::g.kk.zhq());
				sb.Append((string)global::g.kk.zhq());
				sb.Append((string)global::g.kk.zfi() + now.ToString("yyyyMMddHHmmss") + (string)global::g.kk.ydw());
				sb.Append(");");
			}
			catch (Exception ex)
			{
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				throw new Exception(ex2.Message);
			}

			string str = sb.ToString();
			return str;
		}
		/// <summary>
		/// Runs while the selected tab is changing, before the new page is shown. It calls wtk for
		/// index 0 and wtu for index 1, and does nothing for any other index.
		/// </summary>
		private void Tab_SelectedIndexChanging(object sender, C1.Win.C1Command.SelectedIndexChangingEventArgs e)
		{
			switch (e.NewIndex)
			{
				case 0:
					this.wtk();
					break;
				case 1:
					this.wtu();
					break;
			}
		}
		/// <summary>
		/// Returns whether editing may go ahead. On Light and Standard products it always returns
		/// true without any check.
		/// </summary>
		private bool CanLockKarte(int Ident, string pid, string orgCid)
		{
			bool flag;
			switch (global::w.EtcFunction.xet())
			{
				case global::w.ac.ProductType.Light:
				case global::w.ac.ProductType.Standard:
					flag = true;
					break;
				default:
					bool flag2 = false;
					// If the three-argument EtcFunction.a returns true, the result is true with no
					// dialog.
					if (global::w.EtcFunction.a(Ident, pid, orgCid))
					{
						flag2 = true;
					}
					else
					{
						string fac = "";
						// Otherwise the four-argument overload is tried, which also fills fac.
						// When it returns true, a DialogEkarteLock built from fac and
						// CurrentKarte.c is shown modally.
						if (global::w.EtcFunction.a(Ident, pid, orgCid, ref fac))
						{
							DialogEkarteLock dialogEkarteLock = new DialogEkarteLock(fac, this.CurrentKarte.c);
							dialogEkarteLock.ShowDialog(this);
							// Only an Unlocked dialog leads on: xgd is called first, then the
							// result of EtcFunction.w decides. A dialog closed without unlocking
							// gives false.
							if (dialogEkarteLock.Unlocked)
							{
								global::w.EtcFunction.xgd(Ident, pid, orgCid);
								flag2 = global::w.EtcFunction.w(Ident, pid, orgCid);
							}
							else
							{
								flag2 = false;
							}
						}
						else
						{
							// When the four-argument check returns false, the result comes
							// straight from EtcFunction.w with no dialog.
							flag2 = global::w.EtcFunction.w(Ident, pid, orgCid);
						}
					}
					flag = flag2;
					break;
			}
			return flag;
		}

		/// <summary>
		/// Reads one value for medicode and compares it with value. The comparison is ordinal and
		/// case-sensitive because the text-compare flag is false.
		/// </summary>
		private bool IsMedicineValueUnchanged(string value, int medicode)
		{
			bool result = false;
			string text = "";
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					sqlConnection.Open();
					text = Conversions.ToString(new SqlCommand((string)global::g.kk.anfv() + global::w.ac.B + (string)global::g.kk.anfw() + Conversions.ToString(medicode) + ";", sqlConnection).ExecuteScalar());
				}
				// The connection is disposed by the using block before the comparison runs, so it
				// is never held open while comparing.
				result = (Operators.CompareString(value, text, false) == 0);
			}
			catch (Exception ex)
			{
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				MessageBox.Show(ex2.Message);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Same pattern as IsMedicineValueUnchanged, reading from ac.TBL_COMMENT by sheetId.
		/// </summary>
		private bool IsCommentValueUnchanged(string value, int sheetId)
		{
			bool result = false;
			string text = "";
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					sqlConnection.Open();
					text = Conversions.ToString(new SqlCommand((string)global::g.kk.anft() + global::w.ac.TBL_COMMENT + (string)global::g.kk.anfu() + Conversions.ToString(sheetId) + ";", sqlConnection).ExecuteScalar());
				}
				result = (Operators.CompareString(value, text, false) == 0);
			}
			catch (Exception ex)
			{
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				MessageBox.Show(ex2.Message);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// Same pattern again, reading from ac.p by bcid.
		/// </summary>
		private bool IsBcValueUnchanged(string value, int bcid)
		{
			bool result = false;
			string text = "";
			try
			{
				using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
				{
					sqlConnection.Open();
					text = Conversions.ToString(new SqlCommand((string)global::g.kk.anfr() + global::w.ac.p + (string)global::g.kk.anfs() + Conversions.ToString(bcid) + ";", sqlConnection).ExecuteScalar());
				}
				result = (Operators.CompareString(value, text, false) == 0);
			}
			catch (Exception ex)
			{
                ProjectData.SetProjectError(ex);
				var ex2 = ex;
				MessageBox.Show(ex2.Message);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// If the photo file exists under the treatment data folder, fills fd.PBX from the cached
		/// thumbnail or from a newly built one; otherwise it marks the frame with ErrMsg.
		/// </summary>
		private void LoadPhotoThumbnail(DataRow dr, FormConsultHistory.ThumbnailFrame fd)
		{
			string text = Conversions.ToString(dr["photo"]);
			string path = global::w.ac.PATH_DATA_TREATMENT_DIR + @"\" + text;
			if (System.IO.File.Exists(path))
			{
				try
				{
					// Kind 1 picks photo entries in the cache table; LoadMovieThumbnail uses 2.
					// Together with the row number, this selects one cache row.
					int num = 1;
					int num2 = Conversions.ToInteger(dr["row"]);
					string hashCode = Conversions.ToString(dr["hash_code"]);
					string value = "";
					string value2 = "";
					bool flag = false;
					DataTable dataTable = new DataTable();
					using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
					{
						sqlConnection.Open();
						SqlCommand sqlCommand = sqlConnection.CreateCommand();
						sqlCommand.CommandText = (string)global::g.kk.anff();
						SqlCommand sqlCommand2 = sqlCommand;
						sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.anez();
						sqlCommand2 = sqlCommand;
						sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.anfa();
						sqlCommand2 = sqlCommand;
						sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.yos() + global::w.ac.l;
						sqlCommand2 = sqlCommand;
						sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.anen() + Conversions.ToString(num);
						sqlCommand2 = sqlCommand;
						sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.aneo() + Conversions.ToString(num2) + ";";
						dataTable.Load(sqlCommand.ExecuteReader());
					}
					if (dataTable.Rows.Count > 0)
					{
						DataRow dataRow = dataTable.Rows[0];
						string text2 = Conversions.ToString(dataRow["hash"]);
						// The cached image is used only when its hash equals the data row's
						// hash_code, checked ordinally. A different hash or a missing row both set
						// flag, which rebuilds the thumbnail.
						if (Operators.CompareString(hashCode, text2, false) == 0)
						{
							byte[] value3 = (byte[])dataRow["image"];
							using (Image image = (Image)new ImageConverter().ConvertFrom(value3))
							{
								// The image from the byte array is disposed when the using block
								// ends, so a clone is what goes into the PictureBox.
								fd.PBX.Image = (Image)image.Clone();
							}
							value = Conversions.ToString(dataRow["shoot_date"]);
							value2 = Conversions.ToString(dataRow["make_date"]);
						}
						else
						{
							flag = true;
						}
					}
					else
					{
						flag = true;
					}
					if (flag)
					{
						// On a rebuild the dates come from the file itself: the shoot date from
						// EtcFunction.GetShootDate, and the creation time as yyyyMMdd.
						value = global::w.EtcFunction.GetShootDate(path);
						DateTime creationTime = System.IO.File.GetCreationTime(path);
						value2 = creationTime.ToString("yyyyMMdd");
						// If MakePhotoThumbnail returns null, nothing is written to the cache and
						// the PictureBox keeps its current image.
						Bitmap bitmap = this.MakePhotoThumbnail(dr);
						try
						{
							if (bitmap != null)
							{
								byte[] value4 = (byte[])new ImageConverter().ConvertTo(bitmap, typeof(byte[]));
								string str = hashCode;
								StringBuilder stringBuilder = new StringBuilder();
								// An existing cache row is updated by the id read through
								// kk.aner(), replacing its dates and hash. Without a row, a new
								// one is inserted, keyed by the data row's id, kind and row
								// number.
								if (dataTable.Rows.Count > 0)
								{
									int num3 = Conversions.ToInteger(dataTable.Rows[0][(string)global::g.kk.aner()]);
									stringBuilder.Append("update " + global::w.ac.l);
									stringBuilder.Append((string)global::g.kk.anes());
									stringBuilder.Append((string)global::g.kk.anfi() + value + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.anfj() + value2 + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.anet() + str + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.aneu() + Conversions.ToString(num3));
									stringBuilder.Append(";");
								}
								else
								{
									int num4 = Conversions.ToInteger(dr[(string)global::g.kk.yha()]);
									stringBuilder.Append("insert into " + global::w.ac.l);
									stringBuilder.Append((string)global::g.kk.ydb());
									stringBuilder.Append((string)global::g.kk.yha());
									stringBuilder.Append((string)global::g.kk.anev());
									stringBuilder.Append((string)global::g.kk.anew());
									stringBuilder.Append((string)global::g.kk.anex());
									stringBuilder.Append((string)global::g.kk.aney());
									stringBuilder.Append((string)global::g.kk.anez());
									stringBuilder.Append((string)global::g.kk.anfa());
									stringBuilder.Append((string)global::g.kk.anfb());
									stringBuilder.Append((string)global::g.kk.zfh());
									stringBuilder.Append(num4);
									stringBuilder.Append((string)global::g.kk.ypo() + Conversions.ToString(num));
									stringBuilder.Append((string)global::g.kk.ypo() + Conversions.ToString(num2));
									stringBuilder.Append((string)global::g.kk.zfi() + text + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.anfc());
									stringBuilder.Append((string)global::g.kk.zfi() + value + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.zfi() + value2 + (string)global::g.kk.ydw());
									stringBuilder.Append((string)global::g.kk.zfi() + str + (string)global::g.kk.ydw());
									stringBuilder.Append(");");
								}
								using (SqlConnection sqlConnection2 = new SqlConnection(global::w.ac.ConnectionString1))
								{
									sqlConnection2.Open();
									SqlCommand sqlCommand3 = sqlConnection2.CreateCommand();
									// The image bytes are bound as the @photo parameter, not
									// placed in the text. Its size is set to the exact byte count.
									sqlCommand3.Parameters.Add("@photo", SqlDbType.Binary, value4.Length).Value = value4;
									sqlCommand3.CommandText = stringBuilder.ToString();
									sqlCommand3.ExecuteNonQuery();
								}
								// The clone is taken before the finally block disposes bitmap,
								// which keeps the displayed image valid.
								fd.PBX.Image = (Image)bitmap.Clone();
							}
						}
						finally
						{
							if (bitmap != null)
							{
								((IDisposable)bitmap).Dispose();
							}
						}
					}
					// If LoadThread exists and has stopped, the frame panel is hidden. If there is
					// no thread or it is still running, the picture gets a black background and
					// Zoom sizing.
					if (this.LoadThread != null && !this.LoadThread.IsAlive)
					{
						fd.PNL.Visible = false;
					}
					else
					{
						fd.PBX.BackColor = Color.Black;
						fd.PBX.SizeMode = PictureBoxSizeMode.Zoom;
					}
				}
				catch (Exception ex)
				{
                    ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					throw new Exception(ex2.Message);
				}
			}
			else
			{
				// ErrMsg writes panel.Visible, so a missing file leaves the frame panel shown, not
				// hidden.
				fd.ErrMsg = true;
			}
		}

		/// <summary>
		/// Movie version of LoadPhotoThumbnail. It looks in the movie folder, uses cache kind 2,
		/// and stores no dates.
		/// </summary>
		private void LoadMovieThumbnail(DataRow dr, FormConsultHistory.ThumbnailFrame fd)
        {
            // Perforation is set before the file check, so even a missing movie frame gets the
            // perforation strips.
            fd.Perforation = true;

			string text = Conversions.ToString(dr["photo"]);
			string path= global::w.ClinicSettings.GetMoviePath() + (string)global::g.kk.xpx() + text;
			if (System.IO.File.Exists(path))
			{
				// The extension is lowercased first, so .MP4 and .mp4 both pass. Any extension
				// other than .avi, .mp4 or .mov gets a drawn placeholder instead of a thumbnail.
				string text2 = Path.GetExtension(text).ToLower();
				if (Operators.CompareString(text2, ".avi", false) != 0 && Operators.CompareString(text2, ".mp4", false) != 0 && Operators.CompareString(text2, ".mov", false) != 0)
				{
					using (Bitmap bitmap = new Bitmap(fd.PBX.Width, fd.PBX.Height))
					{
						using (Graphics graphics = Graphics.FromImage(bitmap))
						{
							graphics.FillRectangle(Brushes.White, graphics.VisibleClipBounds);
							// Draws the text "File not found." roughly centred. With a 120×90 box,
							// x = (120 − 68) / 2 = 26 using integer division, and y = 90 / 2 − 8 =
							// 37.
							graphics.DrawString("ファイルが見つかりません。", new Font("ＭＳ ゴシック", 10f), Brushes.Black, (float)((fd.PBX.Width - 68) / 2), (float)((double)fd.PBX.Height / 2.0 - 8.0));
							graphics.Dispose();
						}
						// The clone is taken because bitmap is disposed when the using block ends.
						fd.PBX.Image = (Image)bitmap.Clone();
					}
					fd.PBX.BackColor = Color.White;
				}
				else
				{
					try
					{
						int num = 2;
						int num2 = Conversions.ToInteger(dr["row"]);
						string text3 = Conversions.ToString(dr["hash_code"]);
						bool flag = false;
						DataTable dataTable = new DataTable();
						using (SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1))
						{
							sqlConnection.Open();
							SqlCommand sqlCommand = sqlConnection.CreateCommand();
							sqlCommand.CommandText = (string)global::g.kk.anem() + global::w.ac.l;
							SqlCommand sqlCommand2 = sqlCommand;
							sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.anen() + Conversions.ToString(num);
							sqlCommand2 = sqlCommand;
							sqlCommand2.CommandText = sqlCommand2.CommandText + (string)global::g.kk.aneo() + Conversions.ToString(num2) + ";";
							dataTable.Load(sqlCommand.ExecuteReader());
						}
						if (dataTable.Rows.Count > 0)
						{
							DataRow dataRow = dataTable.Rows[0];
							string text4 = Conversions.ToString(dataRow["hash"]);
							if (Operators.CompareString(text3, text4, false) == 0)
							{
								byte[] value = (byte[])dataRow["image"];
								using (Image image = (Image)new ImageConverter().ConvertFrom(value))
								{
									fd.PBX.Image = (Image)image.Clone();
								}
							}
							else
							{
								flag = true;
							}
						}
						else
						{
							flag = true;
						}
						if (flag)
						{
							using (Bitmap bitmap = this.MakeMovieThumbnail(dr))
							{
								if (bitmap != null)
								{
									byte[] value2 = (byte[])new ImageConverter().ConvertTo(bitmap, typeof(byte[]));
									string str = text3;
									StringBuilder stringBuilder = new StringBuilder();
									if (dataTable.Rows.Count > 0)
									{
										// The movie update changes only the hash, leaving the
										// stored dates as they are.
										int num3 = Conversions.ToInteger(dataTable.Rows[0][(string)global::g.kk.aner()]);
										stringBuilder.Append("update " + global::w.ac.l);
										stringBuilder.Append((string)global::g.kk.anes());
										stringBuilder.Append((string)global::g.kk.anet() + str + (string)global::g.kk.ydw());
										stringBuilder.Append((string)global::g.kk.aneu() + Conversions.ToString(num3));
										stringBuilder.Append(";");
									}
									else
									{
										int num4 = Conversions.ToInteger(dr[(string)global::g.kk.yha()]);
										stringBuilder.Append("insert into " + global::w.ac.l);
										stringBuilder.Append((string)global::g.kk.ydb());
										stringBuilder.Append((string)global::g.kk.yha());
										stringBuilder.Append((string)global::g.kk.anev());
										stringBuilder.Append((string)global::g.kk.anew());
										stringBuilder.Append((string)global::g.kk.anex());
										stringBuilder.Append((string)global::g.kk.aney());
										stringBuilder.Append((string)global::g.kk.anez());
										stringBuilder.Append((string)global::g.kk.anfa());
										stringBuilder.Append((string)global::g.kk.anfb());
										stringBuilder.Append((string)global::g.kk.zfh());
										stringBuilder.Append(num4);
										stringBuilder.Append((string)global::g.kk.ypo() + Conversions.ToString(num));
										stringBuilder.Append((string)global::g.kk.ypo() + Conversions.ToString(num2));
										stringBuilder.Append((string)global::g.kk.zfi() + text + (string)global::g.kk.ydw());
										stringBuilder.Append((string)global::g.kk.anfc());
										// kk.zhq() stands in the two positions where the photo
										// insert writes its shoot and creation dates.
										stringBuilder.Append((string)global::g.kk.zhq());
										stringBuilder.Append((string)global::g.kk.zhq());
										stringBuilder.Append((string)global::g.kk.zfi() + str + (string)global::g.kk.ydw());
										stringBuilder.Append(");");
									}
									using (SqlConnection sqlConnection2 = new SqlConnection(global::w.ac.ConnectionString1))
									{
										sqlConnection2.Open();
										SqlCommand sqlCommand3 = sqlConnection2.CreateCommand();
										sqlCommand3.Parameters.Add("@photo", SqlDbType.Binary, value2.Length).Value = value2;
										sqlCommand3.CommandText = stringBuilder.ToString();
										sqlCommand3.ExecuteNonQuery();
									}
									// As in the photo path, a clone is shown, because the using
									// block disposes bitmap right after.
									fd.PBX.Image = (Image)bitmap.Clone();
								}
							}
						}
						if (this.LoadThread != null && !this.LoadThread.IsAlive)
						{
							fd.PNL.Visible = false;
						}
						else
						{
							fd.PBX.BackColor = Color.Black;
							fd.PBX.SizeMode = PictureBoxSizeMode.Zoom;
						}
					}
					catch (Exception ex)
					{
                        ProjectData.SetProjectError(ex);
						Exception ex2 = ex;
						throw new Exception(ex2.Message);
					}
				}
			}
			else
			{
				// A missing movie file marks the frame through ErrMsg, in the same way as a
				// missing photo.
				fd.ErrMsg = true;
			}
		}
	}
}
