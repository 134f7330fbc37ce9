/*
 * Runs a chain of schema and data upgrades against the application database, plus a start-up date
 * check, all through one shared SqlCommand. UpgradeDatabase calls the steps in a fixed order. Most
 * steps here first send a separate "BEGIN" statement naming a table, then widen columns, add
 * missing columns or rows, delete listed rows, or rewrite stored line breaks as '|'. Steps that
 * look for existing rows read them into a list and close the reader before writing. A failure in
 * any step propagates and stops the chain.
 */
namespace EvviZo {
    using global::System;
    using global::System.Collections.Generic;
    using global::System.ComponentModel;
    using global::System.Diagnostics;
    using global::System.Windows.Forms;
    using global::System.Drawing;

    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;

    public partial class MDIParentStart : System.Windows.Forms.Form {

        /// <summary>
        /// Widens DR_TIMEHOS on TBL_DOCTOR. In the same command text it sends a PL/SQL block that
        /// moves M_DR's DR_LIMIT and DR_TIMEHOSMNG values into DR_POSITION and DR_INCLAUSE and then
        /// drops the old columns.
        /// </summary>
        private void UpgradeDoctorTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + global::ModUtility.TBL_SYSTEM + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("ALTER TABLE " + global::ModUtility.TBL_DOCTOR + " MODIFY DR_TIMEHOS VARCHAR2(200)"); // 診療日
				ba.Append("\r\n");
				ba.Append(" DECLARE CNT integer ;\r\n");
				ba.Append(" BEGIN\r\n");
				// The whole block depends on DR_LIMIT still existing. Once that column is dropped
				// the count is 0, and later runs skip the migration.
				ba.Append("   SELECT COUNT(TABLE_NAME) INTO CNT FROM USER_TAB_COLUMNS WHERE TABLE_NAME = 'M_DR' and COLUMN_NAME = 'DR_LIMIT';\r\n"); //医師マスター存在チェック
				ba.Append(" IF CNT <> 0 THEN\r\n");//医師マスター存在場合データを移行
				ba.Append("   SELECT COUNT(TABLE_NAME) INTO CNT FROM USER_TAB_COLUMNS WHERE TABLE_NAME = 'M_DR' and COLUMN_NAME = 'DR_POSITION';\r\n");
				// DR_INCLAUSE is added only under the DR_POSITION check, so the two columns are
				// treated as present or absent together.
				ba.Append(" IF CNT = 0 THEN\r\n");
				ba.Append(" ALTER TABLE M_DR ADD DR_POSITION varchar2(40);\r\n");
				ba.Append(" ALTER TABLE M_DR ADD DR_INCLAUSE varchar2(4000);\r\n");
				ba.Append(" END IF ;\r\n");
				ba.Append("   update ");
				// nvl maps NULL to 0, and DECODE/CASE map a single space to 0, so NULL, ' ' and
				// '0' compare as equal. Only rows whose values actually differ are rewritten.
				ba.Append(" M_DR set DR_POSITION = DR_LIMIT WHERE DECODE(nvl(DR_POSITION,0),' ',0,nvl(DR_POSITION,0)) <> case(nvl(DR_LIMIT,0)) when ' ' THEN '0' else nvl(DR_LIMIT,0) END;\r\n");
				ba.Append("   update ");
				ba.Append(" M_DR SET DR_INCLAUSE = DR_TIMEHOSMNG WHERE decode(nvl(DR_INCLAUSE,0),' ',0,nvl(DR_INCLAUSE,0)) <> case(nvl(DR_TIMEHOSMNG,0)) when ' ' THEN '0' else nvl(DR_TIMEHOSMNG,0) END ;\r\n");
				// The drops come after both copies, so the old values are read before their
				// columns disappear.
				ba.Append("   alter table ");
				ba.Append(" M_DR drop column DR_LIMIT;\r\n");
				ba.Append("   alter table ");
				ba.Append(" M_DR drop column DR_TIMEHOSMNG;\r\n");
				ba.Append("  END IF ;\r\n");
				ba.Append("END;");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Widens DS_TIMEHOS to 200 characters and rewrites its line breaks as '|'. The alter and
        /// the three updates go out in one command text.
        /// </summary>
        private void UpgradeDocScheduleTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("    ALTER TABLE " + ModUtility.TBL_DOCSCHEDULE + " MODIFY DS_TIMEHOS VARCHAR2(200)"); // 診療日
				ba.Append("\r\n");
				ba.Append("END;");
				ba.Append("\r\n");


				ba.Append("\r\n");
				// Order matters here. If the lone-CR replacement ran first, text "a\r\nb" would
				// become "a|\nb" and then "a||b", giving two separators for one line break.
				ba.Append("UPDATE " + ModUtility.TBL_DOCSCHEDULE + " Set DS_TIMEHOS=REPLACE(DS_TIMEHOS, CHR(13)+CHR(10),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCSCHEDULE + " Set DS_TIMEHOS=REPLACE(DS_TIMEHOS, CHR(13),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCSCHEDULE + " Set DS_TIMEHOS=REPLACE(DS_TIMEHOS, CHR(10),'|'); ");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Applies the same widen-and-replace steps as UpgradeDocScheduleTable, to DR_TIMEHOS on
        /// TBL_DOCRECEE.
        /// </summary>
        private void UpgradeDocReceeTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("    ALTER TABLE " + ModUtility.TBL_DOCRECEE + " MODIFY DR_TIMEHOS VARCHAR2(200)"); // 診療日
				ba.Append("\r\n");
				ba.Append("END;");
				ba.Append("\r\n");


				ba.Append("\r\n");
				ba.Append("UPDATE " + ModUtility.TBL_DOCRECEE + " Set DR_TIMEHOS=REPLACE(DR_TIMEHOS, CHR(13)+CHR(10),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCRECEE + " Set DR_TIMEHOS=REPLACE(DR_TIMEHOS, CHR(13),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCRECEE + " Set DR_TIMEHOS=REPLACE(DR_TIMEHOS, CHR(10),'|'); ");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Applies the same widen-and-replace steps to DM_TIMEHOS on TBL_DOCMEMO.
        /// </summary>
        private void UpgradeDocMemoTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("	ALTER TABLE " + ModUtility.TBL_DOCMEMO + " MODIFY DM_TIMEHOS VARCHAR2(200)"); // 診療日
				ba.Append("\r\n");
				ba.Append("END;");
				ba.Append("\r\n");


				ba.Append("\r\n");
				ba.Append("UPDATE " + ModUtility.TBL_DOCMEMO + " Set DM_TIMEHOS=REPLACE(DM_TIMEHOS, CHR(13)+CHR(10),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCMEMO + " Set DM_TIMEHOS=REPLACE(DM_TIMEHOS, CHR(13),'|'); ");
				ba.Append("UPDATE " + ModUtility.TBL_DOCMEMO + " Set DM_TIMEHOS=REPLACE(DM_TIMEHOS, CHR(10),'|'); ");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Adds twelve path columns to TBL_DISPCTL under a QS_SOFTKANRI = '2' condition, then fills
        /// the path columns of every row from the clinic's CLINIC_PATH.
        /// </summary>
        private void UpgradeDispCtlTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();
				string dr_work = "";
				@as.CommandText = "select CLINIC_PATH from " + ModUtility.MST_CLINIC + "";
				// ExecuteScalar returns the first column of the first row, so only the first
				// MST_CLINIC row's path is used. A DBNull path becomes an empty string, and the
				// columns then hold only the file-name suffixes.
				object clinicPath = @as.ExecuteScalar();
				dr_work = !Information.IsDBNull(clinicPath) ? Conversions.ToString(clinicPath) : "";

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("ALTER TABLE " + ModUtility.TBL_DISPCTL);
				ba.Append("\r\n");
				ba.Append(" BEGIN \r\n");
				ba.Append("  IF QS_SOFTKANRI = '2' THEN \r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_CLINIC_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_BACKUP_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_PROG_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_UPDATE_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_HENREI_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_ACCESS_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_HOLIDAY_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_TMP_PATH  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_TMP_PATH2  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_BACKUP  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_TMP_PATH3  VARCHAR2(200));\r\n");
				ba.Append("  ALTER TABLE SY_DispCTL ADD (DISP_DEDUCTION  VARCHAR2(200));\r\n");
				ba.Append("  END IF ;\r\n");
				ba.Append("END;");
				ba.Append("\r\n");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();

				// There is no WHERE clause, so every TBL_DISPCTL row is overwritten. Each column
				// gets the path plus a fixed suffix: a path P gives P + '\MAIN.EXE'.
				// DISP_ACCESS_PATH alone gets the bare suffix without the path.
				@as.CommandText = "update " + ModUtility.TBL_DISPCTL + @" set DISP_CLINIC_PATH=@CLINIC_PATH + '\MAIN.EXE'";
				@as.CommandText += @",DISP_BACKUP_PATH=@CLINIC_PATH + '\MSTDATA.mdb'";
				@as.CommandText += @",DISP_PROG_PATH=@CLINIC_PATH + '\MAIN.EXE'";
				@as.CommandText += @",DISP_UPDATE_PATH=@CLINIC_PATH + '\Updatelog7.txt'";
				@as.CommandText += @",DISP_HENREI_PATH=@CLINIC_PATH + '\HENREI.MDB'";
				@as.CommandText += @",DISP_ACCESS_PATH='\MAIN.EXE'";
				@as.CommandText += @",DISP_HOLIDAY_PATH=@CLINIC_PATH + '\HOLIDAY.MDB'";
				@as.CommandText += @",DISP_TMP_PATH=@CLINIC_PATH + '\TENTEN.txt'";
				@as.CommandText += @",DISP_TMP_PATH2=@CLINIC_PATH + '\TENTEN.pdf'";
				@as.CommandText += @",DISP_BACKUP=@CLINIC_PATH + '\Backup.exe'";
				@as.CommandText += @",DISP_TMP_PATH3=@CLINIC_PATH + '\TENTEN.CSV'";
				@as.CommandText += @",DISP_DEDUCTION=@CLINIC_PATH + '\HENREI.MDB'";
				// The path is bound as a parameter rather than spliced into the SQL text, so
				// backslashes or quotes in it need no escaping.
				@as.Parameters.AddWithValue("@CLINIC_PATH", dr_work);
				@as.ExecuteNonQuery();
				// Removing the parameter after success lets later steps reuse the shared command
				// without a leftover @CLINIC_PATH.
				@as.Parameters.RemoveAt("@CLINIC_PATH");
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Widens TM_COMMENT and KSB_GRPCMNT to 2000 characters in one batch, then replaces only
        /// CR+LF pairs in TM_COMMENT. Lone CR or LF characters, and KSB_GRPCMNT's contents, are
        /// left as they are.
        /// </summary>
        private void UpgradeCommentTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("    ALTER TABLE " + ModUtility.TBL_TENCOM + " MODIFY (TM_COMMENT VARCHAR2(2000));");
				ba.Append("\r\n");
				ba.Append("    ALTER TABLE " + ModUtility.TBL_TODOKEI + " MODIFY (KSB_GRPCMNT VARCHAR2(2000));");
				ba.Append("\r\n");
				ba.Append("END;");


				ba.Append("\r\n");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();

				@as.CommandText = "UPDATE " + ModUtility.TBL_TENCOM + " Set TM_COMMENT=REPLACE(TM_COMMENT, CHR(13)+CHR(10),'|'); ";
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Widens UR_TIMEHOS to 200 characters, then turns its CR+LF pairs into '|' in a separate
        /// command. The update therefore runs only if the alter did not throw.
        /// </summary>
        private void UpgradeUkeMainTable(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				global::System.Text.StringBuilder ba = new global::System.Text.StringBuilder();
				ba.Append("    ALTER TABLE " + ModUtility.TBL_UKEMAIN + " MODIFY (UR_TIMEHOS VARCHAR2(200));");
				ba.Append("\r\n");
				ba.Append("END;");
				@as.CommandText = ba.ToString();
				@as.ExecuteNonQuery();

				@as.CommandText = "UPDATE " + ModUtility.TBL_UKEMAIN + " Set UR_TIMEHOS=REPLACE(UR_TIMEHOS, CHR(13)+CHR(10),'|'); ";
				@as.ExecuteNonQuery();
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Calls every step in the listed order on one command object. There is no catch here, so
        /// the first step that throws stops all later ones and the exception reaches the caller,
        /// while earlier steps stay applied. Steps that check for an existing column or row send
        /// nothing on a rerun; the unconditional widenings, replacements and UpdateVersionInfo act
        /// again every time.
        /// </summary>
        private void UpgradeDatabase(global::System.Data.SqlClient.SqlCommand @as)
        {
			AddDoctorKeyRow(@as); UpgradeDoctorTable(@as); UpgradeDocScheduleTable(@as); UpgradeDocReceeTable(@as); UpgradeDocMemoTable(@as); UpgradeDispCtlTable(@as); UpgradeCommentTable(@as); UpgradeUkeMainTable(@as); UpdateVersionInfo(@as); AddDoctorLimitRows(@as); k(@as); m(@as); C(@as); w9(@as); rnb(@as); W(@as); AddVaccineColumns(@as); AddPatientIdColumn(@as); AddPetConsentAgeColumns(@as); AddPdfFaxMailColumns(@as); ww(@as); RemoveInvalidConsumptionTaxRows(@as); RemoveInvalidTaxRows(@as); o(@as); p(@as); Z(@as); I(@as); Y(@as); n(@as); f(@as); __n4b227777d4dd1fc61c6f884f(@as); i(@as); l(@as); u(@as); P(@as); wa(@as); UpdateVaccineMasterColumn(@as); UpdatePetDataColumn(@as); AddBackColorColumns(@as); AddInsMailAttributeColumn(@as); AddSysCoordinateColumn(@as); xdz(@as); xeb(@as); AddExamCenterCodeColumn(@as); xed(@as); UpdateNyoExamColumn(@as); AddCustDataColumns(@as); AddNdMasterColumns(@as); wc(@as); UpdateBloodExamColumn(@as); AddHospColumn(@as); xeh(@as); AddSpecColumn(@as); AddReserveColumn(@as); wb(@as); AddSpecAccntSettingColumn(@as); AddDeadLostColumn(@as); xem(@as); AddKyokenColumns(@as); AddFilaExamColumns(@as);

		}


        /// <summary>
        /// Writes the running assembly's version into TBL_VERSION for the clinic code read from the
        /// INI file in ETC.
        /// </summary>
        private void UpdateVersionInfo(global::System.Data.SqlClient.SqlCommand @as)
        {
			int ln_ver = 1;
			var vers = this.GetType().Assembly.GetName().Version;
			// For example, Major 1, Minor 2, Build 3 and Revision 4 give BUILDVER 4 and SYSVER
			// 'V1.2.3'.
			ln_ver = vers.Revision;


			string APP_VERSION = string.Format("V{0}.{1}.{2}", vers.Major, vers.Minor, vers.Build);

			int WORK_CLINICCD = 0;
			// The two GetDirectoryName calls step from the assembly file to its folder and then to
			// that folder's parent, so ETC is looked up beside the program folder.
			string zIniFile = System.IO.Path.GetDirectoryName(System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)) + "\\ETC\\dalvonix7.INI";

			if (global::System.IO.File.Exists(zIniFile))
            {
				string zWork = Api.GetPrivateProfileString("CACHE", "CLINICCD", zIniFile).Trim(); 
				// Only numeric text from 1 to 26 is accepted: "5" gives 5, while "0", "27" or
				// non-numeric text leave the code at 0.
				if (Information.IsNumeric(zWork) && Conversions.ToInteger(zWork) >= 1 && Conversions.ToInteger(zWork) <= 26)
                {
					WORK_CLINICCD = Conversions.ToInteger(zWork);
				}
			}
            else
            {
				WORK_CLINICCD = 0;
			}

			// The values are spliced into the SQL text. If no TBL_VERSION row has that CLINICCD,
			// nothing is updated and no error is raised.
			@as.CommandText = "Update " + ModUtility.TBL_VERSION + " Set SYSVER='" + APP_VERSION + "', BUILDVER=" + string.Format("{0}", ln_ver) + " Where CLINICCD=" + Conversions.ToString(WORK_CLINICCD) + " ";
			@as.ExecuteNonQuery();

		}


        /// <summary>
        /// データベースの日付と設定ファイルに記録された最終日付を比較し、
        /// 記録日付の方が月単位で進んでいる場合は警告を表示してバックアップツールを起動する。
        /// データベースの日付が取得できない場合は何もしない。
        /// </summary>
        /// <remarks></remarks>
        private void CheckSystemDate()
        {
			try
            {
				string DA = "";
				using ( var con = new global::System.Data.SqlClient.SqlConnection( ModUtility.M_DBConnect))
                {
					global::System.Data.SqlClient.SqlCommand ocmd = con.CreateCommand();
					ocmd.CommandText = "select TO_CHAR(SYSDATE,'YYYY/MM/DD') from RDB$DATABASE";
                    // Any failure to open or query, or a result that is not a date, returns
                    // without checking. The finally still closes the connection on each of these
                    // paths.
                    try
                    {
                        con.Open();
                        DA = Conversions.ToString(ocmd.ExecuteScalar());
                        if(!Information.IsDate(DA))
                            return;
                    }
                    catch(global::System.Exception)
                    {
                        return;
                    }
                    finally
                    {
                        con.Close();
                    }
                }

				string MDBDT = "";
				// The stored date is found the same way as in UpdateVersionInfo, in ETC under the
				// parent of the program folder.
				var zIniFile = new System.IO.FileInfo(System.Reflection.Assembly.GetExecutingAssembly().Location);
				string zIni = System.IO.Path.GetFullPath(System.IO.Path.GetDirectoryName(zIniFile.DirectoryName) + "\\ETC\\dalvonix7.INI");
				if (global::System.IO.File.Exists(zIni))
                {
					MDBDT = Api.GetPrivateProfileString("CACHE", "CLDT1", zIni);
				}
				else
                {
					// With no INI file the stored date equals the database date, so the month
					// difference is 0 and no warning appears.
					MDBDT = DA;
				}

				// DateDiff by month counts calendar-month boundaries crossed, not elapsed days. A
				// stored date one day ahead but in the next month already gives 1, while one
				// further ahead within the same month gives 0. A CLDT1 value that is not a date
				// makes ToDate throw, and the outer catch rethrows it.
				if (DateAndTime.DateDiff(DateInterval.Month, Conversions.ToDate(DA), Conversions.ToDate(MDBDT)) > 0L)
                {
					System.Windows.Forms.MessageBox.Show("日付に異常があります。プログラムを起動できません", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information);

					var PS = new global::System.Diagnostics.Process { StartInfo = { FileName = global::ModUtility.PATH_BACKUP } };
					PS.StartInfo.Arguments = " /immediate";
					// The Idle handler is attached before the blocking WaitForExit. After the tool
					// exits and the message loop next goes idle, the form takes focus back.
					Application.Idle += MainForm_Activated;
					PS.Start();
					PS.WaitForExit();
					PS.Close();
					PS.Dispose();
				}
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// The handler unsubscribes itself first, so the refocus happens once per subscription
        /// rather than on every idle pass.
        /// </summary>
        private void MainForm_Activated(object sender, System.EventArgs e)
        {
			Application.Idle -= MainForm_Activated;
			Focus();
			Activate();
		}


        /// <summary>
        /// Adds the LIMIT_DR19, LIMIT_DR20 and LIMIT_DR21 rows to TBL_SYSDT, each with value '20',
        /// only when no row already has that YOBI value. A rerun therefore inserts nothing.
        /// </summary>
        private static void AddDoctorLimitRows(global::System.Data.SqlClient.SqlCommand @as)
        {
			// ************************************************************
			//   入力可能な獣医師上限数　進化形 追加
			// ************************************************************

			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				var GH = new global::System.Collections.Generic.List<string>();
				@as.CommandText = "SELECT * FROM " + ModUtility.TBL_SYSDT + "";
				using ( var ba = @as.ExecuteReader())
                {
					while (ba.Read())
                    {
						// The YOBI values are read into a de-duplicated list and the reader is
						// closed before any INSERT, because the connection cannot run the insert
						// while the reader is open.
						string k = Conversions.ToString(ba["YOBI"]);
						if (!GH.Contains(k))
                        {
							GH.Add(k);
						}
					}

					ba.Close();
				}

				if (!GH.Contains("LIMIT_DR19"))
                {
					// VALUES is positional, so the four values must follow TBL_SYSDT's column
					// order.
					@as.CommandText = "INSERT INTO " + ModUtility.TBL_SYSDT + " VALUES ( 'LIMIT_DR19','20','','')";
					@as.ExecuteNonQuery();
				}

				if (!GH.Contains("LIMIT_DR20"))
                {
					@as.CommandText = "INSERT INTO " + ModUtility.TBL_SYSDT + " VALUES ( 'LIMIT_DR20','20','','')";
					@as.ExecuteNonQuery();
				}

				if (!GH.Contains("LIMIT_DR21"))
                {
					@as.CommandText = "INSERT INTO " + ModUtility.TBL_SYSDT + " VALUES ( 'LIMIT_DR21','20','','')";
					@as.ExecuteNonQuery();
				}
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Inserts the '999998' row into TBL_DM when no row has that DM_KEY. The eight positional
        /// values must follow the table's column order.
        /// </summary>
        private void AddDoctorKeyRow(global::System.Data.SqlClient.SqlCommand @as)
        {
			// ************************************************************
			//   入力可能な獣医師上限数　進化形 追加
			// ************************************************************

			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_SYSTEM + "";
				@as.ExecuteNonQuery();


				@as.CommandText = "SELECT * FROM " + ModUtility.TBL_DM + "";
				var GH = new global::System.Collections.Generic.List<string>();
				using ( var ba = @as.ExecuteReader())
                {
					while (ba.Read())
                    {
						GH.Add(Conversions.ToString(ba["DM_KEY"]));
					}

					ba.Close();
				}

				// ****** 医師区分設定保持場所を変更（101Ｖ固定）
				if (!GH.Contains("999998"))
                {
					@as.CommandText = "INSERT INTO " + ModUtility.TBL_DM + " VALUES ( '999998','Ｘ','','1','1','0','0','Ｘ')";
					@as.ExecuteNonQuery();
				}
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Reads every AR_SHZEI row as "start,end,percent" text and deletes rows that match three
        /// hard-coded start-date and percent pairs.
        /// </summary>
        private void RemoveInvalidConsumptionTaxRows(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_WORK + "";
				@as.ExecuteNonQuery();

				@as.CommandText = "SELECT * FROM " + ModUtility.AR_SHZEI + "";
				var list = new global::System.Collections.Generic.List<string>();
				using ( var ba = @as.ExecuteReader())
                {
					while (ba.Read())
                    {
						list.Add(""
							+ Conversions.ToString(ba["SZ_STARTDT"]) + ","
							+ Conversions.ToString(ba["SZ_ENDDT"]) + ","
							+ Conversions.ToString(ba["SZ_PERCENT"]));
					}

					ba.Close();
				}

				foreach ( string MA in list)
                {
					string[] MB = Strings.Split(MA, ",");
					// A row matches only when the start date's text form equals the literal
					// exactly, so a value rendered with a time part or in another date format is
					// not deleted. && short-circuits, so the percent is converted only when the
					// date matches.
					if (Operators.CompareString(MB[0], "2013/04/01", false) == 0 && Conversions.ToInteger(MB[2]) == 30)
                    {
						try
                        {
							// An error in one delete is ignored so the remaining entries are still
							// checked. Duplicate list entries resend the same delete, which then
							// removes nothing.
							@as.CommandText = "DELETE FROM " + ModUtility.AR_SHZEI + " WHERE SZ_STARTDT = TO_DATE('2013-04-01','YYYY-MM-DD HH24:MI:SS') AND SZ_PERCENT = 30";
							@as.ExecuteNonQuery();
						}
						catch(global::System.Exception)
                        {   }
					}

					if (Operators.CompareString(MB[0], "2014/04/01", false) == 0 && Conversions.ToInteger(MB[2]) == 30)
                    {
						try
                        {
							@as.CommandText = "DELETE FROM " + ModUtility.AR_SHZEI + " WHERE SZ_STARTDT = TO_DATE('2014-04-01','YYYY-MM-DD HH24:MI:SS') AND SZ_PERCENT = 30";
							@as.ExecuteNonQuery();
						}
						catch(global::System.Exception)
                        {   }
					}

					// This case checks only the start date, and the delete targets percent 80
					// whatever percent was read.
					if (Operators.CompareString(MB[0], "2014/09/01", false) == 0)
                    {
						try
                        {
							@as.CommandText = "DELETE FROM " + ModUtility.AR_SHZEI + " WHERE SZ_STARTDT = TO_DATE('2014-09-01','YYYY-MM-DD HH24:MI:SS') AND SZ_PERCENT = 80";
							@as.ExecuteNonQuery();
						}
						catch(global::System.Exception)
                        {   }
					}
				}
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}


        /// <summary>
        /// Runs the same read-then-delete pass twice, first on TBL_PETDATA and then on TBL_SPEC.
        /// Each pass removes rows whose start date matches the hard-coded one with percent 30.
        /// </summary>
        private void RemoveInvalidTaxRows(global::System.Data.SqlClient.SqlCommand @as)
        {
			try
            {
				@as.CommandText = "BEGIN " + ModUtility.TBL_SYSTEM + "";
				@as.ExecuteNonQuery();
				@as.CommandText = "SELECT * FROM " + ModUtility.TBL_PETDATA + "";
				var list = new global::System.Collections.Generic.List<string>();
				using ( var ba = @as.ExecuteReader())
                {
					while (ba.Read())
                    {
						list.Add(""
							+ Conversions.ToString(ba["SZ_STARTDT"]) + ","
							+ Conversions.ToString(ba["SZ_ENDDT"]) + ","
							+ Conversions.ToString(ba["SZ_PERCENT"]));
					}

					ba.Close();
				}


				foreach ( string MA in list)
                {
					string[] MB = Strings.Split(MA, ",");
					if (Operators.CompareString(MB[0], "2014/09/01", false) == 0 && Conversions.ToInteger(MB[2]) == 30)
                    {
						try
                        {
							@as.CommandText = "DELETE FROM " + ModUtility.TBL_PETDATA + " WHERE SZ_STARTDT = TO_DATE('2014/09/01','YYYY/MM/DD HH24:MI:SS') AND SZ_PERCENT = 30";
							@as.ExecuteNonQuery();
						}
						catch(global::System.Exception)
                        {   }
					}
				}

				@as.CommandText = "SELECT * FROM " + ModUtility.TBL_SPEC + "";
				// The list is cleared so the TBL_SPEC pass does not re-check TBL_PETDATA entries.
				list.Clear();
				using ( var ba = @as.ExecuteReader())
                {
					while (ba.Read())
                    {
						list.Add(""
							+ Conversions.ToString(ba["SZ_STARTDT"]) + ","
							+ Conversions.ToString(ba["SZ_ENDDT"]) + ","
							+ Conversions.ToString(ba["SZ_PERCENT"]));
					}

					ba.Close();
				}

				foreach ( string MA in list)
                {
					string[] MB = Strings.Split(MA, ",");
					if (Operators.CompareString(MB[0], "2014/09/01", false) == 0 && Conversions.ToInteger(MB[2]) == 30)
                    {
						try
                        {
							@as.CommandText = "DELETE FROM " + ModUtility.TBL_SPEC + " WHERE SZ_STARTDT = TO_DATE('2014/09/01','YYYY/MM/DD HH24:MI:SS') AND SZ_PERCENT = 30";
							@as.ExecuteNonQuery();
						}
						catch(global::System.Exception)
                        {   }
					}
				}
			}
			catch(global::System.Exception ex)
            {
				throw new global::System.Exception(ex.Message);
			}
		}
	}

}
