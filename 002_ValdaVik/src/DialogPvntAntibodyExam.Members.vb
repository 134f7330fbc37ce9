' DialogPvntAntibodyExam: the members its pieces call: column names and messages (the hidden table W.ap), grid
' styles and kinds, the lists' working tables, the fee lookup, value helpers and disposal.
Imports System.Data.SqlClient

Partial Public Class DialogPvntAntibodyExam

#Region "定数"

    '列名 (W.ap)
    Private Shared ReadOnly ColName_Abt_Name As String = W.ap.AbtExam_ColName_Abt_Name()
    Private Shared ReadOnly ColName_DefaultValue As String = W.ap.AbtExam_ColName_DefaultValue()
    Private Shared ReadOnly ColName_ExamCode As String = W.ap.AbtExam_ColName_ExamCode()
    Private Shared ReadOnly ColName_ExamId As String = W.ap.AbtExam_ColName_ExamId()
    Private Shared ReadOnly ColName_ExmId As String = W.ap.AbtExam_ColName_ExmId()
    Private Shared ReadOnly ColName_HanteiFlag1 As String = W.ap.AbtExam_ColName_HanteiFlag1()
    Private Shared ReadOnly ColName_HanteiFlag2 As String = W.ap.AbtExam_ColName_HanteiFlag2()
    Private Shared ReadOnly ColName_ItemKndcd As String = W.ap.AbtExam_ColName_ItemKndcd()
    Private Shared ReadOnly ColName_Item_Name As String = W.ap.AbtExam_ColName_Item_Name()
    Private Shared ReadOnly ColName_KensaTypeCd As String = W.ap.AbtExam_ColName_KensaTypeCd()
    Private Shared ReadOnly ColName_LineNo As String = W.ap.AbtExam_ColName_LineNo()
    Private Shared ReadOnly ColName_Master_Name As String = W.ap.AbtExam_ColName_Master_Name()
    Private Shared ReadOnly ColName_Mastervactype As String = W.ap.AbtExam_ColName_Mastervactype()
    Private Shared ReadOnly ColName_MeterAge As String = W.ap.AbtExam_ColName_MeterAge()
    Private Shared ReadOnly ColName_Meter_Age As String = W.ap.AbtExam_ColName_Meter_Age()
    Private Shared ReadOnly ColName_Num As String = W.ap.AbtExam_ColName_Num()
    Private Shared ReadOnly ColName_Pet_Kind_CD As String = W.ap.AbtExam_ColName_Pet_Kind_CD()
    Private Shared ReadOnly ColName_Result As String = W.ap.AbtExam_ColName_Result()
    Private Shared ReadOnly ColName_RyokinNo As String = W.ap.AbtExam_ColName_RyokinNo()
    Private Shared ReadOnly ColName_SortNo As String = W.ap.AbtExam_ColName_SortNo()
    Private Shared ReadOnly ColName_StatusChk As String = W.ap.AbtExam_ColName_StatusChk()
    Private Shared ReadOnly ColName_VacchkId As String = W.ap.AbtExam_ColName_VacchkId()
    Private Shared ReadOnly ColName_Vacchk_Result As String = W.ap.AbtExam_ColName_Vacchk_Result()
    Private Shared ReadOnly ColName_Value1 As String = W.ap.AbtExam_ColName_Value1()
    Private Shared ReadOnly ColName_Value2 As String = W.ap.AbtExam_ColName_Value2()

    'メッセージ (W.ap)
    Private Shared ReadOnly APP_UPDATE As String = W.ap.AbtExam_APP_UPDATE()
    Private Shared ReadOnly APP_TITLE As String = W.ap.AbtExam_APP_TITLE()
    Private Shared ReadOnly APP_UPDATE_ERR As String = W.ap.AbtExam_APP_UPDATE_ERR()
    Private Shared ReadOnly APP_CAPTION As String = W.ap.AbtExam_APP_CAPTION()
    Private Shared ReadOnly CANCEL_CONFIRM As String = W.ap.AbtExam_CANCEL_CONFIRM()
    Private Shared ReadOnly ERR_MSG As String = W.ap.AbtExam_ERR_MSG()
    Private Shared ReadOnly ABT_CAP As String = W.ap.AbtExam_ABT_CAP()
    Private Shared ReadOnly ABT_CAP_END As String = W.ap.AbtExam_ABT_CAP_END()
    Private Shared ReadOnly ABT_VACCHK_CAP As String = W.ap.AbtExam_ABT_VACCHK_CAP()

    'グリッドのスタイル名
    Private Const GRID_STYLE_ORANGE As String = "Orange"
    Private Const GRID_STYLE_YELLOW As String = "Yellow"
    Private Const GRID_STYLE_BLUE As String = "Blue"

    Private NotInheritable Class KensaTypeCode
        Friend Shared ReadOnly PNTypeCdNo As String = W.ap.KensaTypeCode_PNTypeCdNo()
        Friend Shared ReadOnly NumericTypeCdNo As String = W.ap.KensaTypeCode_NumericTypeCdNo()
        Friend Shared ReadOnly PN2TypeCdNo As String = W.ap.KensaTypeCode_PN2TypeCdNo()
    End Class
    Private NotInheritable Class ExaminfoMark
        Friend Shared ReadOnly Unit As String = W.ap.ExaminfoMark_Unit()
        Friend Shared ReadOnly Positive As String = W.ap.ExaminfoMark_Positive()
        Friend Shared ReadOnly Positive2 As String = W.ap.ExaminfoMark_Positive2()
        Friend Shared ReadOnly Negative As String = W.ap.ExaminfoMark_Negative()
    End Class
    Private NotInheritable Class ExaminfoIstr
        Friend Shared ReadOnly Istr As String = W.ap.ExaminfoIstr_Istr()
    End Class
    Private NotInheritable Class ExaminfoData
        Friend Shared ReadOnly DataExecute As String = W.ap.ExaminfoData_DataExecute()
        Friend Shared ReadOnly DataCancel As String = W.ap.ExaminfoData_DataCancel()
        Friend Shared ReadOnly DataNothing As String = W.ap.ExaminfoData_DataNothing()
        Friend Shared ReadOnly DataSeparator As String = W.ap.ExaminfoData_DataSeparator()
        Friend Shared ReadOnly DataZero As String = W.ap.ExaminfoData_DataZero()
    End Class
    Private NotInheritable Class PvntAbtData
        Friend Shared ReadOnly KensaTypeCd As String = W.ap.PvntAbtData_KensaTypeCd()
        Friend Shared ReadOnly Value1 As String = W.ap.PvntAbtData_Value1()
        Friend Shared ReadOnly HanteiFlag1 As String = W.ap.PvntAbtData_HanteiFlag1()
        Friend Shared ReadOnly Value2 As String = W.ap.PvntAbtData_Value2()
        Friend Shared ReadOnly HanteiFlag2 As String = W.ap.PvntAbtData_HanteiFlag2()
        Friend Shared ReadOnly LineNo As String = W.ap.PvntAbtData_LineNo()
        Friend Shared ReadOnly MeterAge As String = W.ap.PvntAbtData_MeterAge()
        Friend Shared ReadOnly ExamCode As String = W.ap.PvntAbtData_ExamCode()
    End Class
    Private NotInheritable Class PvntVactype
        Friend Shared ReadOnly Ins As String = W.ap.PvntVactype_Ins()
        Friend Shared ReadOnly MasterName As String = W.ap.PvntVactype_MasterName()
        Friend Shared ReadOnly Num As String = W.ap.PvntVactype_Num()
        Friend Shared ReadOnly MeterAge As String = W.ap.PvntVactype_MeterAge()
        Friend Shared ReadOnly VacchkId As String = W.ap.PvntVactype_VacchkId()
    End Class
    Private NotInheritable Class PrtCls
        Friend Shared ReadOnly CommasSeparated As String = W.ap.PrtCls_CommasSeparated()
    End Class
    Private NotInheritable Class Material
        Friend NotInheritable Class Bom
            Friend Shared ReadOnly Ins As String = W.ap.Material_Bom_Ins()
        End Class
    End Class

    ''' <summary>
    ''' テーブル名 (W.ad: 読み込みと同じテーブル)
    ''' </summary>
    Private NotInheritable Class TableName
        Friend Shared ReadOnly PvntExmkd As String = W.ad.ce
        Friend Shared ReadOnly PvntAbt As String = W.ad.a
        Friend Shared ReadOnly PvntVactype As String = W.ad.F
    End Class

    ''' <summary>結果の種類 (抗体検査結果グリッドの色分け)</summary>
    Private Enum ItemKndcd
        Result_three = 3
        Result_five = 5
        Result_othres = 9
    End Enum

    ''' <summary>ワクチンの種類 (抗体価チェックグリッドの色分け)</summary>
    Private Enum MasterVacType
        Cvv = 1
        Hepatitis = 2
        Diblak = 3
    End Enum

#End Region
    ''' <summary>
    ''' 変更があったか (各一覧で編集すると True)
    ''' </summary>
    Private ReadOnly Property hr As Boolean
        Get
            Return HasChanges
        End Get
    End Property

#Region "OK で実行するSQL (読み込んだ順のテーブル)"

    Private Function M() As String
        Return GetVitminString()
    End Function

    Private Function bat() As String
        Return GetAbtstring()
    End Function

    Private Function bau() As String
        Return getAppend()
    End Function

#End Region

#Region "動物区分の表示"

    ''' <summary>
    ''' 動物区分の抗体価チェック一覧
    ''' </summary>
    Private Sub D(ByVal filter As String)
        DispVacchkInfo(filter)
    End Sub

    ''' <summary>
    ''' 動物区分の料金番号 (0: 抗体検査, 1: 抗体価チェック)
    ''' </summary>
    Private Sub hv(ByVal gyoNumber As Integer, ByVal filter As String)
        setRyokinName(gyoNumber, filter)
    End Sub

    ''' <summary>
    ''' 読み込んだマスタを各一覧の作業用テーブルにする
    ''' </summary>
    Private Sub SetOriginalTables()
        DtExmkdOriginal = hk
        ExaminfoOriginal = ht
        VacchkOriginal = hu
        AbtMasterOriginal = hs
        cs_abt_mark_1 = ho
        cs_abt_mark_2 = hp
        cs_abt_mark_3 = hq
        cs_vacchk_mark_1 = hl
        cs_vacchk_mark_2 = hm
        cs_vacchk_mark_3 = hn
    End Sub

#End Region

#Region "料金番号"

    ''' <summary>
    ''' 料金番号の料金名と金額を表示する
    ''' </summary>
    Private Sub GetRyokinPrice(ByVal ryokinNo As String, ByVal lblName As Label, ByVal lblPrice As Label)
        W.W.SetRyokinLabels(ryokinNo, lblName, lblPrice)
    End Sub

    Private Sub setRyokinName(ByVal ryokinNo As String, ByVal lblName As Label, ByVal lblPrice As Label)
        W.W.SetRyokinLabels(ryokinNo, lblName, lblPrice)
    End Sub

    ''' <summary>
    ''' 料金番号が料金マスタ (またはセット) にあるか
    ''' </summary>
    Private Function ChkRyokin(ByVal ryokinNo As String) As Boolean
        Return checkRyokinByMstRyokin(ryokinNo)
    End Function

#End Region

#Region "値の取得・設定"

    Private Sub openCon(ByVal cn As SqlConnection)
        cn.Open()
    End Sub

    Private Function CheckRows(ByVal dt As DataTable, ByVal filter As String) As DataRow()
        Return dt.Select(filter)
    End Function

    ''' <summary>
    ''' コントロールならその文字列、値なら文字列 (Nothing・DBNull は空文字)
    ''' </summary>
    Private Function getSafeStringVal(ByVal value As Object) As String
        If TypeOf value Is Control Then
            Return CType(value, Control).Text
        End If
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return CStr(value)
    End Function

    Private Sub SetSafeString(ByVal row As DataRow, ByVal colName As String, ByVal value As String)
        row(colName) = If(value = "", CObj(DBNull.Value), CObj(value))
    End Sub

    Private Sub SetSafeString(ByVal ctrl As Control, ByVal value As String)
        ctrl.Text = If(value, "")
    End Sub

    Private Function isEmpty(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = ""
    End Function

    Private Function isInt(ByVal value As String) As Boolean
        Dim n As Integer
        Return Integer.TryParse(value, n)
    End Function

    Private Function toInt(ByVal value As String) As Integer
        Return Integer.Parse(value)
    End Function

    Private Function strLenByte(ByVal value As String) As Integer
        Return W.W.GetLenBByTextBox(value)
    End Function

#End Region

#Region "エラー表示"

    Private Sub DispError()
        MessageBox.Show(W.ap.AbtExam_DispError(), W.ap.AbtExam_ERR_MSG(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub DispRegistError()
        MessageBox.Show(W.ap.AbtExam_DispRegistError(), W.ap.AbtExam_ERR_MSG(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#End Region

#Region "破棄"

    ''' <summary>
    ''' Dispose から呼ぶ破棄処理 (ProxyMethods.DisposeForm)
    ''' </summary>
    Friend NotInheritable Class DisposeHelper
        Friend Shared Sub DisposeForm(ByVal a As Object, ByVal c As Boolean)
            ProxyMethods.DisposeForm(a, c)
        End Sub
    End Class

    Partial Friend Class ProxyMethods
        Friend Shared Sub DisposeObject(ByVal a As Object)
            DirectCast(a, IDisposable).Dispose()
        End Sub
        Friend Shared Sub BaseDispose(ByVal a As Object, ByVal c As Boolean)
            DirectCast(a, DialogPvntAntibodyExam).BaseDispose(c)
        End Sub
    End Class

    Private Sub BaseDispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
