/*
 * Builds text records from customer and detail data: a fixed header taken from kk string parts,
 * then each field value in a fixed order, with text fields between wrapStart and wrapEnd and other
 * fields after prefix. GetSpecXml produces one record from a customer row, plus extra fields read
 * from the database when that row's flag is set. GetSpecDetailXml produces one record for each row
 * of a table and joins them into one string. In both methods the order of the header parts must
 * match the order of the appended values.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using kk = global::g.kk;
using C1.Win.C1Command;
using C1.Win.C1Input;
using System.Data.SqlClient;

namespace EvviZo
{
    public partial class FormCustInfo : Form
    {
        /// <summary>
        /// Uses the caller's open command, replacing its CommandText, so the command must have a
        /// usable connection before this call.
        /// </summary>
        private string GetSpecXml(SqlCommand command, DataRow drCust, int iSqlType)
        {
            var sb = new StringBuilder();
            try
            {
                // The flag decides whether the extra query runs, and it is also written into the
                // record further down.
                var IsOne = Conversions.ToBoolean(drCust[(string)kk.afdj()]);
                string tanToNissu = "";
                // These defaults match the values used when a column is DBNull, so a missing row
                // and a null column give the same output.
                string lineNo = (string)kk.absg();
                string recNo = (string)kk.ylh();
                string recTotal = (string)kk.ylh();
                string receiveDate = "";
                string payDueDate = "";
                string jouyouDate = "";
                string nescomDate = "";
                string collectDate = "";
                if (IsOne)
                {
                    var dt = new DataTable();
                    using (dt)
                    {
                        // The customer value goes through ToInteger before it is joined into the
                        // SQL text, so only a number's text is inserted; a non-numeric value
                        // throws here.
                        command.CommandText = (string)kk.ypv() + w.ac.n + (string)kk.zia() + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.zhz()])) + (string)kk.yqa();
                        dt.Load(command.ExecuteReader());
                        if (dt.Rows.Count > 0)
                        {
                            // Only the first row is read, and any further rows are ignored.
                            var dr = dt.Rows[0];
                            tanToNissu = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhl()])) ? Conversions.ToString(dr[(string)kk.alhl()]) : "";
                            // Three outcomes: DBNull gives kk.absg(), false gives kk.ylh(), and
                            // true gives kk.zaf().
                            lineNo = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhm()])) ? (!Conversions.ToBoolean(dr[(string)kk.alhm()]) ? (string)kk.ylh() : (string)kk.zaf()) : (string)kk.absg();
                            recNo = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhn()])) ? Conversions.ToString(dr[(string)kk.alhn()]) : (string)kk.ylh();
                            recTotal = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alho()])) ? Conversions.ToString(dr[(string)kk.alho()]) : (string)kk.ylh();
                            receiveDate = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhp()])) ? Conversions.ToString(dr[(string)kk.alhp()]) : "";
                            payDueDate = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhq()])) ? Conversions.ToString(dr[(string)kk.alhq()]) : "";
                            jouyouDate = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhr()])) ? Conversions.ToString(dr[(string)kk.alhr()]) : "";
                            nescomDate = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.alhs()])) ? Conversions.ToString(dr[(string)kk.alhs()]) : "";
                            collectDate = !Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)kk.ahsl()])) ? Conversions.ToString(dr[(string)kk.ahsl()]) : "";
                        }
                    }
                }
                // Now is read once, so both timestamps formatted below come from the same instant.
                var dt1 = DateAndTime.Now;
                string wrapStart = (string)kk.zfi();
                string wrapEnd = (string)kk.ydw();
                string prefix = (string)kk.ypo();
                // The parts that follow end with kk.zho(), and the first value is appended
                // directly after them.
                sb.Append((string)kk.zej() + w.ac.TBL_SPEC);
                foreach (object part in new[]
                {
                    kk.zga(), kk.zgb(), kk.zgc(), kk.zgd(), kk.zge(), kk.zgf(), kk.zgg(), kk.zgh(), kk.zgi(),
                    kk.zgj(), kk.zgk(), kk.zgl(), kk.zgm(), kk.zgn(), kk.zgo(), kk.zgp(), kk.zgq(),
                    kk.alht(), kk.alhu(), kk.alhv(), kk.alhw(), kk.alhx(), kk.alhy(), kk.alhz(), kk.alia(), kk.alib(),
                    kk.zgx(), kk.zgy(), kk.zgz(), kk.zha(), kk.zhb(), kk.zhc(), kk.zhd(), kk.zhe(), kk.zhf(), kk.zhg(),
                    kk.alic(), kk.alid(), kk.zhh(), kk.zhi(), kk.zhj(), kk.zhk(), kk.alie(), kk.zhl(),
                    kk.alif(), kk.alig(), kk.zhm(), kk.zhn(), kk.alih(), kk.zfh(), kk.zho()
                })
                {
                    sb.Append((string)part);
                }

                // These customer columns are converted with no DBNull check, unlike the fields
                // further down that map DBNull to an empty string.
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aefj()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.abao()]) + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.yha()])));
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.zic()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aawo()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.ahvw()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.acfp()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aefr()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.ahud()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aefs()]) + wrapEnd);
                sb.Append(prefix + Conversions.ToString(iSqlType));
                // The flag is written with the same two codes that lineNo uses for false and true.
                sb.Append(prefix + (!IsOne ? (string)kk.ylh() : (string)kk.zaf()));
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aeft()]) + wrapEnd);
                // These values come from the optional query, so when the flag is false they stay
                // at the defaults set above.
                sb.Append(wrapStart + tanToNissu + wrapEnd);
                sb.Append(prefix + lineNo);
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.afdl()])));
                // A DBNull in these columns is written as an empty wrapped value rather than
                // throwing.
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.achl()])) ? Conversions.ToString(drCust[(string)kk.achl()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.achm()])) ? Conversions.ToString(drCust[(string)kk.achm()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsh()])) ? Conversions.ToString(drCust[(string)kk.ahsh()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsi()])) ? Conversions.ToString(drCust[(string)kk.ahsi()]) : "") + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.ahwy()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.ahwx()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.ahww()])));
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.zdw()])) ? Conversions.ToString(drCust[(string)kk.zdw()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsj()])) ? Conversions.ToString(drCust[(string)kk.ahsj()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.zds()])) ? Conversions.ToString(drCust[(string)kk.zds()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahvq()])) ? Conversions.ToString(drCust[(string)kk.ahvq()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsg()])) ? Conversions.ToString(drCust[(string)kk.ahsg()]) : "") + wrapEnd);
                // recNo and recTotal keep their kk.ylh() default unless the query returned a
                // non-null value.
                sb.Append(prefix + recNo);
                sb.Append(prefix + recTotal);
                sb.Append(wrapStart + receiveDate + wrapEnd);
                sb.Append(wrapStart + payDueDate + wrapEnd);
                sb.Append(wrapStart + jouyouDate + wrapEnd);
                sb.Append(wrapStart + nescomDate + wrapEnd);
                sb.Append(wrapStart + collectDate + wrapEnd);
                sb.Append(wrapStart + _selectedPet.B + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.aleb()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.alec()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.aled()])));
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aefq()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(drCust[(string)kk.aefe()]) + wrapEnd);
                // This column goes through ToDecimal, so a value such as 12.50 is written in
                // decimal form rather than as an integer.
                sb.Append(prefix + Conversions.ToString(Conversions.ToDecimal(drCust[(string)kk.abar()])));
                // These two fixed parts are written between values, so adding a field here also
                // means changing the header parts.
                sb.Append((string)kk.zhs());
                sb.Append((string)kk.zhr());
                // The same instant dt1 is formatted twice, with kk.alii() here and kk.zfl() below.
                sb.Append(wrapStart + dt1.ToString((string)kk.alii()) + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsm()])) ? Conversions.ToString(drCust[(string)kk.ahsm()]) : "") + wrapEnd);
                sb.Append(wrapStart + (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(drCust[(string)kk.ahsn()])) ? Conversions.ToString(drCust[(string)kk.ahsn()]) : "") + wrapEnd);
                sb.Append(wrapStart + dt1.ToString((string)kk.zfl()) + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(drCust[(string)kk.abau()])));
                sb.Append((string)kk.zhr());
                sb.Append((string)kk.ytg());
            }
            catch (Exception ex)
            {
                // Any failure is rethrown as a plain Exception that carries only the original
                // message, so callers cannot tell the original exception type.
                ProjectData.SetProjectError(ex);
                var ex1 = ex;
                throw new Exception(ex1.Message);
            }

            return sb.ToString();
        }

        /// <summary>
        /// Returns the records for every row joined together, or an empty string when dt has no
        /// rows.
        /// </summary>
        private string GetSpecDetailXml(DataTable dt, int tsukiId, int hospitalId)
        {
            var sb = new StringBuilder();
            // A null filter selects every row, and the rows are sorted by the kk.abaq() column,
            // which is also the second value written.
            var arrDr = dt.Select(null, (string)kk.abaq());
            // For an empty array UBound returns -1, so the loop body never runs.
            for (int i = 0, loopTo = Information.UBound(arrDr); i <= loopTo; i++)
            {
                DataRow dr = arrDr[i];
                // Joins two row columns and the hospital id, formatted with kk.zfk(), into one key
                // string that is written near the end of the record.
                string strPk = Conversions.ToString(dr[(string)kk.alhg()]) + (string)kk.xtr() + Conversions.ToString(dr[(string)kk.alhh()]) + (string)kk.zfj() + hospitalId.ToString((string)kk.zfk());
                string wrapStart = (string)kk.zfi();
                string wrapEnd = (string)kk.ydw();
                string prefix = (string)kk.ypo();
                // The header is appended again on each pass, so every row becomes a complete
                // record of its own.
                sb.Append((string)kk.zej() + w.ac.TBL_SPEC_DETAIL);
                foreach (object part in new[]
                {
                    kk.zek(), kk.zel(), kk.zem(), kk.zen(), kk.zeo(), kk.zep(), kk.zeq(), kk.zer(),
                    kk.zes(), kk.zet(), kk.zeu(), kk.zev(), kk.zew(), kk.zex(), kk.zey(), kk.zez(),
                    kk.zfa(), kk.zfb(), kk.zfc(), kk.zfd(), kk.zfe(), kk.zff(), kk.zfg(), kk.zfh()
                })
                {
                    sb.Append((string)part);
                }

                // tsukiId is written straight after the header with no prefix, and the same value
                // goes into every row's record.
                sb.Append(Conversions.ToString(tsukiId));
                sb.Append(prefix + Conversions.ToString(dr[(string)kk.abaq()]));
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.abap()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.zid()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.alhi()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.ahwe()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.alhj()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.aeig()]) + wrapEnd);
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.zif()]) + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToDecimal(dr[(string)kk.zig()])));
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.zih()]) + wrapEnd);
                sb.Append(prefix + Conversions.ToString(Conversions.ToDecimal(dr[(string)kk.afbr()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(dr[(string)kk.zie()])));
                // The kk.ahvr() column is converted here, but its value is overwritten in both
                // branches below, so only its conversion affects the outcome.
                decimal zeiKomi = Conversions.ToDecimal(dr[(string)kk.zii()]);
                decimal zeiNuki = Conversions.ToDecimal(dr[(string)kk.ahvr()]);
                // The tax type is read again for each row inside the loop.
                w.ClinicSettings.TaxType tax = w.ClinicSettings.GetTaxType();
                if (tax == w.ClinicSettings.TaxType.OutTax)
                {
                    // Under OutTax the tax from GetOutTax is added to zeiKomi; if zeiKomi is 1000
                    // and the call returns 100, zeiNuki becomes 1100.
                    zeiNuki = zeiKomi + new decimal(w.EtcFunction.Impl.GetOutTax(zeiKomi));
                }
                else
                {
                    // For any other tax type the two amounts written are equal.
                    zeiNuki = zeiKomi;
                }

                sb.Append(prefix + Conversions.ToString(zeiKomi));
                sb.Append(prefix + Conversions.ToString(zeiNuki));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(dr[(string)kk.zij()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(dr[(string)kk.zik()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToInteger(dr[(string)kk.zil()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToDecimal(dr[(string)kk.zim()])));
                sb.Append(prefix + Conversions.ToString(Conversions.ToDecimal(dr[(string)kk.afbs()])));
                sb.Append(wrapStart + Conversions.ToString(dr[(string)kk.aefw()]) + wrapEnd);
                // The key built at the start of the loop is written as a wrapped text value.
                sb.Append(wrapStart + strPk + wrapEnd);
                // kk.alhk() is a fixed part that closes the field values, and kk.ytg() after it
                // ends the record for this row.
                sb.Append((string)kk.alhk());
                sb.Append((string)kk.ytg());
            }

            // The joined records from all rows are returned as one string.
            string output = sb.ToString();
            return output;
        }
    }
}
