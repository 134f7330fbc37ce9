/*
 * Handles the customer-info form: it checks the database server and the customer-number limit,
 * opens customer and pet dialogs, and writes their results to SQL Server before redrawing the
 * customer and pet views. The edit and exclude handlers share one order of steps: hide the form,
 * check the licence, confirm the customer number still exists and matches the database, then open
 * a dialog. That dialog's FormClosing handler saves its result and refreshes the view. State
 * shared between handlers is _customer, _pets, _selectedPet and m_pos_dialog. SaveAsTypeA collects
 * spec rows first, then builds one SQL batch and runs it in a single transaction.
 */
using C1.Win.C1FlexGrid;
using C1.Win.C1Report;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Newtone.ImageKit.Win;
using Peaks;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;

namespace EvviZo
{
	public partial class FormCustInfo : Form
	{
		private DialogPetRegisterEdit _frm_pet_add;

		private DialogPetRegisterEdit _frm_pet_edit;

		private DialogPetExcludeMove _frm_pet_exclude_move;

		private DialogCustRegisterEdit _frm_cust_petsplit;

		/// <summary>
		/// Only the setters of these dialog properties carry MethodImplOptions.Synchronized, so an
		/// assignment takes a lock on the form instance and a read does not.
		/// </summary>
		private DialogPetRegisterEdit frm_pet_add
		{
			get
			{
				return _frm_pet_add;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_frm_pet_add = value;
			}
		}

		private DialogPetRegisterEdit frm_pet_edit
		{
			get
			{
				return _frm_pet_edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_frm_pet_edit = value;
			}
		}

		private DialogPetExcludeMove frm_pet_exclude_move
		{
			get
			{
				return _frm_pet_exclude_move;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_frm_pet_exclude_move = value;
			}
		}

		private DialogCustRegisterEdit frm_cust_petsplit
		{
			get
			{
				return _frm_cust_petsplit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_frm_cust_petsplit = value;
			}
		}

		public event FormHidingEventHandler FormHiding;

		/// <summary>
		/// Runs the connection, query and top-one read probes in that order, and returns true only
		/// if all three complete without an exception. On any failure it writes a notice to the
		/// error log, shows a startup error and closes the MDI parent, then returns false.
		/// </summary>
		private bool CheckDBServer()
		{
			StringBuilder stringBuilder = new StringBuilder();
			// The notice header is appended before the try, so every logged failure starts with it
			// whichever catch branch runs.
			stringBuilder.Append(Constants.vbCrLf + "〔ご注意〕" + Constants.vbCrLf);
			bool result;
			try
			{
				global::w.ClinicSettings.ConnectTest();
				global::w.ClinicSettings.QueryTest();
				global::w.ClinicSettings.GetDataSetFromHD_TopOne();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				// A SqlException gets the "server unavailable" text and its error number. Any
				// other exception type gets the text about a possibly wrong password instead.
				SqlException ex3 = ex2 as SqlException;
				if (ex3 != null)
				{
					stringBuilder.Append(Constants.vbCrLf + "データベースサーバを使用することはできません。" + Constants.vbCrLf);
					stringBuilder.Append("エラー番号: " + Conversions.ToString(ex3.Number) + Constants.vbCrLf);
				}
				else
				{
					stringBuilder.Append(Constants.vbCrLf + "データベースサーバのパスワードが適切でない恐れがあります。" + Constants.vbCrLf);
				}
				stringBuilder.Append(Constants.vbCrLf + "本アプリケーションは起動時に利用環境の確認とデータベースの読み込みを行います。" + Constants.vbCrLf + "エラー内容:" + Constants.vbCrLf);
				stringBuilder.Append(ex2.Message + Constants.vbCrLf + ex2.StackTrace);
				global::w.EtcFunction.WriteErrorLog(stringBuilder.ToString());
				MessageBox.Show("予期しないエラーが発生しました。" + Constants.vbCrLf + "エラー内容を参照しErrorLog.txtの解析・修復を行うか、弊社カスタマーセンターにお問い合わせ下さい。" + Constants.vbCrLf + "エラー内容: " + ex2.Message, "起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				// FormEnd is set before Close, so the parent already sees the flag while it is
				// closing.
				My.MyProject.Forms.MDIParentStart.FormEnd = true;
				My.MyProject.Forms.MDIParentStart.Close();
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			result = true;
			return result;
		}

		private void FormCustInfo_FormClosing(object sender, FormClosingEventArgs e)
		{
		}

		private void SetLabelCaption(Label o)
		{
			// The Font(FontFamily, float) constructor makes a regular-style font, so any bold or
			// italic on the label is dropped while the size grows by one point.
			o.Font = new Font(o.Font.FontFamily, o.Font.Size + 1f);
		}

		private void SetLabelCaption(LabelEx o)
		{
			o.Font = new Font(o.Font.FontFamily, o.Font.Size + 1f);
		}

		private void SetImageButtonStyle_S(Button o)
		{
			// Scales the button image by APPSIZE into a new bitmap. For example, a 32x32 image at
			// APPSIZE 1.5 gives a 48x48 bitmap, and the image is drawn at (1,1) at 45x45, which
			// leaves a small margin. The checked casts throw on overflow.
			Bitmap bitmap = checked(new Bitmap((int)Math.Round(unchecked((double)o.Image.Height * MDIParentStart.APPSIZE)), (int)Math.Round(unchecked((double)o.Image.Width * MDIParentStart.APPSIZE))));
			using (Graphics graphics = Graphics.FromImage(bitmap))
			{
				// The image is cloned and drawn from the copy, so the drawing never reads o.Image
				// while o.Image is being replaced.
				using (Image image = (Image)o.Image.Clone())
				{
					checked
					{
						graphics.DrawImage(image, 1, 1, (int)Math.Round(unchecked((double)o.Image.Height * MDIParentStart.APPSIZE)) - 3, (int)Math.Round(unchecked((double)o.Image.Width * MDIParentStart.APPSIZE)) - 3);
					}
				}
			}
			o.Image = bitmap;
		}

		private void mIntroImgBox_Click(object sender, EventArgs e)
		{
			// Hides the form and switches the parent to home mode, then calls the size-changed
			// handler directly so the client area is laid out again for that mode.
			global::w.EtcFunction.Sleep();
			HideForm();
			My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
			MDIParentStart_Client_SizeChanged(RuntimeHelpers.GetObjectValue(sender), e);
		}

		private void SetToolTip_CustSearch()
		{
			// The tooltip is added to components, so it is disposed with the form. It appears
			// after 500 ms, stays visible for 5000 ms, and ShowAlways shows it even when the form
			// is inactive.
			nqs = new ToolTip(components);
			nqs.InitialDelay = 500;
			nqs.ReshowDelay = 100;
			nqs.AutoPopDelay = 5000;
			nqs.ShowAlways = true;
		}

		private void SetToolTip_HeaderSza()
		{
			nqw = new ToolTip(components);
			nqw.InitialDelay = 500;
			nqw.ReshowDelay = 100;
			nqw.AutoPopDelay = 5000;
			nqw.ShowAlways = true;
		}

		/// <summary>
		/// Returns true when another customer number may still be issued. If the digit limit is
		/// off, the result is always true. Otherwise the highest numeric customer number is
		/// compared with 99999 when the digit setting is 5, and with 999999 for any other setting.
		/// For example, with 5 digits a maximum of 99998 gives true, and 99999 gives false and
		/// shows the limit notice. No rows also gives true.
		/// </summary>
		internal bool CheckCustNo()
		{
			bool flag = false;
			bool result;
			if (global::w.ClinicSettings.IsCustNoDigitLimited())
			{
				try
				{
					DataTable dataTable = new DataTable();
					SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
					checked
					{
						try
						{
							sqlConnection.Open();
							SqlCommand sqlCommand = sqlConnection.CreateCommand();
							// Selects only rows whose number column casts to INT, and keeps the
							// row whose cust_no_int equals the largest such cast value.
							sqlCommand.CommandText = "SELECT * FROM [" + global::w.ac.TBL_CUSTDATA + "] WHERE TRY_CAST(" + global::g.kk.aauf() + " AS INT) is not null and (cust_no_int = (SELECT MAX(CAST(" + global::g.kk.aauf() + " AS INT)) FROM " + global::w.ac.TBL_CUSTDATA + ") )";
							dataTable.Load(sqlCommand.ExecuteReader());
						}
						finally
						{
							((IDisposable)sqlConnection).Dispose();
						}
						if (dataTable.Rows.Count > 0)
						{
							// A value that cannot convert to an integer throws here and ends in
							// the catch below. That path returns false without showing the limit
							// notice.
							int num = Conversions.ToInteger(dataTable.Rows[0][(string)global::g.kk.aauf()]);
							if (global::w.ClinicSettings.GetCustNoDigit() == 5)
							{
								flag = (num < 99999);
							}
							else
							{
								flag = (num < 999999);
							}
						}
						else
						{
							flag = true;
						}
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					MessageBox.Show("データベースとの接続に失敗しました。" + Constants.vbCrLf + ex2.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					result = false;
					ProjectData.ClearProjectError();
					return result;
				}
			}
			else
			{
				flag = true;
			}
			if (!flag)
			{
				string text = "カルテ番号の入力可能桁数が上限に達しました。番号の桁数上限は";
				string str;
				if (global::w.ClinicSettings.GetCustNoDigit() != 5)
				{
					str = "999999";
				}
				else
				{
					str = "99999";
				}
				text = text + str + "です。";
				MessageBox.Show(text, "お知らせ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
			}
			result = flag;
			return result;
		}

		private void mLblSearchCusts_Click(object sender, EventArgs e)
		{
			SearchCusts();
		}

		private void mLblCustRegister_Click(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Closing handler for the registration dialog. The dialog's location is stored so the next
		/// dialog can open at the same place.
		/// </summary>
		private void FormCustDetail_FormClosing(object sender, FormClosingEventArgs e)
		{
			DialogCustRegisterEdit dialogCustRegisterEdit = (DialogCustRegisterEdit)sender;
			m_pos_dialog = dialogCustRegisterEdit.Location;
			if (dialogCustRegisterEdit.is_registered)
			{
				_customer = dialogCustRegisterEdit.EditedCustomer;
				// Field E is stamped with the current time in the kk.zfl() format before the
				// record is written.
				_customer.E = DateAndTime.Now.ToString((string)global::g.kk.zfl());
				SetReportFileName(_customer);
				UpdateCustsInfo(_customer);
				SetCustDetail(_customer.mf);
				HideAllButtonsCustDetail();
				// DoEvents processes pending window messages before the short 100 ms pause.
				Application.DoEvents();
				global::w.EtcFunction.Sleep(100L);
			}
			else if (global::w.EtcFunction.IsCustEmpty())
			{
				dialogCustRegisterEdit.Hide();
				My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
				MDIParentStart_Client_SizeChanged(null, null);
			}
		}

		private void SetMenuEvents()
		{
		}

		private void mLblPetAdd_Click()
		{
			// The new dialog opens at the last stored dialog position, with -1 as its final
			// argument.
			frm_pet_add = new DialogPetRegisterEdit(_pets, _customer, DialogPetRegisterEdit.MODE_ADD, m_pos_dialog, -1);
			frm_pet_add.ShowDialog(this);
		}

		/// <summary>
		/// Despite the pet wording in its name, this handler ends by opening DialogCustRegisterEdit
		/// for _customer. The earlier checks can stop it: the licence check, the VitaCR sex check,
		/// a record that no longer exists, or a record that differs from the database.
		/// </summary>
		private void mLblPetEdit_Click(object sender, EventArgs e)
		{
			HideForm();
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			// When VitaCR is in use and the selected pet's sex value is 0, only a notice is shown
			// and no dialog opens.
			if (global::w.ClinicSettings.IsUseVitaCR() && global::w.EtcFunction.GetVitaCR_VFile_Sex(_selectedPet.aat) == 0)
			{
				MessageBox.Show("ビータ画像データ取り込みをご利用の場合、登録済ペットの[オス/メス]情報の修正はご利用できません。", "ご注意", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
			}
			else
			{
				if (global::w.EtcFunction.ExistsCustNo(_customer.mf))
				{
					// When CheckCustsIfNotExistsDB returns false, the record changed since it was
					// loaded. The views are reloaded from the database and no dialog is opened.
					if (!CheckCustsIfNotExistsDB(_customer))
					{
						MessageBox.Show("お客様情報を起動時から更新しました。画面をリフレッシュします。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
						SetCustDetail(_customer.mf);
						SetPetsDetail(_customer.mf);
						return;
					}
				}
				else
				{
					MessageBox.Show("このお客様情報は存在しません。リフレッシュを行います。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					// If no customers remain, the customer search runs, the detail buttons are
					// hidden and the view goes home.
					if (global::w.EtcFunction.IsCustEmpty())
					{
						mLblSearchCusts_Click_1();
						HideAllButtonsCustDetail();
						My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
						MDIParentStart_Client_SizeChanged(this, null);
						return;
					}
					// Otherwise another customer number is chosen by SetCustNo_OlderSameOrNewOne
					// and displayed in its place.
					string custNo_OlderSameOrNewOne = SetCustNo_OlderSameOrNewOne(_customer.mf);
					SetCustDetail(custNo_OlderSameOrNewOne);
					SetPetsDetail(custNo_OlderSameOrNewOne);
					My.MyProject.Forms.MDIParentStart.m_cust_no_selected = _customer.mf;
					return;
				}
				frm_cust_edit = new DialogCustRegisterEdit(_customer);
				frm_cust_edit.ShowDialog(this);
			}
		}

		/// <summary>
		/// Closing handler for the customer edit dialog, which acts only when is_edit is set.
		/// </summary>
		private void FormCustDetail_FormClosing1(object sender, FormClosingEventArgs e)
		{
			m_pos_dialog = frm_cust_edit.Location;
			if (frm_cust_edit.is_edit)
			{
				// When the edited record still matches the database, the edit is committed.
				// Otherwise the views are refreshed, or a replacement customer is shown if the
				// number has gone.
				if (CheckCustsIfNotExistsDB(frm_cust_edit.EditedCustomer))
				{
					_customer = frm_cust_edit.EditedCustomer;
					_customer.E = DateTime.Now.ToString((string)global::g.kk.zfl());
					// If the main customer update fails, the handler returns at once. The spec and
					// related-table updates, view refreshes and sync then do not run.
					if (!UpdateCustsInfo(_customer))
					{
						return;
					}
					UpdateSpecTable(_customer);
					UpdateCustRelatedTables(_customer);
					SetCustDetail(_customer.mf);
					SetPetsDetail(_customer.mf);
					RefreshCustList();
					// The face image is uploaded only when the face-file setting is on and the
					// dialog reports a face edit.
					if (global::w.ClinicSettings.IsUseCustFaceFile() && frm_cust_edit.is_face_edit)
					{
						SaveImageToServer(_selectedPet.aao);
					}
					SetCustDetailEditLog(_customer.w);
					SetPetDetailEditLog(_selectedPet.w);
					if (global::w.ClinicSettings.IsUseCloudflare())
					{
						global::w.EtcFunction.SyncOneCustomer(_selectedPet.aao);
					}
					FlashLine(_selectedPet.w, 2);
					global::w.EtcFunction.ShowNotice("顧客情報を再読み込みしました。");
					return;
				}
				if (global::w.EtcFunction.ExistsCustNo(_customer.mf))
				{
					MessageBox.Show("お客様情報を起動時から更新しました。画面をリフレッシュします。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					SetCustDetail(_customer.mf);
					SetPetsDetail(_customer.mf);
				}
				else
				{
					MessageBox.Show("このお客様情報は存在しません。リフレッシュを行います。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					string custNo_OlderSameOrNewOne = SetCustNo_OlderSameOrNewOne(_customer.mf);
					SetCustDetail(custNo_OlderSameOrNewOne);
					SetPetsDetail(custNo_OlderSameOrNewOne);
				}
			}
		}

		/// <summary>
		/// Builds the update text with MakeCmdUpdateCustsInfo and executes it. Any exception,
		/// including one thrown while building the text, shows a message and makes the result
		/// false.
		/// </summary>
		private bool UpdateCustsInfo(w.CustomerRecord ds)
		{
			bool result = false;
			checked
			{
				try
				{
					string text = MakeCmdUpdateCustsInfo(ds);
					SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
					try
					{
						sqlConnection.Open();
						SqlCommand sqlCommand = new SqlCommand(text, sqlConnection);
						sqlCommand.ExecuteNonQuery();
					}
					finally
					{
						((IDisposable)sqlConnection).Dispose();
					}
					result = true;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					Exception ex2 = ex;
					result = false;
					MessageBox.Show("顧客情報の更新処理でエラーが発生しました。" + Constants.vbCrLf + ex2.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
					ProjectData.ClearProjectError();
				}
				bool result3 = result;
				return result3;
			}
		}

		/// <summary>
		/// Deletes the customer-data rows matching both _customer.s and _customer.mf. Errors appear
		/// only as a message box, and nothing is returned to the caller.
		/// </summary>
		private void DeleteCustData(string arg)
		{
			string text = "DELETE FROM " + global::w.ac.TBL_CUSTDATA;
			text = text + " WHERE " + global::g.kk.aasp() + " = @s";
			text = text + " AND " + global::w.ac.TBL_CUSTDATA + "." + global::g.kk.wy() + " = @mf";
			try
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				checked
				{
					try
					{
						SqlCommand sqlCommand = new SqlCommand(text, sqlConnection);
						// A null value becomes an empty string, because AddWithValue with null
						// leaves the parameter without a value and the command would fail.
						sqlCommand.Parameters.AddWithValue("@s", (object)_customer.s ?? "");
						sqlCommand.Parameters.AddWithValue("@mf", (object)_customer.mf ?? "");
						sqlConnection.Open();
						sqlCommand.ExecuteNonQuery();
						sqlConnection.Close();
					}
					finally
					{
						((IDisposable)sqlConnection).Dispose();
					}
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				MessageBox.Show(ex2.Message);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Sets two spec columns from cs.x and cs.mh on rows whose key equals cs.mf, with the
		/// kk.aapp() fragment appended to the WHERE clause.
		/// </summary>
		private void UpdateSpecTable(w.CustomerRecord cs)
		{
			SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
			try
			{
				SqlCommand sqlCommand = sqlConnection.CreateCommand();
				sqlConnection.Open();
				string cmdText = "UPDATE " + global::w.ac.TBL_SPEC + " SET " + global::g.kk.amcy() + " = @x" + ", " + global::g.kk.xtr() + " = @mh" + " WHERE " + global::g.kk.agjk() + " = @mf" + " " + global::g.kk.aapp();
				sqlCommand.CommandText = cmdText;
				sqlCommand.Parameters.AddWithValue("@x", (object)cs.x ?? "");
				sqlCommand.Parameters.AddWithValue("@mh", (object)cs.mh ?? "");
				sqlCommand.Parameters.AddWithValue("@mf", (object)cs.mf ?? "");
				// An exception from the update is set and cleared here, so the method still closes
				// the connection and returns normally.
				try
				{
					sqlCommand.ExecuteNonQuery();
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
				sqlConnection.Close();
			}
			finally
			{
				((IDisposable)sqlConnection).Dispose();
			}
		}

		/// <summary>
		/// Runs the same licence and existence checks as the edit handler, then opens the
		/// exclude/move dialog. The FormClosing handler below is attached before the dialog is
		/// shown.
		/// </summary>
		private void mLblPetExclude_Click(object sender, EventArgs e)
		{
			HideForm();
			if (!global::w.EtcFunction.CheckLicense(true))
			{
				return;
			}
			if (global::w.EtcFunction.ExistsCustNo(_customer.mf))
			{
				if (!CheckCustsIfNotExistsDB(_customer))
				{
					MessageBox.Show("お客様情報を起動時から更新しました。画面をリフレッシュします。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
					SetCustDetail(_customer.mf);
					SetPetsDetail(_customer.mf);
					return;
				}
			}
			else
			{
				MessageBox.Show("このお客様情報は存在しません。リフレッシュを行います。", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
				if (global::w.EtcFunction.IsCustEmpty())
				{
					mLblSearchCusts_Click_1();
					HideAllButtonsCustDetail();
					My.MyProject.Forms.MDIParentStart.mode = MDIParentStart.MODE_HOME;
					MDIParentStart_Client_SizeChanged(this, null);
					return;
				}
				string custNo_OlderSameOrNewOne = SetCustNo_OlderSameOrNewOne(_customer.mf);
				SetCustDetail(custNo_OlderSameOrNewOne);
				SetPetsDetail(custNo_OlderSameOrNewOne);
				My.MyProject.Forms.MDIParentStart.m_cust_no_selected = _customer.mf;
				return;
			}
			DialogCustExcludeMove dialogCustExcludeMove = new DialogCustExcludeMove(_customer);
			dialogCustExcludeMove.FormClosing += frm_pet_exclude_move_FormClosing;
			dialogCustExcludeMove.ShowDialog(this);
		}

		/// <summary>
		/// The exclude flag is checked first. If both flags were set, only the exclude reload would
		/// run.
		/// </summary>
		private void frm_pet_exclude_move_FormClosing(object sender, FormClosingEventArgs e)
		{
			DialogCustExcludeMove dialogCustExcludeMove = (DialogCustExcludeMove)sender;
			if (dialogCustExcludeMove.is_execluded)
			{
				dialogCustExcludeMove.Hide();
				ReloadCustsAfterPetExclude(dialogCustExcludeMove.TargetCustomer, _pets);
				return;
			}
			if (dialogCustExcludeMove.is_moved)
			{
				dialogCustExcludeMove.Hide();
				ReloadCustAfterPetMove(dialogCustExcludeMove.TargetCustomer, dialogCustExcludeMove.cust_no_movedest, _pets, dialogCustExcludeMove.is_del_face);
			}
		}

		private void SetPetsDetail(w.CustomerRecord cs, List<w.PetRecord> p)
		{
		}

		/// <summary>
		/// Returns the kk.yha() column, as integers, of every pet-data row whose kk.xtk() column is
		/// '1' and whose kk.xua() column equals p_pet_no. The list is empty when no rows match.
		/// </summary>
		private List<int> db_Monitored(int p_pet_no)
		{
			List<int> list = new List<int>();
			SqlDataAdapter selectCommand = new SqlDataAdapter(string.Format("SELECT * FROM [{0}] WHERE " + global::g.kk.xtk() + " = '1' AND " + global::g.kk.xua() + " = '{1}'", global::w.ac.TBL_PETDATA, p_pet_no), global::w.ac.ConnectionString1);
			try
			{
				DataTable dataTable = new DataTable();
				selectCommand.Fill(dataTable);
				IEnumerator enumerator = dataTable.Rows.GetEnumerator();
				try
				{
					while (enumerator.MoveNext())
					{
						DataRow dataRow = (DataRow)enumerator.Current;
						list.Add(Conversions.ToInteger(dataRow[(string)global::g.kk.yha()]));
					}
				}
				finally
				{
					if (enumerator is IDisposable)
					{
						(enumerator as IDisposable).Dispose();
					}
				}
			}
			finally
			{
				((IDisposable)selectCommand).Dispose();
			}
			return list;
		}

		/// <summary>
		/// Works in three phases. First, when the VitaCR V-file setting is on, it collects name,
		/// number and age text for each spec row of each pet. Second, it writes the warning
		/// records, spec inserts and customer update in one transaction. Third, only after that
		/// commit succeeds, it updates the VitaCR files.
		/// </summary>
		private bool SaveAsTypeA(w.CustomerRecord cs, List<w.PetRecord> p, List<int> p_pet_monitored)
		{
			Dictionary<int, string[]> dictionary = new Dictionary<int, string[]>();
			bool result;
			if (global::w.ClinicSettings.IsUseVitaCR_VFile())
			{
				SqlConnection sqlConnection = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					sqlConnection.Open();
					SqlCommand sqlCommand = sqlConnection.CreateCommand();
					checked
					{
						for (int i = 0; i <= p.Count - 1; i++)
						{
							int pet_w = p[i].w;
							DataTable dataTable = new DataTable();
							try
							{
								string[] obj = new string[]
								{
									"SELECT * FROM ",
									global::w.ac.TBL_SPEC,
									" WHERE ",
									(string)global::g.kk.ypz(),
									" = '",
									Conversions.ToString(pet_w),
									"' ",
									(string)global::g.kk.altf()
								};
								sqlCommand.CommandText = string.Concat(obj);
								dataTable.Load(sqlCommand.ExecuteReader());
								foreach (DataRow dataRow in dataTable.Rows)
								{
									// The kk.yhl() value keys the dictionary and is also passed to
									// calcAge. A key repeated across pets makes Add throw out of
									// the method before anything is written.
									int num2 = Conversions.ToInteger(dataRow[(string)global::g.kk.yhl()]);
									string[] array = new string[]
									{
										Conversions.ToString(dataRow[(string)global::g.kk.yha()]),
										Conversions.ToString(dataRow[(string)global::g.kk.yhm()]),
										global::w.EtcFunction.calcAge(num2)
									};
									dictionary.Add(num2, array);
								}
							}
							finally
							{
								((IDisposable)dataTable).Dispose();
							}
						}
					}
				}
				finally
				{
					((IDisposable)sqlConnection).Dispose();
				}
			}
			DateTime dateTime = DateAndTime.Now;
			// One timestamp string is shared by the spec inserts and the customer update, so all
			// rows in the batch carry the same time.
			string text = dateTime.ToString((string)global::g.kk.zfl());
			string text2 = "";
			text2 += global::w.EtcFunction.MakeSql_WarningCustRec_Insert(p_pet_monitored);
			text2 += MakeCmdUpdateSpecsInserts(p, text);
			string s = text2 + string.Format((string)global::g.kk.amcr(), global::w.ac.TBL_CUSTDATA, cs.w, cs.mf, text);
			try
			{
				SqlConnection sqlConnection2 = new SqlConnection(global::w.ac.ConnectionString1);
				try
				{
					sqlConnection2.Open();
					SqlCommand sqlCommand2 = sqlConnection2.CreateCommand();
					// The whole batch runs as one transaction. If ExecuteNonQuery throws, Commit
					// is never reached, and disposing the connection rolls back any partial
					// writes.
					sqlCommand2.Transaction = sqlConnection2.BeginTransaction();
					sqlCommand2.CommandText = s;
					sqlCommand2.ExecuteNonQuery();
					sqlCommand2.Transaction.Commit();
				}
				finally
				{
					((IDisposable)sqlConnection2).Dispose();
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				MessageBox.Show("飼い主IDの保存に失敗しました。", "飼い主IDの保存でエラーが発生" + Constants.vbCrLf + ex2.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
				result = false;
				ProjectData.ClearProjectError();
				return result;
			}
			if (global::w.ClinicSettings.IsUseVitaCR_VFile())
			{
				foreach (KeyValuePair<int, string[]> current in dictionary)
				{
					int key = current.Key;
					string[] value = current.Value;
					// Element 0 of the stored array is the pet number, element 1 the pet name, and
					// element 2 the age text computed during collection.
					int pet_no = Conversions.ToInteger(value[0]);
					string pet_name = value[1];
					string age_txt = value[2];
					global::w.EtcFunction.UpdateVitaCR_VFile_PetInf(pet_no, pet_name, key, (string)global::g.kk.akwa(), (string)global::g.kk.amcu(), (string)global::g.kk.aazf(), age_txt, "", decimal.Zero);
				}
			}
			result = true;
			return result;
		}

		/// <summary>
		/// Returns an empty string for an empty list. Otherwise it returns one spec insert per pet,
		/// followed by two statements keyed on the part of the first pet's aao before the first
		/// '-'.
		/// </summary>
		private string MakeCmdUpdateSpecsInserts(List<w.PetRecord> p, string update_time)
		{
			string result;
			if (p.Count == 0)
			{
				result = "";
			}
			else
			{
				StringBuilder stringBuilder = new StringBuilder();
				foreach (w.PetRecord current in p)
				{
					int aam = current.aam;
					int pet_w = current.w;
					string aao = current.aao;
					stringBuilder.Append(global::w.EtcFunction.MakeCmdSpecInsert(aam, pet_w, aao));
				}
				// For example, an aao of "123-2" gives "123", and an aao with no '-' is used
				// whole. The first pet's aao must not be null, or Split throws.
				string text = p[0].aao.Split(new char[]
				{
					'-'
				})[0];
				stringBuilder.Append(string.Format((string)global::g.kk.amco(), global::w.ac.TBL_SPEC_DETAIL, global::w.ac.TBL_SPEC, text));
				stringBuilder.Append(string.Format((string)global::g.kk.amcp(), global::w.ac.TBL_SPEC, text));
				result = stringBuilder.ToString();
			}
			return result;
		}
	}
}
