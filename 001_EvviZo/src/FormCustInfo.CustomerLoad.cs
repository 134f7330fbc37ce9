/*
 * Loads one customer's record and a pet's face-image rows from SQL Server into form state, and
 * supplies text-fitting and small lookup helpers for the customer form. Each query is built from
 * kk string fragments, an ac table name and a key with its apostrophes doubled. It is filled into
 * a DataTable through ac.ConnectionString1 and then narrowed again with DataTable.Select. Loaded
 * values go into the shared _customer object or into the caller's PetRecord, which is passed by
 * ref. The database methods catch every exception, show its message in a MessageBox and report
 * failure through a false or -1 result instead of rethrowing. FitTextToLabel owns the Graphics it
 * creates and lends it to TruncateText.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Imaging;
using System.Data;
using System.Data.SqlClient;

using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

using w;
using g;

namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
    {
        /// <summary>
        /// Returns true once every field of _customer has been assigned from the matching row, and
        /// false when the query finds no row or any step throws. An exception after the first
        /// assignment leaves _customer partly updated: earlier fields hold the new row's values and
        /// later fields keep the previous customer's values.
        /// </summary>
        private bool LoadCustomerData(string custId)
        {
            bool result;

            try
            {
                // Doubling each apostrophe keeps an id such as O'Neil a single SQL string literal
                // (O''Neil) inside the concatenated query; a null id stays null and concatenates
                // as an empty string.
                string escapedCustId = custId == null ? null : custId.Replace("'", "''");
                string selectCmd = (string)kk.ypv() + ac.TBL_CUSTDATA + (string)kk.aaqe() + escapedCustId + (string)kk.ydw();
                // Fill opens the connection from ac.ConnectionString1 itself and closes it again
                // when it is done.
                SqlDataAdapter dataAdapter = new SqlDataAdapter(selectCmd, ac.ConnectionString1);
                DataTable dbDataTable = new DataTable();
                dataAdapter.Fill(dbDataTable);

                // No matching row returns false before any shared customer field is touched, so
                // the previous customer's values stay in _customer.
                if (dbDataTable.Rows.Count == 0)
                {
                    return false;
                }


                // The in-memory Select filters the fetched rows again, using a filter built from
                // the same escaped id, and [0] takes the first match. If the filter matches
                // nothing, the IndexOutOfRangeException lands in the catch before _customer is
                // touched.
                DataRow dbDataRow = dbDataTable.Select((string)kk.adtv() + escapedCustId + (string)kk.ydw())[0];

                // These two integer fields go through ToString and Conversions.ToInteger with no
                // DBNull check, so a null column becomes an empty string and the conversion throws
                // into the catch.
                _customer.me = Conversions.ToInteger(dbDataRow[(string)kk.aduu()].ToString());
                _customer.w = Conversions.ToInteger(dbDataRow[(string)kk.abrv()].ToString());
                // DBNull.ToString() returns an empty string, so these two fields become "" on null
                // even without the IsDBNull check used below.
                _customer.mf = dbDataRow[(string)kk.aauf()].ToString();
                _customer.mg = dbDataRow[(string)kk.abfh()].ToString();
                _customer.x = (Information.IsDBNull(dbDataRow[(string)kk.zqk()]) ? "" : dbDataRow[(string)kk.zqk()].ToString());
                _customer.mh = (Information.IsDBNull(dbDataRow[(string)kk.zql()]) ? "" : dbDataRow[(string)kk.zql()].ToString());
                _customer.g = (Information.IsDBNull(dbDataRow[(string)kk.aaug()]) ? "" : dbDataRow[(string)kk.aaug()].ToString());
                _customer.c = (Information.IsDBNull(dbDataRow[(string)kk.aauh()]) ? "" : dbDataRow[(string)kk.aauh()].ToString());
                // Besides the null-to-empty rule, every occurrence of the kk.xtr() fragment is
                // removed from this value.
                _customer.F = (Information.IsDBNull(dbDataRow[(string)kk.abdm()]) ? "" : dbDataRow[(string)kk.abdm()].ToString().Replace((string)kk.xtr(), ""));
                _customer.b = (Information.IsDBNull(dbDataRow[(string)kk.aaui()]) ? "" : dbDataRow[(string)kk.aaui()].ToString());
                _customer.Q = (Information.IsDBNull(dbDataRow[(string)kk.aauj()]) ? "" : dbDataRow[(string)kk.aauj()].ToString());
                _customer.mi = (Information.IsDBNull(dbDataRow[(string)kk.aauk()]) ? "" : dbDataRow[(string)kk.aauk()].ToString());
                _customer.W = (Information.IsDBNull(dbDataRow[(string)kk.aduv()]) ? "" : dbDataRow[(string)kk.aduv()].ToString());
                _customer.h = (Information.IsDBNull(dbDataRow[(string)kk.adie()]) ? "" : dbDataRow[(string)kk.adie()].ToString());
                _customer.e = (Information.IsDBNull(dbDataRow[(string)kk.aaul()]) ? "" : dbDataRow[(string)kk.aaul()].ToString());
                _customer.mj = (Information.IsDBNull(dbDataRow[(string)kk.aduw()]) ? "" : dbDataRow[(string)kk.aduw()].ToString());
                _customer.v = (Information.IsDBNull(dbDataRow[(string)kk.adif()]) ? "" : dbDataRow[(string)kk.adif()].ToString());
                _customer.G = (Information.IsDBNull(dbDataRow[(string)kk.aaum()]) ? "" : dbDataRow[(string)kk.aaum()].ToString());
                _customer.H = (Information.IsDBNull(dbDataRow[(string)kk.adux()]) ? "" : dbDataRow[(string)kk.adux()].ToString());
                _customer.r = (Information.IsDBNull(dbDataRow[(string)kk.adig()]) ? "" : dbDataRow[(string)kk.adig()].ToString());
                _customer.z = (Information.IsDBNull(dbDataRow[(string)kk.aaun()]) ? "" : dbDataRow[(string)kk.aaun()].ToString());
                _customer.q = (Information.IsDBNull(dbDataRow[(string)kk.aduy()]) ? "" : dbDataRow[(string)kk.aduy()].ToString());
                _customer.K = (Information.IsDBNull(dbDataRow[(string)kk.adih()]) ? "" : dbDataRow[(string)kk.adih()].ToString());
                // From here the string columns use Conversions.ToString instead of ToString(),
                // with the same empty-string result for DBNull.
                _customer.mt = (Information.IsDBNull(dbDataRow[(string)kk.adim()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adim()]));
                _customer.mu = (Information.IsDBNull(dbDataRow[(string)kk.advk()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.advk()]));
                _customer.J = (Information.IsDBNull(dbDataRow[(string)kk.adii()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adii()]));
                _customer.V = (Information.IsDBNull(dbDataRow[(string)kk.adin()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adin()]));
                _customer.D = (Information.IsDBNull(dbDataRow[(string)kk.advl()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.advl()]));
                _customer.R = (Information.IsDBNull(dbDataRow[(string)kk.adij()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adij()]));
                _customer.mv = (Information.IsDBNull(dbDataRow[(string)kk.adio()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adio()]));
                _customer.T = (Information.IsDBNull(dbDataRow[(string)kk.advm()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.advm()]));
                _customer.O = (Information.IsDBNull(dbDataRow[(string)kk.adik()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adik()]));
                _customer.L = (Information.IsDBNull(dbDataRow[(string)kk.adip()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adip()]));
                _customer.B = (Information.IsDBNull(dbDataRow[(string)kk.advn()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.advn()]));
                _customer.U = (Information.IsDBNull(dbDataRow[(string)kk.adil()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.adil()]));
                // DBNull in these decimal columns becomes zero instead of being converted.
                _customer.mk = (Information.IsDBNull(dbDataRow[(string)kk.aduz()]) ? 0m : Conversions.ToDecimal(dbDataRow[(string)kk.aduz()].ToString()));
                // A non-null value is converted from its string form, so it must parse as a
                // decimal; otherwise the conversion throws and the whole load returns false.
                _customer.ml = (Information.IsDBNull(dbDataRow[(string)kk.adva()]) ? 0m : Conversions.ToDecimal(dbDataRow[(string)kk.adva()].ToString()));
                _customer.s = (Information.IsDBNull(dbDataRow[(string)kk.advb()]) ? "" : dbDataRow[(string)kk.advb()].ToString());
                _customer.d = (Information.IsDBNull(dbDataRow[(string)kk.advc()]) ? "" : dbDataRow[(string)kk.advc()].ToString());
                _customer.y = (Information.IsDBNull(dbDataRow[(string)kk.advd()]) ? "" : dbDataRow[(string)kk.advd()].ToString());
                _customer.mn = (Information.IsDBNull(dbDataRow[(string)kk.adve()]) ? "" : dbDataRow[(string)kk.adve()].ToString());
                _customer.t = (Information.IsDBNull(dbDataRow[(string)kk.advf()]) ? "" : dbDataRow[(string)kk.advf()].ToString());
                _customer.M = (Information.IsDBNull(dbDataRow[(string)kk.advg()]) ? "" : dbDataRow[(string)kk.advg()].ToString());
                // DBNull in these boolean columns becomes false instead of being converted.
                _customer.mo = (Information.IsDBNull(dbDataRow[(string)kk.advh()]) ? false : Conversions.ToBoolean(dbDataRow[(string)kk.advh()].ToString()));
                _customer.mp = (Information.IsDBNull(dbDataRow[(string)kk.advi()]) ? false : Conversions.ToBoolean(dbDataRow[(string)kk.advi()].ToString()));
                // mq sits among the booleans but is a decimal field and defaults to 0m, like mk
                // and ml.
                _customer.mq = (Information.IsDBNull(dbDataRow[(string)kk.advj()]) ? 0m : Conversions.ToDecimal(dbDataRow[(string)kk.advj()].ToString()));
                _customer.E = (Information.IsDBNull(dbDataRow[(string)kk.aatn()]) ? "" : dbDataRow[(string)kk.aatn()].ToString());

                // Only the presence of the kk.acpi() column is checked. The four columns read with
                // it are assumed to exist too, and a missing one makes the row indexer throw an
                // ArgumentException into the catch.
                if (dbDataRow.Table.Columns.Contains((string)kk.acpi()))
                {
                    _customer.S = (Information.IsDBNull(dbDataRow[(string)kk.acpi()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.acpi()]));
                    _customer.mr = (Information.IsDBNull(dbDataRow[(string)kk.acpk()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.acpk()]));
                    _customer.X = (Information.IsDBNull(dbDataRow[(string)kk.acpm()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.acpm()]));
                    _customer.N = (Information.IsDBNull(dbDataRow[(string)kk.acpo()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.acpo()]));
                    _customer.A = (Information.IsDBNull(dbDataRow[(string)kk.acpq()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.acpq()]));
                }
                else
                {
                    // Without those columns the five fields are reset to empty strings rather than
                    // keeping the previous customer's values.
                    _customer.S = "";
                    _customer.mr = "";
                    _customer.X = "";
                    _customer.N = "";
                    _customer.A = "";
                }
                // kk.aban() is checked on its own, so j is loaded whether or not the five columns
                // above exist.
                if (dbDataRow.Table.Columns.Contains((string)kk.aban()))
                {
                    _customer.j = (Information.IsDBNull(dbDataRow[(string)kk.aban()]) ? "" : Conversions.ToString(dbDataRow[(string)kk.aban()]));
                }
                else
                {
                    _customer.j = "";
                }
                result = true;
                return result;
            }
            catch (Exception ex)
            {
                // SetProjectError records the exception in the Visual Basic Err object and
                // ClearProjectError resets it, which keeps that error state consistent around the
                // message box.
                ProjectData.SetProjectError(ex);
                Exception exception = ex;

                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }
            // Reached only from the catch, since every path through the try returns directly.
            return false;
        }

        /// <summary>
        /// Appends the face-image rows whose key matches faceImage.aao to faceImage.abe without
        /// clearing the list. Rows already in the list are kept, so a second call adds the same
        /// rows again. An exception stops the loop, shows its message and leaves the rows added so
        /// far in place.
        /// </summary>
        private void LoadFaceImageRows(ref w.PetRecord faceImage)
        {
            try
            {
                string escapedKey = faceImage.aao == null ? null : faceImage.aao.Replace("'", "''");
                string selectCmd = (string)kk.ypv() + ac.TBL_FACEIMAGE + (string)kk.aate() + escapedKey + (string)kk.ydw();
                SqlDataAdapter dataAdapter = new SqlDataAdapter(selectCmd, ac.ConnectionString1);
                DataTable dbDataTable = new DataTable();
                dataAdapter.Fill(dbDataTable);
                DataRow[] array = dbDataTable.Select((string)kk.adtq() + escapedKey + (string)kk.ydw());

                for (int i = 0;i < array.Length;i++)
                {
                    DataRow dataRow = array[i];
                    // Only ImageText has an explicit DBNull check. A null Id, PetId or Seq throws
                    // during integer conversion, while a null KarteNo or Timestamp becomes an
                    // empty string through ToString.
                    w.FaceImage imageRow = new w.FaceImage
                    {
                        Id = Conversions.ToInteger(dataRow[(string)kk.aaqq()]),
                        PetId = Conversions.ToInteger(dataRow[(string)kk.yha()]),
                        KarteNo = dataRow[(string)kk.yhm()].ToString(),
                        Seq = Conversions.ToInteger(dataRow[(string)kk.adtr()]),
                        Timestamp = dataRow[(string)kk.adts()].ToString(),
                        ImageText = (Information.IsDBNull(dataRow[(string)kk.adtt()]) ? "" : dataRow[(string)kk.adtt()].ToString())
                    };

                    faceImage.abe.Add(imageRow);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;

                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Recolours only the direct children of control_select whose Tag, read as a string, equals
        /// kk.zaf(); controls nested inside those children are not visited. When 黒色にする is true they
        /// become Color.Gray, and when it is false they become ac.colorB4.
        /// </summary>
        private void SetTaggedControlsColor(Control control_select, bool 黒色にする)
        {
            foreach (Control control_asu in control_select.Controls)
            {
                if (control_asu.Tag != null && Conversions.ToString(control_asu.Tag) == (string)kk.zaf())
                {
                    if (黒色にする)
                    {
                        control_asu.BackColor = Color.Gray;
                    }
                    else
                    {
                        control_asu.BackColor = ac.colorB4;
                    }
                }
            }
        }

        /// <summary>
        /// Maps indexes 0 through 4 to five kk fragments. Any other value, whether negative or
        /// above 4, falls back to the index-0 fragment, so the method always returns one of the
        /// five.
        /// </summary>
        private string GetKeyByIndex(int col_baseline)
        {
            string col_setleft;
            switch (col_baseline)
            {
                case 0:
                    col_setleft = (string)kk.ykm();
                    break;
                case 1:
                    col_setleft = (string)kk.ykn();
                    break;
                case 2:
                    col_setleft = (string)kk.yko();
                    break;
                case 3:
                    col_setleft = (string)kk.ykp();
                    break;
                case 4:
                    col_setleft = (string)kk.ykq();
                    break;
                default:
                    col_setleft = (string)kk.ykm();
                    break;
            }

            return col_setleft;
        }

        /// <summary>
        /// Returns the Id column of the last row in the result, or -1 when the query returns no
        /// rows or any exception occurs. masterId is formatted with Conversions.ToString and placed
        /// directly into the query text.
        /// </summary>
        private int GetLastFaceImageRowId(int masterId)
        {
            int num = -1;

            try
            {
                string selectCmd = (string)kk.ambm() + ac.TBL_FACEIMAGE + (string)kk.ypz() + Conversions.ToString(masterId) + (string)kk.ambn();
                SqlDataAdapter dataAdapter = new SqlDataAdapter(selectCmd, ac.ConnectionString1);
                DataTable dbDataTable = new DataTable();
                dataAdapter.Fill(dbDataTable);

                if (dbDataTable.Rows.Count != 0)
                {
                    // Rows.Count - 1 selects the final row; with a single row that is row 0.
                    num = Conversions.ToInteger(dbDataTable.Rows[dbDataTable.Rows.Count - 1][(string)kk.aaqq()]);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception exception = ex;

                MessageBox.Show(exception.Message);
                ProjectData.ClearProjectError();
            }

            return num;
        }

        /// <summary>
        /// Returns str unchanged when its measured width fits the label, and otherwise the
        /// shortened text from TruncateText. The measurement uses the label's own Font with a
        /// layout width of 1000.
        /// </summary>
        private string FitTextToLabel(string str, Label lab_target)
        {
            string result = str;

            //ネーム項目の文字が長い場合につめる処理
            Graphics g = lab_target.CreateGraphics();
            // The Graphics is disposed in finally, after TruncateText has used it, so it is
            // released even when measuring throws.
            try
            {
                StringFormat format = new StringFormat();
                Font font = lab_target.Font;
                SizeF size = g.MeasureString(str, font, 1000, format);

                if (size.Width > lab_target.Width)
                {
                    // The Graphics is passed by ref, but TruncateText only measures with it;
                    // disposing it stays this method's job.
                    result = TruncateText(str, lab_target.Width, ref g, font);
                }
            }
            finally
            {
                g.Dispose();
            }
            return result;
        }

        /// <summary>
        /// Drops characters from the end of s, appends the kk.yhj() marker, and returns the first
        /// candidate whose measured width is strictly less than Wid1. The first try already removes
        /// two characters: for a five-character s, num runs from 1 to 4, keeping three, two, one
        /// and then zero characters before the marker. If no candidate fits, or s has one character
        /// or fewer so the loop never runs, s is returned unchanged.
        /// </summary>
        private string TruncateText(string s, int Wid1, ref Graphics ggg, Font fontF)
        {
            StringFormat format1 = new StringFormat();
            string result = s;
            // checked makes the index arithmetic throw on integer overflow instead of wrapping;
            // since num never exceeds s.Length - 1, the substring length stays at zero or more.
            checked
            {

                int len = s.Length - 1;

                for (int num = 1; num <= len; num++)
                {
                    //指定の幅に収まるまで文字を削っていく
                    string str = s.Substring(0, s.Length - 1 - num) + (string)kk.yhj();
                    SizeF size = ggg.MeasureString(str, fontF, 1000, format1);

                    if (size.Width < Wid1)
                    {
                        result = str;
                        break;
                    }
                }

                return result;
            }
        }

        /// <summary>
        /// Works like TruncateText but appends s2 after the marker, so s2 always survives whole and
        /// its width counts against Wid1. For s = "abcdef" and num = 2 the candidate is "abc" plus
        /// the marker plus s2. The Graphics is taken by value and is not disposed here, so the
        /// caller keeps ownership.
        /// </summary>
        private string TruncateTextWithSuffix(string s, int Wid1, Graphics ggg, Font fontF, string s2)
        {
            StringFormat format1 = new StringFormat();
            string result = s;

            checked
            {

                int len = s.Length - 1;

                for (int num = 1; num <= len; num++)
                {
                    //指定の幅に収まるまで文字を削っていく
                    string str = s.Substring(0, s.Length - 1 - num) + (string)kk.yhj() + s2;
                    SizeF size = ggg.MeasureString(str, fontF, 1000, format1);

                    if (size.Width < Wid1)
                    {
                        result = str;
                        break;
                    }
                }

                return result;
            }
        }

        /// <summary>
        /// Returns whatever Д.υ produces for this form and birthday, with no further processing
        /// here.
        /// </summary>
        public string[] GetAgeAndMonth(DateTime birthday)
        {
            return Д.υ(this, birthday);
        }
    }
}
