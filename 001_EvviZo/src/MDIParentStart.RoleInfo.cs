/*
 * Loads a pet's role records and their owner's face images into _sessionEntries, loads the zip and
 * registered-address master tables into _masterDataSet, refreshes the licence flags on util from a
 * timer, and runs a repair command against the member table. RoleInfoCreate fetches every matching
 * pet row, maps it into a UtilPetRoleInfo and calls RoleInfoCreatePhoto on it before adding it to
 * the list, so each entry carries its images. Both database loads use the MdiParentMyDB
 * connection, while the address masters come from MdiParentMyDB2. The timer handler keeps
 * util.IsRegist and util.IsConnectUSB current for the rest of the form to read.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using QueryPara = global::w.ac;

namespace EvviZo
{
	public partial class MDIParentStart
	{
		/// <summary>
		/// Clears _sessionEntries first, so the list holds only entries for this petID. Exceptions
		/// are caught and ignored, so after a failure the list is empty, or holds only the rows
		/// mapped before the error.
		/// </summary>
		private void RoleInfoCreate(string petID)
		{
			_sessionEntries.Clear();
            try
			{
				SqlDataAdapter adapter = new SqlDataAdapter(QueryTable.SELECT + QueryPara.TBL_PETDATA + QueryPara.WHERE + " ( PetID = @PetID ) " + QueryPara.DelFlag, MdiParentMyDB.ConnectionString);
				// A null petID is sent as an empty string, so the parameter always has a value.
				adapter.SelectCommand.Parameters.AddWithValue("@PetID", petID ?? "");
				var tbl = new DataTable();
				adapter.Fill(tbl);

				if ((tbl.Rows.Count != 0))
				{
					// Filters the fetched rows again in memory. Only rows whose PetID matches and
					// whose DelFlag equals 0 go on to be mapped.
					DataRow[] findDr = tbl.Select("PetID = '" + petID + "' and DelFlag = 0");

					foreach (DataRow dr in findDr)
					{
                        UtilPetRoleInfo tmpPetRoleInfo = new UtilPetRoleInfo();
                        // A NULL column becomes "0" before the conversion, so RoleId, Day,
                        // DayCount and NickNum default to 0 instead of failing.
                        tmpPetRoleInfo.RoleId = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["RoleID"] != DBNull.Value ? dr["RoleID"].ToString() : "0");
						// The DataRow indexer returns DBNull.Value rather than null for a NULL
						// column, and DBNull.Value.ToString() is an empty string, so these string
						// fields still come out as "" for NULL data.
						tmpPetRoleInfo.PetID = dr["PetID"] != null ? dr["PetID"].ToString() : "";
						tmpPetRoleInfo.Species = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["Species"].ToString());
						tmpPetRoleInfo.StrOwnerNo = dr["OwnerNo"] != null ? dr["OwnerNo"].ToString() : "";
						tmpPetRoleInfo.StrDetail = dr["strDetail"] != null ? dr["strDetail"].ToString() : "";
						tmpPetRoleInfo.KanaName = dr["KanaName"] != null ? dr["KanaName"].ToString() : "";
						tmpPetRoleInfo.KanjiName = dr["KanjiName"] != null ? dr["KanjiName"].ToString() : "";
						tmpPetRoleInfo.Sex = dr["Sex"] != null ? dr["Sex"].ToString() : "";
						tmpPetRoleInfo.Birth = dr["Birth"] != null ? dr["Birth"].ToString() : "";
						tmpPetRoleInfo.Day = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["Day"] != DBNull.Value ? dr["Day"].ToString() : "0");
						tmpPetRoleInfo.DayCount = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["DayCount"] != DBNull.Value ? dr["DayCount"].ToString() : "0");
						tmpPetRoleInfo.Year = dr["Year"] != null ? dr["Year"].ToString() : "";
						tmpPetRoleInfo.NickNum = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["NickNum"] != DBNull.Value ? dr["NickNum"].ToString() : "0");
						tmpPetRoleInfo.Image = dr["Image"] != null ? dr["Image"].ToString() : "";
						tmpPetRoleInfo.CldSpecies = dr["strSpecies"] != null ? dr["strSpecies"].ToString() : "";
						// Several Cld* and Str* fields are filled from the same column (strDetail,
						// Year, HairColor, Frontear and others), so both copies start with the
						// same value.
						tmpPetRoleInfo.CldDetail = dr["strDetail"] != null ? dr["strDetail"].ToString() : "";
						// Day is kept a second time as a decimal, with 0 for NULL, next to the
						// integer Day set above.
						tmpPetRoleInfo.CldDay = Microsoft.VisualBasic.CompilerServices.Conversions.ToDecimal(dr["Day"] != DBNull.Value ? dr["Day"] : (object)decimal.Zero);
						tmpPetRoleInfo.CldYear = dr["Year"] != null ? dr["Year"].ToString() : "";
						tmpPetRoleInfo.CldHairColor = dr["HairColor"] != null ? dr["HairColor"].ToString() : "";
						tmpPetRoleInfo.CldHairStyle = dr["HairStyle"] != null ? dr["HairStyle"].ToString() : "";
						tmpPetRoleInfo.CldHairMan = dr["HairMan"] != null ? dr["HairMan"].ToString() : "";
						tmpPetRoleInfo.CldHairLong = dr["HairLong"] != null ? dr["HairLong"].ToString() : "";
						tmpPetRoleInfo.CldNeuter = dr["Neuter"] != null ? dr["Neuter"].ToString() : "";
						tmpPetRoleInfo.CldFrontear = dr["Frontear"] != null ? dr["Frontear"].ToString() : "";
						tmpPetRoleInfo.CldCropear = dr["Cropear"] != null ? dr["Cropear"].ToString() : "";
						tmpPetRoleInfo.CldBobtail = dr["Bobtail"] != null ? dr["Bobtail"].ToString() : "";
						tmpPetRoleInfo.CldPuppycut = dr["Puppycut"] != null ? dr["Puppycut"].ToString() : "";
						tmpPetRoleInfo.CldRollCoat = dr["RollCoat"] != null ? dr["RollCoat"].ToString() : "";
						tmpPetRoleInfo.CldGuideDog = dr["GuideDog"] != null ? dr["GuideDog"].ToString() : "";
						tmpPetRoleInfo.CldLastupDate = dr["LastupDate"] != null ? dr["LastupDate"].ToString() : "";
						tmpPetRoleInfo.ShopName = dr["ShopName"] != null ? dr["ShopName"].ToString() : "";
						tmpPetRoleInfo.StrCompany = dr["Company"] != null ? dr["Company"].ToString() : "";
						tmpPetRoleInfo.StrLastupdate = dr["Lastupdate"] != null ? dr["Lastupdate"].ToString() : "";
						tmpPetRoleInfo.StrFrontear = dr["Frontear"] != null ? dr["Frontear"].ToString() : "";
						tmpPetRoleInfo.StrCropear = dr["Cropear"] != null ? dr["Cropear"].ToString() : "";
						tmpPetRoleInfo.StrBobtail = dr["Bobtail"] != null ? dr["Bobtail"].ToString() : "";
						tmpPetRoleInfo.StrPuppycut = dr["Puppycut"] != null ? dr["Puppycut"].ToString() : "";
						tmpPetRoleInfo.StrRollCoat = dr["RollCoat"] != null ? dr["RollCoat"].ToString() : "";
						tmpPetRoleInfo.StrGuideDog = dr["GuideDog"] != null ? dr["GuideDog"].ToString() : "";
						tmpPetRoleInfo.StrHairColor = dr["HairColor"] != null ? dr["HairColor"].ToString() : "";
						tmpPetRoleInfo.StrHairStyle = dr["HairStyle"] != null ? dr["HairStyle"].ToString() : "";
						tmpPetRoleInfo.StrNeuter = dr["Neuter"] != null ? dr["Neuter"].ToString() : "";
						tmpPetRoleInfo.StrHairMan = dr["HairMan"] != null ? dr["HairMan"].ToString() : "";
						tmpPetRoleInfo.StrHairLong = dr["HairLong"] != null ? dr["HairLong"].ToString() : "";
						tmpPetRoleInfo.StrNickName = dr["NickName"] != null ? dr["NickName"].ToString() : "";
						tmpPetRoleInfo.StrAttention = dr["Attention"] != DBNull.Value ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr["Attention"]) : "";
						tmpPetRoleInfo.StrBirth = dr["Birth"] != null ? dr["Birth"].ToString() : "";
						// Both derived fields are computed from StrBirth, so they have to come
						// after StrBirth is assigned.
						tmpPetRoleInfo.StrBirthlong = util.autoFormatBirthday(tmpPetRoleInfo.StrBirth);
						tmpPetRoleInfo.StrAge = util.calcAge(tmpPetRoleInfo.StrBirth);
						tmpPetRoleInfo.Memo = dr["Memo"] != null ? dr["Memo"].ToString() : "";
						tmpPetRoleInfo.Zip = dr["Zip"] != null ? dr["Zip"].ToString() : "";
						tmpPetRoleInfo.StrAddress2 = dr["Address2"] != null ? dr["Address2"].ToString() : "";
						tmpPetRoleInfo.StrTel = dr["Tel"] != null ? dr["Tel"].ToString() : "";
						// The Image column is read both as a string into Image and as an integer
						// here, with 0 when it is NULL.
						tmpPetRoleInfo.CldImageNumber = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(dr["Image"] != DBNull.Value ? dr["Image"] : (object)0);
						tmpPetRoleInfo.OutSideFileNO = dr["OutSideFileNO"] != null ? dr["OutSideFileNO"].ToString() : "";
						tmpPetRoleInfo.DelDate = dr["Deldate"] != DBNull.Value ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr["Deldate"]) : "";
						tmpPetRoleInfo.StrMail = dr["Mailling"] != DBNull.Value ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr["Mailling"]) : "";
						tmpPetRoleInfo.SakuJyo = dr["DelFlag"] != DBNull.Value ? Microsoft.VisualBasic.CompilerServices.Conversions.ToString(dr["DelFlag"]) : "";

						// Attaches the owner's face images to this entry before it is added to the
						// session list.
						RoleInfoCreatePhoto(ref  tmpPetRoleInfo);

						_sessionEntries.Add(tmpPetRoleInfo);
					}
				}
			}
			catch (System.Exception excep)
			{
			}
		}
		/// <summary>
		/// Matches images on CustomerID = StrOwnerNo, not on PetID, so every non-deleted image of
		/// the pet's owner is added to CldImages. On an error it shows the message and keeps the
		/// images already added.
		/// </summary>
		private void RoleInfoCreatePhoto(ref UtilPetRoleInfo dr)
		{
			try
			{
				SqlDataAdapter adapter = new SqlDataAdapter(QueryTable.SELECT + QueryPara.TBL_FACEIMAGE + " where CustomerID = @CustomerID and DelFlag = 0", MdiParentMyDB.ConnectionString);
				adapter.SelectCommand.Parameters.AddWithValue("@CustomerID", dr.StrOwnerNo ?? "");
				var tbl = new DataTable();
				adapter.Fill(tbl);

				// Repeats the owner and DelFlag = 0 condition on the fetched rows, as
				// RoleInfoCreate does with PetID.
				DataRow[] findDr = tbl.Select("CustomerID = '" + dr.StrOwnerNo + "' and DelFlag = 0");
				foreach (DataRow tblDr in findDr)
				{
					UtilFaceImageInfo tmpFaceImageInfo = new UtilFaceImageInfo();
                    tmpFaceImageInfo.Number = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(tblDr["ImgNumber"]);
                    tmpFaceImageInfo.RoleId = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(tblDr["RoleID"]);
					tmpFaceImageInfo.PetID = tblDr["PetID"] != null ? tblDr["PetID"].ToString() : "";
					tmpFaceImageInfo.Species2 = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(tblDr["Species2"]);
					tmpFaceImageInfo.StrSpecies2 = tblDr["strSpecies2"] != null ? tblDr["strSpecies2"].ToString() : "";
					// ImageData is kept as the string form of the column value.
					tmpFaceImageInfo.ImageData = tblDr["ImageData"] != null ? tblDr["ImageData"].ToString() : "";

					dr.CldImages.Add(tmpFaceImageInfo);
				}
			}
			catch (System.Exception excep)
			{
				MessageBox.Show(excep.Message);
			}
		}

		private void ImportZipCsv()
		{
			// Each call replaces the whole DataSet. The two loads are independent, so _masterDataSet may end
			// up with zero, one or two tables.
			_masterDataSet = new DataSet();
			try
			{
				// Reads from the second connection (MdiParentMyDB2) and loads only rows with
				// PCAFlag = 0.
				using (SqlDataAdapter adapter = new SqlDataAdapter(QueryTable.SELECT + QueryPara.ZIP_ALL + " where PCAFlag = 0" , MdiParentMyDB2.ConnectionString))
				{
					var tbl = new DataTable();
					adapter.Fill(tbl);
					// The table is named after its query constant so callers can find it in _masterDataSet by
					// that name. Copy adds a separate table to the set.
					tbl.TableName = QueryPara.ZIP_ALL;
					_masterDataSet.Tables.Add(tbl.Copy());
				}
			}
			catch (System.Exception excep)
			{
				// A failure here is reported and then the second load still runs.
				MessageBox.Show("住所ファイルの読み込みに失敗しました。:" + excep.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}

			try
			{
				// Follows the same pattern as the first load: it filters on PCAFlag = 0 and names
				// the table after its query constant.
				using (SqlDataAdapter adapter2 = new SqlDataAdapter(QueryTable.SELECT + QueryPara.ZIP_REGIST_ADDRESS + " where PCAFlag = 0 ", MdiParentMyDB2.ConnectionString))
				{
					var tbl2 = new DataTable();
					adapter2.Fill(tbl2);
					tbl2.TableName = QueryPara.ZIP_REGIST_ADDRESS;
					_masterDataSet.Tables.Add(tbl2.Copy());
				}
			}
			catch (System.Exception excep)
			{
				MessageBox.Show("住所ファイルの読み込みに失敗しました。:" + excep.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}
		}


		/// <summary>
		/// Checks the dongle first. When one is connected, IsRegist follows the dongle licence
		/// check and IsConnectUSB is set to true. Otherwise the network licence decides.
		/// </summary>
		private void tmrDongleCheck_Tick(object sender, EventArgs e)
		{
			try
			{
				//Check USB
				if (util.IsConnectDongle())
				{
					if ((util.CheckLicenseDongle(false)))
					{
						util.IsRegist = true;
					}
					else {
						util.IsRegist = false;
					}
					util.IsConnectUSB = true;
				}
				else {	//Check Network version
					try
					{
                        // Sets IsRegist only for the three listed result codes. Any other code
                        // leaves the value from the previous tick.
                        switch (Peaks.Common64.License.CheckLicense(2))
                        {
						    case Peaks.Common64.License.ResultCode.OK_LICENSED:
							    util.IsRegist = true;
							    break;
						    // During the grace period IsRegist keeps its previous value, so a
						    // licence that was already registered stays registered.
						    case Peaks.Common64.License.ResultCode.WARNING_GRACE_PERIOD:
							    // continue working on grace period
							    break;
						    case Peaks.Common64.License.ResultCode.ERROR_DEMO_OVER_NOT_LICENSED:
							    util.IsRegist = false;
							    break;
					    }

					    // Only reached when the licence call does not throw. If it throws,
					    // IsRegist becomes false and IsConnectUSB keeps its previous value.
					    util.IsConnectUSB = false;
                    }
					catch (Exception excep)
					{
						util.IsRegist = false;
					}
				}
			}
			catch (System.Exception ex)
			{
				// Errors outside the network check are only logged, and the flags stay as they
				// were last set.
				util.AddErrorLog("Timer Dongle role file: SE: 2:" + ex.Message);
			}
		}

		/// <summary>
		/// Runs the command text built by RfMemberTableRepairSearchedCommand. An empty string means
		/// there is nothing to repair, and no connection is opened.
		/// </summary>
		private void RepairSearchedDataTable() {
			string sQ = RfMemberTableRepairSearchedCommand();
			if (sQ != "") {
				using (var cn = new SqlConnection(MdiParentMyDB.ConnectionString))
				{
					try
					{
						cn.Open();
						SqlCommand cm = new SqlCommand(sQ, cn);
						// Any error while opening the connection or running the command is caught
						// and ignored, so the caller gets no sign of failure.
						cm.ExecuteNonQuery();
					}
					catch (System.Exception E)
					{

					}
				}
			}
        }
	}
}
