' Drives a card reader/writer through a native DLL. It opens and configures the port, reads track
' data from an inserted card, writes track data and prints lines, ejects cards, runs a cleaning
' cycle, and turns the DLL's return and response codes into message text. The public module
' functions only forward to ReWriteCore, and all of them share module-level state: ComParaRW, the
' DLLActiveFlag and RWInitFlag flags, RWCancel, WriteData and PrintData. InitReWrite must succeed
' before card reading, writing and ejecting. A failure in those three calls CRWTerminate and
' clears both flags, so InitReWrite has to run again. The waiting loops call Application.DoEvents,
' so the UI stays live and can set RWCancel while the device is being polled.
Imports ValdaVik
Namespace Global.W
Partial Module AbsControl

    ''' <summary>
    ''' Serial settings read by InitReWrite. Port, Baudrate, Parity, StopBit and TimeOut go to
    ''' CRWInitialize2; ComRetry goes to CRWSetCommunicateRetry; Retry goes to CRWLSetRetry.
    ''' </summary>
    Public Structure COMPARA_TG
        Dim Port As Integer   'ポートNo.1〜
        Dim Baudrate As Integer   '伝送速度:300,600,1200,2400,4800,9600,19200,38400bps
        Dim Length As Integer   'データビット長:8ビット
        Dim Parity As Integer   'パリティ有り･無し:無し
        Dim StopBit As Integer   'ストップビット:1ビット
        Dim TimeOut As Integer  'タイムアウト時間(msec):15000
        ''' <summary>
        ''' Passed to CRWLSetRetry after the print setup, and narrowed to a Byte at that call.
        ''' </summary>
        Dim Retry As Integer
        ''' <summary>
        ''' Passed to CRWSetCommunicateRetry immediately after the DLL is opened.
        ''' </summary>
        Dim ComRetry As Integer
    End Structure
    ''' <summary>
    ''' One print line. PrintReWrite prints it only when Checkd and Enabled are both True and Dat is
    ''' not empty; MakePrintExeData uses Enabled again to decide whether to build any bytes.
    ''' </summary>
    Public Structure PrintData_TG
        Dim Enabled As Boolean
        Dim Checkd As Boolean
        ''' <summary>
        ''' Selector from 0 to 11 that MakePrintExeData maps to a height value and a character-type
        ''' value in the line header.
        ''' </summary>
        Dim Moji As Short
        Dim Dat As String
    End Structure
    ''' <summary>
    ''' Track data buffer filled by MakeWriteData. Data is used from index 1 to 69, and index 0
    ''' stays unused because the DLL is handed Data(1).
    ''' </summary>
    Public Structure WRITEDATA_TG
        Dim Num As Short
        Dim Data() As Byte
    End Structure

    ''' <summary>
    ''' Must be filled in before the first InitReWrite call, because that call reads the fields
    ''' directly.
    ''' </summary>
    Public ComParaRW As COMPARA_TG
    ''' <summary>
    ''' Set True only once CRWInitialize2 has succeeded, so a later InitReWrite skips reopening the
    ''' port. Every error path that calls CRWTerminate sets it back to False.
    ''' </summary>
    Public DLLActiveFlag As Boolean  'ＤＬＬ初期化確認（初期化完：True）
    Public RWInitFlag As Boolean   'ＤＬＬ初期化確認(Trueならば初期化完了)
    ''' <summary>
    ''' Polled by the wait loops in CardInReWrite and CardCleaning. CardCleaning resets it to False
    ''' after cancelling, while CardInReWrite returns -1 and leaves it set.
    ''' </summary>
    Public RWCancel As Boolean  'ＲＷキャンセル　True:キャンセルされた
    ''' <summary>
    ''' True for the whole of CardCleaning and reset to False on each of its three exits.
    ''' </summary>
    Public sBln_Cleaning As Boolean   'クリーニング中フラグ
    ''' <summary>
    ''' Filled by getPrintData, then read by setPrintLineEnabled and by both loops in PrintReWrite.
    ''' Its elements are 0-based, while the print line numbers sent to the device are 1-based.
    ''' </summary>
    Public PrintData() As PrintData_TG

    '書込みデータ PIC16F876と２バイトで渡す
    Public WriteData As WRITEDATA_TG
    ''' <summary>
    ''' Return values of the DLL functions. Zero means the call itself succeeded, which is checked
    ''' separately from the response bytes. DecodeDLLReturnCode turns these values into messages.
    ''' </summary>
    Public Const CRW_SUCCESS As Short = 0
    Public Const CRW_ERR_RESOUCE As Short = -10
    Public Const CRW_ERR_HOOKUP As Short = -20
    Public Const CRW_ERR_INITIALIZE As Short = -30
    Public Const CRW_ERR_COMPORT As Short = -40
    Public Const CRW_ERR_LENGTH As Short = -50
    Public Const CRW_ERR_TIMEOUT As Short = -60
    Public Const CRW_ERR_GET As Short = -70

    Public Const CRW_ERROR As Short = -999
    'レスポンスデータ
    '1.レスポンスデータ1の定数定義
    Public Const RSP1NonCard As Short = &H30S          'ポートにカードが無い
    Public Const RSP1InCard As Short = &H31S          'カードがある
    Public Const RSP1ThmCard As Short = &H32S          'サーマル部にカードがある
    Public Const RSP1DspCard As Short = &H33S          'リジェクト部にカードがある
    Public Const RSP1ZanCard As Short = &H34S          '部分抜き取り
    '2.レスポンスデータ2の定数定義
    Public Const RSP2OK As Short = &H30S          '読込み正常
    Public Const RSP2ReadError As Short = &H31S          '読込みエラー
    '3.レスポンスデータ3の定数定義
    Public Const RSP3OK As Short = &H30S          '正常終了
    Public Const RSP3Busy As Short = &H33S          'ビジー
    Public Const RSP3WaitCard As Short = &H34S          'カード待ち

    'ABS1231.DLL 関数宣言
    Public Declare Function CRWInitialize Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal lngPortNo As Integer, ByVal lngSpeed As Integer, ByVal lngParity As Integer, ByVal lngStop As Integer, ByVal lngWait As Integer) As Integer
    Public Declare Function CRWInitialize2 Lib "ABS1231.DLL" (ByVal lngPortNo As Integer, ByVal lngSpeed As Integer, ByVal lngParity As Integer, ByVal lngStop As Integer, ByVal lngWait As Integer) As Integer
    Public Declare Sub CRWTerminate Lib "ABS1231.DLL" ()
    Public Declare Function CRWSetCommunicateRetry Lib "ABS1231.DLL" (ByVal Retry As Integer) As Integer
    Public Declare Function CRWLInitialize Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte) As Integer
    Public Declare Function CRWLInitialize2 Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bAbort As Byte) As Integer
    Public Declare Function CRWLReadStatus Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLReadData Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte) As Integer
    Public Declare Function CRWLGetData Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLCancel Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLWriteData Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLWriteDataDischargeCard Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLWriteBinaryData Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrint Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bLine As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrint20Lines Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bLine As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrintDischargeCard Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bLine As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLSetPrint Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bCard As Byte, ByVal bForm As Byte, ByVal bCoordinates As Byte) As Integer
    Public Declare Function CRWLSetPrint2 Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bCard As Byte, ByVal bForm As Byte, ByVal bFont As Byte, ByVal bCoordinates As Byte) As Integer
    Public Declare Function CRWLRegisterFont Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bNumber As Byte, ByRef baData As Byte) As Integer
    Public Declare Function CRWLDischargeCard Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLDischargeCardDispenser Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLCleaning Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLTakeInCardDispenser Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLControlLED Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte) As Integer
    Public Declare Function CRWLSetRetry Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bCount As Byte) As Integer
    Public Declare Function CRWLReadDataL Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLWriteDataL Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrintL Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBuffClr As Byte, ByVal bLine As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrintBarCode Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBuffClr As Byte, ByVal bBarCode As Byte, ByVal bGuide As Byte, ByVal bWidth As Byte, ByVal bHeight As Byte, ByVal bXPos As Byte, ByVal bYPos As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLTestPrint Lib "ABS1231.DLL" (ByVal lngWait As Integer, ByVal bMode As Byte) As Integer
    Public Declare Function CRWLReadVariableLengthDataL Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByRef lngLen As Integer, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLGetVariableLengthData Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef lngLen As Integer, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLWriteVariableLengthDataL Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByVal lngLen As Integer, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLEnq Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLReadData2 Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByVal bTrack As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLWriteData2 Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBits As Byte, ByVal bTrack As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLPrintImage Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByVal bMode As Byte, ByVal bBuffClr As Byte, ByVal nXw As Integer, ByVal nYw As Integer, ByVal nXp As Integer, ByVal nYp As Integer, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLSetRtcDate Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLGetVersion Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLGetRtcDate Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer
    Public Declare Function CRWLBattCheck Lib "ABS1231.DLL" (ByRef baResponse As Byte) As Integer
    Public Declare Function CRWLEnq2 Lib "ABS1231.DLL" (ByRef baResponse As Byte, ByRef bytData As Byte) As Integer

    ''' <summary>
    ''' Each public function here only forwards to the matching ReWriteCore member with the same
    ''' arguments. bCard defaults to 56 and ends up as the card argument of CRWLSetPrint2.
    ''' </summary>
    Public Function setInitReWriteABS(Optional ByVal bCard As Short = 56) As Integer      'カード処理準備
        Return ReWriteCore.InitReWrite(bCard)
    End Function

    Public Function setCardInReWriteABS(ByRef strResult As String) As Integer
        Return ReWriteCore.CardInReWrite(strResult)
    End Function

    Public Function setPrintReWriteABS(ByRef intStartLine As Short, ByRef strWriteText As String, ByRef strPrintText As String) As Integer
        Return ReWriteCore.PrintReWrite(intStartLine, strWriteText, strPrintText)
    End Function

    ''' <summary>
    ''' The labels are updated during the ejection so the user sees progress, and
    ''' Application.DoEvents repaints them between steps.
    ''' </summary>
    Public Function cardOutReWriteABS(ByRef dispMSG As Label, ByRef dispStatus As Label) As Integer
        Return ReWriteCore.CardOut(dispMSG, dispStatus)
    End Function

    Public Function setCardCleaningReWriteABS(ByRef dispStatus As Label, ByRef btn_cancel As Button, ByVal btn_close As Button) As Integer
        Return ReWriteCore.CardCleaning(dispStatus, btn_cancel, btn_close)
    End Function

    ''' <summary>
    ''' The decoders give back display text for one response byte. Codes they do not know are shown
    ''' as two hex digits between two resource strings.
    ''' </summary>
    Public Function getDecordRSP1(ByRef Code As Byte) As String
        Return ReWriteCore.DecodeRSP1(Code)
    End Function
    Public Function getDecordRSP2(ByRef Code As Byte) As String
        Return ReWriteCore.DecodeRSP2(Code)
    End Function
    Public Function getDecordRSP3(ByRef Code As Byte) As String
        Return ReWriteCore.DecodeRSP3(Code)
    End Function

    Public Function getDecordDLLReturnCode(ByRef Code As Integer) As String
        Return ReWriteCore.DecodeDLLReturnCode(Code)
    End Function

    ''' <summary>
    ''' Always gives exactly two hex digits; see ByteToHexString.
    ''' </summary>
    Public Function getByteToHexString(ByRef Code As Byte) As String
        Return ReWriteCore.ByteToHexString(Code)
    End Function

    '2008/12/11 ver3.00 取消なし文字比比 ↓↓↓↓
    Public Sub getPrintData(ByRef strText As String)
        ReWriteCore.MakePrintData(strText)
    End Sub
    '2008/12/11 ver3.00 取消なし文字比比 ↑↑↑↑

    Public Sub getWriteData(ByRef strWriteText As String)
        ReWriteCore.MakeWriteData(strWriteText)
    End Sub

    ''' <summary>
    ''' setPrintLineEnabled and getPrintExeData are called by PrintReWrite, between getPrintData and
    ''' the CRWLPrintL calls.
    ''' </summary>
    Public Sub setPrintLineEnabled(ByRef PData() As PrintData_TG)
        ReWriteCore.SetEnabledLines(PData)
    End Sub
    Public Function getPrintExeData(ByRef Dst() As Byte, ByRef PData As PrintData_TG) As Short
        Return ReWriteCore.MakePrintExeData(Dst, PData)
    End Function

    ''' <summary>
    ''' Blocks the calling thread for sec seconds; see WaitSeconds.
    ''' </summary>
    Public Sub waitTime(ByRef sec As Single)
        ReWriteCore.WaitSeconds(sec)
    End Sub

    Partial Friend Class ReWriteCore

        ' 初期化
        Friend Shared Function InitReWrite(ByVal bCard As Short) As Integer

            ' Opens the DLL if it is not already open. Then it sets the communication retry count,
            ' initialises the device, waits until no card is partly withdrawn, sets the print
            ' format and the device retry count. RWInitFlag becomes True only when every step
            ' passes.
            Dim sRet As Integer
            ' Index 0 is unused. Bytes 1 to 3 hold the first, second and third response codes.
            Dim ByRes(3) As Byte

            ' Cleared first, so the error exit below always treats the device as uninitialised and
            ' terminates the DLL when it is open.
            RWInitFlag = False

            '初期化
            If DLLActiveFlag = False Then
                ' Runs only when no earlier call left the DLL open. If this call fails,
                ' DLLActiveFlag is still False, so the error exit does not call CRWTerminate.
                sRet = CRWInitialize2(ComParaRW.Port, ComParaRW.Baudrate, ComParaRW.Parity, ComParaRW.StopBit, ComParaRW.TimeOut)
                If sRet <> CRW_SUCCESS Then GoTo INIT_ERR_EXIT
            End If
            DLLActiveFlag = True

            '再試行回数設定
            sRet = CRWSetCommunicateRetry(ComParaRW.ComRetry)
            If sRet <> CRW_SUCCESS Then
                GoTo INIT_ERR_EXIT
            End If

            'システムコマンド初期化
            sRet = CRWLInitialize2(ByRes(1), &H31s, &H31s)
            ' CRWLInitialize2 is called with &H31 for both the mode and the abort byte. The call
            ' counts as successful only when the return value is CRW_SUCCESS and the second and
            ' third response bytes both equal &H30.
            If sRet <> CRW_SUCCESS Then
                GoTo INIT_ERR_EXIT
                'レスポンスコードのチェック
            ElseIf ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                ' When the response is rejected, sRet is still CRW_SUCCESS. The function then
                ' returns 0, the same value as success, so callers have to check RWInitFlag to
                ' tell the two outcomes apart.
                MessageBox.Show(CStr(ap.dbc) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo INIT_ERR_EXIT
            End If

            'wait status
            While ByRes(1) = RSP1ZanCard
                'システムコマンドクリア(busy状態抜ける)
                Application.DoEvents()
                ' Polls until the first response byte is no longer the partly-withdrawn code. The
                ' loop has no timeout and ends only on a status change or an error.
                sRet = CRWLReadStatus(ByRes(1))
                If sRet <> CRW_SUCCESS Then
                    GoTo INIT_ERR_EXIT
                    'レスポンスコードのチェック
                ElseIf ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                    MessageBox.Show(CStr(ap.dbc) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo INIT_ERR_EXIT
                End If
            End While

            '印字指定コマンドセット
            sRet = CRWLSetPrint2(ByRes(1), bCard, &H30s, &H30s, &H30s)

            ' Print setup passes bCard along with three &H30 bytes for form, font and coordinates,
            ' and the same two-byte response check applies.
            If sRet <> CRW_SUCCESS Then
                GoTo INIT_ERR_EXIT
                'レスポンスコードのチェック
            ElseIf ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                MessageBox.Show(CStr(ap.dbc) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo INIT_ERR_EXIT

            End If
            'リトライ指定
            sRet = CRWLSetRetry(ByRes(1), ComParaRW.Retry)
            ' ComParaRW.Retry is narrowed to a Byte here, so values outside 0 to 255 raise an
            ' overflow before the call is made.
            If sRet <> CRW_SUCCESS Then
                GoTo INIT_ERR_EXIT
                'レスポンスコードのチェック
            ElseIf ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                MessageBox.Show(CStr(ap.dbc) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo INIT_ERR_EXIT
            End If

            ' Reached only after every step above has passed, and this is the only place that sets
            ' RWInitFlag to True.
            RWInitFlag = True
            Return 0

INIT_ERR_EXIT:

            ' RWInitFlag is always False at this point, so the condition reduces to whether the
            ' DLL was opened.
            If (RWInitFlag = False) And (DLLActiveFlag = True) Then
                CRWTerminate()
                DLLActiveFlag = False
            End If
            ' Gives back the failing DLL return code, or 0 when a response check was the cause.
            Return sRet

        End Function

        ' カード入力処理(磁気)
        Friend Shared Function CardInReWrite(ByRef strResult As String) As Integer

            ' Starts a track read and then polls until a card has been read, cancelled or
            ' rejected. On success the 69 data bytes become a trimmed string. It returns 0 on
            ' success, -1 on cancel and -99 on error, and the error case closes the DLL.
            Dim sRet As Integer
            Dim ByRes(3) As Byte '（受信用バッファ）
            ' Data(1) to Data(69) receive the track bytes from CRWLReadData2 and later from
            ' CRWLEnq; index 0 is unused.
            Dim Data(69) As Byte

            ' Mode, bits and track are passed as &H30, &H31 and &H30. A successful start has to
            ' report no card, an OK read and the wait-for-card state.
            sRet = CRWLReadData2(ByRes(1), &H30s, &H31s, &H30s, Data(1))
            'レスポンスコードのチェック
            If sRet <> CRW_SUCCESS Then
                '「失敗」のメッセージBOX
                MsgBox(getDecordDLLReturnCode(sRet), MsgBoxStyle.Exclamation, ap.daw)
                GoTo READ_ERR_EXIT
            End If

            'レスポンスコードのチェック
            If ByRes(1) <> RSP1NonCard Or ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3WaitCard Then
                ' Any other response combination means the read did not start properly, so the DLL
                ' is terminated.
                MsgBox(CStr(ap.dba) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), MsgBoxStyle.Exclamation, ap.daw)
                GoTo READ_ERR_EXIT
            End If

            ' Loops while the device reports that it is waiting for a card. Each pass first checks
            ' for a cancel, then polls with CRWLEnq.
            While ByRes(3) = RSP3WaitCard

                Application.DoEvents()

                ' Cancelling sends CRWLCancel and returns -1 without closing the DLL. RWCancel
                ' stays True here, so the caller must clear it before the next read.
                If RWCancel Then '
                    sRet = CRWLCancel(ByRes(1))
                    If sRet <> CRW_SUCCESS Then
                        '「失敗」のメッセージBOX
                        MsgBox(getDecordDLLReturnCode(sRet), MsgBoxStyle.Exclamation, ap.daw)
                        GoTo READ_ERR_EXIT
                    End If
                    'レスポンスコードのチェック
                    If ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                        MsgBox(CStr(ap.dba) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), MsgBoxStyle.Exclamation, ap.daw)
                        GoTo READ_ERR_EXIT
                    End If
                    Return -1
                End If

                'status check
                sRet = CRWLEnq(ByRes(1), Data(1))
                ' CRWLEnq refreshes both the response bytes and Data. The bytes from the last poll
                ' before the loop ends are the ones converted below.
                If sRet <> CRW_SUCCESS Then
                    '「失敗」のメッセージBOX
                    MsgBox(getDecordDLLReturnCode(sRet), MsgBoxStyle.Exclamation, ap.daw)
                    GoTo READ_ERR_EXIT
                End If

                '正常以外は読取エラー終了
                If (ByRes(2) <> RSP2OK And (ByRes(2) <> RSP2ReadError Or ByRes(3) <> RSP3WaitCard)) Or (ByRes(3) <> RSP3OK And ByRes(3) <> RSP3WaitCard) Then
                    ' A read error with the wait-for-card state keeps the loop running as a retry.
                    ' For example, second byte &H31 with third byte &H34 continues, while &H31
                    ' with &H30 stops here, and so does any third byte other than &H30 or &H34.
                    MsgBox(CStr(ap.dbb) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), MsgBoxStyle.Exclamation, ap.daw)
                    GoTo READ_ERR_EXIT
                End If

            End While

            ' Reached once the third response byte leaves the wait state without being rejected
            ' above.
            CardInReWrite = 0
            Dim str As String = ""
            ' &H45 is 69, so every byte of the buffer except index 0 is converted one character at
            ' a time with Chr.
            For bCnt As Short = 1 To &H45s
                str = str & Chr(Data(bCnt))
            Next

            ' Trim removes the leading and trailing spaces that pad the track data.
            strResult = Trim(str)

            Return 0

' Shared error exit. It closes the DLL and clears both flags, so InitReWrite must run again before
' the next card operation.
READ_ERR_EXIT:

            RWInitFlag = False
            CRWTerminate()
            DLLActiveFlag = False
            Return -99

        End Function

        ' 書込み処理（磁気３rack)
        Friend Shared Function PrintReWrite(ByRef intStartLine As Short, ByRef strWriteText As String, ByRef strPrintText As String) As Integer

            ' Writes the track data first and then prints each selected line. Processing stops at
            ' the first failure, which closes the DLL and returns -99. Otherwise it returns 1,
            ' which also happens when no line qualifies for printing.
            Dim sRet As Integer
            Dim ByRes(3) As Byte
            Dim bytLineData(69) As Byte
            Dim data() As Byte
            Dim intCnt As Short
            Dim bWritedatFlag As Boolean
            Dim sLastNum As Short

            '磁気部書込み
            getWriteData(strWriteText)
            'ＳｅｎｄＤａｔａ2 '2009.2.26
            sRet = CRWLWriteData2(ByRes(1), &H30s, &H31s, &H30s, WriteData.Data(1))
            ' WriteData.Data(1) to Data(69) were just filled by getWriteData. Mode, bits and track
            ' are passed as &H30, &H31 and &H30.
            If sRet = CRW_SUCCESS Then
                ' Both the second and third response bytes must be &H30 for the write to count as
                ' done.
                If ByRes(2) <> &H30s Or ByRes(3) <> &H30s Then   'レスポンスコードのチェック
                    MessageBox.Show(CStr(ap.day), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo WRITE_ERR_EXIT
                End If
            Else
                GoTo WRITE_ERR_EXIT
            End If

            '印字データの取得
            getPrintData(strPrintText)

            '有効ラインの設定
            setPrintLineEnabled(PrintData)

            '前プリント
            bWritedatFlag = False
            '最終行を取得
            sLastNum = 0
            ' The first pass finds the 1-based position of the last line that will print, meaning
            ' it is checked, enabled and not empty, so that line can carry the final-line mode.
            For intCnt = 1 To UBound(PrintData) + 1
                With PrintData(intCnt - 1)
                    If .Checkd = True And .Enabled = True Then
                        If Len(.Dat) > 0 Then sLastNum = intCnt
                    End If
                End With
            Next
            ' The second pass prints the lines in array order and skips any that do not qualify.
            For intCnt = 1 To UBound(PrintData) + 1
                Application.DoEvents()
                With PrintData(intCnt - 1)
                    If .Checkd = True And .Enabled = True Then
                        If Len(.Dat) > 0 Then
                            ' getPrintExeData returns 0 for a disabled line. For an enabled line
                            ' it returns at least 6, so only enabled lines reach CRWLPrintL.
                            If getPrintExeData(data, PrintData(intCnt - 1)) > 0 Then
                                sRet = CRWLPrintL(ByRes(1), IIf(sLastNum = intCnt, &H30s, &H31s), IIf(bWritedatFlag = False, &H30s, &H31s), intCnt + intStartLine - 1, data(1))
                                If sRet <> CRW_SUCCESS Then GoTo WRITE_ERR_EXIT
                                'レスポンスコードのチェック
                                If ByRes(2) <> &H30s Or ByRes(3) <> &H30s Then
                                    MessageBox.Show(CStr(ap.daz) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), CStr(ap.daw), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    GoTo WRITE_ERR_EXIT
                                End If
                                ' After the first successful line, later lines no longer ask for a
                                ' buffer clear.
                                bWritedatFlag = True
                            End If
                        End If
                    End If
                End With
            Next
            ' The DLL is left open on success, so further card operations can follow without
            ' calling InitReWrite again.
            Return 1

' Same teardown as the other card operations: terminate the DLL and clear both flags.
WRITE_ERR_EXIT:

            RWInitFlag = False
            CRWTerminate()
            DLLActiveFlag = False
            Return -99

        End Function

        ' カード排出処理
        Friend Shared Function CardOut(ByRef dispMSG As Label, ByRef dispStatus As Label) As Integer

            ' Ejects the card and waits until the device no longer reports a partly withdrawn
            ' card. It returns 1 on success and -99 on error, and the error case closes the DLL.
            Dim sRet As Integer
            Dim ByRes(3) As Byte
            Dim Buff1(69) As Byte

            ' The labels are set before the discharge command, and DoEvents repaints them before
            ' the call blocks.
            dispMSG.Text = ""
            dispStatus.Text = CStr(ap.dav)
            Application.DoEvents()

            'Ｃｌｏｓｅ
            sRet = CRWLDischargeCard(ByRes(1))
            ' A failed call or a rejected response skips the wait loop and goes straight to
            ' teardown.
            If sRet <> CRW_SUCCESS Then
                MsgBox(getDecordDLLReturnCode(sRet), MsgBoxStyle.Exclamation, ap.daw)
                GoTo REJECT_ERR_EXIT
            ElseIf ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then                    'レスポンスコードのチェック
                MsgBox(CStr(ap.dal) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), MsgBoxStyle.Exclamation, ap.daw)
                GoTo REJECT_ERR_EXIT
            End If

            dispMSG.Text = ""
            dispStatus.Text = CStr(ap.dax)
            Application.DoEvents()

            'カード排出結果(Busy状態抜ける)
            While ByRes(1) = RSP1ZanCard
                ' The loop ends only when the first response byte changes or an error occurs; it
                ' has no timeout.
                Application.DoEvents()
                '
                sRet = CRWLEnq(ByRes(1), Buff1(1))
                If sRet <> CRW_SUCCESS Then
                    '失敗
                    MsgBox(getDecordDLLReturnCode(sRet), MsgBoxStyle.Exclamation, ap.daw)
                    GoTo REJECT_ERR_EXIT
                End If
                'レスポンスコードのチェック
                If ByRes(2) <> RSP2OK Or ByRes(3) <> RSP3OK Then
                    MsgBox(CStr(ap.dam) & getDecordRSP1(ByRes(1)) & CStr(ap.dai) & getDecordRSP2(ByRes(2)) & CStr(ap.daj) & getDecordRSP3(ByRes(3)) & CStr(ap.btu), MsgBoxStyle.Exclamation, ap.daw)
                    GoTo REJECT_ERR_EXIT
                End If
            End While
            ' Assigning the function name and returning 1 give the same result; the Return is what
            ' ends the function.
            CardOut = 1
            Return 1
REJECT_ERR_EXIT:
            RWInitFlag = False
            CRWTerminate()
            DLLActiveFlag = False
            Return -99

        End Function

        ' カードクリーニング処理
        Friend Shared Function CardCleaning(ByRef dispStatus As Label, ByRef btn_cancel As Button, ByVal btn_close As Button) As Integer

            ' Runs a cleaning cycle in order: read the status, eject any card already in the
            ' device, send the cleaning command, wait for a card (cancellable), wait out the busy
            ' state, and wait for withdrawal. It returns 1 on success and 0 on both cancel and
            ' error.
            Dim sRet As Integer
            ' This method uses a 0-based buffer: index 0 is the first response byte, 1 the second
            ' and 2 the third.
            Dim ByRes(2) As Byte
            Dim Buff1(69) As Byte '（整形用 ）

            ' Every exit path below resets this flag to False.
            sBln_Cleaning = True 'クリーニング中フラグON

            'wait status
            dispStatus.Text = CStr(ap.daf)
            Application.DoEvents()
            ' Pauses half a second, with the new status text already shown, before talking to the
            ' device.
            CommonModule.Sleep(500)

            ' Only the second response byte is checked here, so any third-byte state is accepted.
            sRet = CRWLReadStatus(ByRes(0))
            If sRet <> CRW_SUCCESS Then
                '「失敗」のメッセージBOX
                MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo ERR_EXIT
            ElseIf ByRes(1) <> RSP2OK Then              'レスポンスコードのチェック
                MessageBox.Show(CStr(ap.dah) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo ERR_EXIT
            End If

            ' The ejection only happens when the device reports some card state other than no
            ' card.
            If ByRes(0) <> RSP1NonCard Then
                dispStatus.Text = CStr(ap.dak)
                Application.DoEvents()
                'Ｃｌｏｓｅ
                sRet = CRWLDischargeCard(ByRes(0))
                If sRet <> CRW_SUCCESS Then
                    MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                ElseIf ByRes(1) <> RSP2OK Then
                    MessageBox.Show(CStr(ap.dal) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If

                'Ｃｌｏｓｅキャンセル
                While ByRes(0) = RSP1ZanCard 'End
                    ' Waits until the first response byte stops reporting a partly withdrawn card.
                    Application.DoEvents()

                    sRet = CRWLEnq(ByRes(0), Buff1(0))
                    If sRet <> CRW_SUCCESS Then
                        MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GoTo ERR_EXIT
                    End If

                    If ByRes(1) <> RSP2OK Then
                        MessageBox.Show(CStr(ap.dam) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        GoTo ERR_EXIT
                    End If
                End While
            End If

            ''システムコマンド クリーニング
            sRet = CRWLCleaning(ByRes(0))
            ' The third response byte left by CRWLCleaning chooses which of the following loops
            ' run.
            If sRet <> CRW_SUCCESS Then
                MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo ERR_EXIT
            ElseIf ByRes(1) <> RSP2OK Then
                MessageBox.Show(CStr(ap.dan) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo ERR_EXIT
            End If

            ' The Update call repaints the label right away. The cancel button is enabled only for
            ' the wait-for-card phase, and the close button stays disabled until one of the exits.
            dispStatus.Text = CStr(ap.dao)
            dispStatus.Update()
            btn_cancel.Enabled = True
            btn_close.Enabled = False

            CommonModule.Sleep(500)

            ' Loops while the device waits for a card to be inserted. CRWLEnq2 refreshes all three
            ' response bytes on each pass.
            While ByRes(2) = RSP3WaitCard      'カード待ち状態
                '
                Application.DoEvents()

                ' Once the cancel is set, the cancel command is sent and RWCancel is reset. The
                ' method then exits through CANCEL_EXIT even when the cancel call or its response
                ' failed; those failures are only shown in a message box.
                If RWCancel Then    'キャンセルボタン押下後
                    ''システムコマンドキャンセル
                    sRet = CRWLCancel(ByRes(0))
                    If sRet <> CRW_SUCCESS Then
                        MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                    'レスポンスコードのチェック
                    If ByRes(1) <> RSP2OK Or ByRes(2) <> RSP3OK Then
                        MessageBox.Show(CStr(ap.dap) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                    RWCancel = False    'キャンセルフラグOFF
                    btn_close.Enabled = True
                    GoTo CANCEL_EXIT
                End If

                '
                sRet = CRWLEnq2(ByRes(0), Buff1(0))
                ' If the poll call fails, the method leaves through ERR_EXIT; the DLL is closed
                ' there only when InitReWrite has not completed.
                If sRet <> CRW_SUCCESS Then
                    MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If

                'レスポンスコードのチェック
                If ByRes(1) <> RSP2OK Then
                    MessageBox.Show(CStr(ap.daq) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If
            End While

            ' From here on cancelling is no longer offered, because the cancel button is disabled.
            dispStatus.Text = CStr(ap.dar)
            dispStatus.Update()
            btn_cancel.Enabled = False
            Application.DoEvents()
            '
            While ByRes(2) = RSP3Busy          'ビジー中
                '
                Application.DoEvents()
                '
                sRet = CRWLEnq2(ByRes(0), Buff1(0))
                ' Runs only while the third response byte reports busy, and only the second byte
                ' is checked on each poll.
                If sRet <> CRW_SUCCESS Then
                    MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If
                'レスポンスコードのチェック
                If ByRes(1) <> RSP2OK Then
                    MessageBox.Show(CStr(ap.daq) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If
            End While

            dispStatus.Text = CStr(ap.das)
            dispStatus.Update()
            Application.DoEvents()

            ' The last wait accepts a poll only when both the second and third response bytes are
            ' OK.
            While ByRes(0) = RSP1ZanCard
                Application.DoEvents()
                sRet = CRWLEnq2(ByRes(0), Buff1(0))
                If sRet <> CRW_SUCCESS Then
                    MessageBox.Show(getDecordDLLReturnCode(sRet), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If
                'レスポンスコードのチェック
                If ByRes(1) <> RSP2OK Or ByRes(2) <> RSP3OK Then
                    MessageBox.Show(CStr(ap.daq) & getDecordRSP1(ByRes(0)) & CStr(ap.dai) & getDecordRSP2(ByRes(1)) & CStr(ap.daj) & getDecordRSP3(ByRes(2)), CStr(ap.dag), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GoTo ERR_EXIT
                End If
            End While

            ' Success path: the flag is cleared, the final status is shown and closing is allowed
            ' again.
            sBln_Cleaning = False   'クリーニング中フラグOFF

            dispStatus.Text = CStr(ap.dat)
            btn_close.Enabled = True
            Return 1

' On cancel the DLL stays open and the cancel button is left enabled; the return value is 0.
CANCEL_EXIT:
            sBln_Cleaning = False   'クリーニング中フラグOFF
            dispStatus.Text = CStr(ap.dau)
            btn_cancel.Enabled = True
            Return 0

' The error exit also returns 0, so callers cannot tell an error from a cancel by the return
' value.
ERR_EXIT:
            sBln_Cleaning = False   'クリーニング中フラグOFF
            btn_close.Enabled = True

            ' CRWTerminate runs only when InitReWrite has not completed and the DLL is open. After
            ' a successful InitReWrite, an error here leaves the DLL and RWInitFlag as they were.
            If (RWInitFlag = False) And (DLLActiveFlag = True) Then
                RWInitFlag = False
                CRWTerminate()
                DLLActiveFlag = False
            End If

            Return 0

        End Function

        ' RSP1のデコード
        Friend Shared Function DecodeRSP1(ByRef Code As Byte) As String
            ' Each known first-response code maps to its own resource string. For example, &H34
            ' matches RSP1ZanCard and returns the fifth entry.
            Select Case Code
                Case RSP1NonCard
                    Return CStr(ap.daa)
                Case RSP1InCard
                    Return CStr(ap.dab)
                Case RSP1ThmCard
                    Return CStr(ap.dac)
                Case RSP1DspCard
                    Return CStr(ap.dad)
                Case RSP1ZanCard
                    Return CStr(ap.dae)
                Case Else
                    ' For an unknown code, the two-digit hex form from ByteToHexString is placed
                    ' between two resource strings, so &H3A becomes the prefix, then "3A", then
                    ' the suffix.
                    Return CStr(ap.czk) & getByteToHexString(Code) & CStr(ap.biq)
            End Select
        End Function

        ' RSP2のデコード
        Friend Shared Function DecodeRSP2(ByRef Code As Byte) As String
            Select Case Code
                Case RSP2OK
                    Return CStr(ap.czl)
                Case RSP2ReadError
                    Return CStr(ap.czm)
                ' The codes with no named constant are matched as plain literals; RSP2OK and
                ' RSP2ReadError are the only ones declared as constants.
                Case &H32
                    Return CStr(ap.czn)
                Case &H33
                    Return CStr(ap.czo)
                Case &H34
                    Return CStr(ap.czp)
                Case &H35
                    Return CStr(ap.czq)
                Case &H38
                    Return CStr(ap.czr)
                Case &H40
                    Return CStr(ap.czs)
                Case &H41
                    Return CStr(ap.czt)
                Case &H51
                    Return CStr(ap.czu)
                Case &H52
                    Return CStr(ap.czv)
                Case &H53
                    Return CStr(ap.czw)
                Case &H54
                    Return CStr(ap.czx)
                Case &H55
                    Return CStr(ap.czy)
                Case &H56
                    Return CStr(ap.czz)
                Case Else
                    Return CStr(ap.czk) & getByteToHexString(Code) & CStr(ap.biq)
            End Select
        End Function

        ' RSP3のデコード
        Friend Shared Function DecodeRSP3(ByRef Code As Byte) As String
            Select Case Code
                Case RSP3OK
                    Return CStr(ap.czd)
                Case &H32
                    Return CStr(ap.cze)
                Case RSP3Busy '3
                    Return CStr(ap.czf)
                Case RSP3WaitCard '4'
                    Return CStr(ap.czg)
                Case &H35
                    Return CStr(ap.czh)
                Case &H36
                    Return CStr(ap.czi)
                Case &H37
                    Return CStr(ap.czj)
                Case Else
                    Return CStr(ap.czk) & getByteToHexString(Code) & CStr(ap.biq)
            End Select
        End Function

        ' DLL Return Code のデコード
        Friend Shared Function DecodeDLLReturnCode(ByRef Code As Integer) As String
            ' CRW_SUCCESS and CRW_ERROR each have their own text. Any other number is shown in
            ' decimal between two resource strings.
            Select Case Code
                Case CRW_ERR_GET       '-70
                    Return CStr(ap.cza)
                Case CRW_ERR_TIMEOUT   '-60
                    Return CStr(ap.cyz)
                Case CRW_ERR_LENGTH    '-50
                    Return CStr(ap.cyy)
                Case CRW_ERR_COMPORT   '-40
                    ' The COM-port and hookup errors add the numeric code itself to the text, so
                    ' the message for -40 contains "-40".
                    Return CStr(ap.cyu) & CStr(Code) & CStr(ap.cyx)
                Case CRW_ERR_INITIALIZE '-30
                    Return CStr(ap.cyw)
                Case CRW_ERR_HOOKUP    '-20
                    Return CStr(ap.cyu) & CStr(Code) & CStr(ap.cyv)
                Case CRW_ERR_RESOUCE   '-10
                    Return CStr(ap.cyt)
                Case CRW_SUCCESS
                    Return CStr(ap.cys)
                Case CRW_ERROR
                    Return CStr(ap.czb)
                Case Else
                    Return CStr(ap.czc) & CStr(Code) & CStr(ap.biq)
            End Select
        End Function

        ' Byte型データを16進文字に変換　（例）&H41S>"41"
        Friend Shared Function ByteToHexString(ByRef Code As Byte) As String
            ' The high nibble and the low nibble are converted separately, so the result always
            ' has two digits. For example, &H0A gives "0" and "A", which makes "0A", while Hex
            ' alone would give "A".
            Return Hex(Fix(Code / 16)) & Hex(Code Mod 16)
        End Function

        ' 書込み用データをイメージ化
        Friend Shared Sub MakeWriteData(ByRef strText As String)

            ' Lays strText out as byte codes in WriteData.Data(1) onward and pads the rest up to
            ' index 69 with spaces. The text must be at most 69 characters, because a longer
            ' string indexes past the end of the array.
            Dim sCnt As Short
            Dim sLen As Short
            Dim strChar As String

            ' ReDim clears the previous contents, so no bytes left over from an earlier longer
            ' write can remain.
            ReDim WriteData.Data(69)

            ' An empty string skips the first loop, and the whole buffer is then filled with
            ' spaces.
            sLen = Len(strText)

            For sCnt = 1 To sLen
                strChar = Mid(strText, sCnt, 1)

                WriteData.Data(sCnt) = Asc(strChar)
            Next

            ' Continues from where the copy stopped, because sCnt is sLen + 1 after the first
            ' loop. For example, "AB" puts 65 and 66 in indices 1 and 2 and spaces in indices 3 to
            ' 69.
            For sCnt = sCnt To 69
                WriteData.Data(sCnt) = Asc(" ")
            Next

            ' Num records the fixed buffer length, whatever the length of the text.
            WriteData.Num = 69

        End Sub

        ' 印字データを取得
        Friend Shared Function MakePrintExeData(ByRef Dst() As Byte, ByRef PData As PrintData_TG) As Short

            ' Builds the byte command for one print line in Dst, starting at index 1. The command
            ' is a four-byte header, the text bytes, then &HD. The return value is the index just
            ' after the &HD: 0 for a disabled line, and at least 6 for an enabled one.
            ReDim Dst(240)
            Dim wCnt, sHeight As Short
            Dim sNum As Short = 0

            ' For a disabled line nothing is written, and the array is shrunk to the single
            ' element at index 0 further below.
            If PData.Enabled = True Then
                Dim sMoji As Short '文字種
                ' Moji values outside 0 to 11 leave sMoji and sHeight at 0, so the header bytes
                ' become &H30 and &H30.
                Select Case PData.Moji
                    Case 0
                        sMoji = 1
                        sHeight = 1
                    Case 1
                        sMoji = 2
                        sHeight = 1
                    Case 2
                        sMoji = 1
                        sHeight = 2
                    Case 3
                        sMoji = 2
                        sHeight = 2
                    Case 4
                        sMoji = 2
                        sHeight = 3
                    Case 5
                        sMoji = 2
                        sHeight = 4
                    Case 6
                        sMoji = 3
                        sHeight = 2
                    Case 7
                        sMoji = 3
                        sHeight = 3
                    Case 8
                        sMoji = 3
                        sHeight = 4
                    Case 9
                        sMoji = 4
                        sHeight = 2
                    Case 10
                        sMoji = 4
                        sHeight = 3
                    Case 11
                        sMoji = 4
                        sHeight = 4
                End Select
                ' The header holds &H1B, &H73, the height and the character type, with the last
                ' two added to &H30. For example, Moji 5 gives &H34 and &H32 in Dst(3) and Dst(4).
                Dst(1) = &H1B
                Dst(2) = &H73
                Dst(3) = &H30 + sHeight
                Dst(4) = &H30 + sMoji
                sNum = 5

                For wCnt = 1 To Len(PData.Dat)
                    ' Masking with &HFFFF keeps only the low 16 bits, so a negative Asc result is
                    ' turned into its unsigned 16-bit value before the checks below.
                    Dim Chars As Integer = Asc(Mid(PData.Dat, wCnt, 1)) And &HFFFF

                    If Chars = 0 Then Exit For
                    ' A value above &HFF is written as a high byte followed by a low byte. A zero
                    ' character ends the text early.
                    If Chars > &HFF Then
                        Dst(sNum) = Chars \ &H100
                        Dst(sNum + 1) = Chars Mod &H100
                        sNum += 2
                    Else
                        Dst(sNum) = Chars
                        sNum += 1
                    End If
                Next
                ' The final &HD has to fit at index 240 or below, so the text can take at most 235
                ' bytes before the array overflows.
                Dst(sNum) = &HD
                sNum += 1
            End If
            ' ReDim Preserve keeps indices 0 to sNum. For example, "AB" with Moji 0 fills indices
            ' 1 to 7, returns 8, and leaves an extra zero at index 8.
            ReDim Preserve Dst(sNum)
            Return sNum

        End Function

        ' 指定時間待機
        Friend Shared Sub WaitSeconds(ByRef sec As Single)
            ' Busy-waits on the seconds-since-midnight timer and never calls DoEvents, so the UI
            ' does not repaint while it waits.
            Dim now As Double = DateAndTime.Timer
            Do
            Loop Until DateAndTime.Timer > now + sec
        End Sub

    End Class

End Module
End Namespace
