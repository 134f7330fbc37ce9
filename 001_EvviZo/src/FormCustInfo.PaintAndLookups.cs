/*
 * Gathers several event handlers and helpers for the customer information form. One method adds a
 * sales row to the database. Others look up values in the customer data table, repaint pictures,
 * buttons and labels, and run an external program while polling a work file it writes. The sales
 * insert and the lookups each open their own connection from ac.ConnectionString1. The
 * external-program handlers share a window-position rule and a read loop that calls ReadCardFile.
 * Text parsed from the link info file is handed to SetLinkInfoToPetNote.
 */
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic;
using EvviZo;
using EvviZo.My;
using EvviZo.My.Resources;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using ac = global::w.ac;
using ag = global::w.ClinicSettings;
using e = global::w.EtcFunction;
namespace EvviZo
{
    public partial class FormCustInfo : System.Windows.Forms.Form
{

        /// <summary>
        /// Builds one command from g.kk text pieces and the ac.TBL_SALES name, using five columns
        /// of the row, and runs it on a new connection. It returns true once ExecuteNonQuery
        /// succeeds. On any exception from building the command, opening the connection or running
        /// it, a message box shows the error text and the method returns false.
        /// </summary>
        private bool InsertSalesRecord(System.Data.DataRow row)
        {
            var txt78 = new System.Text.StringBuilder();
            txt78.Append(g.kk.yyj() + ac.TBL_SALES);
            // Both numeric columns go through ToDecimal and then ToString, so a value that cannot
            // be converted throws before any connection is made.
            txt78.Append(g.kk.alsd() + Conversions.ToString(Conversions.ToDecimal(row[(string)g.kk.aefm()])));
            txt78.Append(g.kk.alse() + Conversions.ToString(Conversions.ToDecimal(row[(string)g.kk.aefn()])));
            // Single quotes in the text value are doubled, so text like O'Neil becomes O''Neil
            // inside the quoted literal closed by ydw.
            txt78.Append(g.kk.alsf() + Conversions.ToString(row[(string)g.kk.aefp()]).Replace("'", "''") + g.kk.ydw());
            // The current local time is written with the format string from zfl and is not taken
            // from the row.
            txt78.Append(g.kk.afcj() + DateAndTime.Now.ToString((string)g.kk.zfl()) + g.kk.ydw());
            txt78.Append(g.kk.zia() + Conversions.ToString(Conversions.ToInteger(row[(string)g.kk.zhz()])));
            txt78.Append(g.kk.yqa());
            var sqlCoNG = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1);

            try
            {

                var cmdNG = new System.Data.SqlClient.SqlCommand(txt78.ToString(), sqlCoNG);
                try
                {
                    sqlCoNG.Open();
                    cmdNG.ExecuteNonQuery();
                    return true;
                }
                catch (Exception sqlExNG)
                {
                    ProjectData.SetProjectError(sqlExNG);
                    MessageBox.Show(g.kk.alsg() + sqlExNG.Message, (string)g.kk.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    bool result = false;
                    ProjectData.ClearProjectError();
                    return result;
                }
                finally
                {
                    // The inner finally closes the connection on success and on failure, and the
                    // outer finally disposes it afterwards.
                    sqlCoNG.Close();
                }
            }
            finally
            {
                sqlCoNG.Dispose();
            }


        }



        /// <summary>
        /// Extra painting for a disabled PictureBox: its image is drawn again in grey, offset by
        /// the left and top padding. Nothing extra is drawn while the control is enabled.
        /// </summary>
        private void PictureBoxDisabled_Paint(object sender, PaintEventArgs args)
        {
            if (sender != null)
            {
                var gh = (PictureBox)sender;
                if (gh.Enabled == false)
                    ControlPaint.DrawImageDisabled(args.Graphics, gh.Image, gh.Padding.Left, gh.Padding.Top, Color.Transparent);
            }
        }

        /// <summary>
        /// Does exactly what PictureBoxDisabled_Paint does, so either handler can be attached to
        /// any PictureBox.
        /// </summary>
        private void PictureBoxDisabled2_Paint(object sender, PaintEventArgs args)
        {
            if (sender != null)
            {
                var gh = (PictureBox)sender;
                if (gh.Enabled == false)
                    ControlPaint.DrawImageDisabled(args.Graphics, gh.Image, gh.Padding.Left, gh.Padding.Top, Color.Transparent);
            }
        }



        /// <summary>
        /// Hover effect: the current image is disposed and replaced with a copy of the Word icon at
        /// full opacity. Nothing happens if the box has no image or is disabled.
        /// </summary>
        private void PictureBoxWord_MouseEnter(object sender, EventArgs args)
        {
            var tx = (PictureBox)sender;
            if (tx.Image != null & tx.Enabled == true)
            {
                tx.Image.Dispose();
                tx.Image = (Image)e.GetImageOpacityChanged(Resources.icon_word, 1.0F);
            }
        }

        /// <summary>
        /// Puts back the dimmer 0.85 opacity copy of the Word icon when the pointer leaves,
        /// disposing the brighter image first.
        /// </summary>
        private void PictureBoxWord_MouseLeave(object sender, EventArgs args)
        {
            var tx = (PictureBox)sender;
            if (tx.Image != null & tx.Enabled == true)
            {
                tx.Image.Dispose();
                tx.Image = (Image)e.GetImageOpacityChanged(Resources.icon_word, 0.85F);
            }
        }
        /// <summary>
        /// Same hover rule as the Word box, using the Excel icon at opacity 1.0.
        /// </summary>
        private void PictureBoxExcel_MouseEnter(object sender, EventArgs args)
        {
            var tx = (PictureBox)sender;
            if (tx.Image != null & tx.Enabled == true)
            {
                tx.Image.Dispose();
                tx.Image = (Image)e.GetImageOpacityChanged(Resources.icon_excel, 1.0F);
            }
        }

        /// <summary>
        /// Puts back the 0.85 opacity Excel icon when the pointer leaves.
        /// </summary>
        private void PictureBoxExcel_MouseLeave(object sender, EventArgs args)
        {
            var tx = (PictureBox)sender;
            if (tx.Image != null & tx.Enabled == true)
            {
                tx.Image.Dispose();
                tx.Image = (Image)e.GetImageOpacityChanged(Resources.icon_excel, 0.85F);
            }
        }



        /// <summary>
        /// Repaints the home button with a gradient and the home icon. The icon is placed at (7, 8)
        /// and scaled by APPSIZE, so a 20 by 20 icon with APPSIZE 1.25 is drawn 25 by 25.
        /// </summary>
        private void ButtonHome_Redraw(object sender, EventArgs args)
        {
            var img = Resources.home;
            RectangleF rt = new RectangleF(new Point(7, 8), new Size((int)Math.Round(img.Width * MDIParentStart.APPSIZE), (int)Math.Round(img.Height * MDIParentStart.APPSIZE)));
            e.DrawImgGradBtn((Button)sender, img, rt, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
        }

        /// <summary>
        /// Mouse-event version of ButtonHome_Redraw with the same drawing, so every mouse event
        /// uses the same rectangle and colors.
        /// </summary>
        private void ButtonHome_MouseRedraw(object sender, MouseEventArgs args)
        {
            var img = Resources.home;
            RectangleF rt = new RectangleF(new Point(7, 8), new Size((int)Math.Round(img.Width * MDIParentStart.APPSIZE), (int)Math.Round(img.Height * MDIParentStart.APPSIZE)));
            e.DrawImgGradBtn((Button)sender, img, rt, ac.colorsHomeBtnNormal, ac.colorsHomeBtnOnMouse);
        }





        /// <summary>
        /// Repaints a tab-style button through DrawGradTabBtn, which receives separate color sets
        /// for the normal, hover, selected, and selected-with-hover looks.
        /// </summary>
        private void ButtonTab_Redraw(object sender, EventArgs args)
        {
            e.DrawGradTabBtn((Button)sender, ac.colorsChgBtnNormal, ac.colorsChgBtnOnMouse, ac.colorsChgBtnNormalSelect, ac.colorsChgBtnOnMouseSelect);

        }

        /// <summary>
        /// Mouse-event version of ButtonTab_Redraw with identical arguments.
        /// </summary>
        private void ButtonTab_MouseRedraw(object sender, MouseEventArgs args)
        {
            e.DrawGradTabBtn((Button)sender, ac.colorsChgBtnNormal, ac.colorsChgBtnOnMouse, ac.colorsChgBtnNormalSelect, ac.colorsChgBtnOnMouseSelect);
        }
        /// <summary>
        /// Paints the label text itself after clearing to its back color. The DimGray shadow is
        /// only drawn when the fore color is not black. With APPSIZE 1.5 the shadow lands at (5.25,
        /// 1.5) and the text at (3.75, 0), one scaled unit to the left of the shadow.
        /// </summary>
        private void LabelShadow_Paint(object sender, PaintEventArgs args)
        {
            Label ii = (Label)sender;
            args.Graphics.Clear(ii.BackColor);
            if (ii.ForeColor != System.Drawing.Color.Black)

                args.Graphics.DrawString(ii.Text, ii.Font, System.Drawing.Brushes.DimGray, (float)(3.5 * MDIParentStart.APPSIZE), (float)(1F * MDIParentStart.APPSIZE));
            var sl = new SolidBrush(ii.ForeColor);
            args.Graphics.DrawString(ii.Text, ii.Font, sl, (float)(2.5 * MDIParentStart.APPSIZE), 0F);
            // The brush is made from the label's fore color on each paint and disposed right after
            // drawing.
            sl.Dispose();

        }




        /// <summary>
        /// Runs two scalar queries on one connection. The first checks that the customer data table
        /// has any rows at all; only then does the second check for a match on key. The result is
        /// true only when both counts are above zero, and any exception gives false.
        /// </summary>
        private bool CustDataContains(string key)
        {
            bool result = false;



            try
            {
                using (var cn = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
                {

                    cn.Open();
                    var cmd = cn.CreateCommand();


                    cmd.CommandText = g.kk.yxz() + ac.TBL_CUSTDATA + g.kk.yqa();
                    result = Conversions.ToInteger(cmd.ExecuteScalar()) > 0;




                    // Skipping the key query when the first count is zero saves the second round
                    // trip.
                    if (result == true)
                    {
                        // Quotes in key are doubled before it is placed between the alrj and alri
                        // pieces.
                        cmd.CommandText = g.kk.yxz() + ac.TBL_CUSTDATA + g.kk.alrj() + key.Replace("'", "''") + g.kk.alri();
                        result = Conversions.ToInteger(cmd.ExecuteScalar()) > 0;
                    }
                }


            }
            catch (Exception exNG)
            {
                ProjectData.SetProjectError(exNG);
                result = false;
                ProjectData.ClearProjectError();
            }

            return result;
        }


        /// <summary>
        /// Same two-step check as CustDataContains, but the key is matched through the alrh piece
        /// instead of alrj.
        /// </summary>
        private bool CustDataContainsAlt(string key)
        {
            bool result = false;

            try
            {
                using (var cn = new System.Data.SqlClient.SqlConnection(ac.ConnectionString1))
                {

                    cn.Open();
                    var cmd = cn.CreateCommand();


                    cmd.CommandText = g.kk.yxz() + ac.TBL_CUSTDATA + g.kk.yqa();
                    result = Conversions.ToInteger(cmd.ExecuteScalar()) > 0;

                    if (result == true)
                    {
                        cmd.CommandText = g.kk.yxz() + ac.TBL_CUSTDATA + g.kk.alrh() + key.Replace("'", "''") + g.kk.alri();
                        result = Conversions.ToInteger(cmd.ExecuteScalar()) > 0;
                    }
                }

            }
            catch (Exception exNG)
            {
                ProjectData.SetProjectError(exNG);
                result = false;
                ProjectData.ClearProjectError();
            }

            return result;
        }



        /// <summary>
        /// Turns key into a stored value. An empty or null key gives "". A key that
        /// CustDataContains rejects, or a query that returns no rows, gives key back unchanged.
        /// Otherwise the aauf column of the first returned row is used. Errors from the adapter
        /// fill are not caught here.
        /// </summary>
        private string LookupCustData(string key)
        {
            string result;
            string str;
            string commandText;

            if (string.IsNullOrEmpty(key))
                result = "";

            else if (!CustDataContains(key))
                result = key;

            else
            {



                commandText = g.kk.alrc() + ac.TBL_CUSTDATA + g.kk.alrf() + key.Replace("'", "''") + g.kk.alrg();

                var adp = new System.Data.SqlClient.SqlDataAdapter(commandText, ac.ConnectionString1);
                var table = new DataTable();
                adp.Fill(table);


                if (table.Rows.Count == 0)
                    result = key;
                else
                {
                    str = Conversions.ToString(table.Rows[0][(string)g.kk.aauf()]);
                    result = str;
                }
            }

            return result;
        }

        /// <summary>
        /// Alternate form of LookupCustData. It checks the key with CustDataContainsAlt and builds
        /// its query with the alrd and alre pieces, with the same fallbacks to "" or to key.
        /// </summary>
        private string LookupCustDataAlt(string key)
        {
            string result;

            string str;
            string commandText;

            if (string.IsNullOrEmpty(key))
                result = "";

            else if (!CustDataContainsAlt(key))
                result = key;

            else
            {

                commandText = g.kk.alrc() + ac.TBL_CUSTDATA + g.kk.alrd() + key.Replace("'", "''") + g.kk.alre();


                var adp = new System.Data.SqlClient.SqlDataAdapter(commandText, ac.ConnectionString1);
                var table = new DataTable();
                adp.Fill(table);


                if (table.Rows.Count == 0)
                    result = key;
                else
                {
                    str = Conversions.ToString(table.Rows[0][(string)g.kk.aauf()]);
                    result = str;
                }
            }

            return result;
        }



        /// <summary>
        /// Handles F4 only, and marks it handled even when the ag setting turns the feature off.
        /// When the feature is on, the work file is removed and the external program is started
        /// beside the main window. The handler then polls until the program exits, passing the file
        /// to ReadCardFile each time it exists. The wait cursor stays on during the wait, and
        /// errors are swallowed.
        /// </summary>
        private void Control_KeyDown(object sender, KeyEventArgs args)
        {
            if (args.KeyCode == Keys.F4)
            {
                args.Handled = true;
                if (ag.IsUseCardReaderF4())
                {
                    try
                    {


                        Cursor = Cursors.WaitCursor;
                        string s = Application.StartupPath + g.kk.alqz();

                        // The helper window's start point is the right edge and top of the main
                        // MDI window.
                        int posX = global::EvviZo.My.MyProject.Forms.MDIParentStart.Right;
                        int posY = global::EvviZo.My.MyProject.Forms.MDIParentStart.Top;

                        const int width = 200;

                        // Example: main window right edge 1800, width 200, screen right 1920.
                        // Since 2000 > 1920, posX becomes 1600 and the window fits on screen.
                        var scr = Screen.FromControl(this);

                        //check that size does not exceed the display width
                        if (posX + width > scr.Bounds.Right)
                            posX = global::EvviZo.My.MyProject.Forms.MDIParentStart.Right - width;
                        else
                        {

                            // When there is room, posX is nudged by the frame border for major
                            // version 6 (plus width + 1) or 10 (minus width - 3). Other versions
                            // keep posX as it is.
                            switch (Environment.OSVersion.Version.Major - 6)
                            {
                                case 0:
                                    posX = posX + SystemInformation.FrameBorderSize.Width + 1;
                                    break;
                                case 4:
                                    posX = posX - (SystemInformation.FrameBorderSize.Width - 3);
                                    break;
                            }



                        }


                        // Deleting an old work file first means the loop only reads a file written
                        // during this run.
                        if (File.Exists(s))
                            e.DeleteWorkFile(s);


                        using (var prc = new Process())
                        {
                            prc.StartInfo.FileName = g.kk.yfg() + ac.s;
                            prc.StartInfo.Arguments = (string)g.kk.xua() + g.kk.zag() + g.kk.aatr() + g.kk.yey() + g.kk.aatr() + Conversions.ToString(posX) + g.kk.zae() + Conversions.ToString(posY) + g.kk.aatr() + g.kk.ylh() + g.kk.xua();
                            prc.Start();
                            // WaitForInputIdle makes sure the program has started before polling
                            // begins.
                            prc.WaitForInputIdle();


                            while (true)
                            {

                                // The file is checked before the exit test, so a file written just
                                // before the program closes is still read once.
                                if (File.Exists(s))
                                    ReadCardFile(s);

                                if (prc.HasExited)
                                    break;

                                // Polls every 300 ms on the form's thread, so the form stays busy
                                // until the process exits.
                                Thread.Sleep(300);
                            }
                        }


                    }
                    catch (Exception exNG)
                    {
                        ProjectData.SetProjectError(exNG);

                        ProjectData.ClearProjectError();
                    }
                    finally
                    {
                        Cursor = Cursors.Default;
                    }
                }

            }


        }


        /// <summary>
        /// Same launch-and-poll sequence as the F4 handler, without the setting check or cursor
        /// change. It uses width 220 and passes the selected pet's aao value and the alra piece as
        /// arguments. Errors are shown in a message box instead of being swallowed.
        /// </summary>
        private void LaunchExternalApp_Click(object sender, EventArgs args)
        {
            try
            {
                string path = _selectedPet.aao;


                string s = Application.StartupPath + g.kk.alqz();


                int posX = global::EvviZo.My.MyProject.Forms.MDIParentStart.Right;
                int posY = global::EvviZo.My.MyProject.Forms.MDIParentStart.Top;

                const int width = 220;

                var scr = Screen.FromControl(this);

                //check that size does not exceed the display width
                if (posX + width > scr.Bounds.Right)
                    posX = global::EvviZo.My.MyProject.Forms.MDIParentStart.Right - width;
                else
                {

                    switch (Environment.OSVersion.Version.Major - 6)
                    {
                        case 0:
                            posX = posX + SystemInformation.FrameBorderSize.Width + 1;
                            break;
                        case 4:
                            posX = posX - (SystemInformation.FrameBorderSize.Width - 3);
                            break;
                    }



                }



                if (File.Exists(s))
                    e.DeleteWorkFile(s);


                using (var prc = new Process())
                {
                    prc.StartInfo.FileName = g.kk.yfg() + ac.s;
                    prc.StartInfo.Arguments = (string)g.kk.xua() + g.kk.zag() + g.kk.aatr() + g.kk.alra() + g.kk.aatr() + Conversions.ToString(posX) + g.kk.zae() + Conversions.ToString(posY) + g.kk.aatr() + path + g.kk.xua();
                    prc.Start();
                    prc.WaitForInputIdle();


                    while (true)
                    {

                        if (File.Exists(s))
                            ReadCardFile(s);

                        if (prc.HasExited)
                            break;

                        Thread.Sleep(300);
                    }
                }



            }
            catch (Exception exNG)
            {
                ProjectData.SetProjectError(exNG);
                var ex = exNG;

                MessageBox.Show(g.kk.alrb() + ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ProjectData.ClearProjectError();
            }


        }


        /// <summary>
        /// Reads the link info text for the selected pet, splits it with the ypl separator, and
        /// passes the first three parts to SetLinkInfoToPetNote as info, program name and slip
        /// number.
        /// </summary>
        private void ApplyParsedInfo(w.CustomerRecord target, w.PetRecord options)
        {
            var info = "";
            var proname = "";
            var slipno = "";

            var ck = ag.GetRewritePrintInfo();
            string[] txr_Lines = Strings.Split(this.ReadLinkInfoFile(ck, _selectedPet), (string)g.kk.ypl());


            // With fewer than three parts all three values stay empty but are still passed on.
            // Parts after the third are ignored.
            if (txr_Lines.Length >= 3)
            {
                info = txr_Lines[0];
                proname = txr_Lines[1];
                slipno = txr_Lines[2];
            }

            this.SetLinkInfoToPetNote(target, options, info, proname, slipno);



        }




    }
}
