/*
 * Drives serial ports and the SQL work tied to them on the main form. StartPortSessionFull and
 * StartPortSessionBasic pulse the RTS and DTR lines of primaryPort, send command bytes built from
 * the current time and subscribe a receive handler. OpenPort and ClosePorts create and release
 * SerialPort objects using the form's baudRate, parity, dataBits and stopBits fields.
 * OnPrimaryDataReceived and OnSecondaryDataReceived collect incoming chunks in primaryBuffer and
 * secondaryBuffer until a 31-byte frame is complete, then reply and set a per-port received flag,
 * or clear the buffer and set the shared resyncRequested flag. BuildReserveList and
 * BuildCallHistoryText turn rows selected against a date cutoff into text, and
 * CommitPendingUpdates runs such text in one transaction.
 */
using App.Settings;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Data;
using System.Windows.Forms;
using MasterDataCache = global::w.ClinicSettings;

namespace EvviZo
{
    public partial class MDIParentStart : Form
    {
        /// <summary>
        /// Returns one appended piece of text per row found in AppConfig.TBL_RESERVE. The day count
        /// for the cutoff is read from AppConfig.MST_GENERAL over the master connection, and the
        /// rows are read over the main connection. A failure in either query is swallowed silently,
        /// so the caller then gets an empty string rather than an error.
        /// </summary>
        private string BuildReserveList()
        {
            System.Text.StringBuilder sb = new System.Text.StringBuilder();

            string yyyyMMdd;
            yyyyMMdd = (string)ResourceStrings.acfm();
            DataTable dt = new DataTable();
            try
            {
                // マスタからデータを抽出
                using (System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(AppConfig.MasterConnectionString))
                {
                    cn.Open();
                    System.Data.SqlClient.SqlCommand cmdSel = cn.CreateCommand();
                    cmdSel.CommandText = ResourceStrings.adtg() + AppConfig.MST_GENERAL + ResourceStrings.yqa();
                    // The scalar is read as a whole number of days. For 7, the cutoff below is
                    // today minus 7 days, formatted with the ydn resource pattern.
                    // Conversions.ToInteger accepts numeric text as well as numbers.
                    int fromdays = Conversions.ToInteger(cmdSel.ExecuteScalar());
                    yyyyMMdd = DateAndTime.Today.AddDays(-1 * fromdays).ToString(ResourceStrings.ydn());
                }
                string strSQL = ResourceStrings.ypv() + AppConfig.TBL_RESERVE + ResourceStrings.adth()
                                    + yyyyMMdd + ResourceStrings.aapp();
                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter(strSQL, AppConfig.ConnectionString))
                {
                    // Fill creates both the columns and the rows from the result. If any step
                    // above throws, dt stays empty and the loop below adds nothing.
                    da.Fill(dt);
                }
            }
            catch (Exception ex)
            {
            }
            foreach (DataRow dr in dt.Rows)
            {
                // Each row contributes the value of the column named by zqm, placed between
                // resource fragments together with the reserve table name.
                sb.Append(ResourceStrings.adpt() + AppConfig.TBL_RESERVE + ResourceStrings.adti() + dr[ResourceStrings.zqm()] + ResourceStrings.yqa());
            }
            return sb.ToString();
        }

        public void SetNumberDisplay()
        {
            // numberDisplay is reached through the type name, so it is static and shared by every
            // MDIParentStart instance; the form last passed here is the one it receives.
            MDIParentStart.numberDisplay.Initialize(this);
        }

        /// <summary>
        /// Resets the handshake lines before sending. RTS and then DTR are each dropped and raised
        /// again, with a Sleep(50) pause and a DoEvents call after every change so the UI keeps
        /// processing messages. Two commands are written, and a third when DeviceMode() returns 3.
        /// The handler is attached last, so if any step throws, the warning box appears and no
        /// handler is added.
        /// </summary>
        private void StartPortSessionFull()
        {
            try
            {
                primaryPort.RtsEnable = false;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.RtsEnable = true;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.DtrEnable = false;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.DtrEnable = true;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                byte[] strCommand1;

                // DateTime.ToString copies literal characters in the pattern and substitutes the
                // date and time parts. The resource pattern therefore decides the exact bytes
                // sent, which can mix fixed text with the current clock, encoded with the
                // resource-named encoding.
                System.Text.Encoding enc = System.Text.Encoding.GetEncoding(ResourceStrings.adnr());
                strCommand1 = enc.GetBytes(DateAndTime.Now.ToString(ResourceStrings.adsk()));
                primaryPort.Write(strCommand1, 0, strCommand1.Length);


                byte[] strCommand2;

                System.Text.Encoding enc1 = System.Text.Encoding.GetEncoding(ResourceStrings.adnr());
                strCommand2 = enc1.GetBytes(DateAndTime.Now.ToString(ResourceStrings.adsl()));
                primaryPort.Write(strCommand2, 0, strCommand2.Length);


                // Mode 3 gets one extra command after the first two; every other mode sends only
                // two.
                if (MasterDataCache.DeviceMode() == 3)
                {
                    byte[] strCommand;

                    System.Text.Encoding enc2 = System.Text.Encoding.GetEncoding(ResourceStrings.adnr());
                    strCommand = enc2.GetBytes(DateAndTime.Now.ToString(ResourceStrings.adsm()));
                    primaryPort.Write(strCommand, 0, strCommand.Length);

                }
                // += adds to any existing subscriptions, so calling this method twice makes
                // OnFullDataReceived run twice for each event.
                primaryPort.DataReceived += new System.IO.Ports.SerialDataReceivedEventHandler(OnFullDataReceived);

            }
            catch (Exception ex)
            {
                MessageBox.Show(ResourceStrings.adsi() + ex.Message, ResourceStrings.adsj(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }

        /// <summary>
        /// Uses the same line reset as StartPortSessionFull, then sends a single command built from
        /// the adsh pattern and attaches OnBasicDataReceived. An exception anywhere shows the same
        /// warning and skips the subscription.
        /// </summary>
        private void StartPortSessionBasic()
        {
            try
            {
                primaryPort.RtsEnable = false;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.RtsEnable = true;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.DtrEnable = false;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                primaryPort.DtrEnable = true;
                System.Windows.Forms.Application.DoEvents();
                FileUtility.Sleep(50);
                byte[] strCommand;

                System.Text.Encoding enc = System.Text.Encoding.GetEncoding(ResourceStrings.adnr());
                strCommand = enc.GetBytes(DateAndTime.Now.ToString(ResourceStrings.adsh()));
                primaryPort.Write(strCommand, 0, strCommand.Length);
                primaryPort.DataReceived += new System.IO.Ports.SerialDataReceivedEventHandler(OnBasicDataReceived);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ResourceStrings.adsi() + ex.Message, ResourceStrings.adsj(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }


        /// <summary>
        /// Replaces whatever object serialPort holds with a new port opened on the given name, and
        /// writes the new reference back through ref. It returns false if closing the old object
        /// throws, leaving serialPort unchanged. It also returns false if the new port cannot be
        /// opened, in which case serialPort is set to null. It returns true only after Open
        /// succeeds.
        /// </summary>
        private bool OpenPort(string port, ref System.IO.Ports.SerialPort serialPort)
        {
            try
            {
                // すでにポートが開かれている場合は、これを閉じる
                if (serialPort != null)
                {
                    serialPort.Close();
                    serialPort.Dispose();
                    serialPort = null;

                    // portErrors grows each time an existing object is replaced, even when the old
                    // port closed without trouble.
                    portErrors = portErrors + ResourceStrings.adsg();

                }
            }
            catch (Exception ex)
            {
                return false;
            }

            // SerialPortオブジェクトが無ければ作る
            if (serialPort == null)
            {
                try
                {
                    // SerialPortオブジェクトを作る
                    serialPort = new System.IO.Ports.SerialPort();

                    // パラメータを設定
                    serialPort.PortName = port;
                    // The line settings come from form fields, so those fields must hold valid
                    // values before this call; the port name is the only setting given per call.
                    serialPort.BaudRate = baudRate;
                    serialPort.Parity = parity;
                    serialPort.DataBits = dataBits;
                    serialPort.StopBits = stopBits;


                    // シリアルポートのオープン
                    serialPort.Open();
                    return true;
                }
                catch (Exception ex)
                {
                    // ポートを開く時に例外発生
                    serialPort.Dispose();
                    // After a failed open, the caller's variable is null rather than holding a
                    // disposed port.
                    serialPort = null;


                    return false;
                }
            }
            else
            {
                return false;
            }
        }

        /// <summary>
        /// Closes, disposes and nulls only ports that are currently open; a non-null port that is
        /// already closed keeps its reference. The two ports are handled independently, so the
        /// secondary port is still checked after the primary one is released.
        /// </summary>
        private void ClosePorts()
        {
            // -----------------
            // COMポートを閉じる
            // -----------------
            if (primaryPort != null && primaryPort.IsOpen == true)
            {
                primaryPort.Close();
                primaryPort.Dispose();
                primaryPort = null;
            }
            // -----------------
            // COMポートを閉じる
            // -----------------
            if (secondaryPort != null && secondaryPort.IsOpen == true)
            {
                secondaryPort.Close();
                secondaryPort.Dispose();
                secondaryPort = null;
            }

        }

        // 子デバイスからの通話状態イベント処理
        private void OnPrimaryDataReceived(object sender, System.IO.Ports.SerialDataReceivedEventArgs e)
        {
            // Each DataReceived event reads whatever bytes are waiting and treats them as one
            // chunk of a frame that starts with byte 2, ends with byte 3 and is 31 bytes long in
            // total. A chunk that does not end in 3 is appended to primaryBuffer. A chunk that
            // does end in 3 either completes a valid frame or, if the total is wrong, clears the
            // buffer and sets resyncRequested. Exceptions are logged and not rethrown.
            try
            {


                // シリアルポートのインスタンスを取得
                System.IO.Ports.SerialPort port = (System.IO.Ports.SerialPort)sender;
                // 受信データサイズ分の配列を用意する
                byte[] buf = new byte[port.BytesToRead - 1 + 1];
                // 受信データをバッファに格納
                port.Read(buf, 0, buf.GetLength(0));

                // 受信データのログを書く
                if (buf.Length == 0)
                {
                    // When BytesToRead is zero the array is empty. The empty read is logged to
                    // both the file log and logText, and the buffer is left untouched.
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqc());
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqd());
                    return;
                }
                else
                {
                    // Every chunk is written to the file log and to logText as hex text from
                    // BitConverter.ToString, after one resource string is replaced by another.
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adnt() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adnt() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());
                }
                // & binds tighter than &&, so this reads as (chunk starts with 2 and the buffer is
                // not empty) and the buffer holds a byte 2 at index 1 or later. Example: the
                // buffer holds 2, 41, 2, 42 and a chunk starts with 2. LastIndexOf gives 2, so
                // both the buffer and the chunk are dropped. A buffer whose only 2 is at index 0
                // does not match, and the chunk is handled below.
                if (buf[0] == 2 & primaryBuffer.Count > 0 && primaryBuffer.LastIndexOf(2) > 0)
                {
                    // 新規受信開始フラグを検出した場合はprimaryBufferをクリアする
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqe() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqe() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());
                    resyncRequested = true;
                    primaryBuffer.Clear();
                    return;
                }
                // A chunk ending in byte 3 closes a frame. The frame is accepted if the chunk
                // alone is 31 bytes starting with 2 and the buffer is empty, or if it brings a
                // buffer that starts with 2 to exactly 31 bytes. For example, 20 buffered bytes
                // plus an 11-byte chunk pass, while 20 plus 12 fail.
                if (buf[buf.Length - 1] == 3)
                {

                    // ＩＤを受信したはず
                    bool v = false;

                    if (primaryBuffer.Count == 0 && buf[0] == 2 && buf.Length == 31)
                    {
                        v = true;
                    }
                    else if (primaryBuffer.Count > 0 && primaryBuffer[0] == 2 && (primaryBuffer.Count + buf.Length) == 31)
                    {
                        v = true;

                    }
                    else
                    {
                        v = false;
                    }

                    if (v == true)
                    {
                        // From here the buffer holds the complete 31-byte frame.
                        primaryBuffer.AddRange(buf);

                        // データ受信完了フラグを立てる
                        if (MasterDataCache.PrimaryDeviceMode() == 1 || MasterDataCache.PrimaryDeviceMode() == 3)
                        {

                            // Only modes 1 and 3 register the ID and answer the device; other
                            // modes only log the mode. On successful registration RTS is pulsed
                            // off and on. The reply bytes 6, 13 are then written and logged
                            // whether registration succeeded or not.
                            if (RegisterReceivedId())
                            {
                                FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqf());
                                logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqg());
                                port.RtsEnable = false;
                                FileUtility.Sleep(50);
                                System.Windows.Forms.Application.DoEvents();
                                port.RtsEnable = true;
                                FileUtility.Sleep(50);
                            }
                            else
                            {
                                FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqh());
                                logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqi());

                            }
                            var strCommand = new byte[] { 6, 13 };
                            port.Write(strCommand, 0, strCommand.Length);
                            FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqj() + BitConverter.ToString(strCommand).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                            logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqj() + BitConverter.ToString(strCommand).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());


                        }
                        else
                        {
                            FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqk() + MasterDataCache.PrimaryDeviceMode());
                            logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqk() + MasterDataCache.PrimaryDeviceMode() + ResourceStrings.ypq());
                        }
                        // Set for every frame that passed the length check, whatever the mode.
                        primaryFrameReceived = true;
                    }
                    else
                    {
                        FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adql() + (primaryBuffer.Count + buf.Length) + ResourceStrings.adqm() + BitConverter.ToString(primaryBuffer.ToArray()).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.adqn() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                        logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adql() + (primaryBuffer.Count + buf.Length) + ResourceStrings.adqm() + BitConverter.ToString(primaryBuffer.ToArray()).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.adqn() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());

                        // A wrong total length, or a buffer not starting with 2, discards
                        // everything gathered so far along with this chunk. The log line records
                        // the combined length and both parts in hex.
                        resyncRequested = true;
                        primaryBuffer.Clear();
                    }
                }
                else
                {
                    // 全データ受信ではない
                    primaryBuffer.AddRange(buf);
                }
            }
            catch (Exception ex)
            {
                // Errors are logged with a timestamp and not rethrown, so the handler stays
                // subscribed for later events.
                FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqp() + ex.Message);
                logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqp() + ex.Message + ResourceStrings.ypq());
            }
        }

        // 親デバイスからの通話状態イベント処理
        private void OnSecondaryDataReceived(object sender, System.IO.Ports.SerialDataReceivedEventArgs e)
        {
            // Mirrors OnPrimaryDataReceived, but uses secondaryBuffer and secondaryFrameReceived
            // and is gated by SecondaryDeviceMode. resyncRequested is shared by both handlers, so
            // a bad frame on either port sets the same flag.
            try
            {
                // シリアルポートのインスタンスを取得
                System.IO.Ports.SerialPort port = (System.IO.Ports.SerialPort)sender;
                // 受信データサイズ分の配列を用意する
                byte[] buf = new byte[port.BytesToRead - 1 + 1];
                // 受信データをバッファに格納
                port.Read(buf, 0, buf.GetLength(0));

                // 受信データのログを書く
                if (buf.Length == 0)
                {
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqc());
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqd());
                    return;
                }
                else
                {
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adnt() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adnt() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());
                }
                // Applies the same start-marker reset as the primary handler, here to
                // secondaryBuffer.
                if (buf[0] == 2 & secondaryBuffer.Count > 0 && secondaryBuffer.LastIndexOf(2) > 0)
                {
                    // 新規受信開始フラグを検出した場合はsecondaryBufferをクリアする
                    FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqe() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                    logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqe() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());
                    resyncRequested = true;
                    secondaryBuffer.Clear();
                    return;
                }
                if (buf[buf.Length - 1] == 3)
                {

                    // ＩＤを受信したはず
                    bool v = false;

                    // Uses the same 31-byte rule. For instance, a lone 31-byte chunk running from
                    // 2 to 3 passes when secondaryBuffer is empty.
                    if (secondaryBuffer.Count == 0 && buf[0] == 2 && buf.Length == 31)
                    {
                        v = true;
                    }
                    else if (secondaryBuffer.Count > 0 && secondaryBuffer[0] == 2 && (secondaryBuffer.Count + buf.Length) == 31)
                    {
                        v = true;

                    }
                    else
                    {
                        v = false;
                    }

                    if (v == true)
                    {
                        secondaryBuffer.AddRange(buf);

                        // データ受信完了フラグを立てる
                        if (MasterDataCache.SecondaryDeviceMode() == 1 || MasterDataCache.SecondaryDeviceMode() == 3)
                        {

                            // RegisterReceivedId is called exactly as for the primary port; no
                            // argument tells it which port delivered the frame.
                            if (RegisterReceivedId())
                            {
                                FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqf());
                                logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqg());
                                port.RtsEnable = false;
                                FileUtility.Sleep(50);
                                System.Windows.Forms.Application.DoEvents();
                                port.RtsEnable = true;
                                FileUtility.Sleep(50);
                            }
                            else
                            {
                                FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqh());
                                logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqi());

                            }

                            var strCommand = new byte[] { 6, 13 };
                            port.Write(strCommand, 0, strCommand.Length);
                            FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqj() + BitConverter.ToString(strCommand).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                            logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqj() + BitConverter.ToString(strCommand).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());


                        }
                        else
                        {
                            FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqk() + MasterDataCache.PrimaryDeviceMode());
                            logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adqk() + MasterDataCache.PrimaryDeviceMode() + ResourceStrings.ypq());
                        }
                        // Set only for frames that passed the length check.
                        secondaryFrameReceived = true;
                    }
                    else
                    {
                        FileUtility.WriteLog(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adql() + (secondaryBuffer.Count + buf.Length) + ResourceStrings.adqm() + BitConverter.ToString(secondaryBuffer.ToArray()).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.adqn() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()));
                        logText.Append(DateAndTime.Now.ToString(ResourceStrings.adns()) + ResourceStrings.adql() + (secondaryBuffer.Count + buf.Length) + ResourceStrings.adqm() + BitConverter.ToString(secondaryBuffer.ToArray()).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.adqn() + BitConverter.ToString(buf).Replace(ResourceStrings.yif(), ResourceStrings.xtr()) + ResourceStrings.ypq());
                        resyncRequested = true;
                        secondaryBuffer.Clear();
                    }
                }
                else
                {
                    // 全データ受信ではない
                    secondaryBuffer.AddRange(buf);
                }
            }
            catch (Exception ex)
            {
                // Unlike the primary handler, this log line has no timestamp prefix.
                FileUtility.WriteLog(ResourceStrings.adqo() + ex.Message);
                logText.Append(ResourceStrings.adqo() + ex.Message + ResourceStrings.ypq());
            }

        }

        /// <summary>
        /// Runs the call-history text and the update-history text as two batches on one connection
        /// and one transaction, and commits only after both succeed. An empty text is skipped, so
        /// when BuildCallHistoryText returns nothing, only the second batch runs. Any failure is
        /// logged, shown in a box and reported as false. The uncommitted transaction is rolled back
        /// when the connection is disposed.
        /// </summary>
        private bool CommitPendingUpdates()
        {
            try
            {
                string strResv = BuildCallHistoryText();
                string strHist = BuildUpdateHistoryText();
                using (System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(AppConfig.ConnectionString))
                {
                    cn.Open();
                    System.Data.SqlClient.SqlCommand cmd = cn.CreateCommand();
                    // The transaction must be on the command before it executes: SqlCommand
                    // refuses to run on a connection with a pending local transaction unless the
                    // command is enlisted in it.
                    cmd.Transaction = cn.BeginTransaction();


                    if (!string.IsNullOrEmpty(strResv))
                    {
                        cmd.CommandText = strResv;
                        cmd.ExecuteNonQuery();
                    }
                    if (!string.IsNullOrEmpty(strHist))
                    {
                        cmd.CommandText = strHist;
                        cmd.ExecuteNonQuery();
                    }
                    cmd.Transaction.Commit();
                    return true;
                }
            }
            catch (Exception ex)
            {
                logText.Append(ResourceStrings.adpw() + ex.Message);
                MessageBox.Show(ResourceStrings.adpx() + ex.Message, ResourceStrings.adpy(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
                return false;
            }
        }

        /// <summary>
        /// Builds text from AppConfig.TBL_CALLHISTORY rows selected against a cutoff of today minus
        /// MasterDataCache.HistoryDays() days, formatted with the ydn pattern; a value of 30 gives
        /// today minus 30 days. If the query fails, a warning is shown and an empty string is
        /// returned, which CommitPendingUpdates then skips.
        /// </summary>
        private string BuildCallHistoryText()
        {
            System.Text.StringBuilder sb = new System.Text.StringBuilder();

            string yyyyMMdd;
            yyyyMMdd = DateAndTime.Today.AddDays(-1 * MasterDataCache.HistoryDays()).ToString(ResourceStrings.ydn());
            DataTable dt = new DataTable();
            try
            {

                string strSQL = ResourceStrings.ypv() + AppConfig.TBL_CALLHISTORY + ResourceStrings.adpr()
                                    + yyyyMMdd + ResourceStrings.aapp();

                using (System.Data.SqlClient.SqlDataAdapter da = new System.Data.SqlClient.SqlDataAdapter(strSQL, AppConfig.ConnectionString))
                {
                    da.Fill(dt);
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ResourceStrings.adps() + ex.Message, ResourceStrings.aaca(), MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
            foreach (DataRow dr in dt.Rows)
            {
                // Adds one fragment per row, built around the value of the column named by adpv.
                sb.Append(ResourceStrings.adpt() + AppConfig.TBL_CALLHISTORY + ResourceStrings.adpu() + dr[ResourceStrings.adpv()] + ResourceStrings.yqa());
            }
            return sb.ToString();
        }

    }
}
