/*
 * Produces the thumbnails and tooltips shown by the consult history form, and builds SQL text for
 * several tables. ShowImageThumbnail looks up a stored thumbnail by the value 3 and a class
 * number, and reuses it when its file name matches the row. Otherwise it generates one through
 * MakeImageThumbnail, writes it back to the database, and places a clone in the view's PictureBox.
 * MakePhotoThumbnail and MakeMovieThumbnail draw a file's image onto a canvas of ThumbnailWidth by
 * ThumbnailHeight. nbx checks that the loaded data still matches the database before opening
 * DialogEkartePsCaution.
 */
using global::C1.Win.C1SuperTooltip;
using global::Microsoft.VisualBasic.CompilerServices;
using global::System;
using global::System.Collections;
using global::System.ComponentModel;
using global::System.Diagnostics;
using global::System.Drawing;
using global::System.Windows.Forms;

namespace EvviZo
{
	public partial class FormConsultHistory : Form
	{
		/// <summary>
		/// Shows the thumbnail for one row, preferring the stored copy. The row must supply the
		/// class number and file name columns, plus the patient number column when no stored row
		/// exists. Any failure is rethrown as a new Exception carrying only the original message.
		/// </summary>
		private void ShowImageThumbnail(System.Data.DataRow row, EvviZo.FormConsultHistory.ThumbnailFrame view)
		{
			try
			{
				// The same value 3 goes into both the lookup and the new-row statement, so rows
				// written here are found by this lookup next time.
				int bvcd = 3;
				int classNumber = Conversions.ToInteger(row[(string)global::g.kk.abtd()]);
				string fileName = Conversions.ToString(row[(string)global::g.kk.aazh()]);
				bool needsRefresh = false;
				System.Data.DataTable cached = new System.Data.DataTable();
				// Reads the stored thumbnail row for this value and class number; the adapter
				// opens and closes its own connection during Fill.
				System.Data.SqlClient.SqlDataAdapter adapter = new System.Data.SqlClient.SqlDataAdapter((string)global::g.kk.anem() + global::w.ac.l + (string)global::g.kk.anen() + Conversions.ToString(bvcd) + (string)global::g.kk.aneo() + Conversions.ToString(classNumber) + (string)global::g.kk.yqa(), global::w.ac.ConnectionString1);
				try
				{
					adapter.Fill(cached);
				}
				finally
				{
					if (adapter != null)
					{
						((IDisposable)adapter).Dispose();
					}
				}
				if (cached.Rows.Count > 0)
				{
					System.Data.DataRow cachedRow = cached.Rows[0];
					string cachedName = Conversions.ToString(cachedRow[(string)global::g.kk.anep()]);
					// A stored row is reused only when its file name matches the row's exactly, by
					// binary comparison. A different name marks the stored copy as stale, so
					// needsRefresh is set and that existing row is rewritten instead of a new one
					// being added.
					if (Operators.CompareString(fileName, cachedName, false) == 0)
					{
						byte[] photoBytes = (byte[])cachedRow[(string)global::g.kk.aneq()];
						System.Drawing.Image photo = (System.Drawing.Image)new System.Drawing.ImageConverter().ConvertFrom(photoBytes);
						try
						{
							// The PictureBox gets a clone, so the decoded image can be disposed
							// here without leaving the control holding a disposed image.
							view.PBX.Image = (System.Drawing.Image)photo.Clone();
							photo.Dispose();
						}
						finally
						{
							if (photo != null)
							{
								((IDisposable)photo).Dispose();
							}
						}
					}
					else
					{
						needsRefresh = true;
					}
				}
				else
				{
					needsRefresh = true;
				}
				if (needsRefresh)
				{
					// If MakeImageThumbnail returns null, nothing is stored and the PictureBox
					// keeps its current image.
					System.Drawing.Bitmap thumbnail = this.MakeImageThumbnail(row);
					try
					{
						if (thumbnail != null)
						{
							byte[] thumbnailBytes = (byte[])new System.Drawing.ImageConverter().ConvertTo(thumbnail, typeof(byte[]));
							// The file name is escaped by doubling single quotes before it is
							// embedded, while the image bytes travel as the g.kk.anfd() binary
							// parameter instead of in the SQL text.
							string storedName = (fileName ?? "").Replace("'", "''");
							System.Text.StringBuilder sql = new System.Text.StringBuilder();
							int revision;
							int patientNumber;
							string staffNumber;
							// When a stored row exists, its g.kk.aner() revision keys a statement
							// that rewrites that row with the new file name. Otherwise the full
							// column list is written with the patient number, the value 3, the
							// class number, an empty staff text and the file name.
							if (cached.Rows.Count > 0)
							{
								revision = Conversions.ToInteger(cached.Rows[0][(string)global::g.kk.aner()]);
								sql.Append((string)global::g.kk.yyj() + global::w.ac.l);
								sql.Append((string)global::g.kk.anes());
								sql.Append((string)global::g.kk.anet() + storedName + (string)global::g.kk.ydw());
								sql.Append((string)global::g.kk.aneu() + Conversions.ToString(revision));
								sql.Append((string)global::g.kk.yqa());
							}
							else
							{
								patientNumber = Conversions.ToInteger(row[(string)global::g.kk.yha()]);
								staffNumber = "";
								sql.Append((string)global::g.kk.zej() + global::w.ac.l);
								sql.Append((string)global::g.kk.ydb());
								sql.Append((string)global::g.kk.yha());
								sql.Append((string)global::g.kk.anev());
								sql.Append((string)global::g.kk.anew());
								sql.Append((string)global::g.kk.anex());
								sql.Append((string)global::g.kk.aney());
								sql.Append((string)global::g.kk.anez());
								sql.Append((string)global::g.kk.anfa());
								sql.Append((string)global::g.kk.anfb());
								sql.Append((string)global::g.kk.zfh());
								sql.Append(patientNumber);
								sql.Append((string)global::g.kk.ypo() + Conversions.ToString(bvcd));
								sql.Append((string)global::g.kk.ypo() + Conversions.ToString(classNumber));
								sql.Append((string)global::g.kk.zfi() + staffNumber + (string)global::g.kk.ydw());
								sql.Append((string)global::g.kk.anfc());
								sql.Append((string)global::g.kk.zhq());
								sql.Append((string)global::g.kk.zhq());
								sql.Append((string)global::g.kk.zfi() + storedName + (string)global::g.kk.ydw());
								sql.Append((string)global::g.kk.ytg());
							}
							System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
							try
							{
								connection.Open();
								System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
								// The parameter size is set to the byte length, so the whole
								// thumbnail is sent as one binary value.
								command.Parameters.Add((string)global::g.kk.anfd(), System.Data.SqlDbType.Binary, thumbnailBytes.Length).Value = (object)thumbnailBytes;
								command.CommandText = sql.ToString();
								command.ExecuteNonQuery();
							}
							finally
							{
								if (connection != null)
								{
									((IDisposable)connection).Dispose();
								}
							}
							view.PBX.Image = (System.Drawing.Image)thumbnail.Clone();
							thumbnail.Dispose();
						}
					}
					finally
					{
						if (thumbnail != null)
						{
							((IDisposable)thumbnail).Dispose();
						}
					}
				}
				// Once LoadThread exists and has finished, the view's panel is hidden. While the
				// thread is still running, or when no thread has been set, the picture is shown
				// zoomed on black.
				if (this.LoadThread != null && !this.LoadThread.IsAlive)
				{
					view.PNL.Visible = false;
				}
				else
				{
					view.PBX.BackColor = System.Drawing.Color.Black;
					view.PBX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
		}

		/// <summary>
		/// Loads a photo from the treatment data directory and letterboxes it onto a ThumbnailWidth
		/// by ThumbnailHeight canvas. The result is a clone, so the source image, the scaled image,
		/// the graphics object, the canvas and the file stream are all disposed before the method
		/// returns.
		/// </summary>
		private System.Drawing.Bitmap MakePhotoThumbnail(System.Data.DataRow row)
		{
			System.Drawing.Bitmap result = null;
			try
			{
				string path = global::w.ac.PATH_DATA_TREATMENT_DIR + (string)global::g.kk.aaqv() + Conversions.ToString(row[(string)global::g.kk.aaqu()]);
				System.IO.FileStream stream = System.IO.File.OpenRead(path);
				try
				{
					// Image.FromStream is called with embedded color management and image data
					// validation both turned off.
					System.Drawing.Image source = System.Drawing.Image.FromStream(stream, false, false);
					try
					{
						// Fits the image in the box while keeping its aspect: wide images take the
						// full width, and tall or square ones take the full height. In a 160 by
						// 120 box, a 1000 by 900 photo has ratio 0.9, giving a height of 144; that
						// exceeds 120, so both sides scale by 120/144 to 133 by 120. A 1000 by
						// 2000 photo has ratio 2 and becomes 60 by 120.
						double ratio = (double)source.Height / (double)source.Width;
						int width;
						int height;
						if (ratio < 1.0)
						{
							width = this.ThumbnailWidth;
							height = checked((int)Math.Round((double)width * ratio));
							if (height > this.ThumbnailHeight)
							{
								width = checked((int)Math.Round((double)width * ((double)this.ThumbnailHeight / (double)height)));
								height = checked((int)Math.Round((double)height * ((double)this.ThumbnailHeight / (double)height)));
							}
						}
						else
						{
							height = this.ThumbnailHeight;
							width = checked((int)Math.Round((double)height / ratio));
						}
						System.Drawing.Bitmap canvas = new System.Drawing.Bitmap(this.ThumbnailWidth, this.ThumbnailHeight);
						try
						{
							System.Drawing.Graphics graphics = System.Drawing.Graphics.FromImage(canvas);
							try
							{
								// GetThumbnailImage requires an abort callback, and
								// NeverAbortThumbnail is passed for it.
								System.Drawing.Image thumbnail = source.GetThumbnailImage(width, height, new System.Drawing.Image.GetThumbnailImageAbort(this.NeverAbortThumbnail), System.IntPtr.Zero);
								try
								{
									// Centers the scaled image: a 60 by 120 result in a 160 by 120
									// box gets left 50 and top 0.
									int left = checked((int)Math.Round((double)(this.ThumbnailWidth - width) / 2.0));
									int top = checked((int)Math.Round((double)(this.ThumbnailHeight - height) / 2.0));
									graphics.DrawImage(thumbnail, left, top, thumbnail.Width, thumbnail.Height);
									thumbnail.Dispose();
								}
								finally
								{
									if (thumbnail != null)
									{
										((IDisposable)thumbnail).Dispose();
									}
								}
								graphics.Dispose();
							}
							finally
							{
								if (graphics != null)
								{
									((IDisposable)graphics).Dispose();
								}
							}
							// The canvas is cloned before it is disposed, so the caller owns an
							// independent bitmap.
							result = (System.Drawing.Bitmap)canvas.Clone();
							canvas.Dispose();
						}
						finally
						{
							if (canvas != null)
							{
								((IDisposable)canvas).Dispose();
							}
						}
						source.Dispose();
					}
					finally
					{
						if (source != null)
						{
							((IDisposable)source).Dispose();
						}
					}
					stream.Close();
				}
				finally
				{
					if (stream != null)
					{
						((IDisposable)stream).Dispose();
					}
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return result;
		}

		/// <summary>
		/// Gets a frame for a movie file from ShellThumbnail at ThumbnailWidth by ThumbnailHeight
		/// and draws it at the top-left corner of a canvas of the same size, without centering. It
		/// then returns a clone of the canvas.
		/// </summary>
		private System.Drawing.Bitmap MakeMovieThumbnail(System.Data.DataRow row)
		{
			System.Drawing.Bitmap result = null;
			try
			{
				// Uses the same file-name column as MakePhotoThumbnail, but under the movie path
				// and with its own separator fragment.
				string path = global::w.ClinicSettings.GetMoviePath() + (string)global::g.kk.xpx() + Conversions.ToString(row[(string)global::g.kk.aaqu()]);
				global::w.ShellThumbnail movie = new global::w.ShellThumbnail();
				try
				{
					System.Drawing.Bitmap canvas = new System.Drawing.Bitmap(this.ThumbnailWidth, this.ThumbnailHeight);
					try
					{
						System.Drawing.Graphics graphics = System.Drawing.Graphics.FromImage(canvas);
						try
						{
							int left = 0;
							System.Drawing.Size size = new System.Drawing.Size(this.ThumbnailWidth, this.ThumbnailHeight);
							System.Drawing.Image frame = movie.GetThumbnailImage(path, size);
							try
							{
								graphics.DrawImage(frame, left, 0, frame.Width, frame.Height);
								frame.Dispose();
							}
							finally
							{
								if (frame != null)
								{
									((IDisposable)frame).Dispose();
								}
							}
							graphics.Dispose();
						}
						finally
						{
							if (graphics != null)
							{
								((IDisposable)graphics).Dispose();
							}
						}
						result = (System.Drawing.Bitmap)canvas.Clone();
						canvas.Dispose();
					}
					finally
					{
						if (canvas != null)
						{
							((IDisposable)canvas).Dispose();
						}
					}
				}
				finally
				{
					if (movie != null)
					{
						((IDisposable)movie).Dispose();
					}
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return result;
		}

		/// <summary>
		/// Decodes the bytes that MakeThumbnail returns for the row at the thumbnail size, and
		/// returns a Bitmap clone. The cast throws if the decoded image is not a Bitmap, and any
		/// exception is rethrown as a new one carrying only the message.
		/// </summary>
		private System.Drawing.Bitmap MakeImageThumbnail(System.Data.DataRow row)
		{
			System.Drawing.Bitmap result = null;
			try
			{
				byte[] imageBytes = this.MakeThumbnail(row, this.ThumbnailWidth, this.ThumbnailHeight);
				System.Drawing.Image image = (System.Drawing.Image)new System.Drawing.ImageConverter().ConvertFrom(imageBytes);
				try
				{
					result = (System.Drawing.Bitmap)image.Clone();
					image.Dispose();
				}
				finally
				{
					if (image != null)
					{
						((IDisposable)image).Dispose();
					}
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return result;
		}

		/// <summary>
		/// Shows the wait cursor while EtcFunction.StartLinkedApp runs for CurrentKarte.w, and
		/// restores the default cursor after it returns.
		/// </summary>
		private void OpenLinkedViewer(object sender, System.EventArgs e)
		{
			this.Cursor = System.Windows.Forms.Cursors.WaitCursor;
			global::w.EtcFunction.StartLinkedApp(this.CurrentKarte.w);
			this.Cursor = System.Windows.Forms.Cursors.Default;
		}

		/// <summary>
		/// F8 calls EtcFunction.M only when EtcFunction.xet() reports the Enterprise product type;
		/// other keys and product types do nothing.
		/// </summary>
		private void WebBrowser1_PreviewKeyDown(object sender, System.Windows.Forms.PreviewKeyDownEventArgs e)
		{
			if (e.KeyCode == System.Windows.Forms.Keys.F8 && global::w.EtcFunction.xet() == global::w.ac.ProductType.Enterprise)
			{
				global::w.EtcFunction.M();
			}
		}

		/// <summary>
		/// Requires a passing license check, then confirms that the form's loaded data still agrees
		/// with table P before opening DialogEkartePsCaution. When nag is empty, any P row for
		/// CurrentKarte.w fails the check; when nag has a row, its ancr value must equal the one in
		/// P. Each failed check shows a message, calls wtk and stops. Otherwise the dialog opens
		/// with the loaded row, which is null when nag is empty, and wtk runs again only if the
		/// dialog returns OK.
		/// </summary>
		private void nbx(object sender, System.EventArgs e)
		{
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			System.Data.DataRow historyRow = null;
			if (this.nag.Rows.Count == 0)
			{
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand((string)global::g.kk.yxz() + global::w.ac.P + (string)global::g.kk.ypz() + Conversions.ToString(this.CurrentKarte.w) + (string)global::g.kk.yqa(), connection);
					try
					{
						// ExecuteScalar's first value is converted to an integer, and anything
						// above zero fails the check.
						if (Conversions.ToInteger(command.ExecuteScalar()) > 0)
						{
							System.Windows.Forms.MessageBox.Show((string)global::g.kk.anco(), (string)global::g.kk.ancp(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
					}
					finally
					{
						if (command != null)
						{
							((IDisposable)command).Dispose();
						}
					}
				}
				finally
				{
					if (connection != null)
					{
						((IDisposable)connection).Dispose();
					}
				}
			}
			else
			{
				historyRow = this.nag.Rows[0];
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					connection.Open();
					System.Data.DataTable current = new System.Data.DataTable();
					System.Data.SqlClient.SqlCommand command = new System.Data.SqlClient.SqlCommand((string)global::g.kk.ancq() + global::w.ac.P + (string)global::g.kk.ypz() + Conversions.ToString(this.CurrentKarte.w) + (string)global::g.kk.yqa(), connection);
					try
					{
						current.Load(command.ExecuteReader());
					}
					finally
					{
						if (command != null)
						{
							((IDisposable)command).Dispose();
						}
					}
					if (current.Rows.Count > 0)
					{
						string currentId = Conversions.ToString(current.Rows[0][(string)global::g.kk.ancr()]);
						string loadedId = Conversions.ToString(historyRow[(string)global::g.kk.ancr()]);
						// The values are compared as strings with a binary comparison, so 12
						// against 12 passes while 12 against 13 stops the action.
						if (Operators.CompareString(currentId, loadedId, false) != 0)
						{
							System.Windows.Forms.MessageBox.Show((string)global::g.kk.ancs(), (string)global::g.kk.anct(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
							this.wtk();
							return;
						}
					}
					else
					{
						// A missing P row while nag holds one also stops the action, with its own
						// message.
						System.Windows.Forms.MessageBox.Show((string)global::g.kk.ancu(), (string)global::g.kk.anct(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk);
						this.wtk();
						return;
					}
				}
				finally
				{
					if (connection != null)
					{
						((IDisposable)connection).Dispose();
					}
				}
			}
			DialogEkartePsCaution dialog = new DialogEkartePsCaution(this.CurrentKarte.w, historyRow);
			if (dialog.ShowDialog(this) == System.Windows.Forms.DialogResult.OK)
			{
				this.wtk();
			}
		}

		/// <summary>
		/// Returns the ancn column of the first P row for CurrentKarte.w. It returns an empty
		/// string when there is no row or when any step throws; errors are cleared instead of
		/// reported.
		/// </summary>
		private string wrn()
		{
			string result = "";
			try
			{
				System.Data.SqlClient.SqlConnection connection = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					connection.Open();
					System.Data.SqlClient.SqlCommand command = connection.CreateCommand();
					command.CommandText = (string)global::g.kk.ypv() + global::w.ac.P + (string)global::g.kk.ypz() + Conversions.ToString(this.CurrentKarte.w) + (string)global::g.kk.yqa();
					System.Data.DataTable table = new System.Data.DataTable();
					table.Load(command.ExecuteReader());
					if (table.Rows.Count > 0)
					{
						result = Conversions.ToString(table.Rows[0][(string)global::g.kk.ancn()]);
					}
				}
				finally
				{
					if (connection != null)
					{
						((IDisposable)connection).Dispose();
					}
				}
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			return result;
		}

		/// <summary>
		/// The tooltip appears after 100 ms, stays up for 7000 ms, and uses an 8-point regular font
		/// named by g.kk.xmq().
		/// </summary>
		private void CreateThumbnailTooltip()
		{
			this.ThumbnailTooltip = new C1SuperTooltip();
			this.ThumbnailTooltip.AutomaticDelay = 100;
			this.ThumbnailTooltip.AutoPopDelay = 7000;
			this.ThumbnailTooltip.Font = new System.Drawing.Font((string)global::g.kk.xmq(), 8f, System.Drawing.FontStyle.Regular);
		}

		/// <summary>
		/// Builds the tooltip from the sender's Tag, so the sender must be a Control. The text is
		/// split on g.kk.ypq(), each piece is wrapped between g.kk.zam() and g.kk.zao(), and the
		/// whole list sits between g.kk.zal() and g.kk.zap(). A two-piece Tag yields zal, zam,
		/// piece one, zao, zam, piece two, zao, zap. A null or empty Tag hides the tooltip instead.
		/// </summary>
		private void ShowTagTooltip(object sender, System.EventArgs e)
		{
			System.Windows.Forms.Control control = (System.Windows.Forms.Control)sender;
			string tagText;
			if (control.Tag != null)
			{
				tagText = Conversions.ToString(control.Tag);
			}
			else
			{
				tagText = "";
			}
			string text = tagText;
			if (Operators.CompareString(text, "", false) != 0)
			{
				string html = "";
				html = (string)global::g.kk.zal();
				string[] lines = global::Microsoft.VisualBasic.Strings.Split(text, (string)global::g.kk.ypq(), -1, global::Microsoft.VisualBasic.CompareMethod.Binary);
				int first = 0;
				int last = checked(lines.Length - 1);
				int index = first;
				while (index <= last)
				{
					html = html + (string)global::g.kk.zam();
					html = html + lines[index];
					html = html + (string)global::g.kk.zao();
					index = checked(index + 1);
				}
				html = html + (string)global::g.kk.zap();
				this.ThumbnailTooltip.SetToolTip(control, html);
			}
			else
			{
				this.ThumbnailTooltip.Hide();
			}
		}

		private void HideTagTooltip(object sender, System.EventArgs e)
		{
			this.ThumbnailTooltip.Hide();
		}

		private void wq(object sender, C1.C1Report.ReportEventArgs e)
		{
		}

		/// <summary>
		/// Returns, without running it, a statement for TBL_CONSULT_HISTORY. Its values are
		/// CurrentKarte.w, then the escaped CurrentKarte.aao and consultId, then fixed literal
		/// fragments, then the current time formatted with g.kk.zfl().
		/// </summary>
		private string wuc(string consultId, System.Data.SqlClient.SqlCommand command)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try
			{
				sql.Append((string)global::g.kk.zej() + global::w.ac.TBL_CONSULT_HISTORY);
				sql.Append((string)global::g.kk.amyt());
				sql.Append((string)global::g.kk.zge());
				sql.Append((string)global::g.kk.amyu());
				sql.Append((string)global::g.kk.amyv());
				sql.Append((string)global::g.kk.amyw());
				sql.Append((string)global::g.kk.amyx());
				sql.Append((string)global::g.kk.amyy());
				sql.Append((string)global::g.kk.amyz());
				sql.Append((string)global::g.kk.amza());
				sql.Append((string)global::g.kk.amzb());
				sql.Append((string)global::g.kk.zfh());
				sql.Append(this.CurrentKarte.w);
				// Conversions.ToString followed by ?? turns a null into an empty string before
				// single quotes are doubled; consultId gets the same treatment on the next line.
				string staffText = (Conversions.ToString(this.CurrentKarte.aao) ?? "").Replace("'", "''");
				string consultText = (consultId ?? "").Replace("'", "''");
				sql.Append((string)global::g.kk.zfi() + staffText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + consultText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zhr());
				sql.Append((string)global::g.kk.zhr());
				sql.Append((string)global::g.kk.zhr());
				sql.Append((string)global::g.kk.zhr());
				sql.Append((string)global::g.kk.zhq());
				sql.Append((string)global::g.kk.zhq());
				System.DateTime now = global::Microsoft.VisualBasic.DateAndTime.Now;
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.ytg());
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return sql.ToString();
		}

		/// <summary>
		/// Returns a statement for the table named by w.ac.B. It holds the id, CurrentKarte.w, a
		/// code, one moment formatted both with g.kk.agir() and with g.kk.alii(), a fixed text,
		/// four texts built as a fixed prefix plus the id, and the time in g.kk.zfl() format. For
		/// id 42 the first text is g.kk.amyg() followed by 42.
		/// </summary>
		private string x(int id, int code)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try
			{
				System.DateTime now = global::Microsoft.VisualBasic.DateAndTime.Now;
				string first = (string)global::g.kk.amyg() + Conversions.ToString(id);
				string second = (string)global::g.kk.amyh() + Conversions.ToString(id);
				string third = (string)global::g.kk.amyi() + Conversions.ToString(id);
				string fourth = (string)global::g.kk.amyj() + Conversions.ToString(id);
				string fixedText = (string)global::g.kk.amyk();
				sql.Append((string)global::g.kk.zej() + global::w.ac.B);
				sql.Append((string)global::g.kk.amty());
				sql.Append((string)global::g.kk.zgd());
				sql.Append((string)global::g.kk.amya());
				sql.Append((string)global::g.kk.amyl());
				sql.Append((string)global::g.kk.amym());
				sql.Append((string)global::g.kk.amyn());
				sql.Append((string)global::g.kk.amyo());
				sql.Append((string)global::g.kk.amyp());
				sql.Append((string)global::g.kk.amyq());
				sql.Append((string)global::g.kk.amyr());
				sql.Append((string)global::g.kk.amys());
				sql.Append((string)global::g.kk.zfh());
				sql.Append(id);
				sql.Append((string)global::g.kk.ypo() + Conversions.ToString(this.CurrentKarte.w));
				string codeText;
				// A code of -1 means none was given, so the fixed g.kk.absg() fragment takes its
				// place; any other value, including 0, is written as its number.
				if (code != -1)
				{
					codeText = Conversions.ToString(code);
				}
				else
				{
					codeText = (string)global::g.kk.absg();
				}
				sql.Append((string)global::g.kk.ypo() + codeText);
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.agir()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.alii()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + fixedText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + first + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + second + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + third + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + fourth + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.ytg());
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return sql.ToString();
		}

		/// <summary>
		/// Builds a statement for the table named by w.ac.U in the same way. It holds the id,
		/// CurrentKarte.w, the code with the same -1 fallback, a date, an empty quoted text, a
		/// fixed text and two formatted values of the time, closed by g.kk.ycw() and g.kk.yqa().
		/// The date and the later two values come from separate reads of DateAndTime.Now.
		/// </summary>
		private string __n7902699be42c8a8e46fbbb45(int id, int code)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try
			{
				System.DateTime now = global::Microsoft.VisualBasic.DateAndTime.Now;
				System.DateTime current = global::Microsoft.VisualBasic.DateAndTime.Now;
				string dateText = current.ToString((string)global::g.kk.agir());
				string emptyText = "";
				string fixedText = (string)global::g.kk.amxz();
				sql.Append((string)global::g.kk.zej() + global::w.ac.U);
				sql.Append((string)global::g.kk.yht());
				sql.Append((string)global::g.kk.ahax());
				sql.Append((string)global::g.kk.zgd());
				sql.Append((string)global::g.kk.amya());
				sql.Append((string)global::g.kk.amyb());
				sql.Append((string)global::g.kk.amyc());
				sql.Append((string)global::g.kk.amyd());
				sql.Append((string)global::g.kk.amye());
				sql.Append((string)global::g.kk.amyf());
				sql.Append((string)global::g.kk.zfh());
				sql.Append(Conversions.ToString(id));
				sql.Append((string)global::g.kk.ypo() + Conversions.ToString(this.CurrentKarte.w));
				string codeText;
				if (code != -1)
				{
					codeText = Conversions.ToString(code);
				}
				else
				{
					codeText = (string)global::g.kk.absg();
				}
				sql.Append((string)global::g.kk.ypo() + codeText);
				sql.Append((string)global::g.kk.zfi() + dateText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + emptyText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + fixedText + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.aaov()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.ycw());
				sql.Append((string)global::g.kk.yqa());
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return sql.ToString();
		}

		/// <summary>
		/// Returns a statement for TBL_COMMENT holding the id, fixed literal fragments, the fixed
		/// comment from g.kk.amxq(), and the current time in g.kk.zfl() format.
		/// </summary>
		private string wul(int id)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try
			{
				System.DateTime now = global::Microsoft.VisualBasic.DateAndTime.Now;
				string comment = (string)global::g.kk.amxq();
				sql.Append((string)global::g.kk.zej() + global::w.ac.TBL_COMMENT);
				sql.Append((string)global::g.kk.amty());
				sql.Append((string)global::g.kk.amxr());
				sql.Append((string)global::g.kk.amxs());
				sql.Append((string)global::g.kk.amxt());
				sql.Append((string)global::g.kk.amxu());
				sql.Append((string)global::g.kk.amxv());
				sql.Append((string)global::g.kk.amxw());
				sql.Append((string)global::g.kk.amxx());
				sql.Append((string)global::g.kk.amxy());
				sql.Append((string)global::g.kk.zfh());
				sql.Append(Conversions.ToString(id));
				sql.Append((string)global::g.kk.aelg());
				sql.Append((string)global::g.kk.zhq());
				sql.Append((string)global::g.kk.zfi() + comment + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zhq());
				sql.Append((string)global::g.kk.zhp());
				sql.Append((string)global::g.kk.zhp());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zhs());
				sql.Append((string)global::g.kk.ytg());
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return sql.ToString();
		}

		/// <summary>
		/// Returns a statement for the table named by w.ac.p with the id, CurrentKarte.w, the fixed
		/// comment from g.kk.amxn() and the current time in g.kk.zfl() format. Like the other
		/// builders here, it only returns the text and rethrows failures carrying the message
		/// alone.
		/// </summary>
		private string wvu(int id)
		{
			System.Text.StringBuilder sql = new System.Text.StringBuilder();
			try
			{
				System.DateTime now = global::Microsoft.VisualBasic.DateAndTime.Now;
				string comment = (string)global::g.kk.amxn();
				sql.Append((string)global::g.kk.zej() + global::w.ac.p);
				sql.Append((string)global::g.kk.amty());
				sql.Append((string)global::g.kk.zgd());
				sql.Append((string)global::g.kk.amxo());
				sql.Append((string)global::g.kk.amxp());
				sql.Append((string)global::g.kk.zfh());
				sql.Append(Conversions.ToString(id));
				sql.Append((string)global::g.kk.ypo() + Conversions.ToString(this.CurrentKarte.w));
				sql.Append((string)global::g.kk.zfi() + comment + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.zfi() + now.ToString((string)global::g.kk.zfl()) + (string)global::g.kk.ydw());
				sql.Append((string)global::g.kk.ytg());
			}
			catch (System.Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw new System.Exception(ex.Message);
			}
			return sql.ToString();
		}
	}
}
