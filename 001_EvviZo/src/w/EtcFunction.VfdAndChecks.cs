/*
 * Helpers for a WinForms program that turn database values into codes and texts, screen parameter
 * strings, drive an external display device and check the product type and screen size.
 * set_real_value runs a count query to decide whether the visitor counts as a revisit, then passes
 * that flag to setrealvalue, which queries four sources in turn and keeps the earliest date found
 * together with its messages. VFD_DISP chooses between a direct serial send and an external driver
 * process from the settings. Both routes share the vfd_last_send throttle, and the driver route
 * keeps vfd_process set until its exit handler releases it.
 */
using System;
using System.Text;
using g;
using System.Windows.Forms;
using System.Diagnostics;
using System.IO;
using System.Data.SqlClient;
using System.Data;
using System.Text.RegularExpressions;
using Microsoft.VisualBasic;

namespace w
{
    internal partial class EtcFunction
    {
        /// <summary>
        /// Maps a stored value to a code from 1 to 5. Values 1 to 4 pass through unchanged; DBNull,
        /// non-numeric input, 0 and any other number all give 5.
        /// </summary>
        private static int enc_language(object str)
        {
             // 5 is the fallback; it stays when the switch reaches case 0 or default.
             int l = 5;
             if (Microsoft.VisualBasic.Information.IsDBNull(str))
                 return 5;

             if (Microsoft.VisualBasic.Information.IsNumeric(str) == false)
                 return 5;

             // A numeric string such as "3" is converted here, so both text and number inputs
             // reach the same cases.
             switch ((int)Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(str))
             {
                 case 0:
                     l = 5;
                     break;
                 case 1:
                     l = 1;
                     break;
                 case 2:
                     l = 2;
                     break;
                 case 3:
                     l = 3;
                     break;
                 case 4:
                     l = 4;
                     break;
                 default:
                     l = 5;
                     break;
             }

             return l;   
        }

        /// <summary>
        /// Turns a stored year or date into display text and returns an empty string for DBNull,
        /// empty or unusable input.
        /// </summary>
        private static string coupon_etc(object str)
        {
            string r = "";
            if (Microsoft.VisualBasic.Information.IsDBNull(str))
                return "";

            string s = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(str);
            if (s == "")
                return "";
            // A numeric value is treated as a year and never as a date, so "2023" takes this
            // branch even though it could also parse as a date.
            if (Microsoft.VisualBasic.Information.IsNumeric(s))  //년도 입력이 숫자이면
            {
                int y = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(s);
                // Both bounds are exclusive: 1901 to 2049 get the resource suffix, while 1900,
                // 2050 or 12 fall through and return "".
                if (y > 1900 && y < 2050)
                {
                    r = (string)s + Res_Common.전체지급년도;
                }
            }
            else
            {
                // Non-numeric text is used only when it parses as a date; it is then reformatted
                // with the shared date format.
                if (Microsoft.VisualBasic.Information.IsDate(s))
                {
                    DateTime d = Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(s);

                    r = (string)d.ToString(Res_Common.지급일형식);
                }
            }
            return r;
        }


        /// <summary>
        /// Returns true when the string matches the resource pattern or contains either of the two
        /// resource substrings; any one hit is enough.
        /// </summary>
        internal static bool param_id_check(string s)
        {
            if (regex_check_param(s) || s.Contains(Res_Common.사용함수) || s.Contains(Res_Common.대문자분리문자))
                return true;
            return false;
        }

        private static bool regex_check_param(String s)
        {
            bool val = Regex.IsMatch(s, Res_Common.기이한문자);

            return val;
        }

        /// <summary>
        /// Works out whether the record's visitor counts as a revisit and returns setrealvalue's
        /// three-part result for that visitor.
        /// </summary>
        internal static string set_real_value(PetRecord x_obj)
        {
            // w is the visitor key used in every query below, and aao is the value matched against
            // the reservation table.
            int visitor_key = x_obj.w;
            string revisit_field = x_obj.aao;
            bool isrevisit = false;


            try
            {
                using (SqlConnection con = new SqlConnection(ac.ConnectionString1))
                {
                    con.Open();

                    SqlCommand com = con.CreateCommand();
                    // The query text is assembled from resource fragments plus the numeric key and
                    // today's date in the shared format, so the date condition depends on what the
                    // fragments contain.
                    com.CommandText = Res_SQL.SELECT_FROM + ac.TBL_VISITOR + Res_Common.VISITORKEY + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(visitor_key)
                        + Res_Program.부등호e + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.방문일조건끝;
                    // Any count above zero marks a revisit, and that choice selects the revisit
                    // date columns in setrealvalue.
                    if (Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(com.ExecuteScalar()) > 0)
                    {
                        isrevisit = true;
                    }
                }
            }
            catch (Exception ex)
            {
                // A failed connection or query counts as a first visit instead of stopping the
                // lookup.
                isrevisit = false;
            }


            // Runs even after a failure above, so the caller still gets a string.
            string txt_return = setrealvalue(visitor_key, revisit_field, isrevisit);

            return txt_return;
        }

        /// <summary>
        /// Builds "date + separator + message1 + separator + message2". A reservation row supplies
        /// the starting values, then each vaccine, filaria and last-table candidate replaces them
        /// only when its date is strictly earlier, so the earliest date wins and a tie keeps the
        /// earlier source. Each section has its own try, so a failure in one leaves the results of
        /// the others in place.
        /// </summary>
        internal static string setrealvalue(int visitor_key, string kaowebinfo, bool revisit)
        {
            string valuestr = "";
            string voiceinfostr = "";
            string voiceinfostr2 = "";
            StringBuilder sqlstr;
            try
            {

                sqlstr = new StringBuilder();
                sqlstr.Append(Res_SQL.SELECT_FROM + ac.TBL_RESERVE);
                // Single quotes in the matched value are doubled so it stays inside the quoted SQL
                // literal; a null becomes an empty string.
                sqlstr.Append(Res_SQL.WHERE_KBalseojubsuba + (kaowebinfo ?? "").Replace("'", "''") + Res_Common.작은따옴표);
                //재방문자면
                if (revisit)
                    sqlstr.Append(Res_SQL.AND_RECHDT + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                else
                    sqlstr.Append(Res_SQL.AND_CHDT + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                // The ordering fragment decides which reservation row ends up first and supplies
                // the three values below.
                sqlstr.Append(Res_SQL.ORDER_BY);


                // An empty result or a failed query leaves all three strings empty, so the later
                // sections see valuestr == "" and take the first valid date they meet.
                DataTable resertable = new DataTable();
                using (SqlDataAdapter restableAdapter = new SqlDataAdapter(sqlstr.ToString(), ac.ConnectionString1))
                {
                    restableAdapter.Fill(resertable);
                }


                //예약의 경우
                if (resertable.Rows.Count > 0)
                {
                    // Only the first row is used; any further rows are ignored.
                    valuestr = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(resertable.Rows[0][Res_Common.유효기간종료]);
                    voiceinfostr = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(resertable.Rows[0][Res_Common.쿠폰보류메시지]);
                    voiceinfostr2 = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(resertable.Rows[0][Res_Common.제한메시지]);
                }
            }
            catch (Exception ex)
            {
            }

            DataRow[] searchedrows;
            string targetstrday;


            //백신인 경우
            try
            {
                // The vaccine query is built the same way as the reservation one: visitor key
                // first, then the revisit or first-visit date fragment, then the ordering.
                sqlstr = new StringBuilder();
                sqlstr.Append(Res_SQL.SELECT_FROM_VACCINE + ac.TBL_VACCINE);
                sqlstr.Append(Res_Common.VISITORKEY + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(visitor_key));
                //재방문자면
                if (revisit)
                    sqlstr.Append(Res_SQL.AND_RECHDT_VACCINE + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                else
                    sqlstr.Append(Res_SQL.AND_CHDT_VACCINE + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                sqlstr.Append(Res_SQL.ORDER_BY_VACCINE);

                DataTable vaccinetable = new DataTable();
                using (SqlDataAdapter vaccineAdapter = new SqlDataAdapter(sqlstr.ToString(), ac.ConnectionString1))
                {
                    vaccineAdapter.Fill(vaccinetable);
                }

                // Three filters run over the same table in memory. Each uses only the first
                // matching row's B2 value, and each is compared with whatever the earlier steps
                // left in valuestr.
                searchedrows = vaccinetable.Select(Res_Common.WHEREBAEKRANGB);
                if (searchedrows.Length > 0)
                {
                    targetstrday = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(searchedrows[0][Res_Common.B2]);
                    if (Microsoft.VisualBasic.Information.IsDate(targetstrday) == true)
                    {
                        // DateDiff counts days from the current date to the candidate, so a
                        // negative result means the candidate comes earlier. A candidate seven
                        // days earlier gives -7 and replaces it, while the same day gives 0 and
                        // keeps the current one.
                        if (valuestr == "" || DateAndTime.DateDiff(DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(valuestr), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(targetstrday),Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                        {
                            valuestr = targetstrday;
                            voiceinfostr = "";
                            voiceinfostr2 = Res_Common.쿠폰멘트A;
                        }
                    }
                }

                // This is the second filter; a win here clears message1 and sets the same message
                // A as the first filter.
                searchedrows = vaccinetable.Select(Res_Common.WHEREBAEKRANGA);
                if (searchedrows.Length > 0)
                {
                    targetstrday = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(searchedrows[0][Res_Common.B2]);
                    if (Microsoft.VisualBasic.Information.IsDate(targetstrday) == true)
                    {
                        if (valuestr == "" || DateAndTime.DateDiff(DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(valuestr), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(targetstrday),Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                        {
                            valuestr = targetstrday;
                            voiceinfostr = "";
                            voiceinfostr2 = Res_Common.쿠폰멘트A;
                        }
                    }
                }

                // The third filter appends ac.ph to its condition, and a win here sets message B
                // instead of A.
                searchedrows = vaccinetable.Select(Res_Common.WHEREBSEGSAA + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(ac.ph));
                if (searchedrows.Length > 0)
                {
                    targetstrday = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(searchedrows[0][Res_Common.B2]);
                    if (Microsoft.VisualBasic.Information.IsDate(targetstrday) == true)
                    {
                        if (valuestr == "" || DateAndTime.DateDiff(DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(valuestr), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(targetstrday),Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                        {
                            valuestr = targetstrday;
                            voiceinfostr = "";
                            voiceinfostr2 = Res_Common.쿠폰멘트B;
                        }
                    }
                }
            }
            catch (Exception ex)
            { }

            //구충제
            try
            {
                // The filaria section follows the same pattern, but it reads column E5 from the
                // first row and uses message C.
                sqlstr = new StringBuilder();
                sqlstr.Append(Res_SQL.SELECT_FROM_FILARIA + ac.TBL_FILARIA);
                sqlstr.Append(Res_Common.VISITORKEY + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(visitor_key));
                //재방문자면
                if (revisit)
                    sqlstr.Append(Res_SQL.AND_RECHDT_FILARIA + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                else
                    sqlstr.Append(Res_SQL.AND_CHDT_FILARIA + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                sqlstr.Append(Res_SQL.ORDER_BY_FILARIA);

                DataTable filariatable = new DataTable();
                using (SqlDataAdapter filariatableAdapter = new SqlDataAdapter(sqlstr.ToString(), ac.ConnectionString1))
                {
                    filariatableAdapter.Fill(filariatable);
                }

                // The rows are not filtered here, so the first row in the query's order is the
                // only candidate.
                if (filariatable.Rows.Count > 0)
                {

                    targetstrday = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(filariatable.Rows[0][Res_Common.E5]);
                    if (Microsoft.VisualBasic.Information.IsDate(targetstrday) == true)
                    {
                        // The same strict earlier-date test as above, so an equal date keeps the
                        // value chosen before.
                        if (valuestr == "" || DateAndTime.DateDiff(DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(valuestr), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(targetstrday),Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                        {
                            valuestr = targetstrday;
                            voiceinfostr = "";
                            voiceinfostr2 = Res_Common.쿠폰멘트C;
                        }
                    }
                }
            }
            catch (Exception ex)
            { }

            try
            {
                sqlstr = new StringBuilder();
                // The last section reads column F5 and uses message D; it is compared last, so it
                // wins only when it is strictly earlier than every date kept so far.
                sqlstr.Append(Res_SQL.SELECT_FROM_NOMI + ac.TBL_NOMI);
                sqlstr.Append(Res_Common.VISITORKEY + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(visitor_key));
                //재방문자면
                if (revisit)
                    sqlstr.Append(Res_SQL.AND_RECHDT_NOMI + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                else
                    sqlstr.Append(Res_SQL.AND_CHDT_NOMI + DateTime.Today.ToString(Res_Common.지급일형식) + Res_Common.작은따옴표);
                sqlstr.Append(Res_SQL.ORDER_BY_NOMI);


                DataTable nomitable = new DataTable();
                using (SqlDataAdapter nomitableAdapter = new SqlDataAdapter(sqlstr.ToString(), ac.ConnectionString1))
                {
                    nomitableAdapter.Fill(nomitable);
                }

                // ">= 1" has the same meaning as "> 0" in the other sections.
                if (nomitable.Rows.Count >= 1)
                {
                    targetstrday = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(nomitable.Rows[0][Res_Common.F5]);
                    if (Microsoft.VisualBasic.Information.IsDate(targetstrday) == true)
                    {
                        if (valuestr == "" || DateAndTime.DateDiff(DateInterval.Day, Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(valuestr), Microsoft.VisualBasic.CompilerServices.Conversions.ToDate(targetstrday),Microsoft.VisualBasic.FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0)
                        {
                            valuestr = targetstrday;
                            voiceinfostr = "";
                            voiceinfostr2 = Res_Common.쿠폰멘트D;
                        }
                    }
                }
            }
            catch (Exception ex)
            { }


            // Empty parts still keep their separators, so the result always has three fields even
            // when nothing was found.
            return valuestr + Res_Common.절취선 + voiceinfostr + Res_Common.절취선 + voiceinfostr2;
        }

        /// <summary>
        /// Disposes the given form when one is passed, then brings the main MDI form back to the
        /// front.
        /// </summary>
        internal static void closings(Form frm)
        {
            try
            {
                if (frm != null)
                {
                    frm.Dispose();
                    // This clears only the local parameter; the caller's reference still points to
                    // the disposed form.
                    frm = null;
                }
            }
            catch (Exception ex)
            { }

            // Setting TopMost to true and back to false, pumping messages after each change,
            // raises the main form above other windows without leaving it pinned on top.
            global::EvviZo.My.MyProject.Forms.MDIParentStart.TopMost = true;
            Application.DoEvents();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.TopMost = false;
            Application.DoEvents();
            global::EvviZo.My.MyProject.Forms.MDIParentStart.BringToFront();
            Application.DoEvents();
        }


        /// <summary>
        /// Returns 0 for mode 0 or any unknown mode, and otherwise whatever the chosen route
        /// returns.
        /// </summary>
        internal static int VFD_DISP()
        {
            int ret_val = 0;

            // Mode 1 writes to the serial port directly, and mode 2 starts the external driver
            // program.
            switch (ClinicSettings.GetVfdOutputMode())
            {
                case 0: break; //아무 조치 없음
                case 1: //com port에 직접 쏘기
                    ret_val = VFD_COM_DISP();
                    break;
                case 2: //외부 프로그램 활용
                    ret_val = VFD_UKI_DISP();
                    break;
            }

            return ret_val;
        }
        
        /// <summary>
        /// Returns 1 when throttled or when the send succeeds, -1 when no port is configured and
        /// 999 after a failed open or write, which also shows a warning.
        /// </summary>
        private static int VFD_COM_DISP()
        {
            DateTime dt_now = DateTime.Now;
            TimeSpan ts = (dt_now - vfd_last_send);
            // Calls within 1.25 s of the last send return 1 without sending. vfd_last_send is shared with
            // the driver route, so a send on either route holds off both.
            if (ts.TotalMilliseconds < 1250) //1.25초 이내에는 실행 안함
                return 1;
            // The timestamp is updated before the send is tried, so a failed send also starts the
            // 1.25 s hold-off.
            vfd_last_send = DateTime.Now;
           
            int ret_val = -1;

            string COMPort = ClinicSettings.GetVfdComPort();
            
            if (COMPort != "")
            {
                try
                {
                    // The port is opened and closed for each send, so no handle stays open between
                    // calls; this is separate from the long-lived port in vfd_port.
                    using (System.IO.Ports.SerialPort port = new System.IO.Ports.SerialPort())
                    {
                        port.PortName = COMPort;
                        port.BaudRate = 9600;
                        port.Parity = System.IO.Ports.Parity.None;
                        port.DataBits = 8;
                        port.StopBits = System.IO.Ports.StopBits.One;

                        port.Open();

                        // The whole message is the single byte for 'U' (0x55), written at 9600
                        // baud with 8 data bits, no parity and one stop bit.
                        byte[] bytChars = new byte[1];
                        bytChars[0] = System.Convert.ToByte('U');

                        byte[] bytDatas = bytChars;

                        port.Write(bytDatas, 0, bytDatas.GetLength(0));
                        port.Close();
                    }

                    // Success is reported only after Open and Write both return without throwing.
                    ret_val = 1;
                }
                catch (Exception ex)
                {
                    // The message box runs on the calling thread, so the call blocks until the
                    // user dismisses it.
                    ret_val = 999;
                    MessageBox.Show(Res_MSG.사인전송오류 + ex.Message, Res_Common.확인필요, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                }
            }
            else
                ret_val = -1;

            return ret_val;
        }

        /// <summary>
        /// Any port already held is closed first so only one is ever held. On failure the message
        /// box is shown and vfd_port may still hold the unopened port object.
        /// </summary>
        private static bool VFD_COM_OPEN()
        {
            // The only port settings are the name from ClinicSettings and the fixed 9600 8N1
            // framing used by VFD_COM_DISP.
            bool ret_val = false;

            if (vfd_port != null)
            {
                VFD_COM_CLOSE();
            }

            string COMPort = ClinicSettings.GetVfdComPort();

            // An empty port setting shows a warning and returns false without creating a port
            // object.
            if (COMPort != "")
            {
                try
                {
                    vfd_port = new System.IO.Ports.SerialPort();

                    vfd_port.PortName = COMPort;
                    vfd_port.BaudRate = 9600;
                    vfd_port.Parity = System.IO.Ports.Parity.None;
                    vfd_port.DataBits = 8;
                    vfd_port.StopBits = System.IO.Ports.StopBits.One;

                    vfd_port.Open();

                    ret_val = true;
                }
                catch (Exception ex)
                {
                    MessageBox.Show(Res_MSG.모듈열기오류 + COMPort + Res_MSG.모듈열기오류내용 + ex.Message, Res_Common.포트오류, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    ret_val = false;
                }

            }
            else
            {
                MessageBox.Show(Res_MSG.포트미설정, Res_Common.포트오류, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                ret_val = false;
            }

            return ret_val;
        }

        private static void VFD_COM_CLOSE()
        {
            // When ClinicSettings.IsUseVfd() is false, or the mode is not 1, the port is left as it is.
            if (ClinicSettings.IsUseVfd() == false) return;

            if (ClinicSettings.GetVfdOutputMode() == 1) //COM포트로 쏠 때만
            {
                if (vfd_port != null)
                {
                    if (vfd_port.IsOpen)
                        vfd_port.Close();
                    vfd_port.Dispose();
                    vfd_port = null;
                }
            }
        }


        /// <summary>
        /// Returns 1 when throttled or while an earlier driver process is still running, 0 when
        /// either required file is missing, 999 when the start fails, and -1, the initial value,
        /// after a successful start, since nothing changes it on that path.
        /// </summary>
        private static int VFD_UKI_DISP()
        {
            int ret_val = -1;

            DateTime dt_now = DateTime.Now;
            TimeSpan ts = (dt_now - vfd_last_send);
            if (ts.TotalMilliseconds < 1250) //1.25초 이내에는 실행 안함
                return 1;
            vfd_last_send = DateTime.Now;

            // vfd_process stays set until the exit handler clears it, so while a driver process runs, new
            // requests return 1 without starting another.
            if (vfd_process != null) return 1;

            // Relative paths are resolved against the current working directory, so a different
            // working directory changes which files are checked.
            string VFDpath = Path.GetFullPath(ac.nf);
            string Processpath = Path.GetFullPath(Res_Common.전광판수인);

            if (File.Exists(VFDpath) == false)
            {
                MessageBox.Show(Res_MSG.VFD드라이버경로에없음 + VFDpath + Res_Common.확인문구요청, Res_Common.전광판오류1, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return 0;
            }

            // The second file is only checked for existence; it is never started here.
            if (File.Exists(Processpath) == false)
            {
                MessageBox.Show(Res_MSG.VFD드라이버경로에없음 + Processpath + Res_Common.확인문구요청, Res_Common.전광판오류1, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return 0;
            }



            try
            {
                vfd_process = new Process();
                vfd_process.StartInfo.FileName = VFDpath;
                // Exited is raised on the main form's thread, so the handler may show message
                // boxes and clear vfd_process without locking.
                vfd_process.SynchronizingObject = global::EvviZo.My.MyProject.Forms.MDIParentStart;
                vfd_process.Exited += new System.EventHandler(VFD_COM_exited);
                vfd_process.EnableRaisingEvents = true;

                string test_cmd = Res_Common.VFD2ndVal;

                // The argument is the resource value wrapped on both sides by the same separator
                // string that param_id_check looks for.
                vfd_process.StartInfo.Arguments = Res_Common.대문자분리문자 + test_cmd + Res_Common.대문자분리문자;

                vfd_process.Start();
            }
            catch (Exception ex)
            {
                ret_val = 999;
                // Clearing vfd_process here matters: left set, the check above would block every later
                // request.
                if (vfd_process != null)
                {
                    vfd_process.Close();
                    vfd_process.Dispose();
                    vfd_process = null;
                }
                MessageBox.Show(Res_MSG.사인전송오류 + ex.Message, Res_Common.전광판오류1, MessageBoxButtons.OK, MessageBoxIcon.Warning);

            }
            return ret_val;
        }




        /// <summary>
        /// Handles the driver's exit on the main form's thread. It reads the exit code, warns for
        /// any code other than 0, 1 and 999, and then releases vfd_process.
        /// </summary>
        private static void VFD_COM_exited(object s, EventArgs ea)
        {
            int ExitCode = vfd_process.ExitCode;
            // Codes 0, 1 and 999 pass silently, 9 shows the "not supported" message, and any other
            // code is shown with its number.
            switch (ExitCode)
            {
                case 0: //정상
                    break;
                case 1: //정상 완료
                    break;
                case 9: //지원안됨
                    MessageBox.Show(Res_VFD.MSG1, Res_Common.전광판오류1, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    break;
                case 999:
                    break;
                default:
                    MessageBox.Show(Res_MSG.처리불가오류펑션코드 + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(ExitCode), Res_Common.전광판오류1, MessageBoxButtons.OK, MessageBoxIcon.Warning);
                    break;
            }
            // vfd_process is released after every exit so the next display request can start a new
            // process.
            if (vfd_process != null)
            {
                vfd_process.Close();
                vfd_process.Dispose();
                vfd_process = null;
            }

            return;
        }

        /// <summary>
        /// True only for the exact Enterprise product type; the other enterprise variants return
        /// false here.
        /// </summary>
        internal static bool check_envt_enterprise()
        {
            bool ret_val = false;

            ret_val = (xet() == ac.ProductType.Enterprise);

            return ret_val;
        }

        /// <summary>
        /// Unlike check_envt_enterprise, this also accepts EnterpriseSharp and EnterpriseRVP200.
        /// </summary>
        internal static bool check_enterprise_class()
        {
            bool ret_val = false;

            switch (xet())
            {
                case ac.ProductType.Enterprise:
                case ac.ProductType.EnterpriseSharp:
                case ac.ProductType.EnterpriseRVP200:
                    ret_val = true;
                    break;
                default:
                    ret_val = false;
                    break;
            }

            return ret_val;
        }

        /// <summary>
        /// Returns true when the check is turned off in the registry or the product is not exactly
        /// Enterprise. Otherwise it returns whether the primary screen is large enough, showing a
        /// message when it is not or when the check fails.
        /// </summary>
        internal static bool check_envt_resolution()
        {
            bool ret_val = false;

            // When the registry value equals the skip value, the method returns before any screen
            // or product check.
            if (GetRegValue(Res_Common.레지스트리경로, Res_Common.해상도검사키, Res_Common.해상도기본값) == Res_Common.해상도검사안함)
                return true;

            try
            {
                // Because this uses the exact Enterprise test, the other enterprise variants skip
                // the size check.
                if (check_envt_enterprise())
                {
                    int width = Screen.PrimaryScreen.Bounds.Width;
                    int height = Screen.PrimaryScreen.Bounds.Height;

                    // Both sizes must reach the minimum: 1920x1080 passes, while 1366x768 fails on
                    // both and 1440x800 fails on height alone.
                    if (width >= 1440 && height >= 864)
                        ret_val = true;
                    else
                    {
                        ret_val = false;
                        string msg = Res_MSG.해상도부족 + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(width) + Res_Common.해상도구분자 + Microsoft.VisualBasic.CompilerServices.Conversions.ToString(height);
                        MessageBox.Show(msg, Res_Common.해상도확인, MessageBoxButtons.OK, MessageBoxIcon.Information);
                    }
                }
                else
                    ret_val = true;
            }
            catch (Exception ex)
            {
                ret_val = false;
                MessageBox.Show(Res_MSG.해상도확인오류 + ex.Message, Res_Common.오류, MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }

            return ret_val;
        }

        internal static int get_line_count(TextBox tb)
        {
            // Sends the EM_GETLINECOUNT message to the text box handle and returns its result as the line
            // count.
            int ret_val = SendMessage(tb.Handle, EM_GETLINECOUNT, 0, 0);

            return ret_val;
        }

        internal static void scroll_lines(TextBox tb, int count)
        {
            // Sends the EM_SCROLL message count times with 1 as its parameter; zero or a negative count
            // sends nothing.
            for (int i = 0; i <= count - 1; i++)
            {
                // A wParam of 1 is SB_LINEDOWN, so each message scrolls the text down by one line.
                SendMessage(tb.Handle, EM_SCROLL, 1, 0);
            }
        }
    } //class정의 끝부분
} //namespace 끝 부분
