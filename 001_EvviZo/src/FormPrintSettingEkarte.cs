/*
 * Holds the state of a print-settings dialog for one sheet and the helpers it uses. The
 * constructor takes the customer and pet records, the selected rows, a flag and a number. Settings
 * are read from the registry in two steps: a per-user key first, then a per-sheet key, then the
 * caller's default. A save writes each value to the per-user key and then to a second key.
 * GetPrintMargins keeps A4 portrait output inside the printer's printable area. GetMemorySize
 * reads a decimal for the first selected row from SQL Server and falls back to a value on the pet
 * record.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using C1.Win.C1Command;
using C1.C1Excel;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Threading;
using Microsoft.Win32;
using C1.Win.C1Chart;
namespace EvviZo
{
    public partial class FormPrintSettingEkarte : Form
    {
        internal FormPrintSettingEkarte(global::w.CustomerRecord sender, global::w.PetRecord f, DataRow[] Sel_Rows, string NewFormFlg, string regnum)
        {
            Load += new EventHandler(N4);
            Shown += new EventHandler(Ni);
            m_sel_rows = null;
            m_new_form_flg = "";
            m_regnum = "";
            m_timer = new System.Windows.Forms.Timer();
            m_printer_name = "";
            m_paper_name = "";
            // Both sheet targets are also used as case guards in the registry methods, so they
            // must hold their values before any read or save runs.
            m_landscape = (string)g.kk.agun();
            m_color = (string)g.kk.abpn();
            m_source_name = "";
            m_paper_size_x = 0;
            m_paper_size_y = 0;
            m_sheet_target2 = (string)g.kk.ahcj();
            m_sheet_target3 = (string)g.kk.ahck();
            m_static_init_flag = new StaticLocalInitFlag();
            // Fields get their defaults before xbx() runs, but the constructor arguments are
            // stored only after it, so code reached from xbx() sees null records and rows.
            xbx();
            m_sender = sender;
            m_form = f;
            m_sel_rows = Sel_Rows;
            m_new_form_flg = NewFormFlg;
            m_regnum = regnum;
        }

        private void btn_cancel_Click(object sender, System.EventArgs e)
        {
            DialogResult = System.Windows.Forms.DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// Returns the margins to print with, in hundredths of an inch. Only A4PORT gets computed
        /// margins; every other sheet gets fixed ones.
        /// </summary>
        private Margins GetPrintMargins(string tgt_sheet, PrintDocument pd, double setleft, double settop, double setbottom)
        {
            // 改ページ発生させない為、ラベルの右端が印刷範囲り少しでも右にあれば左寄せして印刷させる
            // このメソッドを実行すること自体が、罫線エリア外に印刷しようとしている時点でアウトなんだけど．．．
            Margins tgt_margin = pd.PrinterSettings.DefaultPageSettings.Margins;
            switch (tgt_sheet ?? "")
            {
                case string key_ when key_ == global::w.ac.A4PORT:
                    {
                        // A4の全幅
                        double a4w_font = setleft / 56.7;
                        // 印刷可能エリアを取得
                        var pa = pd.DefaultPageSettings.PrintableArea;
                        if (pd.DefaultPageSettings.Landscape == true)
                        {
                            // In landscape the X/Y and Width/Height values are swapped before any
                            // conversion, so the rest of the case works on the swapped rectangle.
                            pa = new RectangleF(pa.Y, pa.X, pa.Height, pa.Width);
                        }

                        // PrintableArea is in hundredths of an inch, and multiplying by 0.254
                        // gives millimetres (X of 25 becomes 6.35 mm). a4w_font is subtracted from
                        // this width, so it is treated as millimetres too.
                        RectangleF pa_mm = new RectangleF((float)(pa.X * 0.254d), (float)(pa.Y * 0.254d), (float)(pa.Width * 0.254d), (float)(pa.Height * 0.254d));
                        // フォント最大値と印刷可能エリアが重なる分の右寄せする為の左余白
                        double right_setleft = (pa_mm.Width - a4w_font) / 2d;
                        // If the content is wider than the printable area, centring would give a
                        // negative offset. The offset then falls back to zero, which places the
                        // content at the printable area's own left edge.
                        if (right_setleft < 0d)
                        {
                            right_setleft = 0d;
                        }
                        // 印刷範囲左上の位置（mm）、左寄せしたい位置に文字を置く
                        double pointX_mm = pa_mm.X + right_setleft;
                        // The content's top is the printable area's top. Its left edge is the
                        // area's left plus the centring offset: a 200 mm wide area with a4w_font
                        // of 190 gives an offset of 5.
                        double pointY_mm = pa_mm.Y;
                        // 上余白を上詰められるぎりぎりに調整する
                        if (settop < pointY_mm)
                        {
                            // A requested top margin above the printable top is pulled down to it.
                            // A larger requested value is kept.
                            settop = pointY_mm;
                        }

                        // 下余白を調整する
                        double gage_limit = 297f - pa_mm.Y - pa_mm.Height;
                        // gage_limit is the unprintable strip below the printable area on a 297 mm
                        // page. A requested bottom margin smaller than that strip becomes zero; a
                        // larger one is kept.
                        if (setbottom < gage_limit)
                        {
                            setbottom = 0d;
                        }

                        // Margins takes left, right, top and bottom, so the millimetre values are
                        // divided by 0.254 and rounded, and the right margin is 0. For example,
                        // pa_mm.X 6.35 plus offset 5 gives 11.35 mm, which becomes 44.69 and
                        // rounds to 45.
                        tgt_margin = new Margins((int)Math.Round(pointX_mm / 0.254d), 0, (int)Math.Round(settop / 0.254d), (int)Math.Round(setbottom / 0.254d));
                        break;
                    }

                default:
                    {
                        // Any sheet other than A4PORT gets 20 left, top and bottom and 0 right,
                        // whatever the printer's defaults are.
                        tgt_margin = new Margins(20, 0, 20, 20);
                        break;
                    }
            }

            return tgt_margin;
        }


        /// <summary>
        /// Returns the text stored under ItemName for a sheet. It returns attr_def_typ when no
        /// lookup yields a non-empty value.
        /// </summary>
        private string ReadRegistryValues(string target, string ItemName, string attr_def_typ)
        {
            string OutPut = "";
            string temp_stn = "";
            switch (target ?? "")
            {
                case string key_ when key_ == global::w.ac.oj:
                case var @case when @case == m_sheet_target2:
                case var case1 when case1 == m_sheet_target3:
                    {
                        // Only the three known targets have a per-user subkey, which is xpx()
                        // followed by the target name.
                        temp_stn = (string)g.kk.xpx() + target;
                        break;
                    }

                default:
                    {
                        // Any other target skips the per-user lookup and goes straight to the
                        // per-sheet key.
                        temp_stn = "";
                        break;
                    }
            }

            object RegistryValue = null;
            // 先にユーザ毎のレジストリを探す
            if ((temp_stn ?? "") != (""))
            {
                // ユーザ毎のレジストリ
                var sw_path = global::w.ac.REG_PATH + (string)g.kk.abej() + temp_stn;
                // A missing key or value comes back as the null default given here, so the
                // shared-key lookup below runs for either, as for an unknown sheet type.
                RegistryValue = Microsoft.Win32.Registry.GetValue(sw_path, ItemName, null);
            }
            else
            {
                RegistryValue = null;
            }
            // 上位に保存されたものがなければ定数
            if (RegistryValue is null)
            {
                // The fallback key depends on the sheet, and unknown targets share the key used
                // for oj.
                switch (target ?? "")
                {
                    case string key_ when key_ == global::w.ac.oj:
                        {
                            temp_stn = (string)g.kk.abes();
                            break;
                        }

                    case var case2 when case2 == m_sheet_target2:
                        {
                            temp_stn = (string)g.kk.abeu();
                            break;
                        }

                    case var case3 when case3 == m_sheet_target3:
                        {
                            temp_stn = (string)g.kk.abev();
                            break;
                        }

                    default:
                        {
                            temp_stn = (string)g.kk.abes();
                            break;
                        }
                }

                var sw_path = global::w.ac.REG_PATH + (string)g.kk.abej() + temp_stn;
                // The default here is "" rather than null. A missing key gives null and a missing
                // value gives "", and both end in attr_def_typ below.
                RegistryValue = Microsoft.Win32.Registry.GetValue(sw_path, ItemName, "");
                if (RegistryValue is null)
                {
                    OutPut = attr_def_typ;
                }
                else
                {
                    // Conversions.ToString also turns a non-string value, such as a DWORD, into
                    // text.
                    string temp = Conversions.ToString(RegistryValue);
                    if ((temp ?? "") == "")
                    {
                        OutPut = attr_def_typ;
                    }
                    else
                    {
                        OutPut = temp;
                    }
                }
            }
            else
            {
                string temp = Conversions.ToString(RegistryValue);
                if ((temp ?? "") == "")
                {
                    OutPut = attr_def_typ;
                }
                else
                {
                    OutPut = temp;
                }
            }

            // Example: for m_sheet_target2 with no per-user value and an empty value under the
            // abeu key, the result is attr_def_typ.
            return OutPut;
        }

        /// <summary>
        /// Saves the six current settings in turn. Each call writes both registry locations for the
        /// target from GetSheetRegTarget().
        /// </summary>
        private void SaveRegistryValues(string tgt_sheet)
        {
            string target;
            target = GetSheetRegTarget();
            SaveRegistryValues(target, global::w.ac.REG_NAME_PRINTERNAME, m_printer_name);
            SaveRegistryValues(target, global::w.ac.REG_NAME_PAPERNAME, m_paper_name);
            // The paper size is stored as one string: the X size, the separator from zae(), then
            // the Y size.
            SaveRegistryValues(target, global::w.ac.wO, Conversions.ToString(m_paper_size_x) + (string)g.kk.zae() + Conversions.ToString(m_paper_size_y));
            SaveRegistryValues(target, global::w.ac.REG_NAME_LANDSCAPE, m_landscape);
            SaveRegistryValues(target, global::w.ac.REG_NAME_SOURCENAME, m_source_name);
            SaveRegistryValues(target, global::w.ac.REG_NAME_COLOR, m_color);
        }

        /// <summary>
        /// Writes one value first to the per-user key and then to a key under aber(). A target
        /// outside the three known sheets writes nothing.
        /// </summary>
        private void SaveRegistryValues(string target, string RegItemName, string RegValue)
        {
            try
            {
                string temp_stn = "";
                switch (target ?? "")
                {
                    case string key_ when key_ == global::w.ac.oj:
                    case var @case when @case == m_sheet_target2:
                    case var case1 when case1 == m_sheet_target3:
                        {
                            temp_stn = (string)g.kk.xpx() + target;
                            break;
                        }

                    default:
                        {
                            return;
                        }
                }

                // ユーザ別印刷設定
                var sw_path = global::w.ac.REG_PATH + (string)g.kk.abej() + temp_stn;
                Microsoft.Win32.Registry.SetValue(sw_path, RegItemName, RegValue);
            }
            catch (Exception ex)
            {
                // If the per-user write fails, the user sees a message and the second write is
                // skipped.
                MessageBox.Show((string)g.kk.abek() + ex.Message, (string)g.kk.abel(), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return;
            }

            // サーバ側に保存
            try
            {
                string temp_stn = "";
                switch (target ?? "")
                {
                    case string key_ when key_ == global::w.ac.oj:
                        {
                            temp_stn = (string)g.kk.abeo();
                            break;
                        }

                    case var @case when @case == m_sheet_target2:
                        {
                            temp_stn = (string)g.kk.aben();
                            break;
                        }

                    case var @case when @case == m_sheet_target3:
                        {
                            temp_stn = (string)g.kk.abem();
                            break;
                        }

                    default:
                        {
                            return;
                        }
                }

                var sw_path = global::w.ac.REG_PATH + (string)g.kk.aber() + temp_stn;
                // Errors in this second write are swallowed, so the per-user value stays saved
                // even when this write fails.
                Microsoft.Win32.Registry.SetValue(sw_path, RegItemName, RegValue);
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Returns a decimal for the thread id of the first selected row. It needs m_sel_rows to
        /// hold at least one row, or the lookup fails and is rethrown below.
        /// </summary>
        private decimal GetMemorySize()
        {
            decimal ret;
            ret = default;
            try
            {
                int threadId = Conversions.ToInteger(m_sel_rows[0][(string)g.kk.ahax()]);
                using (var cn = new System.Data.SqlClient.SqlConnection(global::w.ac.ConnectionString1))
                {
                    cn.Open();
                    var cmd = cn.CreateCommand();
                    // The query text joins fixed strings with the integer thread id.
                    cmd.CommandText = (string)g.kk.ahay() + global::w.ac.O + (string)g.kk.ahaz() + Conversions.ToString(threadId) + (string)g.kk.yqa();
                    var table = new DataTable();
                    table.Load(cmd.ExecuteReader());
                    if (table.Rows.Count > 0)
                    {
                        var dr = table.Rows[0];
                        if (!Information.IsDBNull(RuntimeHelpers.GetObjectValue(dr[(string)g.kk.ahba()])) && Conversions.ToDecimal(dr[(string)g.kk.ahba()]) > 0.0M)
                        {
                            ret = Conversions.ToDecimal(dr[(string)g.kk.ahba()]);
                        }
                        else
                        {
                            // A null or non-positive column value falls back to m_form.aav, so 0
                            // gives aav and 12.5 gives 12.5.
                            ret = m_form.aav;
                        }
                    }
                    else
                    {
                        // No matching row also falls back to m_form.aav.
                        ret = m_form.aav;
                    }
                }
            }
            catch (Exception ex)
            {
                // Callers receive a plain Exception carrying only the message, without the
                // original type or stack trace.
                throw new Exception(ex.Message);
            }

            return ret;
        }

        private static void PageSetupDialog2_EndPrint(object sender, ReportEventArgs e)
        {
        }

        private global::w.CustomerRecord m_sender;
        private global::w.PetRecord m_form;
        private DataRow[] m_sel_rows;
        private string m_new_form_flg;
        private string m_regnum;
        private System.Windows.Forms.Timer m_timer;
        /// <summary>
        /// Setting m_frmpreview moves the Shown handler em from the old preview form to the new
        /// one.
        /// </summary>
        [System.Runtime.CompilerServices.AccessedThroughProperty("m_frmpreview")]
        private FormPrintPreview _m_frmpreview;
        private string m_printer_name;
        internal string m_paper_name;
        internal string m_landscape;
        internal string m_color;
        internal string m_source_name;
        /// <summary>
        /// Saved together as one string under wO.
        /// </summary>
        private int m_paper_size_x;
        private int m_paper_size_y;
        private readonly string m_sheet_target2;
        private readonly string m_sheet_target3;
        [SpecialName]
        private StaticLocalInitFlag m_static_init_flag;
        [SpecialName]
        private int m_static_value;
    }
}
