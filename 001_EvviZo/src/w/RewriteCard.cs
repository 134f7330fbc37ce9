/*
 * Drives a card device through ABS1231.DLL from a Windows Forms app, using P/Invoke declarations,
 * public wrappers and Impl routines that each run a multi-step device sequence and report failures
 * in dialogs. setInitReWriteABS opens the port with the ComParaRW settings and configures the
 * device. setCardInReWriteABS reads card data, setPrintReWriteABS writes WriteData and prints the
 * PrintData lines, and cardOutReWriteABS ejects the card. Each step checks the DLL return code,
 * then three response bytes, and polls with Application.DoEvents while the device reports a
 * waiting value. Static flags record whether the port is open, and failure paths call CRWTerminate
 * and clear them.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace w
{
    internal static partial class RewriteCard
    {
        /// <summary>
        /// Return codes of the DLL functions. getDecordDLLReturnCode gives each of these its own
        /// branch, and any other value falls to its default branch.
        /// </summary>
        public const short CRW_SUCCESS = 0;
        public const short CRW_ERR_RESOUCE = -10;
        public const short CRW_ERR_HOOKUP = -20;
        public const short CRW_ERR_INITIALIZE = -30;
        public const short CRW_ERR_COMPORT = -40;
        public const short CRW_ERR_LENGTH = -50;
        public const short CRW_ERR_TIMEOUT = -60;
        public const short CRW_ERR_GET = -70;
        public const short CRW_ERROR = -999;
        /// <summary>
        /// Values 48 to 52 equal 0x30 to 0x34, the range getDecordRSP1 decodes as offsets 0 to 4.
        /// The first response byte is compared against these, and RSP1ZanCard keeps the wait loops
        /// in setInitReWriteABS and cardOutReWriteABS running.
        /// </summary>
        public const short RSP1NonCard = 48;
        public const short RSP1InCard = 49;
        public const short RSP1ThmCard = 50;
        public const short RSP1DspCard = 51;
        public const short RSP1ZanCard = 52;
        /// <summary>
        /// Second response byte values. RSP2OK is 48, the same value the Impl methods test as the
        /// literal 0x30.
        /// </summary>
        public const short RSP2OK = 48;
        public const short RSP2ReadError = 49;
        /// <summary>
        /// Third response byte values. RSP3WaitCard (0x34) is the value setCardInReWriteABS expects
        /// right after starting a read, and it keeps polling while that value stays.
        /// </summary>
        public const short RSP3OK = 48;
        public const short RSP3Busy = 51;
        public const short RSP3WaitCard = 52;

        /// <summary>
        /// Settings read by setInitReWriteABS. Port, Baudrate, Parity, StopBit and TimeOut go to
        /// CRWInitialize2, ComRetry goes to CRWSetCommunicateRetry, and Retry goes to CRWLSetRetry
        /// after a checked byte cast, so a Retry above 255 throws OverflowException.
        /// </summary>
        public static COMPARA_TG ComParaRW;
        /// <summary>
        /// True from a successful CRWInitialize2 until the next CRWTerminate. setInitReWriteABS
        /// skips opening the port while it is set.
        /// </summary>
        public static bool sBln_DLLActiveFlag;
        /// <summary>
        /// Set only at the end of a fully successful setInitReWriteABS and cleared on every failure
        /// path. setInitReWriteABS can return 0 while leaving this false, so a 0 return alone does
        /// not show that setup finished.
        /// </summary>
        public static bool sBln_RWInitFlag;
        /// <summary>
        /// Read by the wait loop in setCardInReWriteABS before each poll to request a cancel. This
        /// class never writes it.
        /// </summary>
        public static bool sBln_RWCancel;
        public static bool sBln_Cleaning;
        /// <summary>
        /// Lines for setPrintReWriteABS, prepared there by getPrintData and setPrintLineEnabled. It
        /// is walked as a zero-based array with one-based line numbers.
        /// </summary>
        public static PrintData_TG[] PrintData;
        /// <summary>
        /// Buffer sent by CRWLWriteData2. getWriteData rebuilds it on every setPrintReWriteABS
        /// call.
        /// </summary>
        public static WRITEDATA_TG WriteData;

        // *** API関数の宣言 ***

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWInitialize(ref byte baResponse, int lngPortNo, int lngSpeed, int lngParity,
                                               int lngStop, int lngWait);

        /// <summary>
        /// Opens the port. setInitReWriteABS calls this form with ComParaRW values and treats 0 as
        /// success. Buffers in these declarations are ref byte, so callers pass an array element
        /// such as bytResponse[1] and the native side receives the address of that element.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWInitialize2(int lngPortNo, int lngSpeed, int lngParity, int lngStop, int lngWait);

        /// <summary>
        /// Each Impl failure path calls this and then clears sBln_DLLActiveFlag, so the next
        /// setInitReWriteABS calls CRWInitialize2 again.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern void CRWTerminate();

        /// <summary>
        /// Receives ComParaRW.ComRetry right after the port opens, before any device command.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWSetCommunicateRetry(int Retry);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLInitialize(ref byte baResponse, byte bMode);

        /// <summary>
        /// setInitReWriteABS calls this with 0x31, 0x31, and its response bytes decide whether the
        /// rest of the setup runs.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLInitialize2(ref byte baResponse, byte bMode, byte bAbort);

        /// <summary>
        /// Polled by setInitReWriteABS while the first response byte stays RSP1ZanCard.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLReadStatus(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLReadData(ref byte baResponse, byte bMode);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLGetData(ref byte baResponse, ref byte bytData);

        /// <summary>
        /// Used by setCardInReWriteABS when sBln_RWCancel is set during the wait.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLCancel(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteData(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteDataDischargeCard(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteBinaryData(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrint(ref byte baResponse, byte bLine, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrint20Lines(ref byte baResponse, byte bLine, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrintDischargeCard(ref byte baResponse, byte bLine, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLSetPrint(ref byte baResponse, byte bCard, byte bForm, byte bCoordinates);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLSetPrint2(ref byte baResponse, byte bCard, byte bForm, byte bFont, byte bCoordinates);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLRegisterFont(ref byte baResponse, byte bNumber, ref byte baData);

        /// <summary>
        /// Starts the ejection in cardOutReWriteABS. The first response byte it returns decides
        /// whether the following wait loop runs at all.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLDischargeCard(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLDischargeCardDispenser(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLCleaning(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLTakeInCardDispenser(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLControlLED(ref byte baResponse, byte bMode);

        /// <summary>
        /// Receives ComParaRW.Retry as the last step of setInitReWriteABS.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLSetRetry(ref byte baResponse, byte bCount);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLReadDataL(ref byte baResponse, byte bMode, byte bBits, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteDataL(ref byte baResponse, byte bMode, byte bBits, ref byte bytData);

        /// <summary>
        /// Sends one line in setPrintReWriteABS. bMode and bBuffClr depend on the line's position
        /// among the selected lines, bLine comes from intStartLine, and bytData comes from
        /// getPrintExeData.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrintL(ref byte baResponse, byte bMode, byte bBuffClr, byte bLine,
                                            ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrintBarCode(ref byte baResponse, byte bMode, byte bBuffClr, byte bBarCode,
                                                  byte bGuide, byte bWidth, byte bHeight, byte bXPos, byte bYPos,
                                                  ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLTestPrint(int lngWait, byte bMode);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLReadVariableLengthDataL(ref byte baResponse, byte bMode, byte bBits, ref int lngLen,
                                                             ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLGetVariableLengthData(ref byte baResponse, ref int lngLen, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteVariableLengthDataL(ref byte baResponse, byte bMode, byte bBits, int lngLen,
                                                              ref byte bytData);

        /// <summary>
        /// Polled by both setCardInReWriteABS and cardOutReWriteABS, each passing its 70-byte
        /// bytData from index 1.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLEnq(ref byte baResponse, ref byte bytData);

        /// <summary>
        /// setCardInReWriteABS starts its read with 0x30, 0x31, 0x30 and bytData from index 1.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLReadData2(ref byte baResponse, byte bMode, byte bBits, byte bTrack, ref byte bytData);

        /// <summary>
        /// setPrintReWriteABS sends WriteData.Data from index 1 with the same three mode bytes the
        /// read uses.
        /// </summary>
        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLWriteData2(ref byte baResponse, byte bMode, byte bBits, byte bTrack, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLPrintImage(ref byte baResponse, byte bMode, byte bBuffClr, int nXw, int nYw, int nXp,
                                                int nYp, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLSetRtcDate(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLGetVersion(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLGetRtcDate(ref byte baResponse, ref byte bytData);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLBattCheck(ref byte baResponse);

        [DllImport("ABS1231.DLL", SetLastError = true, ExactSpelling = true, CharSet = CharSet.Ansi)]
        public static extern int CRWLEnq2(ref byte baResponse, ref byte bytData);

        /// <summary>
        /// Each public method here forwards unchanged to the Impl method of the same name. bCard
        /// defaults to 0x38 and reaches CRWLSetPrint2 through a checked byte cast, so a value
        /// outside 0 to 255 throws OverflowException.
        /// </summary>
        public static int setInitReWriteABS(short bCard = 0x38)
        {
            return Impl.setInitReWriteABS(bCard);
        }

        /// <summary>
        /// Returns 0 with strResult set after a read, -1 after a cancel the device accepted, and
        /// -99 after a failure that closed the port.
        /// </summary>
        public static int setCardInReWriteABS(ref string strResult)
        {
            return Impl.setCardInReWriteABS(ref strResult);
        }

        /// <summary>
        /// Returns 1 once the selected lines are printed and 0 after a failure, which also closes
        /// the port. This is the reverse of setInitReWriteABS, where 0 is the normal result.
        /// </summary>
        public static int setPrintReWriteABS(ref short intStartLine, ref string strWriteText, ref string strPrintText)
        {
            return Impl.setPrintReWriteABS(ref intStartLine, ref strWriteText, ref strPrintText);
        }

        /// <summary>
        /// Returns 1 when the ejection wait ends without error and -99 after a failure that closed
        /// the port.
        /// </summary>
        public static int cardOutReWriteABS(ref Label dispMSG, ref Label dispStatus)
        {
            return Impl.cardOutReWriteABS(ref dispMSG, ref dispStatus);
        }

        public static int _setCardCleaningReWriteABS(ref Label dispStatus, ref Button cancelBtn)
        {
            return Impl._setCardCleaningReWriteABS(ref dispStatus, ref cancelBtn);
        }

        /// <summary>
        /// These decoders turn a response byte or DLL return code into the strings the Impl methods
        /// join into their dialogs.
        /// </summary>
        public static string getDecordRSP1(ref byte Code)
        {
            return Impl.getDecordRSP1(ref Code);
        }

        public static string getDecordRSP2(ref byte Code)
        {
            return Impl.getDecordRSP2(ref Code);
        }

        public static string getDecordRSP3(ref byte Code)
        {
            return Impl.getDecordRSP3(ref Code);
        }

        public static string getDecordDLLReturnCode(ref int Code)
        {
            return Impl.getDecordDLLReturnCode(ref Code);
        }

        public static string getByteToHexString(ref byte Code)
        {
            return Impl.getByteToHexString(ref Code);
        }

        /// <summary>
        /// setPrintReWriteABS calls this with strPrintText and then setPrintLineEnabled on
        /// PrintData, before reading PrintData.
        /// </summary>
        public static void getPrintData(ref string strText)
        {
            Impl.getPrintData(ref strText);
        }

        public static void getWriteData(ref string strWriteText)
        {
            Impl.getWriteData(ref strWriteText);
        }

        public static void setPrintLineEnabled(ref PrintData_TG[] PData)
        {
            Impl.setPrintLineEnabled(ref PData);
        }

        /// <summary>
        /// Impl assigns a new array to Dst, so the array the caller passed in is replaced, not
        /// filled.
        /// </summary>
        public static short getPrintExeData(ref byte[] Dst, ref PrintData_TG PData)
        {
            return Impl.getPrintExeData(ref Dst, ref PData);
        }

        /// <summary>
        /// sec is passed by reference but only read.
        /// </summary>
        public static void waitTime(ref float sec)
        {
            Impl.waitTime(ref sec);
        }

        internal partial class Impl
        {
            /// <summary>
            /// Runs the setup in order: open the port if needed, set communication retries,
            /// initialize, wait while RSP1ZanCard is reported, set print options, set retries.
            /// Returns the last DLL return code, which is nonzero for a DLL failure and 0
            /// otherwise, even when a response byte check failed; sBln_RWInitFlag is what marks
            /// full success.
            /// </summary>
            internal static int setInitReWriteABS(short bCard)
            {
                #region *****局所変数定義***********************************************
                // Four bytes so the three response bytes sit at indices 1 to 3, matching how each
                // call passes bytResponse[1]. Index 0 is never read.
                byte[] bytResponse = new byte[4];
                int intRetCode;
                #endregion ***************************************************************

                // Cleared first so that any exit before the end leaves it false.
                sBln_RWInitFlag = false;
                intRetCode = 0;
                // When the port is already open, CRWInitialize2 is skipped and intRetCode stays 0,
                // so the rest of the setup reruns on the open port.
                if (sBln_DLLActiveFlag == false)
                {
                    intRetCode = CRWInitialize2(global::w.RewriteCard.ComParaRW.Port, global::w.RewriteCard.ComParaRW.Baudrate, global::w.RewriteCard.ComParaRW.Parity,
                                                global::w.RewriteCard.ComParaRW.StopBit, global::w.RewriteCard.ComParaRW.TimeOut);
                }

                if (intRetCode == 0)
                {
                    // Set before the remaining steps so that the cleanup at the end closes the
                    // port if any of them fails.
                    sBln_DLLActiveFlag = true;

                    intRetCode = CRWSetCommunicateRetry(global::w.RewriteCard.ComParaRW.ComRetry);
                    // Each step runs only if the previous DLL call returned 0. A nonzero code
                    // skips everything below and is returned after cleanup.
                    if (intRetCode == 0)
                        intRetCode = CRWLInitialize2(ref bytResponse[1], 0x31, 0x31);

                    if (intRetCode == 0)
                    {
                        // Bytes 2 and 3 must both be 0x30, the RSP2OK and RSP3OK value. The first
                        // byte is not checked here and is left to the RSP1ZanCard loop below.
                        if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                        {
                            MessageBox.Show((string)(g.kk.zzl()) +
                                            getDecordRSP1(ref bytResponse[1]) +
                                            (string)(g.kk.zzd()) +
                                            getDecordRSP2(ref bytResponse[2]) +
                                            (string)(g.kk.zze()) +
                                            getDecordRSP3(ref bytResponse[3]),
                                            (string)(g.kk.zzb()),
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                        }
                        else
                        {
                            bool blnError = false;
                            // Re-reads status while the first byte stays RSP1ZanCard, with
                            // DoEvents keeping the form responsive. If the initialization already
                            // answered another value, the loop does not run.
                            while (bytResponse[1] == RewriteCard.RSP1ZanCard)
                            {
                                System.Windows.Forms.Application.DoEvents();
                                intRetCode = CRWLReadStatus(ref bytResponse[1]);
                                // A DLL error leaves the loop with intRetCode nonzero, and that
                                // code is returned after the port is closed.
                                if (intRetCode != 0)
                                {
                                    blnError = true;
                                    break;
                                }

                                if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                                {
                                    MessageBox.Show((string)(g.kk.zzl()) +
                                                    getDecordRSP1(ref bytResponse[1]) +
                                                    (string)(g.kk.zzd()) +
                                                    getDecordRSP2(ref bytResponse[2]) +
                                                    (string)(g.kk.zze()) +
                                                    getDecordRSP3(ref bytResponse[3]),
                                                    (string)(g.kk.zzb()),
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                    // A bad status shows the dialog and ends setup with intRetCode
                                    // still 0 but sBln_RWInitFlag false.
                                    blnError = true;
                                    break;
                                }
                            }

                            if (!blnError)
                            {
                                // bCard is sent with 0x30 for the other three settings. The
                                // checked cast throws OverflowException for bCard above 255 or
                                // below 0.
                                intRetCode = CRWLSetPrint2(ref bytResponse[1], checked((byte)bCard), 0x30, 0x30, 0x30);
                                if (intRetCode == 0)
                                {
                                    if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                                    {
                                        MessageBox.Show((string)(g.kk.zzl()) +
                                                        getDecordRSP1(ref bytResponse[1]) +
                                                        (string)(g.kk.zzd()) +
                                                        getDecordRSP2(ref bytResponse[2]) +
                                                        (string)(g.kk.zze()) +
                                                        getDecordRSP3(ref bytResponse[3]),
                                                        (string)(g.kk.zzb()),
                                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                    }
                                    else
                                    {
                                        // Last device step. ComParaRW.Retry is narrowed to a byte
                                        // with a checked cast.
                                        intRetCode = CRWLSetRetry(ref bytResponse[1], checked((byte)global::w.RewriteCard.ComParaRW.Retry));
                                        if (intRetCode == 0)
                                        {
                                            if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                                            {
                                                MessageBox.Show((string)(g.kk.zzl()) +
                                                                getDecordRSP1(ref bytResponse[1]) +
                                                                (string)(g.kk.zzd()) +
                                                                getDecordRSP2(ref bytResponse[2]) +
                                                                (string)(g.kk.zze()) +
                                                                getDecordRSP3(ref bytResponse[3]),
                                                                (string)(g.kk.zzb()),
                                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                            }
                                            else
                                            {
                                                // Only reached when every call returned 0 and every
                                                // response had 0x30 in bytes 2 and 3.
                                                sBln_RWInitFlag = true;
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }

                // Closes the port whenever setup did not finish, whether this call or an earlier
                // one opened it. If CRWInitialize2 failed, the flag is still false and
                // CRWTerminate is not called.
                if (!sBln_RWInitFlag && sBln_DLLActiveFlag)
                {
                    CRWTerminate();
                    sBln_DLLActiveFlag = false;
                }
                return intRetCode;
            }

            /// <summary>
            /// Starts a read, waits until the third response byte leaves RSP3WaitCard, then turns
            /// bytData into a trimmed string. Returns 0 with strResult set, -1 after a cancel the
            /// device accepted, or -99 after any other failure. Only the -99 path closes the port
            /// and clears both flags. DLL errors are shown as EtcFunction.GetCardReturnCodeText
            /// text, and response errors as the decoded response bytes.
            /// </summary>
            internal static int setCardInReWriteABS(ref string strResult)
            {
                #region *****局所変数定義***********************************************
                byte[] bytResponse = new byte[4];
                // 70 bytes so that data occupies indices 1 to 69, the range copied into strResult.
                byte[] bytData = new byte[70];
                int intRetCode;
                #endregion ***************************************************************

                // The read must answer 0x30, 0x30, 0x34, which are RSP1NonCard, RSP2OK and
                // RSP3WaitCard. Any other answer is shown and ends with -99 without entering the
                // wait.
                intRetCode = CRWLReadData2(ref bytResponse[1], 0x30, 0x31, 0x30, ref bytData[1]);
                if (intRetCode != 0)
                {
                    MessageBox.Show(Conversions.ToString(EtcFunction.GetCardReturnCodeText(intRetCode)),
                                    (string)(g.kk.zzb()),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
                else if (bytResponse[1] != 0x30 || bytResponse[2] != 0x30 || bytResponse[3] != 0x34)
                {
                    MessageBox.Show((string)(g.kk.zzj()) +
                                    getDecordRSP1(ref bytResponse[1]) +
                                    (string)(g.kk.zzd()) +
                                    getDecordRSP2(ref bytResponse[2]) +
                                    (string)(g.kk.zze()) +
                                    getDecordRSP3(ref bytResponse[3]) +
                                    (string)(g.kk.ypq()),
                                    (string)(g.kk.zzb()),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                }
                else
                {
                    bool blnError = false;
                    // Polls with CRWLEnq until RSP3 leaves RSP3WaitCard. RSP2 may be OK, or
                    // ReadError while RSP3 is still WaitCard, and RSP3 may be OK or WaitCard; any
                    // other pair ends the wait with an error.
                    while (bytResponse[3] == RewriteCard.RSP3WaitCard)
                    {
                        System.Windows.Forms.Application.DoEvents();
                        // The cancel flag is checked before each poll, so a cancel set during a
                        // CRWLEnq call is acted on at the next pass.
                        if (sBln_RWCancel)
                        {
                            intRetCode = CRWLCancel(ref bytResponse[1]);
                            if (intRetCode != 0)
                            {
                                MessageBox.Show(Conversions.ToString(EtcFunction.GetCardReturnCodeText(intRetCode)),
                                                (string)(g.kk.zzb()),
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            }
                            else if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                            {
                                MessageBox.Show((string)(g.kk.zzj()) +
                                                getDecordRSP1(ref bytResponse[1]) +
                                                (string)(g.kk.zzd()) +
                                                getDecordRSP2(ref bytResponse[2]) +
                                                (string)(g.kk.zze()) +
                                                getDecordRSP3(ref bytResponse[3]) +
                                                (string)(g.kk.ypq()),
                                                (string)(g.kk.zzb()),
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                            }
                            else
                            {
                                // A cancel answered with 0x30 in bytes 2 and 3 returns -1 at once
                                // and skips the cleanup below, so the port stays open and
                                // sBln_RWInitFlag keeps its value.
                                return -1;
                            }
                            // A cancel that fails, by DLL code or response, counts as an error and
                            // falls through to the -99 cleanup.
                            blnError = true;
                            break;
                        }
                        else
                        {
                            // Each poll overwrites bytResponse and bytData, so the loop condition
                            // tests the third byte from this call.
                            intRetCode = CRWLEnq(ref bytResponse[1], ref bytData[1]);
                            if (intRetCode != 0)
                            {
                                MessageBox.Show(Conversions.ToString(EtcFunction.GetCardReturnCodeText(intRetCode)),
                                                (string)(g.kk.zzb()),
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                blnError = true;
                                break;
                            }
                            else if (bytResponse[2] != RewriteCard.RSP2OK && (bytResponse[2] != RewriteCard.RSP2ReadError || bytResponse[3] != RewriteCard.RSP3WaitCard) ||
                                     bytResponse[3] != RewriteCard.RSP3OK && bytResponse[3] != RewriteCard.RSP3WaitCard)
                            {
                                MessageBox.Show((string)(g.kk.zzk()) +
                                                getDecordRSP1(ref bytResponse[1]) +
                                                (string)(g.kk.zzd()) +
                                                getDecordRSP2(ref bytResponse[2]) +
                                                (string)(g.kk.zze()) +
                                                getDecordRSP3(ref bytResponse[3]) +
                                                (string)(g.kk.ypq()),
                                                (string)(g.kk.zzb()),
                                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                blnError = true;
                                break;
                            }
                        }
                    }

                    if (!blnError)
                    {
                        // Builds the result one character per byte via Chr from indices 1 to 69,
                        // then Strings.Trim strips spaces at both ends. Data padded with 0x20,
                        // like the buffer getWriteData builds, comes back without that padding.
                        string strText = "";
                        for (short intI = 1; intI <= 69; intI++)
                            strText = strText + Conversions.ToString(Strings.Chr(bytData[intI]));
                        strResult = Strings.Trim(strText);
                        intRetCode = 0;
                        return intRetCode;
                    }
                }

                // Every failure that reaches here closes the port and clears both flags. Only
                // setInitReWriteABS calls CRWInitialize2, so the port has to be reopened through
                // it.
                sBln_RWInitFlag = false;
                CRWTerminate();
                sBln_DLLActiveFlag = false;
                intRetCode = -99;
                return intRetCode;
            }

            /// <summary>
            /// Writes strWriteText to the card, then prints each selected PrintData line, numbering
            /// lines from intStartLine. Returns 1 on success. A DLL error on the write, a bad write
            /// response or any print failure closes the port and returns 0. A nonzero
            /// CRWLWriteData2 code ends here without a dialog, unlike the print calls.
            /// </summary>
            internal static int setPrintReWriteABS(ref short intStartLine, ref string strWriteText, ref string strPrintText)
            {
                #region *****局所変数定義***********************************************
                byte[] bytRes = new byte[4];
                byte[] bytData2 = null;
                int intRet;
                short intPos;
                short intI;
                #endregion ***************************************************************

                // Rebuilds WriteData.Data as 69 space-padded bytes from index 1 before it is sent.
                global::w.RewriteCard.getWriteData(ref strWriteText);
                intRet = CRWLWriteData2(ref bytRes[1], 0x30, 0x31, 0x30, ref WriteData.Data[1]);

                if (intRet == 0)
                {
                    if (bytRes[2] != 0x30 || bytRes[3] != 0x30)
                    {
                        MessageBox.Show((string)(g.kk.zzh()) +
                                        getDecordRSP1(ref bytRes[1]) +
                                        (string)(g.kk.zzd()) +
                                        getDecordRSP2(ref bytRes[2]) +
                                        (string)(g.kk.zze()) +
                                        getDecordRSP3(ref bytRes[3]) +
                                        (string)(g.kk.ypq()),
                                        (string)(g.kk.zzb()),
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    }
                    else
                    {
                        // Both calls run before the two loops below read PrintData, so PrintData
                        // reflects this call's strPrintText.
                        RewriteCard.getPrintData(ref strPrintText);
                        RewriteCard.setPrintLineEnabled(ref PrintData);

                        // bBuff records whether a line has already been sent. The first CRWLPrintL
                        // gets 0x30 as bBuffClr and later ones get 0x31.
                        bool bBuff;
                        bBuff = false;
                        bool blnError = false;

                        // intPos ends as the one-based index of the last line that is checked,
                        // enabled and non-empty, or 0 when there is none.
                        intPos = 0;
                        checked
                        {
                            for (int tmpI = 1, ToVar1 = Information.UBound(PrintData, 1) + 1; tmpI <= ToVar1; tmpI++)
                            {
                                intI = (short)tmpI;
                                if (PrintData[intI - 1].Checkd && PrintData[intI - 1].Enabled && Strings.Len(PrintData[intI - 1].Dat) > 0)
                                    intPos = intI;
                            }

                            // Sends the lines the first loop would select, in array order, with
                            // DoEvents before each.
                            for (int tmpI = 1, ToVar2 = Information.UBound(PrintData, 1) + 1; tmpI <= ToVar2; tmpI++)
                            {
                                intI = (short)tmpI;
                                System.Windows.Forms.Application.DoEvents();
                                if (PrintData[intI - 1].Checkd && PrintData[intI - 1].Enabled && Strings.Len(PrintData[intI - 1].Dat) > 0)
                                {
                                    short size;
                                    // getPrintExeData returns 0 only for a line that is not
                                    // Enabled, which the condition above already excludes, so each
                                    // selected line is sent.
                                    size = RewriteCard.getPrintExeData(ref bytData2, ref PrintData[intI - 1]);
                                    if (size > 0)
                                    {
                                        intRet = CRWLPrintL(ref bytRes[1], (byte)(intPos == intI ? 0x30 : 0x31),
                                                            (byte)(!bBuff ? 0x30 : 0x31), (byte)(intI + (intStartLine - 1)),
                                                            ref bytData2[1]);

                                        if (intRet != 0)
                                        {
                                            MessageBox.Show(Conversions.ToString(EtcFunction.GetCardReturnCodeText(intRet)),
                                                            (string)(g.kk.zzb()),
                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                            // The first failure stops the loop, so later lines are
                                            // not printed.
                                            blnError = true;
                                            break;
                                        }
                                        else if (bytRes[2] != 0x30 || bytRes[3] != 0x30)
                                        {
                                            MessageBox.Show((string)(g.kk.zzi()) +
                                                            getDecordRSP1(ref bytRes[1]) +
                                                            (string)(g.kk.zzd()) +
                                                            getDecordRSP2(ref bytRes[2]) +
                                                            (string)(g.kk.zze()) +
                                                            getDecordRSP3(ref bytRes[3]) +
                                                            (string)(g.kk.ypq()),
                                                            (string)(g.kk.zzb()),
                                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                                            blnError = true;
                                            break;
                                        }
                                        else
                                            bBuff = true;
                                    }
                                }
                            }
                        }

                        // Also returns 1 when no line was selected and nothing was sent.
                        if (!blnError)
                            return 1;
                    }
                }

                // Any failure closes the port, clears both flags and returns 0.
                sBln_RWInitFlag = false;
                CRWTerminate();
                sBln_DLLActiveFlag = false;
                intRet = 0;
                return intRet;
            }

            /// <summary>
            /// Ejects the card while updating two labels: dispMSG is cleared, dispStatus shows
            /// progress, then a bold blinking message during the wait. Returns 1 when the first
            /// response byte leaves RSP1ZanCard without an error, and -99 after a failure that
            /// closes the port. Errors here are decoded by getDecordDLLReturnCode and shown with
            /// Interaction.MsgBox.
            /// </summary>
            internal static int cardOutReWriteABS(ref Label dispMSG, ref Label dispStatus)
            {
                #region *****局所変数定義***********************************************
                byte[] bytResponse = new byte[4];
                byte[] bytData = new byte[70];
                int intRet = 0;
                #endregion ***************************************************************

                dispMSG.Text = "";
                dispStatus.Text = (string)(g.kk.zza());

                // Lets the label change paint before the blocking DLL call.
                Application.DoEvents();

                intRet = CRWLDischargeCard(ref bytResponse[1]);
                if (intRet != CRW_SUCCESS)
                {
                    Interaction.MsgBox(RewriteCard.getDecordDLLReturnCode(ref intRet),
                             Constants.vbExclamation,
                             (string)(g.kk.zzb()));
                }
                else if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                {
                    Interaction.MsgBox((string)(g.kk.zzc()) +
                                       getDecordRSP1(ref bytResponse[1]) +
                                       (string)(g.kk.zzd()) +
                                       getDecordRSP2(ref bytResponse[2]) +
                                       (string)(g.kk.zze()) +
                                       getDecordRSP3(ref bytResponse[3]) +
                                       (string)(g.kk.ypq()),
                                       Constants.vbExclamation,
                                       (string)(g.kk.zzb()));
                }
                else
                {
                    dispMSG.Text = "";
                    dispStatus.Text = (string)(g.kk.zzf());
                    // Takes dispMSG's font family and size with a bold style, so dispStatus gets
                    // dispMSG's size rather than keeping its own.
                    dispStatus.Font = new Font(dispMSG.Font.FontFamily,
                                                   dispMSG.Font.Size,
                                                   FontStyle.Bold);
                    dispStatus.Visible = true;

                    Application.DoEvents();

                    // Called once, before the wait loop starts.
                    EtcFunction.BlinkLabel(dispStatus);

                    bool blnError = false;
                    // Polls with CRWLEnq while the first byte stays RSP1ZanCard. If the discharge
                    // response already holds another value, the loop is skipped and the method
                    // returns 1 at once.
                    while (bytResponse[1] == RewriteCard.RSP1ZanCard)
                    {
                        Application.DoEvents();
                        intRet = CRWLEnq(ref bytResponse[1], ref bytData[1]);
                        if (intRet != 0)
                        {
                            Interaction.MsgBox(RewriteCard.getDecordDLLReturnCode(ref intRet),
                                               Constants.vbExclamation,
                                               (string)(g.kk.zzb()));
                            blnError = true;
                            break;
                        }
                        else if (bytResponse[2] != 0x30 || bytResponse[3] != 0x30)
                        {
                            Interaction.MsgBox((string)(g.kk.zzg()) +
                                               getDecordRSP1(ref bytResponse[1]) +
                                               (string)(g.kk.zzd()) +
                                               getDecordRSP2(ref bytResponse[2]) +
                                               (string)(g.kk.zze()) +
                                               getDecordRSP3(ref bytResponse[3]) +
                                               (string)(g.kk.ypq()),
                                               Constants.vbExclamation,
                                               (string)(g.kk.zzb()));
                            // A byte 2 or 3 other than 0x30 during the wait counts as a failure
                            // and ends it.
                            blnError = true;
                            break;
                        }
                    }

                    if (!blnError)
                        return 1;
                }

                // Reached by every failure. The port is closed and the next use must reopen it.
                sBln_RWInitFlag = false;
                CRWTerminate();
                sBln_DLLActiveFlag = false;
                intRet = -99;

                return intRet;
            }

            internal static int _setCardCleaningReWriteABS(ref Label dispStatus, ref Button cancelBtn)
            {
                int intRet = 0;
                return intRet;
            }

            /// <summary>
            /// Decodes the first response byte by its offset from 0x30. Bytes 0x30 to 0x34, the
            /// RSP1 constants, have their own entries. Anything else, including bytes below 0x30
            /// whose offset is negative, goes to default with the byte as two hex digits. For
            /// example, 0x3A is offset 10 and gives the default text with "3A".
            /// </summary>
            internal static string getDecordRSP1(ref byte Code)
            {
                string strRet;
                switch ((int)(Code - 0x30))
                {
                    case 0:
                        strRet = (string)(g.kk.zyv());
                        break;
                    case 1:
                        strRet = (string)(g.kk.zyw());
                        break;
                    case 2:
                        strRet = (string)(g.kk.zyx());
                        break;
                    case 3:
                        strRet = (string)(g.kk.zyy());
                        break;
                    case 4:
                        strRet = (string)(g.kk.zyz());
                        break;
                    default:
                        strRet = (string)(g.kk.zyf()) +
                                 getByteToHexString(ref Code) +
                                 (string)(g.kk.ycw());
                        break;
                }
                return strRet;
            }

            /// <summary>
            /// Same offset scheme as getDecordRSP1 for the second byte, with entries for offsets 0
            /// to 5, 8, 16, 17 and 33 to 38. For example, 0x40 is offset 16 and 0x51 is offset 33.
            /// Other values fall to default with their hex form.
            /// </summary>
            internal static string getDecordRSP2(ref byte Code)
            {
                string strRet;
                switch ((int)(Code - 0x30))
                {
                    case 0:
                        strRet = (string)(g.kk.zyg());
                        break;
                    case 1:
                        strRet = (string)(g.kk.zyh());
                        break;
                    case 2:
                        strRet = (string)(g.kk.zyi());
                        break;
                    case 3:
                        strRet = (string)(g.kk.zyj());
                        break;
                    case 4:
                        strRet = (string)(g.kk.zyk());
                        break;
                    case 5:
                        strRet = (string)(g.kk.zyl());
                        break;
                    case 8:
                        strRet = (string)(g.kk.zym());
                        break;
                    case 16:
                        strRet = (string)(g.kk.zyn());
                        break;
                    case 17:
                        strRet = (string)(g.kk.zyo());
                        break;
                    case 33:
                        strRet = (string)(g.kk.zyp());
                        break;
                    case 34:
                        strRet = (string)(g.kk.zyq());
                        break;
                    case 35:
                        strRet = (string)(g.kk.zyr());
                        break;
                    case 36:
                        strRet = (string)(g.kk.zys());
                        break;
                    case 37:
                        strRet = (string)(g.kk.zyt());
                        break;
                    case 38:
                        strRet = (string)(g.kk.zyu());
                        break;
                    default:
                        strRet = (string)(g.kk.zyf()) +
                                 getByteToHexString(ref Code) +
                                 (string)(g.kk.ycw());
                        break;
                }
                return strRet;
            }

            /// <summary>
            /// Third byte, with entries for offsets 0 and 2 to 7. 0x31 (offset 1) has no entry of
            /// its own and is shown in hex, while every RSP3 constant (offsets 0, 3 and 4) is
            /// listed.
            /// </summary>
            internal static string getDecordRSP3(ref byte Code)
            {
                string strRet;
                switch ((int)(Code - 0x30))
                {
                    case 0:
                        strRet = (string)(g.kk.zxy());
                        break;
                    case 2:
                        strRet = (string)(g.kk.zxz());
                        break;
                    case 3:
                        strRet = (string)(g.kk.zya());
                        break;
                    case 4:
                        strRet = (string)(g.kk.zyb());
                        break;
                    case 5:
                        strRet = (string)(g.kk.zyc());
                        break;
                    case 6:
                        strRet = (string)(g.kk.zyd());
                        break;
                    case 7:
                        strRet = (string)(g.kk.zye());
                        break;
                    default:
                        strRet = (string)(g.kk.zyf()) +
                                 getByteToHexString(ref Code) +
                                 (string)(g.kk.ycw());
                        break;
                }

                return strRet;
            }

            /// <summary>
            /// Switches on the CRW_ constants. HOOKUP and COMPORT put the numeric code into the
            /// text, and unknown codes get it through the default branch, so -5 appears as "-5"
            /// between two fixed parts.
            /// </summary>
            internal static string getDecordDLLReturnCode(ref int Code)
            {
                string strRet;
                switch (Code)
                {
                    case CRW_SUCCESS:
                        strRet = (string)(g.kk.zxn());
                        break;
                    case CRW_ERR_RESOUCE:
                        strRet = (string)(g.kk.zxo());
                        break;
                    case CRW_ERR_HOOKUP:
                        strRet = (string)(g.kk.zxp()) +
                                 Conversions.ToString(Code) +
                                 (string)(g.kk.zxq());
                        break;
                    case CRW_ERR_INITIALIZE:
                        strRet = (string)(g.kk.zxr());
                        break;
                    case CRW_ERR_COMPORT:
                        strRet = (string)(g.kk.zxp()) +
                                 Conversions.ToString(Code) +
                                 (string)(g.kk.zxs());
                        break;
                    case CRW_ERR_LENGTH:
                        strRet = (string)(g.kk.zxt());
                        break;
                    case CRW_ERR_TIMEOUT:
                        strRet = (string)(g.kk.zxu());
                        break;
                    case CRW_ERR_GET:
                        strRet = (string)(g.kk.zxv());
                        break;
                    case CRW_ERROR:
                        strRet = (string)(g.kk.zxw());
                        break;
                    default:
                        strRet = (string)(g.kk.zxx()) +
                                 Conversions.ToString(Code) +
                                 (string)(g.kk.ycw());
                        break;
                }

                return strRet;
            }

            /// <summary>
            /// Two hex digits, high nibble then low. Code / 16d truncated by Fix gives the high
            /// nibble and Code % 16 the low one. For 0x3A (58): 58 / 16 = 3.625, which becomes 3;
            /// 58 % 16 = 10, which becomes A; the result is "3A". Each nibble yields exactly one
            /// digit, so 0x05 gives "05".
            /// </summary>
            internal static string getByteToHexString(ref byte Code)
            {
                string strRet = (Conversion.Hex(Conversion.Fix(Code / 16d)) +
                                 Conversion.Hex(Code % 0x10));

                return strRet;
            }

            /// <summary>
            /// Text longer than 69 characters indexes past the array and throws
            /// IndexOutOfRangeException. A character whose Asc value is outside 0 to 255 makes the
            /// checked cast throw OverflowException.
            /// </summary>
            internal static void getWriteData(ref string strWriteText)
            {
                checked
                {
                    // A fresh 70-byte array on each call. Index 0 stays 0 and is never sent, since
                    // the caller passes Data[1].
                    WriteData.Data = new byte[70];
                    for (int index = 1, tmp = Strings.Len(strWriteText);
                         index <= tmp; index++)
                    {
                        string strWord = Strings.Mid(strWriteText, index, 1);
                        WriteData.Data[index] = (byte)Strings.Asc(strWord);
                    }
                    // Pads from just after the text up to index 69 with 0x20. For "AB", indices 3
                    // to 69 get 0x20; for empty text, all of 1 to 69 do.
                    for (int index = Strings.Len(strWriteText) + 1; index <= 69; index++)
                        WriteData.Data[index] = 0x20;
                    // Always 69, whatever the text length.
                    WriteData.Num = 69;
                }
            }

            /// <summary>
            /// Builds one line's command bytes in a new Dst from index 1: a four-byte header with
            /// the Moji factors, the line's character codes, and 0x0d. Returns the index one past
            /// that terminator, which is also Dst's upper bound. A disabled line yields a one-byte
            /// Dst and 0.
            /// </summary>
            internal static short getPrintExeData(ref byte[] Dst, ref PrintData_TG PData)
            {
                checked
                {
                    #region *****局所変数定義***********************************************
                    // 241 bytes caps one line. The header, the text bytes and the 0x0d must end by
                    // index 240, or a write throws IndexOutOfRangeException.
                    Dst = new byte[241];
                    short intPos = 0;
                    short intY = 0;
                    short intX = 0;
                    short intI;
                    int intC;
                    #endregion ***************************************************************

                    // For a disabled line, intPos stays 0, Dst shrinks to a single byte and 0 is
                    // returned.
                    if (PData.Enabled)
                    {
                        // ************ 拡大フォーマット出力 ************
                        switch (PData.Moji)
                        {
                            // Moji picks the two factors stored in intX and intY. Values outside 0
                            // to 11 match no case and leave both at 0.
                            case 0:
                                intX = 1;
                                intY = 1;
                                break;
                            case 1:
                                intX = 2;
                                intY = 1;
                                break;
                            case 2:
                                intX = 1;
                                intY = 2;
                                break;
                            case 3:
                                intX = 2;
                                intY = 2;
                                break;
                            case 4:
                                intX = 2;
                                intY = 3;
                                break;
                            case 5:
                                intX = 2;
                                intY = 4;
                                break;
                            case 6:
                                intX = 3;
                                intY = 2;
                                break;
                            case 7:
                                intX = 3;
                                intY = 3;
                                break;
                            case 8:
                                intX = 3;
                                intY = 4;
                                break;
                            case 9:
                                intX = 4;
                                intY = 2;
                                break;
                            case 10:
                                intX = 4;
                                intY = 3;
                                break;
                            case 11:
                                intX = 4;
                                intY = 4;
                                break;
                        }

                        // Two fixed bytes, then 0x30 + intY and 0x30 + intX. For Moji 4 (intX 2,
                        // intY 3), bytes 3 and 4 are 0x33 and 0x32.
                        Dst[1] = 0x1b;
                        Dst[2] = 0x73;
                        Dst[3] = (byte)(0x30 + intY);
                        Dst[4] = (byte)(0x30 + intX);
                        intPos = 5;

                        // １行処理
                        for (intI = 1; intI <= Strings.Len(PData.Dat); intI = (short)(intI + 1))
                        {
                            // The & 0xffff keeps the low 16 bits, so a negative Asc result would
                            // become a value from 0x8000 up and take the two-byte branch.
                            intC = (Strings.Asc(Strings.Mid(PData.Dat, intI, 1)) & 0xffff);
                            // 文字列終了
                            if (intC == 0x00) break;
                            // Codes above 0xFF take two bytes, high then low: 0x1234 becomes 0x12
                            // then 0x34. Smaller codes take one byte.
                            if (intC > 0xff)
                            {
                                Dst[intPos] = (byte)Math.Round(Conversion.Fix(intC / 256d));
                                Dst[intPos + 1] = (byte)(intC % 256);
                                intPos = (short)(intPos + 2);
                            }
                            else
                            {
                                Dst[intPos] = (byte)intC;
                                intPos = (short)(intPos + 1);
                            }
                        }

                        // 改行(CR)
                        Dst[intPos] = 0x0d;
                        // intPos now points one past the terminator, and this is the value
                        // returned.
                        intPos = (short)(intPos + 1);
                    }

                    // Keeps indices 0 to intPos. For an enabled, empty line: header at 1 to 4,
                    // 0x0d at 5, intPos 6, a 7-byte array, and 6 is returned. Callers pass Dst[1]
                    // to the DLL.
                    Dst = (byte[])Utils.CopyArray(Dst, new byte[intPos + 1]);
                    return intPos;
                }
            }

            /// <summary>
            /// Spins until DateAndTime.Timer exceeds the start time plus sec. Started at 100.0 with
            /// sec 0.5, it loops until Timer passes 100.5. A negative sec returns at once, and 0
            /// waits for Timer to advance. No DoEvents is called, so the thread does nothing else
            /// meanwhile.
            /// </summary>
            internal static void waitTime(ref float sec)
            {
                double dt1;

                dt1 = DateAndTime.Timer;

                while (!(dt1 + sec < DateAndTime.Timer))
                {
                }
            }
        }

        /// <summary>
        /// Serial settings read by setInitReWriteABS. All fields are int, and Retry is narrowed to
        /// a byte there.
        /// </summary>
        public struct COMPARA_TG
        {
            public int Port;
            public int Baudrate;
            public int Length;
            public int Parity;
            public int StopBit;
            public int TimeOut;
            public int Retry;
            public int ComRetry;
        }

        /// <summary>
        /// One print line. Enabled, Checkd and a non-empty Dat select it in setPrintReWriteABS,
        /// Moji picks the header factors in getPrintExeData (0 to 11), and Dat supplies the
        /// character codes.
        /// </summary>
        public struct PrintData_TG
        {
            public bool Enabled;
            public bool Checkd;
            public short Moji;
            public string Dat;
        }

        /// <summary>
        /// Data is the 70-byte buffer from getWriteData, used from index 1. Num is set to 69 by
        /// getWriteData.
        /// </summary>
        public struct WRITEDATA_TG
        {
            public short Num;
            public byte[] Data;
        }
    }
}
