/*
 * Each method takes an open SqlCommand and reuses it for every statement, replacing CommandText
 * before each ExecuteNonQuery, ExecuteReader or ExecuteScalar call. The SQL text is assembled from
 * strings returned by g.kk joined to a table name from ac. Each method first runs a leading
 * statement whose result is ignored. It then checks one table in one of two ways: it gathers a
 * reader column into a list and looks for a name there, or it tests whether a scalar result is
 * DBNull. Further statements run only when that check finds the name missing. Two methods also
 * copy a file beside the executing assembly when it is absent, and every outer failure is rethrown
 * as a plain Exception holding only the message.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using w;

namespace EvviZo {
    public partial class MDIParentStart : System.Windows.Forms.Form {
        #region プライベート メソッド

        /// <summary>
        /// Uses the list form of the check on ac.TBL_VACCINE and tests nine names one after
        /// another. Each name found in the list skips its statement, so running the method a second
        /// time on the same table issues only the leading statement and the read.
        /// </summary>
        private static void AddVaccineColumns(SqlCommand command) {
            try {
                /// ワクチンマスタテーブルの存在チェック 
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// フィールド存在チェック用
                List<string> valiFields = new List<string>();

                // Each row returned by this query is expected to carry a column whose name is
                // g.kk.acea(); reader[...] throws if that column is absent, which ends the method
                // through the outer catch.
                command.CommandText = (string)g.kk.acnn() + ac.TBL_VACCINE + (string)g.kk.aapp();
                // The reader is disposed before any later ExecuteNonQuery, so the connection is
                // free again when the statements below run on the same command.
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        string fieldName = Conversions.ToString(reader[(string)g.kk.acea()]);
                        // The Contains test keeps the list free of repeats: a name reported by two
                        // rows is stored once. The list is only read afterwards, so repeats would
                        // not change any result.
                        if (!valiFields.Contains(fieldName)) {
                            valiFields.Add(fieldName);
                        }
                    }
                }

                /// 病院ID
                if (!valiFields.Contains((string)g.kk.acop())) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.acoq();
                    command.ExecuteNonQuery();
                }

                /// 会社ID
                if (!valiFields.Contains((string)g.kk.acor())) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.acos();
                    command.ExecuteNonQuery();
                }

                ///店舗
                if (!valiFields.Contains((string)g.kk.acot())) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.acou();
                    command.ExecuteNonQuery();
                }

                /// ワクチン名
                string fieldVal5 = "";
                // The "" assigned above is overwritten here before any use; fieldVal5 is reused
                // for every later name in the method.
                fieldVal5 = (string)g.kk.acov();
                if (!valiFields.Contains(fieldVal5)) {
                    // Text is abqg + table + abqh + name + tail. The four names acov, acox, acoy
                    // and acoz share the tail acow, so they differ only in the spliced name.
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acow();
                    command.ExecuteNonQuery();
                }

                ///ワクチン略称 
                fieldVal5 = (string)g.kk.acox();
                if (!valiFields.Contains(fieldVal5)) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acow();
                    command.ExecuteNonQuery();
                }

                ///ワクチン単価 
                fieldVal5 = (string)g.kk.acoy();
                if (!valiFields.Contains(fieldVal5)) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acow();
                    command.ExecuteNonQuery();
                }

                ///原価率  
                fieldVal5 = (string)g.kk.acoz();
                if (!valiFields.Contains(fieldVal5)) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acow();
                    command.ExecuteNonQuery();
                }

                ///仕入単価  
                fieldVal5 = (string)g.kk.acpa();
                if (!valiFields.Contains(fieldVal5)) {
                    // This name takes the tail acon instead of acow, so its statement differs from
                    // the four before it beyond the spliced name.
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acon();
                    command.ExecuteNonQuery();
                }

                ///ワクチン名称
                fieldVal5 = (string)g.kk.acpb();
                if (!valiFields.Contains(fieldVal5)) {
                    // The last three names share the tail aclq.
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.aclq();
                    command.ExecuteNonQuery();
                }

                ///ワクチン略称名称 
                fieldVal5 = (string)g.kk.acpc();
                if (!valiFields.Contains(fieldVal5)) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.aclq();
                    command.ExecuteNonQuery();
                }

                /// 単価適用禁止区分
                fieldVal5 = (string)g.kk.acpd();
                if (!valiFields.Contains(fieldVal5)) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_VACCINE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.aclq();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                // SetProjectError records the exception for Visual Basic's Err state and is not
                // cleared here. The new Exception carries only the message, so the original type,
                // inner exception and stack trace do not reach the caller.
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The list-form check, with one name on one table. The leading statement uses ac.y while
        /// the read and the change use ac.w8, and the change text (abqg + ac.w8 + acoo) does not
        /// contain the name.
        /// </summary>
        private static void AddPatientIdColumn(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.y + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// フィールド存在チェック用
                List<string> valiFields = new List<string>();

                command.CommandText = (string)g.kk.acnn() + ac.w8 + (string)g.kk.aapp();
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        string fieldName = Conversions.ToString(reader[(string)g.kk.acea()]);
                        if (!valiFields.Contains(fieldName)) {
                            valiFields.Add(fieldName);
                        }
                    }
                }

                /// 患者ID
                if (!valiFields.Contains((string)g.kk.aabw())) {
                    command.CommandText = (string)g.kk.abqg() + ac.w8 + (string)g.kk.acoo();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Uses the scalar form three times on ac.TBL_PETDATA: a first fixed probe (acol) and then
        /// two spliced names, each followed by its own change only when the probe yields DBNull.
        /// </summary>
        private static void AddPetConsentAgeColumns(SqlCommand command) {
            try {
                /// ペットデータマスタテーブルの存在チェック 
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();
                command.CommandText = (string)g.kk.abqd() + ac.TBL_PETDATA + (string)g.kk.acol();
                // ExecuteScalar returns the first column of the first row, or null when there are
                // no rows. Information.IsDBNull is true only for DBNull, so the change runs for a
                // DBNull first value and not for an empty result.
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_PETDATA + (string)g.kk.acom();
                    command.ExecuteNonQuery();
                }

                /// 承諾書月齢FROM
                string fieldVal5 = "";
                fieldVal5 = (string)g.kk.ykx();
                // The probe for a spliced name is abqd + table + abqe + name + abqf. The same name
                // is reused in the change text below, so the probe and the change always refer to
                // the same string.
                command.CommandText = (string)g.kk.abqd() + ac.TBL_PETDATA + (string)g.kk.abqe() + fieldVal5 + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_PETDATA + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acon();
                    command.ExecuteNonQuery();
                }

                /// 承諾書月齢TO
                fieldVal5 = (string)g.kk.ymc();
                // Same probe-then-change pair as above for the name from g.kk.ymc(), with the same
                // acon tail.
                command.CommandText = (string)g.kk.abqd() + ac.TBL_PETDATA + (string)g.kk.abqe() + fieldVal5 + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + ac.TBL_PETDATA + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acon();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Reads three columns from every row of ac.MST_VACCINE into one joined string per row. It
        /// then runs a fixed change statement for each row whose first part equals acoi and whose
        /// third part differs from acoj.
        /// </summary>
        private static void UpdateVaccineMasterColumn(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.y + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// 履歴重複チェック
                command.CommandText = (string)g.kk.aclz() + ac.MST_VACCINE + (string)g.kk.aapp();
                List<string> valiFields = new List<string>();
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        // The three values are joined with the ypl separator so the loop below can
                        // split them back into temp[0], temp[1] and temp[2].
                        valiFields.Add(Conversions.ToString(reader[(string)g.kk.acma()]) + (string)g.kk.ypl() + Conversions.ToString(reader[(string)g.kk.acmb()]) + (string)g.kk.ypl() + Conversions.ToString(reader[(string)g.kk.acmc()]));
                    }
                    // Closes the reader before the loop, which needs the connection free for
                    // ExecuteNonQuery on the same command.
                    reader.Close();
                }

                foreach (string valiField in valiFields) {
                    string[] temp = Strings.Split(valiField, (string)g.kk.ypl());
                    // CompareString with false does a binary comparison, so the match is exact and
                    // case-sensitive. The result is 0 only for equal strings, and null is compared
                    // as "".
                    if (Operators.CompareString(temp[0], (string)g.kk.acoi(), false) == 0) {
                        if (Operators.CompareString(temp[2], (string)g.kk.acoj(), false) != 0) {
                            try {
                                // The text contains no value from the row, so when several rows
                                // match, the identical statement runs once per match.
                                command.CommandText = (string)g.kk.abqg() + ac.MST_VACCINE + (string)g.kk.acok();
                                command.ExecuteNonQuery();
                            }
                            catch (Exception ex) {
                                // Errors from this change are swallowed: ClearProjectError resets
                                // the recorded error and the loop goes on to the next row, so only
                                // the outer read can make the method throw.
                                ProjectData.SetProjectError(ex);
                                Exception ex1 = ex;
                                ProjectData.ClearProjectError();
                            }
                        }

                    }
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Follows the same read-split-compare pattern as the vaccine method on ac.TBL_PETDATA,
        /// matching ymf in the first part and anything other than zuz in the third, and runs the
        /// fixed acoh statement per match.
        /// </summary>
        private static void UpdatePetDataColumn(SqlCommand command) {
            try {
                /// ペットデータマスタテーブルの存在チェック 
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// 履歴重複チェック
                command.CommandText = (string)g.kk.aclz() + ac.TBL_PETDATA + (string)g.kk.aapp();
                List<string> valiFields = new List<string>();
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        valiFields.Add(Conversions.ToString(reader[(string)g.kk.acma()]) + (string)g.kk.ypl() + Conversions.ToString(reader[(string)g.kk.acmb()]) + (string)g.kk.ypl() + Conversions.ToString(reader[(string)g.kk.acmc()]));
                    }
                    reader.Close();
                }

                foreach (string valiField in valiFields) {
                    string[] temp = Strings.Split(valiField, (string)g.kk.ypl());
                    // Both tests are joined with &&, so the third part is compared only after the
                    // first part matches. For example, a row whose first part equals ymf and whose
                    // third part equals zuz runs nothing.
                    if (Operators.CompareString(temp[0], (string)g.kk.ymf(), false) == 0 && Operators.CompareString(temp[2], (string)g.kk.zuz(), false) != 0) {
                        try {
                            command.CommandText = (string)g.kk.abqg() + ac.TBL_PETDATA + (string)g.kk.acoh();
                            command.ExecuteNonQuery();
                        }
                        catch (Exception ex) {
                            ProjectData.SetProjectError(ex);
                            Exception ex1 = ex;
                            // As in the vaccine method, a failing change is cleared and ignored so
                            // that the remaining rows are still processed.
                            ProjectData.ClearProjectError();
                        }
                    }
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// A single DBNull probe on ac.Y guards three dependent steps: two fixed statements, a
        /// value read, and a statement built from that value. When the probe is not DBNull, none of
        /// them runs.
        /// </summary>
        private static void AddBackColorColumns(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();
                command.CommandText = (string)g.kk.abqd() + ac.Y + (string)g.kk.acob();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    //背景色
                    command.CommandText = (string)g.kk.abqg() + ac.Y + (string)g.kk.acoc();
                    command.ExecuteNonQuery();
                    //納品書背景色
                    command.CommandText = (string)g.kk.abqg() + ac.Y + (string)g.kk.acod();
                    command.ExecuteNonQuery();
                    command.CommandText = (string)g.kk.acoe() + ac.Y + (string)g.kk.acof();
                    // Conversions.ToString of a null scalar (no rows) gives null, and
                    // CompareString treats null as "", so an empty result skips the statement
                    // below just as an empty string does.
                    string colValue = Conversions.ToString(command.ExecuteScalar());
                    if (Operators.CompareString(colValue, "", false) != 0) {
                        // The value read above is placed as is between acmi and yqa, so the text
                        // of this statement depends on what the database returned.
                        command.CommandText = (string)g.kk.acog() + ac.Y + (string)g.kk.acmi() + colValue + (string)g.kk.yqa();
                        command.ExecuteNonQuery();
                    }
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The list-form check on ac.MST_INS for a single name; the change uses the fixed tail
        /// acoa, with no spliced name.
        /// </summary>
        private static void AddInsMailAttributeColumn(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.y + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// フィールド存在チェック用
                List<string> valiFields = new List<string>();

                command.CommandText = (string)g.kk.acnn() + ac.MST_INS + (string)g.kk.aapp();
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        string fieldName = Conversions.ToString(reader[(string)g.kk.acea()]);
                        if (!valiFields.Contains(fieldName)) {
                            valiFields.Add(fieldName);
                        }
                    }
                }

                /// メール属性
                if (!valiFields.Contains((string)g.kk.acnz())) {
                    command.CommandText = (string)g.kk.abqg() + ac.MST_INS + (string)g.kk.acoa();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The scalar-form check for one spliced name on ac.MST_SYS_COORDINATE; the change appends
        /// the tail acmu.
        /// </summary>
        private static void AddSysCoordinateColumn(SqlCommand command) {
            try {
                /// システム座標テーブルの存在チェック 
                command.CommandText = (string)g.kk.abqo() + ac.y + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                // fieldVal5 is set once and used in both the probe and the change, so the two
                // always name the same string.
                string fieldVal5 = (string)g.kk.aafh();
                command.CommandText = (string)g.kk.abqd() + ac.MST_SYS_COORDINATE + (string)g.kk.abqe() + fieldVal5 + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + ac.MST_SYS_COORDINATE + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acmu();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The scalar-form check on ac.w9. Unlike the others, its probe begins with acnx rather
        /// than abqd, and the change appends the tail acny.
        /// </summary>
        private static void xdz(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                string fieldVal5 = (string)g.kk.acnw();
                command.CommandText = (string)g.kk.acnx() + ac.w9 + (string)g.kk.abqe() + fieldVal5 + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + ac.w9 + (string)g.kk.abqh() + fieldVal5 + (string)g.kk.acny();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The list-form check on ac.wG guards eight statements and a file copy with one test. Only
        /// the first name (acno) is looked for. When it is missing, all eight spliced-name
        /// statements run in order with the tail acls.
        /// </summary>
        private static void AddPdfFaxMailColumns(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.y + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// フィールド存在チェック用
                List<string> valiFields = new List<string>();

                command.CommandText = (string)g.kk.acnn() + ac.wG + (string)g.kk.aapp();
                using (SqlDataReader reader = command.ExecuteReader()) {
                    while (reader.Read()) {
                        string fieldName = Conversions.ToString(reader[(string)g.kk.acea()]);
                        if (!valiFields.Contains(fieldName)) {
                            valiFields.Add(fieldName);
                        }
                    }
                }

                /// PDFファイル名
                if (!valiFields.Contains((string)g.kk.acno())) {
                    string colName = "";
                    colName = (string)g.kk.acno();
                    // If any of the eight statements throws, the ones after it and the file copy
                    // are skipped and the outer catch rethrows.
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    ///PGロゴ
                    colName = (string)g.kk.acnp();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// paper fax tennshujyo
                    colName = (string)g.kk.acnq();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// paper fax to
                    colName = (string)g.kk.acnr();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// paper fax hosoku
                    colName = (string)g.kk.acns();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// mail tennshujyo
                    colName = (string)g.kk.acnt();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// mail to
                    colName = (string)g.kk.acnu();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    /// mail hosoku
                    colName = (string)g.kk.acnv();
                    command.CommandText = (string)g.kk.abqg() + ac.wG + (string)g.kk.abqh() + colName + (string)g.kk.acls();
                    command.ExecuteNonQuery();

                    ///システムフォルダのロゴファイルをチェックしなければ取り込む
                    string defaultPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + (string)g.kk.acnl();
                    if (!File.Exists(defaultPath)) {
                        string copyPath = Path.GetDirectoryName(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)) + (string)g.kk.acnm();
                        // The copy happens only when the target is missing and the source exists,
                        // so CopyFile, which does not overwrite by default, is never asked to
                        // replace a file here.
                        if (File.Exists(copyPath)) {
                            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(copyPath, defaultPath);
                        }
                    }
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// Copies the same file between the same two paths as above, without the table check.
        /// Unlike that copy, it does not test that the source exists, so a missing source makes
        /// CopyFile throw, and the outer catch rethrows that as a plain Exception.
        /// </summary>
        private static void CopyLogoFile() {
            try {
                ///システムフォルダのロゴファイルをチェックしなければ取り込む
                string defaultPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + (string)g.kk.acnl();
                if (!File.Exists(defaultPath)) {
                    string copyPath = Path.GetDirectoryName(Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location)) + (string)g.kk.acnm();
                    Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(copyPath, defaultPath);
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The scalar-form check for one name on ac.TBL_SALES; the change appends the tail aclq,
        /// which is shared with the last three vaccine names.
        /// </summary>
        private static void xeb(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                string tableName;
                string colName;
                // The table and name are held in locals, and each is used once in the probe and
                // once in the change.
                tableName = ac.TBL_SALES;
                colName = (string)g.kk.acnk();
                command.CommandText = (string)g.kk.abqd() + tableName + (string)g.kk.abqe() + colName + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + tableName + (string)g.kk.abqh() + colName + (string)g.kk.aclq();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        /// <summary>
        /// The scalar-form check for the name acnj on the table ac.o; the change appends the tail
        /// acni.
        /// </summary>
        private static void AddExamCenterCodeColumn(SqlCommand command) {
            try {
                command.CommandText = (string)g.kk.abqo() + ac.d + (string)g.kk.yqa();
                command.ExecuteNonQuery();

                /// 検査センターコード
                string tableName;
                string colName;
                tableName = ac.o;
                colName = (string)g.kk.acnj();
                command.CommandText = (string)g.kk.abqd() + tableName + (string)g.kk.abqe() + colName + (string)g.kk.abqf();
                if (Information.IsDBNull(RuntimeHelpers.GetObjectValue(command.ExecuteScalar()))) {
                    command.CommandText = (string)g.kk.abqg() + tableName + (string)g.kk.abqh() + colName + (string)g.kk.acni();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex) {
                ProjectData.SetProjectError(ex);
                Exception ex1 = ex;
                throw new Exception(ex1.Message);
            }
        }

        #endregion
    }
}
