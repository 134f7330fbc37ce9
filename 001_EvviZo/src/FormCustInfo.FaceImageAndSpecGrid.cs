/*
 * Saves a pet's face image, loads and deletes spec records, and draws custom grid cells for the
 * customer form. SaveFaceImage looks up the selected pet's image record, then inserts a new record
 * or updates the found one. It moves the image file to a name built from the record id and keeps
 * _selectedPet.abe in step with the database. LoadSpecTable fills _specTable, which DeleteSpec
 * later reads for a key when it notifies the external file. The owner-draw handlers b and Q map
 * grid rows onto rows of nrg and nrh.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.OleDb;
using System.Data.SqlClient;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using g;

namespace EvviZo
{
	public partial class FormCustInfo : Form
	{
		/// <summary>
		/// Inserts a record when the lookup returns no rows and otherwise updates the first row
		/// returned. In both branches the record id names the destination file, so the database
		/// step has to finish before the file is moved.
		/// </summary>
		private void SaveFaceImage(string imagePath)
		{
            Image image = global::w.EtcFunction.CreateImage(imagePath);
            // The timestamp is taken once, so the database row and the in-memory FaceImage get the
            // same text.
            DateTime now = DateAndTime.Now;
            string timestamp = now.ToString((string)kk.ydn());
            string imageText = this.GetImagePropertyText(image);
            DataTable existing = new DataTable();
            SqlDataAdapter adapter = new SqlDataAdapter((string)kk.ypv() + global::w.ac.TBL_FACEIMAGE + (string)kk.ypz() + Conversions.ToString(this._selectedPet.w) + (string)kk.alva(), global::w.ac.ConnectionString1);
            try
            {
                adapter.Fill(existing);
            }
            finally
            {
                if (adapter != null)
                {
                    ((IDisposable)adapter).Dispose();
                }
            }
            // No rows means the pet has no image record yet, so the insert branch runs with
            // sequence 1.
            if (existing.Rows.Count == 0)
            {
                int sequence = 1;
                try
                {
                    // newId comes from ExecuteScalar on the insert text, so that text must return
                    // the new key as its first column. A null result converts to 0.
                    int newId = 0;
                    StringBuilder sql = new StringBuilder();
                    sql.Append((string)kk.zej() + global::w.ac.TBL_FACEIMAGE);
                    sql.Append((string)kk.alvb());
                    sql.Append((string)kk.zge());
                    sql.Append((string)kk.alvc());
                    sql.Append((string)kk.alvd());
                    sql.Append((string)kk.alve());
                    sql.Append((string)kk.zfh());
                    sql.Append(this._selectedPet.w);
                    // Text values go through EscapeSqlLiteral because they are joined into the SQL
                    // text. The value appended above is added as is.
                    sql.Append((string)kk.zfi() + EscapeSqlLiteral(this._selectedPet.aao) + (string)kk.ydw());
                    sql.Append((string)kk.zfi() + Conversions.ToString(sequence) + (string)kk.ydw());
                    sql.Append((string)kk.zfi() + timestamp + (string)kk.ydw());
                    sql.Append((string)kk.zfi() + EscapeSqlLiteral(imageText) + (string)kk.ydw());
                    sql.Append((string)kk.ytg());
                    sql.Append((string)kk.yyi());
                    SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
                    SqlCommand command;
                    global::w.FaceImage faceImage;
                    try
                    {
                        command = new SqlCommand(sql.ToString(), connection);
                        connection.Open();
                        newId = Conversions.ToInteger(command.ExecuteScalar());
                        faceImage = new global::w.FaceImage();
                        faceImage.Id = newId;
                        faceImage.Seq = sequence;
                        faceImage.KarteNo = this._selectedPet.aao;
                        faceImage.PetId = this._selectedPet.w;
                        faceImage.Timestamp = timestamp;
                        faceImage.ImageText = imageText;
                        // The FaceImage is added to the list only after ExecuteScalar returns. A
                        // failed insert therefore leaves _selectedPet.abe unchanged.
                        this._selectedPet.abe.Add(faceImage);
                        connection.Close();
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            ((IDisposable)connection).Dispose();
                        }
                    }
                    // The file name is built from the record id, so each record owns one file.
                    // GetFullPath normalises the joined directory and name.
                    string destPath = System.IO.Path.GetFullPath(global::w.ac.PATH_DATA_IMAGE_DIR + (string)kk.adwd() + Conversions.ToString(newId) + (string)kk.aaqr());
                    if (System.IO.File.Exists(imagePath))
                    {
                        // Copying with overwrite and then deleting the source works as a move that
                        // replaces any earlier file for this id. If the source is missing, only a
                        // message is shown and the database row stays.
                        System.IO.File.Copy(imagePath, destPath, true);
                        System.IO.File.Delete(imagePath);
                    }
                    else
                    {
                        MessageBox.Show((string)kk.alvf() + destPath + (string)kk.aemd(), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                }
                catch (Exception ex)
                {
                    // A failure in the insert, the copy or the delete is shown to the user and
                    // swallowed, so the caller gets no failure signal.
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show((string)kk.alvg() + ex.Message, (string)kk.alvh(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
            }
            else
            {
                DataRow row = existing.Rows[0];
                // The existing id is reused, so the update writes over the same file name and adds
                // no new record.
                int imageId = Conversions.ToInteger(row[(string)kk.aaqq()]);
                int currentSequence = Conversions.ToInteger(row[(string)kk.adtr()]);
                try
                {
                    StringBuilder sql = new StringBuilder();
                    sql.Append((string)kk.yyj() + global::w.ac.TBL_FACEIMAGE + (string)kk.abpf());
                    sql.Append((string)kk.alvi() + timestamp + (string)kk.ydw());
                    sql.Append((string)kk.alvj() + EscapeSqlLiteral(imageText) + (string)kk.ydw());
                    // The update is filtered only by imageId. Only the timestamp and text columns
                    // change.
                    sql.Append((string)kk.aluz() + Conversions.ToString(imageId));
                    sql.Append((string)kk.yqa());
                    SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
                    SqlCommand command;
                    try
                    {
                        command = new SqlCommand(sql.ToString(), connection);
                        connection.Open();
                        command.ExecuteNonQuery();
                    }
                    finally
                    {
                        if (connection != null)
                        {
                            ((IDisposable)connection).Dispose();
                        }
                    }
                    string destPath = System.IO.Path.GetFullPath(global::w.ac.PATH_DATA_IMAGE_DIR + (string)kk.adwd() + Conversions.ToString(imageId) + (string)kk.aaqr());
                    if (System.IO.File.Exists(imagePath))
                    {
                        System.IO.File.Copy(imagePath, destPath, true);
                        System.IO.File.Delete(imagePath);
                    }
                    else
                    {
                        MessageBox.Show((string)kk.alvf() + destPath + (string)kk.aemd(), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                    // The matching list entry is updated in place and the loop stops at the first
                    // match. If no entry matches, nothing is added.
                    for (int i = 0; i < this._selectedPet.abe.Count; i++)
                    {
                        if (this._selectedPet.abe[i].Id == imageId)
                        {
                            this._selectedPet.abe[i].Timestamp = timestamp;
                            this._selectedPet.abe[i].ImageText = imageText;
                            break;
                        }
                    }
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    MessageBox.Show((string)kk.alvg() + ex.Message, (string)kk.alvh(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    ProjectData.ClearProjectError();
                }
            }
		}

		/// <summary>
		/// Only a TextBox or ComboBox sender gets the LemonChiffon back colour. Any other sender
		/// type is left as it is.
		/// </summary>
		private void __n0d4cf546316728934bc7e036(object sender, EventArgs e)
		{
			Color backColor = Color.LemonChiffon;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = backColor;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = backColor;
			}
		}

		/// <summary>
		/// Sets the same two control types back to White. Other sender types are ignored.
		/// </summary>
		private void __n8cdab2f70b4338b28240230c(object sender, EventArgs e)
		{
			Color backColor = Color.White;
			if (sender is TextBox)
			{
				((TextBox)sender).BackColor = backColor;
			}
			else if (sender is ComboBox)
			{
				((ComboBox)sender).BackColor = backColor;
			}
		}

		private void nty(object sender, EventArgs e)
		{
			// RuntimeHelpers.GetObjectValue only copies boxed value types, so a control sender
			// reaches the handler as the same object.
			this.__n0d4cf546316728934bc7e036(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void ntz(object sender, EventArgs e)
		{
			this.__n8cdab2f70b4338b28240230c(RuntimeHelpers.GetObjectValue(sender), e);
		}

		protected override void WndProc(ref Message m)
		{
			FormCustInfo.Д.υ(this, ref m);
		}

		public void DispCustData_AnotherForm(string customer_no)
		{
			FormCustInfo.Д.υ(this, customer_no);
		}

		/// <summary>
		/// The three mode handlers follow one order: wxz, then BeforeModeChange, then
		/// MDIParentStart.mode is set, then zR is called with the same sender and args. Only the
		/// mode constant differs between them.
		/// </summary>
		private void nub(object sender, EventArgs e)
		{
			this.wxz();
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RECEPTION;
			this.zR(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void nuc(object sender, EventArgs e)
		{
			this.wxz();
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_RESERVE;
			this.zR(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void nud(object sender, EventArgs e)
		{
			this.wxz();
			global::w.EtcFunction.BeforeModeChange();
			global::EvviZo.My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_SEARCH;
			this.zR(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void a(object sender, C1.C1Report.ReportEventArgs e)
		{
		}

        /// <summary>
        /// tF runs only when every guard passes: the pet's aao must start with the customer's mf,
        /// IsPetOfCustomer must return true, the license check must pass, and the aas value must
        /// allow it.
        /// </summary>
        private void cU(System.Object eventSender, System.EventArgs eventArgs)
        {
            // When the prefix does not match, the user is told, the customer and pet details are
            // reloaded from _customer.mf, and nothing else runs.
            if (!_selectedPet.aao.StartsWith(_customer.mf))
            {
                string Text = (string)kk.akyd() + _customer.mf + (string)kk.akye() + _selectedPet.aao + (string)kk.alcu();
                string Caption = (string)kk.altg();
                MessageBox.Show(Text, Caption, MessageBoxButtons.OK, MessageBoxIcon.Information);
                this.SetCustDetail(_customer.mf);
                this.SetPetsDetail(_customer.mf);
                return;
            }
            if (!this.IsPetOfCustomer(_selectedPet.w, _customer.w))
            {
                return;
            }
            if (!global::w.EtcFunction.CheckLicense(true))
            {
                return;
            }
            // For aas 0, the method continues unless EPARK reception is off and s(null) returns
            // false. Values 1 to 3 need a Yes answer. Any other value goes straight to tF.
            switch (_selectedPet.aas)
            {
                case 0:
                    if (!global::w.ClinicSettings.IsUseEparkReception() && !this.s(null))
                    {
                        return;
                    }
                    break;
                case 1:
                case 2:
                case 3:
                    {
                        // The message joins a fixed prefix, the pet's c value, and a part chosen
                        // by aas. Each choice ends with the same suffix.
                        string text = (string)kk.xua() + _selectedPet.c + (string)kk.agai();
                        switch (_selectedPet.aas)
                        {
                            case 1:
                                text += (string)kk.alth() + (string)kk.altj();

                                break;
                            case 2:
                                text += (string)kk.alti() + (string)kk.altj();

                                break;
                            case 3:
                                text += (string)kk.agal() + (string)kk.altj();

                                break;
                        }
                        DialogDefault dialogDefault = new DialogDefault(text, (string)kk.altg());

                        if (dialogDefault.ShowDialog(this) != DialogResult.Yes)
                        {
                            return;
                        }
                        break;
                    }
            }
            this.tF(eventSender, eventArgs);
        }

		/// <summary>
		/// Returns -1 when the query finds no rows or throws, because the error is swallowed.
		/// Otherwise it reads the last row, so the result depends on the ordering clause appended
		/// below.
		/// </summary>
		private int GetLastSpecId()
		{
			int lastSpecId = -1;
			string sql = (string)kk.afpz() + global::w.ac.TBL_SPEC;
			sql = sql + (string)kk.ypz() + Conversions.ToString(this._selectedPet.w);
			sql += (string)kk.altf();
			try
			{
				SqlDataAdapter adapter = new SqlDataAdapter(sql, global::w.ac.ConnectionString1);
				DataTable table = new DataTable();
				adapter.Fill(table);
				if (table.Rows.Count > 0)
				{
					// The subtraction cannot go below 0 here, because the branch needs at least
					// one row.
					lastSpecId = Conversions.ToInteger(table.Rows[checked(table.Rows.Count - 1)][(string)kk.yhl()]);
				}
				else
				{
					lastSpecId = -1;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			return lastSpecId;
		}

		/// <summary>
		/// Rebuilds _specTable from scratch on each call. Rows whose value column came back DBNull
		/// are then filled one by one from a separate query.
		/// </summary>
		private void LoadSpecTable(string customerCode)
		{
			this._specTable = new DataTable();
			StringBuilder sql = new StringBuilder();
			sql.Append((string)kk.afpj());
			sql.Append((string)kk.zgd());
			sql.Append((string)kk.afpk());
			sql.Append((string)kk.afpm());
			sql.Append((string)kk.afpo());
			sql.Append((string)kk.altc());
			sql.Append((string)kk.altd());
			sql.Append((string)kk.alte());
			sql.Append((string)kk.afpp());
			sql.Append((string)kk.afpn());
			sql.Append((string)kk.afpq());
			sql.Append((string)kk.yos() + global::w.ac.TBL_SPEC + (string)kk.zhu());
			sql.Append((string)kk.you() + global::w.ac.TBL_SPEC_DETAIL + (string)kk.zhv());
			sql.Append((string)kk.abzv());
			// The customer code is escaped because it is joined into the SQL text.
			sql.Append((string)kk.aaqe() + EscapeSqlLiteral(customerCode) + (string)kk.ydw());
			sql.Append((string)kk.afpr());
			SqlDataAdapter adapter = new SqlDataAdapter(sql.ToString(), global::w.ac.ConnectionString1);
			try
			{
				adapter.Fill(this._specTable);
			}
			finally
			{
				if (adapter != null)
				{
					((IDisposable)adapter).Dispose();
				}
			}
			// Incomplete ids are gathered first. Each one then costs an extra database round trip,
			// so 5 such rows mean 5 more queries.
			List<int> missingIds = new List<int>();
			foreach (DataRow row in this._specTable.Rows)
			{
				if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(row[(string)kk.aeci()])))
				{
					missingIds.Add(Conversions.ToInteger(row[(string)kk.yhl()]));
				}
			}

			if (missingIds.Count > 0)
			{
				foreach (int specId in missingIds)
				{
					StringBuilder detailSql = new StringBuilder();
					detailSql.Append((string)kk.afpt());
					detailSql.Append((string)kk.afpu());
					detailSql.Append((string)kk.yos() + global::w.ac.TBL_SPEC + (string)kk.zhu());
					detailSql.Append((string)kk.you() + global::w.ac.TBL_SPEC_DETAIL + (string)kk.afpv());
					detailSql.Append((string)kk.afpw() + Conversions.ToString(specId));
					detailSql.Append((string)kk.afpx());
					DataTable detailTable = new DataTable();
					SqlDataAdapter detailAdapter = new SqlDataAdapter(detailSql.ToString(), global::w.ac.ConnectionString1);
					try
					{
						detailAdapter.Fill(detailTable);
					}
					finally
					{
						if (detailAdapter != null)
						{
							((IDisposable)detailAdapter).Dispose();
						}
					}
					// The id came from this table, so Select finds at least one row and [0] holds.
					DataRow specRow = this._specTable.Select((string)kk.afpy() + Conversions.ToString(specId))[0];
					if (detailTable.Rows.Count > 0)
					{
						// The first detail row's value is used. With no detail rows, the value
						// becomes 0m, so the column never stays DBNull.
						specRow[(string)kk.aeci()] = Conversions.ToDecimal(detailTable.Rows[0][(string)kk.aeci()]);
					}
					else
					{
						specRow[(string)kk.aeci()] = 0m;
					}
				}
			}
		}

		private void wW(string value)
		{
		}

		private void FindSelectedPet(object sender, global::C1.Win.C1FlexGrid.RangeEventArgs args)
		{
            C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
            // The bounds check keeps grid.Row between 0 and Count - 1 before the row is indexed.
            // Note that & evaluates both sides.
            if (grid.Row >= 0 & grid.Row <= grid.Rows.Count - 1)
            {
                C1.Win.C1FlexGrid.Row row = grid.Rows[grid.Row];
                if (row != null && row[(string)kk.yiw()] != null)
                {
                    string code = Conversions.ToString(grid[grid.Row, grid.Cols[(string)kk.yiw()].Index]);
                    global::w.PetRecord found = null;
                    foreach (global::w.PetRecord current in this._pets)
                    {
                        // CompareString with false compares in binary, case-sensitive form, so the
                        // code must match aao exactly.
                        if (Operators.CompareString(current.aao, code, false) == 0)
                        {
                            found = current;
                            break;
                        }
                    }
                }
            }
		}

		private void __n5feceb66ffc86f38d952786c(object sender, PaintEventArgs e)
		{
			// Every paint moves each BtnHostClass in nrf, so the hosted buttons follow the form's
			// layout.
			foreach (FormCustInfo.BtnHostClass host in this.nrf)
			{
				host.UpdatePosition();
			}
		}

		/// <summary>
		/// Returns false when the lock fails, when the user does not answer Yes, when the spec no
		/// longer exists, or when the delete throws. It returns true only after the delete batch
		/// runs.
		/// </summary>
		private bool DeleteSpec(int specId, global::C1.Win.C1FlexGrid.C1FlexGrid grid)
		{
			bool deleted = false;
			// The grid row is found first, so the confirmation dialog can show that row's code and
			// text.
			int rowIndex = grid.FindRow(specId, grid.Rows.Fixed, grid.Cols[(string)kk.yhl()].Index, false);
			bool result;
			if (!global::w.EtcFunction.LockSpec(specId))
			{
				global::w.EtcFunction.ShowLockingMsg(specId);
				result = false;
			}
			else
			{
				string customerCode = Conversions.ToString(grid[rowIndex, (string)kk.yiw()]);
				string ownerName = this._customer.x + this._customer.mh;
				string specText = Conversions.ToString(grid[rowIndex, (string)kk.yjw()]);
				string message = (string)kk.afop();
				DialogCommon dialogCommon = new DialogCommon(ownerName, customerCode, specText, message, (string)kk.afoq(), SystemIcons.Exclamation);

				if (dialogCommon.ShowDialog(this) == DialogResult.Yes)
				{
					// The dialog waits on the user, so existence is checked again after the
					// answer. A missing spec reloads the list and returns false.
					if (!this.SpecExists(specId))
					{
						MessageBox.Show((string)kk.afor(), (string)kk.afos(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
						this.ReloadSpecList(this._customer.mf);
						result = false;
						return result;
					}
					string specSummary = "";
					if (global::w.ClinicSettings.xks())
					{
						// The summary is read before the delete, while the spec rows still exist.
						specSummary = global::w.EtcFunction.GetSpecSummaryText(specId);
					}
					try
					{
						SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
						try
						{
							connection.Open();
							string sql = (string)kk.yyl() + global::w.ac.TBL_SPEC + (string)kk.yxq() + Conversions.ToString(specId);
							// Both DELETE statements go into one command text and run in a single
							// ExecuteNonQuery.
							sql = sql + (string)kk.yyl() + global::w.ac.TBL_SPEC_DETAIL + (string)kk.yxq() + Conversions.ToString(specId) + (string)kk.yqa();
							SqlCommand command = new SqlCommand(sql, connection);
							command.ExecuteNonQuery();
							connection.Close();
						}
						finally
						{
							if (connection != null)
							{
								((IDisposable)connection).Dispose();
							}
						}
						deleted = true;
					}
					catch (Exception ex)
					{
						ProjectData.SetProjectError(ex);
						MessageBox.Show(ex.Message, (string)kk.aaca());
						deleted = false;
						ProjectData.ClearProjectError();
					}
					if (deleted && global::w.ClinicSettings.xks())
					{
						try
						{
							// The key comes from _specTable, so LoadSpecTable must have loaded
							// this spec. A failure here is swallowed and does not change the
							// return value.
							int historyKey = Conversions.ToInteger(this._specTable.Select((string)kk.afpy() + Conversions.ToString(specId))[0][(string)kk.yha()]);
							global::w.EtcFunction.UpdateVitaCR_VFile_PetInf(historyKey, customerCode, specId, (string)kk.akwa(), (string)kk.afou(), (string)kk.aazf(), specSummary, "", 0m);
						}
						catch (Exception ex2)
						{
							ProjectData.SetProjectError(ex2);
							ProjectData.ClearProjectError();
						}
					}
				}
				result = deleted;
			}
			return result;
		}

		/// <summary>
		/// Any query error leaves exists false. DeleteSpec treats that the same as the spec being
		/// gone.
		/// </summary>
		private bool SpecExists(int specId)
		{
			bool exists = false;
			SqlConnection connection = new SqlConnection(global::w.ac.ConnectionString1);
			try
			{
				SqlCommand command = new SqlCommand((string)kk.yxz() + global::w.ac.TBL_SPEC + (string)kk.yxq() + Conversions.ToString(specId) + (string)kk.yqa(), connection);
				try
				{
					connection.Open();
					exists = (Conversions.ToInteger(command.ExecuteScalar()) > 0);
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				finally
				{
					connection.Close();
				}
			}
			finally
			{
				if (connection != null)
				{
					((IDisposable)connection).Dispose();
				}
			}
			return exists;
		}

		private void __nff7701fed5561cb6ae7948f3(int value)
		{
			this.OutputPetNoChange(value);
		}

		/// <summary>
		/// The default cell is drawn first, then a non-zero amount cell is redrawn in
		/// _amountSpecStyle, or a check mark is added for a true nrg flag. Handled stops the grid
		/// from drawing over the result.
		/// </summary>
		private void b(object sender, global::C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
            e.DrawCell();
            C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
            if (e.Row >= grid.Rows.Fixed & e.Col >= grid.Cols.Fixed)
            {
                string colName = grid.Cols[e.Col].Name;
                if (Operators.CompareString(colName, (string)kk.alsn(), false) == 0)
                {
                    // The separator text is removed before the numeric conversion. The late-bound
                    // compare then tests the value against 0.
                    if (Operators.ConditionalCompareObjectNotEqual(global::w.EtcFunction.CastNumericFromCurrencyStr(Conversions.ToString(grid[e.Row, e.Col]).Replace((string)kk.yzd(), "")), 0, false))
                    {
                        e.Style = grid.Styles[this._amountSpecStyle];
                        e.DrawCell();
                    }
                }
                else if (Operators.CompareString(colName, (string)kk.zll(), false) == 0 && this.nrg.Rows.Count > 0 && Conversions.ToBoolean(this.nrg.Rows[checked(e.Row - grid.Rows.Fixed)][(string)kk.afdj()]))
                {
                    this.DrawCheckMark(e);
                }
                e.Handled = true;
            }
		}

		/// <summary>
		/// Works like b, but uses _amountSalesStyle and three flag columns, each read from nrh with
		/// the same row offset.
		/// </summary>
		private void Q(object sender, global::C1.Win.C1FlexGrid.OwnerDrawCellEventArgs e)
		{
            e.DrawCell();
            C1.Win.C1FlexGrid.C1FlexGrid grid = (C1.Win.C1FlexGrid.C1FlexGrid)sender;
            if (e.Row >= grid.Rows.Fixed & e.Col >= grid.Cols.Fixed)
            {
                string colName = grid.Cols[e.Col].Name;
                if (Operators.CompareString(colName, (string)kk.aeev(), false) == 0)
                {
                    if (Operators.ConditionalCompareObjectNotEqual(global::w.EtcFunction.CastNumericFromCurrencyStr(Conversions.ToString(grid[e.Row, e.Col]).Replace((string)kk.yzd(), "")), 0, false))
                    {
                        e.Style = grid.Styles[this._amountSalesStyle];
                        e.DrawCell();
                    }
                }
                else if (Operators.CompareString(colName, (string)kk.afbn(), false) == 0)
                {
                    if (this.nrh.Rows.Count > 0 && Conversions.ToBoolean(this.nrh.Rows[checked(e.Row - grid.Rows.Fixed)][(string)kk.zij()]))
                    {
                        this.DrawCheckMark(e);
                    }
                }
                else if (Operators.CompareString(colName, (string)kk.zll(), false) == 0)
                {
                    if (this.nrh.Rows.Count > 0 && Conversions.ToBoolean(this.nrh.Rows[checked(e.Row - grid.Rows.Fixed)][(string)kk.zik()]))
                    {
                        this.DrawCheckMark(e);
                    }
                }
                else if (Operators.CompareString(colName, (string)kk.afbq(), false) == 0 && this.nrh.Rows.Count > 0 && Conversions.ToBoolean(this.nrh.Rows[checked(e.Row - grid.Rows.Fixed)][(string)kk.zil()]))
                {
                    this.DrawCheckMark(e);
                }
                e.Handled = true;
            }
		}

		/// <summary>
		/// The corner sits 1 pixel left of the horizontal centre and one third of the height above
		/// the bottom. Bounds Left 10, Right 30, Top 0, Bottom 18 give corner (19,12), start (16,9)
		/// and end (22,4).
		/// </summary>
		private void DrawCheckMark(C1.Win.C1FlexGrid.OwnerDrawCellEventArgs args)
		{
			Pen pen = new Pen(Color.FromArgb(64, 64, 96), 2f);
			Point corner = new Point(checked((int)Math.Round((double)args.Bounds.Left + (double)(args.Bounds.Right - args.Bounds.Left) / 2.0 - 1.0)), checked((int)Math.Round((double)args.Bounds.Bottom - (double)(args.Bounds.Bottom - args.Bounds.Top) / 3.0)));
			Point start = checked(new Point(corner.X - 3, corner.Y - 3));
			Point end = checked(new Point(corner.X + 3, corner.Y - 8));
			Point[] points = new Point[]
			{
				start,
				corner,
				end
			};
			args.Graphics.DrawLines(pen, points);
			// The pen is created on every call and disposed after drawing.
			pen.Dispose();
		}
	}
}
