#pragma warning disable
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Text;
using System.IO;
using System.Runtime.CompilerServices;
using System.Text;
using System.Windows.Forms;
using C1.C1Report;
using C1.Win.C1FlexGrid;
using EvviZo;
using w;
using g;
namespace EvviZo
{
    public partial class FormSpreadsheet : System.Windows.Forms.Form
    {
        private void wO(string Pfilename)
        {
            try
            {
                var Pstream = new StreamWriter(Pfilename, false, System.Text.Encoding.GetEncoding((string)kk.zcx()));
                try
                {
                    Pstream.Write(kk.aerd());
                    Pstream.Write(kk.aere());
                    Pstream.Write(kk.aern());
                    Pstream.Write(kk.aerg());
                    Pstream.Write(kk.aerh());
                    Pstream.Write(kk.aeri());
                    Pstream.Write(kk.aebn());
                    Pstream.Write(kk.ypq());
                    var loopTo = rda.Rows.Count - 1;
                    for (var cnt = 0; cnt <= loopTo; cnt++)
                    {
                        try
                        {
                            var dr = rda.Rows[cnt];
                            Pstream.Write(kk.aerj() + Conversions.ToString(dr[kk.aauo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToDecimal(dr[kk.aebp()]).ToString(kk.yie()) + kk.aehy());
                            Pstream.Write(kk.xua() + (!Conversions.ToString(dr[kk.aayt()]).Equals(kk.aebq()) ? Conversions.ToString(dr[kk.aayt()]).Substring(0, 3) + kk.yif() + Conversions.ToString(dr[kk.aayt()]).Substring(4) : "") + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aayu()]) + kk.yly() + Conversions.ToString(dr[kk.aayv()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebr()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebs()]) + kk.xua());
                        }
                        catch (Exception ex)
                        {
                            var msg = (string)kk.aero() + kk.zcy() + Conversions.ToString(cnt + 1) + kk.ypq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                            wi(msg);
                        }
                        Pstream.Write(kk.ypq());
                    }

                    Pstream.Close();
                }
                finally
                {
                    ((IDisposable)Pstream).Dispose();
                }

                global::w.EtcFunction.ShowNotice(kk.aerp());
            }
            catch (Exception ex)
            {
                var msg = kk.aerq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                wi(msg);
                MessageBox.Show(ex.Message, kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            xcv();
        }

        private void wL(string filename)
        {
            try
            {
                var Pstream = new StreamWriter(filename, false, System.Text.Encoding.GetEncoding((string)kk.zcx()));
                try
                {
                    Pstream.Write(kk.aerd());
                    Pstream.Write(kk.aere());
                    Pstream.Write(kk.aerf());
                    Pstream.Write(kk.aerg());
                    Pstream.Write(kk.aerh());
                    Pstream.Write(kk.aeri());
                    Pstream.Write(kk.aebn());
                    Pstream.Write(kk.ypq());
                    var loopTo = rdb.Rows.Count - 1;
                    for (var cnt = 0; cnt <= loopTo; cnt++)
                    {
                        try
                        {
                            var dr = rdb.Rows[cnt];
                            Pstream.Write(kk.aerj() + Conversions.ToString(dr[kk.aauo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebo()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Math.Abs(Conversions.ToDecimal(dr[kk.aebp()])).ToString(kk.yie()) + kk.aehy());
                            Pstream.Write(kk.xua() + (!Conversions.ToString(dr[kk.aayt()]).Equals(kk.aebq()) ? Conversions.ToString(dr[kk.aayt()]).Substring(0, 3) + kk.yif() + Conversions.ToString(dr[kk.aayt()]).Substring(4) : "") + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aayu()]) + kk.yly() + Conversions.ToString(dr[kk.aayv()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebr()]) + kk.aehy());
                            Pstream.Write(kk.xua() + Conversions.ToString(dr[kk.aebs()]) + kk.xua());
                        }
                        catch (Exception ex)
                        {
                            var msg = (string)kk.aerk() + kk.zcy() + Conversions.ToString(cnt + 1) + kk.ypq() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                            wi(msg);
                        }
                        Pstream.Write(kk.ypq());
                    }

                    Pstream.Close();
                }
                finally
                {
                    ((IDisposable)Pstream).Dispose();
                }

                global::w.EtcFunction.ShowNotice(kk.aerl());
            }
            catch (Exception ex)
            {
                var msg = kk.aerm() + ex.Message + kk.ypq() + ex.StackTrace + kk.ypq();
                wi(msg);
                MessageBox.Show(ex.Message, kk.aeic(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            xcv();
        }

        private DialogPrintSettingSpreadSheet frm_prtsetting
        {
            get
            {
                return FormSpreadsheetAccessors.GetPrintSettings(this);
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                FormSpreadsheetAccessors.SetPrintSettings(this, value);
            }
        }

        private void PrintReport_w(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildReport_w(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        private void rde(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = rde(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        private void x(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = x(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqq());
        }

        private void c(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = c(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqd());
        }

        private void PrintReport_g(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildReport_g(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aeqd());
        }

        private void F(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = F(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aepw());
        }

        private void b(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = b(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
            {
                global::w.EtcFunction.ShowNotice(kk.aepw());
            }
        }

        private void a(DialogPrintSettingSpreadSheet PRT_sett, int Ptype)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = a(filename, PRT_sett, Ptype);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aepb());
        }

        private void rgk(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1rs = xde(filename, PRT_sett);
            if (c1rs is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            var successflag = true;
            foreach (var c1r in c1rs)
            {
                if (!a(PRT_sett, c1r, 7.8d, 7.8d))
                {
                    successflag = false;
                    break;
                }
            }

            if (successflag)
                global::w.EtcFunction.ShowNotice(kk.aepb());
        }

        private void W(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1rs = xdf(filename, PRT_sett);
            if (c1rs is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            var successflag = true;
            foreach (var c1r in c1rs)
            {
                if (!a(PRT_sett, c1r, 9.9d, 10.9d))
                {
                    successflag = false;
                    break;
                }
            }

            if (successflag)
                global::w.EtcFunction.ShowNotice(kk.aeoo());
        }

        private void h(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = rgk(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 9.9d, 10.9d))
                global::w.EtcFunction.ShowNotice(kk.aeoh());
        }

        private void PrintReport_e(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = W(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 9.9d, 10.9d))
                global::w.EtcFunction.ShowNotice(kk.ype() + rcc + kk.aeoe());
        }

        private void v(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = BuildReport_e(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 7.8d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aent());
        }

        internal void H(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = v(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 5d, 7.8d))
            {
                global::w.EtcFunction.ShowNotice(kk.aeml());
            }
        }

        internal void r(DialogPrintSettingSpreadSheet PRT_sett)
        {
            var filename = Path.GetFullPath(ac.PATH_RESOURCE_DIR + kk.aemb());
            if (!File.Exists(filename))
            {
                string Naiyou = kk.aemc() + filename + kk.aemd();
                MessageBox.Show(Naiyou, kk.aeme(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }

            var c1r = G(filename, PRT_sett);
            if (c1r is null)
            {
                Cursor = Cursors.Default;
                return;
            }

            if (a(PRT_sett, c1r, 5d, 7.8d))
                global::w.EtcFunction.ShowNotice(kk.aemf());
        }

        private void rgm(object sender, EventArgs e)
        {
            if (!global::w.EtcFunction.CheckLicense(true))
            {
                return;
            }

            var msg = (string)kk.aelj();
            var result = MessageBox.Show(msg, (string)kk.aelk(), MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk);
            if (result == DialogResult.Yes)
            {
                xcp();
                global::w.EtcFunction.ShowNotice(kk.aell());
            }
        }

        private void rgq(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            rbe = obj.Text;
        }

        private void rgr(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            string err = "";
            if (Operators.CompareString(obj.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(obj.Text, ref err))
                {
                    obj.Text = Conversions.ToDate(obj.Text).ToString(kk.ydn());
                    rbe = "";
                }
                else
                {
                    var frm = new DialogDefault(err, kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    obj.Text = rbe;
                    rbe = "";
                    obj.Focus();
                }
            }
        }

        private void wA(object sender, MouseEventArgs e)
        {
        }

        private void E(object sender, OwnerDrawCellEventArgs e)
        {
            var obj = (C1FlexGrid)sender;
            if (e.Row < obj.Rows.Fixed | e.Col < obj.Cols.Fixed)
            {
            }
            else if (!obj[e.Row, kk.aeio()].Equals(""))
            {
                e.Style = obj.Styles[raq];
            }
        }

        private void a(Graphics g, Rectangle rectangle)
        {
            var pen = new Pen(Color.FromArgb(64, 64, 96), 2f);
            try
            {
                var c1 = new Point((int)Math.Round(rectangle.Left + ((rectangle.Right - rectangle.Left) / 2d) - 1d), (int)Math.Round(rectangle.Bottom - ((rectangle.Bottom - rectangle.Top) / 3d)));
                var c2 = new Point(c1.X - 3, c1.Y - 3);
                var c4 = new Point(c1.X + 3, c1.Y - 8);
                g.DrawLines(pen, new Point[] { c2, c1, c4 });
            }
            finally
            {
                if (pen != null)
                    ((IDisposable)pen).Dispose();
            }
        }

        private void rgx(object sender, EventArgs e)
        {
            rbe = ((TextBox)sender).Text;
        }

        private void rgy(object sender, EventArgs e)
        {
            var obj = (TextBox)sender;
            string err = "";
            if (Operators.CompareString(obj.Text, "", false) != 0)
            {
                if (global::w.EtcFunction.CheckDate(obj.Text, ref err))
                {
                    obj.Text = Conversions.ToDate(obj.Text).ToString(kk.ydn());
                    rbe = "";
                }
                else
                {
                    var frm = new DialogDefault(err, kk.yxp(), MessageBoxButtons.OK, SystemIcons.Exclamation);
                    frm.ShowDialog(this);
                    obj.Text = rbe;
                    rbe = "";
                    obj.Focus();
                }
            }
        }

        private void S(object sender, OwnerDrawCellEventArgs e)
        {
            var obj = (C1FlexGrid)sender;
            if (e.Row < obj.Rows.Fixed | e.Col < obj.Cols.Fixed)
            {
            }
            else
            {
                try
                {
                    if (Conversions.ToBoolean(Operators.ConditionalCompareObjectNotEqual(obj[e.Row, kk.aeio()], "", false)))
                    {
                        e.Style = obj.Styles[ras];
                    }
                }
                catch (Exception)
                {
                }
            }
        }

        private void a(object sender, ReportEventArgs e)
        {
            var strは = kk.aein() + e.Exception.Message + Enum.GetName(typeof(SectionTypeEnum), e.Section) + kk.xtr() + e.Text + kk.ypq();
            wi(strは);
            xcv();
        }

        private void rhd(object sender, EventArgs e)
        {
            K(false);
        }
    }
}
