' FormRewriteCard: the members its pieces call: the card reader/writer, the connection, the print and writer types,
' the print text's separators, the customer display type, colours, messages, the port list and the comment list.
Imports System.Text

Partial Public Class FormRewriteCard

#Region "別名"
    ''' <summary>共通処理 (W.CommonModule)</summary>
    Private NotInheritable Class Common
        Inherits Global.W.CommonModule
    End Class

    ''' <summary>カードリーダライタ (AbsControl)</summary>
    Private NotInheritable Class parentCla_3000
        ''' <summary>
        ''' Forwards to W.AbsControl and returns its result unchanged; bCard is passed through as
        ''' given.
        ''' </summary>
        Friend Shared Function setInitReWriteABS(bCard As Short) As Integer
            Return Global.W.AbsControl.setInitReWriteABS(bCard)
        End Function

        ''' <summary>
        ''' Read from W.AbsControl on each access, never cached here.
        ''' </summary>
        Friend Shared ReadOnly Property RWInitFlag As Boolean
            Get
                Return Global.W.AbsControl.RWInitFlag
            End Get
        End Property

        ''' <summary>
        ''' Each access returns a new ComParaRWSetter; it holds no state, so
        ''' parentCla_3000.ComParaRW.Port = 3 writes straight into W.AbsControl.ComParaRW.Port.
        ''' </summary>
        Friend Shared ReadOnly Property ComParaRW As ComParaRWSetter
            Get
                Return New ComParaRWSetter
            End Get
        End Property
    End Class

    ''' <summary>AbsControl.ComParaRW の各項目を設定する</summary>
    Private NotInheritable Class ComParaRWSetter
        ''' <summary>
        ''' Each setter writes through to the shared W.AbsControl.ComParaRW, so a value set here is
        ''' seen by every user of it; being WriteOnly, the values cannot be read back through this
        ''' class.
        ''' </summary>
        Friend WriteOnly Property Port As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.Port = value
            End Set
        End Property
        Friend WriteOnly Property Baudrate As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.Baudrate = value
            End Set
        End Property
        Friend WriteOnly Property Length As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.Length = value
            End Set
        End Property
        Friend WriteOnly Property Parity As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.Parity = value
            End Set
        End Property
        Friend WriteOnly Property StopBit As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.StopBit = value
            End Set
        End Property
        Friend WriteOnly Property TimeOut As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.TimeOut = value
            End Set
        End Property
        Friend WriteOnly Property Retry As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.Retry = value
            End Set
        End Property
        Friend WriteOnly Property ComRetry As Integer
            Set(value As Integer)
                Global.W.AbsControl.ComParaRW.ComRetry = value
            End Set
        End Property
    End Class

    ''' <summary>接続文字列 (W.ad)</summary>
    Private NotInheritable Class Common64
        ''' <summary>
        ''' Both properties return the same constant as DbInfo.ConnectionString and DBConnstr, so
        ''' every connection the form opens uses one connection string.
        ''' </summary>
        Friend Shared ReadOnly Property sql_str As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property sql_str7 As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
    End Class

    Private Shared ReadOnly Property DBConnstr As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
#End Region

#Region "定数"
    'リライタ・印字タイプ
    Private Const PrintType_ABSV31_Roiko As String = "ABS-V31"
    ''' <summary>
    ''' This text equals prt_type_repf100, which SetRowToControls compares with the stored prt_type,
    ''' so changing one without the other stops a saved REP-F100 type from being recognised.
    ''' </summary>
    Private Const WriterType_REPF100 As String = "REP-F100"
    ''' <summary>
    ''' The 8 and 10 variants match the sample texts of the same names below, whose last three
    ''' groups hold eight or ten full-width asterisks.
    ''' </summary>
    Private Const PrintType_Roiko8_TPR As String = "Roiko8_TPR"
    Private Const PrintType_Roiko10_TPR As String = "Roiko10_TPR"
    Private Const PrintType_Roiko10_DRT As String = "Roiko10_DRT"
    Private Const PrintType_REPF100 As String = "REPF100"
    Private Const PrintType_HasshaShiki8_TPR As String = "HasshaShiki8_TPR"
    Private Const PrintType_HasshaShiki10_TPR As String = "HasshaShiki10_TPR"
    Private Const PrintType_HasshaShiki10_DRT As String = "HasshaShiki10_DRT"

    '印字文字列の区切り
    Private Const LineSkip As String = vbCrLf
    ''' <summary>
    ''' h_spc is a half-width space and Full_Space a full-width one; in Shift_JIS the first counts
    ''' as one byte and the second as two.
    ''' </summary>
    Private Const h_spc As String = " "
    Private Const Full_Space As String = "　"
    Private Const Quote As String = """"
    Private Const Delimit As String = ","
    ''' <summary>
    ''' QuotedDelimit is a quote, a space and a quote, so it ends one quoted item and opens the
    ''' next.
    ''' </summary>
    Private Const QuotedDelimit As String = """ """

    'カスタマーディスプレイの種類
    Private Const REG_NAME_CUSTDISP_TYPE As String = "CustDispType"
    Private Const Default_CustDisp_Type As String = "0"
    Private Const KenKoubai_Type As String = "3"

    '外部プログラム
    Private Const DeviceManagerCmd As String = "devmgmt.msc"
    ''' <summary>
    ''' RoikoProgDir and app_path both hold the same system path constant.
    ''' </summary>
    Private Shared ReadOnly RoikoProgDir As String = Global.W.ClsConst.PATH_SYS
    Private Shared ReadOnly app_path As String = Global.W.ClsConst.PATH_SYS

    '色
    Private Shared ReadOnly f_black As Color = Color.Black
    Private Shared ReadOnly f_gray As Color = Color.Gray
    Private Shared ReadOnly f_red As Color = Color.Red
    Private Shared ReadOnly appHeaderBkColor As Color = Global.W.ClsConst.colorB2
    ''' <summary>
    ''' disableColor follows the system control colour, so it changes with the Windows colour
    ''' scheme.
    ''' </summary>
    Private Shared ReadOnly disableColor As Color = SystemColors.Control

    'メッセージ・SQL・レジストリ・印字見本
    Private Shared ReadOnly Property msgCancel As String
        Get
            Return "変更内容は保存されていません。閉じてもよろしいですか？"
        End Get
    End Property
    Private Shared ReadOnly Property msgTitle As String
        Get
            Return "確認"
        End Get
    End Property
    Private Shared ReadOnly Property msgCntChangeFontSizeNoSize As String
        Get
            Return "この印字種類の見本がありません。"
        End Get
    End Property
    Private Shared ReadOnly Property msgAttentionOver As String
        Get
            Return "注意事項が長すぎます。印字できる文字数以内にしてください。"
        End Get
    End Property
    ''' <summary>
    ''' rewritePortNoNoneMsg and rewritePortNoNoneLblMsg return the same text; changing one does not
    ''' change the other.
    ''' </summary>
    Private Shared ReadOnly Property rewritePortNoNoneMsg As String
        Get
            Return "未選択"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortNoNotAvailableMsg As String
        Get
            ' Full-width parentheses; MakeStringNotAvailablePort appends this straight after a
            ' port number.
            Return "（使用できません）"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortNoNoneLblMsg As String
        Get
            Return "未選択"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortNoWarningLineDispayMsg As String
        Get
            Return "番号表示で使用中です。"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortNoWarningKenKoubai3Msg As String
        Get
            Return "券売機で使用中です。"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortNoWarningScaleMsg As String
        Get
            Return "体重計で使用中です。"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrtTestLbl As String
        Get
            Return "テスト印字"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrtTestRandWLbl As String
        Get
            Return "テスト印字（書き換え）"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePortTestPrintingMsg As String
        Get
            Return "テスト印字中です。しばらくお待ちください。"
        End Get
    End Property
    ''' <summary>
    ''' Test print titles: Syurui0 and Syurui1 are white one-sided and two-sided, Syurui2 the ローイコ
    ''' label.
    ''' </summary>
    Private Shared ReadOnly Property rewritePrtTestTitleSyurui0 As String
        Get
            Return "白(片面)"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrtTestTitleSyurui1 As String
        Get
            Return "白(両面)"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrtTestTitleSyurui2 As String
        Get
            Return "ローイコ"
        End Get
    End Property
    Private Shared ReadOnly Property ModelNameAbsV31 As String
        Get
            ' This and the three suffixed model names share the ABS-V31 prefix;
            ' ModelPortNoAbsV31ErrorMsg is the text for a port that is not an ABS-V31.
            Return "ABS-V31"
        End Get
    End Property
    Private Shared ReadOnly Property ModelNameAbsV31_UC As String
        Get
            Return "ABS-V31UC"
        End Get
    End Property
    Private Shared ReadOnly Property ModelNameAbsV31_UE As String
        Get
            Return "ABS-V31UE"
        End Get
    End Property
    Private Shared ReadOnly Property ModelNameAbsV31_UF As String
        Get
            Return "ABS-V31UF"
        End Get
    End Property
    Private Shared ReadOnly Property ModelPortNoAbsV31ErrorMsg As String
        Get
            Return "選択したポートはABS-V31のポートではありません。"
        End Get
    End Property
    Private Shared ReadOnly Property ModelPortNoAbsV31ErrorTitle As String
        Get
            Return "ポート番号の設定"
        End Get
    End Property
    Private Shared ReadOnly Property Rewrite_printtest_nextdate As String
        Get
            Return "次回予定日"
        End Get
    End Property
    Private Shared ReadOnly Property Rewrite_printtest_nextdatearrived As String
        Get
            Return "次回来院日"
        End Get
    End Property
    Private Shared ReadOnly Property Rewrite_printtest_pntype1 As String
        Get
            Return "２５／０１／０１"
        End Get
    End Property
    Private Shared ReadOnly Property Rewrite_printtest_pntype2 As String
        Get
            Return "2025/01/01"
        End Get
    End Property
    Private Shared ReadOnly Property Rewrite_printtest_pntypevnt As String
        Get
            Return "予防接種"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePtQuestionMarks As String
        Get
            Return "？？？？"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepRoiko8TPR As String
        Get
            ' Sample print texts share the same fields and differ only in their last three groups,
            ' eight full-width asterisks for the 8 variants and ten for the others; each Rep text
            ' equals its plain twin.
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepRoiko10TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepRoiko10DRT As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepREPF100 As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepHasshaShiki8TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRepHasshaShiki10TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrtTypeNameRepHasshaShiki10DRT As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRoiko8TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRoiko10TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameRoiko10DRT As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameREPF100 As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameHasshaShiki8TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameHasshaShiki10TPR As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeNameHasshaShiki10DRT As String
        Get
            Return "○○動物病院 ○○　様 ポチ 次回予定日 ２５／０１／０１ 狂犬病予防 混合ワクチン フィラリア ノミ・ダニ 健康診断 ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊ ＊＊＊＊＊＊＊＊＊＊"
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeInfoLbl As String
        Get
            Return "印字種類："
        End Get
    End Property
    Private Shared ReadOnly Property rewritePrintTypeInforLblKkn As String
        Get
            Return "　行数："
        End Get
    End Property
    Private Shared ReadOnly Property Now_BiscountName As String
        Get
            Return "○○"
        End Get
    End Property
    ''' <summary>
    ''' Despite its name this returns "DELETE FROM "; Me_btn_ok_Click appends the port table and ";"
    ''' to empty that table before the inserts from Get_spec_sett_pval, in the same transaction, so
    ''' a failed insert rolls the delete back too.
    ''' </summary>
    Private Shared ReadOnly Property Sql_Update_Single_Port As String
        Get
            Return "DELETE FROM "
        End Get
    End Property
    ''' <summary>
    ''' Appended to "UPDATE " and MST_SPEC_ACCNT_SETTING with no WHERE clause, so every row gets
    ''' rewrite_card 1; Me_btn_ok_Click uses it when the print type index is 0 or 1, and the dummy,
    ''' rewrite_card 0, for any other index.
    ''' </summary>
    Private Shared ReadOnly Property Sql_update_spec_sett As String
        Get
            Return " SET rewrite_card = 1"
        End Get
    End Property
    Private Shared ReadOnly Property Sql_update_spec_sett_dummy As String
        Get
            Return " SET rewrite_card = 0"
        End Get
    End Property
    ''' <summary>
    ''' The trailing space lets the port table name follow directly: "INSERT INTO " &amp;
    ''' DbInfo.TablePort.
    ''' </summary>
    Private Shared ReadOnly Property INSERT_TEXT_Format As String
        Get
            Return "INSERT INTO "
        End Get
    End Property
    ''' <summary>
    ''' SetRowToControls checks the ABS-V31 radio button when the stored prt_type equals this, and
    ''' also for any text matching neither model; Get_port_pval writes this text back when that
    ''' button is checked.
    ''' </summary>
    Private Shared ReadOnly Property prt_type_absv31 As String
        Get
            Return "ABS-V31"
        End Get
    End Property
    ''' <summary>
    ''' Get_port_pval writes this whenever rbtn_absv31 is not checked, so with neither model button
    ''' checked the save still records REP-F100.
    ''' </summary>
    Private Shared ReadOnly Property prt_type_repf100 As String
        Get
            Return "REP-F100"
        End Get
    End Property
    ''' <summary>
    ''' Registry key names: PortNo reads and writes the rewriter port under C_REG_USER_KEY.
    ''' </summary>
    Private Shared ReadOnly Property C_REG_USER_KEY As String
        Get
            Return "Port"
        End Get
    End Property
    Private Shared ReadOnly Property C_REG_USER_KEY_CUST As String
        Get
            Return "CustomerDisplay"
        End Get
    End Property
    Private Shared ReadOnly Property REG_ROIKO_PROG As String
        Get
            Return "RoikoPrint.exe"
        End Get
    End Property
    Private Shared ReadOnly Property PrintTestCmd As String
        Get
            Return "PRINTTEST"
        End Get
    End Property
    Private Shared ReadOnly Property PrintTestCmdOption As String
        Get
            Return "TEST"
        End Get
    End Property
    Private Shared ReadOnly Property convLine As String
        Get
            Return "line_cnt"
        End Get
    End Property
    Private Shared ReadOnly Property convPrint As String
        Get
            Return "print_str"
        End Get
    End Property
#End Region

#Region "変数"
    ''' <summary>ポート一覧</summary>
    Private dt_port As New DataTable
    ''' <summary>ATTENTION ライン</summary>
    Private m_attention As String = ""
    ''' <summary>選択中の印字タイプ</summary>
    Private curr_printtype As String = ""
    ''' <summary>カードリーダライタを初期化したカードの種類</summary>
    Private font_h As Short

    ''' <summary>最後にカードリーダライタを初期化したカードの種類</summary>
    Friend ReadOnly Property last_read_card_pooling_info As Short
        Get
            ' Exposes font_h to the rest of the assembly without a setter, so only this form's
            ' code changes it.
            Return font_h
        End Get
    End Property

    ''' <summary>コメントの一覧 (dt_co)</summary>
    Private ReadOnly Property dtCo As DataTable
        Get
            ' Returns the current dt_co object; Init replaces dt_co with a new table on its
            ' default-label path, so a table obtained before then is no longer the form's table.
            Return dt_co
        End Get
    End Property

    ''' <summary>変更があったか (co_status_changed)</summary>
    Private ReadOnly Property CngData As Boolean
        Get
            Return co_status_changed
        End Get
    End Property

    ''' <summary>components</summary>
    Friend ReadOnly Property alj As System.ComponentModel.IContainer
        Get
            ' Hands out the designer components container; ћ.Ћ disposes a container passed to it.
            Return components
        End Get
    End Property

    ''' <summary>
    ''' リライトカードのポート (レジストリ)
    ''' </summary>
    Private Property PortNo As String
        Get
            ' Read from the registry on each access, with "" passed as the last argument, and
            ' written back through SetRegValue on set.
            Return GetRegValue(C_REG_USER_KEY, REG_NAME_PORT_REWRITE, "")
        End Get
        Set(value As String)
            SetRegValue(C_REG_USER_KEY, REG_NAME_PORT_REWRITE, value)
        End Set
    End Property
#End Region

#Region "処理"
    Private Shared Function MakeString(ParamArray parts() As Object) As String
        ' String.Concat treats Nothing entries as empty and uses ToString on the others, so
        ' MakeString("3", Nothing, 5) gives "35".
        Return String.Concat(parts)
    End Function

    Private Shared Function MakeStringNotAvailablePort(port_no As String, msg As String) As String
        ' No separator is inserted: "3" and rewritePortNoNotAvailableMsg give "3（使用できません）".
        Return MakeString(port_no, msg)
    End Function

    Private Shared Sub ShowMessage(msg As String)
        ' Shows the text with no caption and only an OK button.
        MessageBox.Show(msg)
    End Sub

    ''' <summary>
    ''' 印字文字列を1行のバイト数で区切る
    ''' </summary>
    Private Function GetVewStringArrayForPrintStr(row As String, maxByteCnt As Integer) As List(Of String)
        ' Forwards to SplitText with the same arguments; how lines are broken is decided there.
        Return SplitText(row, maxByteCnt)
    End Function

    ''' <summary>1行の最大文字数 (リライタの種類)</summary>
    Private Function GetMaxCharSize() As Integer
        ' Returns what GetTargetRewriterType returns as the character count per line;
        ' CheckAttention doubles it into a Shift_JIS byte limit.
        Return GetTargetRewriterType()
    End Function

    ''' <summary>印字タイプの行数</summary>
    Private Function GetLineCount() As Integer
        Return GetLineAmount()
    End Function

    ''' <summary>ATTENTION ラインの行数</summary>
    Private Function Get_attention_length() As Integer
        ' Same value as GetLineCount; it sets how many of the ten line slots Get_spec_sett_pval
        ' fills, and with 0 every slot stays Nothing, which & joins as empty text, so each line
        ' value is N''.
        Return GetLineAmount()
    End Function

    ''' <summary>印字内容区分の名前</summary>
    Private Function GetPrintTypeText() As String
        ' Returns the displayed text, not the index: Get_port_pval matches this text against
        ' print_type_name, while Me_btn_ok_Click tests SelectedIndex.
        Return cbbx_print_type.Text
    End Function

    ''' <summary>
    ''' 保存されている印字内容区分を一覧の項目から選ぶ (無ければ先頭)
    ''' </summary>
    Private Function DecideSelectedText(print_info As String) As String
        ' An empty list returns print_info as it is, and FindStringExact then gives -1, so nothing
        ' is selected. Otherwise an unknown value falls back to the first item: with items "1" and
        ' "2", a stored "9" selects "1".
        If cbbx_print_type.Items.Contains(print_info) OrElse cbbx_print_type.Items.Count = 0 Then
            Return print_info
        End If
        Return CStr(cbbx_print_type.Items(0))
    End Function

    Private Sub SetAttention(attention As String)
        ' Only stores the text; CheckAttention and Get_port_pval read m_attention later, so
        ' nothing is checked at this point.
        m_attention = attention
    End Sub

    ''' <summary>
    ''' ATTENTION ラインが1行に収まるか
    ''' </summary>
    Private Function CheckAttention(attention As String) As Boolean
        ' Shift_JIS counts half-width characters as one byte and full-width as two, and the limit
        ' is twice the per-line character count: with 20, 40 bytes allow 40 half-width or 20
        ' full-width characters, and 41 bytes fail.
        If Encoding.GetEncoding("shift_jis").GetByteCount(attention) > GetMaxCharSize() * 2 Then
            MessageBox.Show(msgAttentionOver, msg.capt.warning, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>コメントの一覧を表示し直す</summary>
    Private Sub ShowCommentGrid()
        SetComboboxAndView()
    End Sub

    ''' <summary>クリーニングに渡す印字内容</summary>
    Private Function GetCommentText() As String
        Return GetRewritePrintStr()
    End Function

    Private Sub Me_rbtn_absv31_CheckedChanged(sender As Object, e As EventArgs)
        ' These wrappers give SetRowToControls a fixed method for RemoveHandler and AddHandler;
        ' AddressOf on the same method makes equal delegates, so removing first keeps a single
        ' handler even when Init runs again on Cancel.
        rbtn_absv31_CheckedChanged(sender, e)
    End Sub

    Private Sub Me_rbtn_repf100_CheckedChanged(sender As Object, e As EventArgs)
        rbtn_repf100_CheckedChanged(sender, e)
    End Sub
#End Region

    Partial Class ћ
        Friend Shared Sub Ћ(ByVal target As System.ComponentModel.IContainer)
            ' Disposes the given container; a Nothing argument throws NullReferenceException.
            target.Dispose()
        End Sub

        Friend Shared Sub Ћ(ByVal form As Object, ByVal disposing As Boolean)
            ' Same name, told apart by parameters: the object is cast to FormRewriteCard, so any
            ' other type throws InvalidCastException, and Dispose(disposing) is then called on it.
            DirectCast(form, FormRewriteCard).Dispose(disposing)
        End Sub
    End Class

End Class
