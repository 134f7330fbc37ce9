' DialogPvntAntibodyExam: the members its pieces call: column names, messages and SQL pieces, grid
' styles and kinds, the fee lookup, value helpers and disposal.
Imports System.Data.SqlClient

Partial Public Class DialogPvntAntibodyExam

#Region "定数"

    '列名
    Private Shared ReadOnly ColName_Abt_Name As String = "ABT_NAME"
    Private Shared ReadOnly ColName_DefaultValue As String = "DEFAULT_VALUE"
    Private Shared ReadOnly ColName_ExamCode As String = "EXAM_CODE"
    Private Shared ReadOnly ColName_ExamId As String = "EXAM_ID"
    Private Shared ReadOnly ColName_ExmId As String = "EXM_ID"
    Private Shared ReadOnly ColName_HanteiFlag1 As String = "HANTEI_FLAG1"
    Private Shared ReadOnly ColName_HanteiFlag2 As String = "HANTEI_FLAG2"
    Private Shared ReadOnly ColName_ItemKndcd As String = "ITEM_KNDCD"
    Private Shared ReadOnly ColName_Item_Name As String = "ITEM_NAME"
    Private Shared ReadOnly ColName_KensaTypeCd As String = "KENSA_TYPE_CD"
    Private Shared ReadOnly ColName_LineNo As String = "LINE_NO"
    Private Shared ReadOnly ColName_Master_Name As String = "MASTER_NAME"
    Private Shared ReadOnly ColName_Mastervactype As String = "MASTER_VACTYPE"
    Private Shared ReadOnly ColName_MeterAge As String = "METER_AGE"
    ''' <summary>
    ''' ColName_MeterAge and ColName_Meter_Age hold the same text, so either one names the same
    ''' column.
    ''' </summary>
    Private Shared ReadOnly ColName_Meter_Age As String = "METER_AGE"
    Private Shared ReadOnly ColName_Num As String = "NUM"
    Private Shared ReadOnly ColName_Pet_Kind_CD As String = "PET_KIND_CD"
    Private Shared ReadOnly ColName_Result As String = "RESULT"
    Private Shared ReadOnly ColName_RyokinNo As String = "RYOKIN_NO"
    Private Shared ReadOnly ColName_SortNo As String = "SORT_NO"
    Private Shared ReadOnly ColName_StatusChk As String = "STATUS_CHK"
    Private Shared ReadOnly ColName_VacchkId As String = "VACCHK_ID"
    Private Shared ReadOnly ColName_Vacchk_Result As String = "VACCHK_RESULT"
    Private Shared ReadOnly ColName_Value1 As String = "VALUE1"
    Private Shared ReadOnly ColName_Value2 As String = "VALUE2"

    'メッセージ
    Private Shared ReadOnly APP_UPDATE As String = "抗体検査の設定を登録します。よろしいですか？"
    Private Shared ReadOnly APP_TITLE As String = "登録の確認"
    ''' <summary>
    ''' btn_ok_Click shows this text followed by the exception's full ToString output, with
    ''' APP_CAPTION as the title.
    ''' </summary>
    Private Shared ReadOnly APP_UPDATE_ERR As String = "登録に失敗しました。"
    Private Shared ReadOnly APP_CAPTION As String = "エラー"
    ''' <summary>
    ''' btn_cancel_Click shows this only when HasChanges is True, and uses ERR_MSG as the title.
    ''' </summary>
    Private Shared ReadOnly CANCEL_CONFIRM As String = "変更した内容は保存されません。よろしいですか？"
    Private Shared ReadOnly ERR_MSG As String = "確認"
    ''' <summary>
    ''' Each caption is ABT_CAP or ABT_VACCHK_CAP, then the selected animal kind text, then
    ''' ABT_CAP_END; a kind text K gives 抗体検査項目（K）.
    ''' </summary>
    Private Shared ReadOnly ABT_CAP As String = "抗体検査項目（"
    Private Shared ReadOnly ABT_CAP_END As String = "）"
    Private Shared ReadOnly ABT_VACCHK_CAP As String = "抗体価チェック項目（"

    'グリッドのスタイル名
    Private Const GRID_STYLE_ORANGE As String = "Orange"
    ''' <summary>
    ''' init adds a style under each of these names to both c1fg_abt_result and c1fg_vacchk, so each
    ''' grid holds its own Orange, Yellow and Blue style.
    ''' </summary>
    Private Const GRID_STYLE_YELLOW As String = "Yellow"
    Private Const GRID_STYLE_BLUE As String = "Blue"

    ''' <summary>
    ''' The kinds are held as the texts "1", "2" and "3", not as numbers.
    ''' </summary>
    Private NotInheritable Class KensaTypeCode
        Friend Shared ReadOnly PNTypeCdNo As String = "1"
        Friend Shared ReadOnly NumericTypeCdNo As String = "2"
        Friend Shared ReadOnly PN2TypeCdNo As String = "3"
    End Class
    Private NotInheritable Class ExaminfoMark
        Friend Shared ReadOnly Unit As String = "倍"
        Friend Shared ReadOnly Positive As String = "(+)"
        ''' <summary>
        ''' Positive and Positive2 hold the same text.
        ''' </summary>
        Friend Shared ReadOnly Positive2 As String = "(+)"
        Friend Shared ReadOnly Negative As String = "(-)"
    End Class
    Private NotInheritable Class ExaminfoIstr
        Friend Shared ReadOnly Istr As String = "～"
    End Class
    Private NotInheritable Class ExaminfoData
        ''' <summary>
        ''' DataExecute and DataCancel are the texts "1" and "0". The other three members are SQL
        ''' punctuation: a comma with an opening quote, a closing quote with a comma, and a closing
        ''' parenthesis with a statement end.
        ''' </summary>
        Friend Shared ReadOnly DataExecute As String = "1"
        Friend Shared ReadOnly DataCancel As String = "0"
        Friend Shared ReadOnly DataNothing As String = ", '"
        Friend Shared ReadOnly DataSeparator As String = "', "
        Friend Shared ReadOnly DataZero As String = ");"
    End Class
    Private NotInheritable Class PvntAbtData
        ''' <summary>
        ''' Each member is the text placed just before the value of the column it names, with
        ''' ExamCode before EXM_ID. KENSA_TYPE_CD and METER_AGE end up inside quotes, and the other
        ''' six values follow bare commas.
        ''' </summary>
        Friend Shared ReadOnly KensaTypeCd As String = " (KENSA_TYPE_CD, VALUE1, HANTEI_FLAG1, VALUE2, HANTEI_FLAG2, LINE_NO, METER_AGE, EXM_ID) VALUES ('"
        Friend Shared ReadOnly Value1 As String = "', "
        Friend Shared ReadOnly HanteiFlag1 As String = ", "
        Friend Shared ReadOnly Value2 As String = ", "
        Friend Shared ReadOnly HanteiFlag2 As String = ", "
        Friend Shared ReadOnly LineNo As String = ", "
        Friend Shared ReadOnly MeterAge As String = ", '"
        Friend Shared ReadOnly ExamCode As String = "', "
    End Class
    Private NotInheritable Class PvntVactype
        ''' <summary>
        ''' Ins ends with an open parenthesis and MasterName supplies the quote, so MASTER_NAME and
        ''' METER_AGE are quoted while NUM and VACCHK_ID follow bare commas.
        ''' </summary>
        Friend Shared ReadOnly Ins As String = " (MASTER_NAME, NUM, METER_AGE, VACCHK_ID) VALUES ("
        Friend Shared ReadOnly MasterName As String = "'"
        Friend Shared ReadOnly Num As String = "', "
        Friend Shared ReadOnly MeterAge As String = ", '"
        Friend Shared ReadOnly VacchkId As String = "', "
    End Class
    Private NotInheritable Class PrtCls
        Friend Shared ReadOnly CommasSeparated As String = " (DEFAULT_VALUE, ITEM_NAME, EXAM_ID) VALUES ("
    End Class
    Private NotInheritable Class Material
        Friend NotInheritable Class Bom
            Friend Shared ReadOnly Ins As String = "INSERT INTO "
        End Class
    End Class

    ''' <summary>
    ''' テーブル名 (W.ad: 読み込みと同じテーブル)
    ''' </summary>
    Private NotInheritable Class TableName
        ''' <summary>
        ''' Each value is the same W.ad member that init reads from: ce for DtExmkdOriginal, a for
        ''' ExaminfoOriginal and F for VacchkOriginal.
        ''' </summary>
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

#Region "動物区分の表示"


#End Region

#Region "料金番号"

    ''' <summary>
    ''' 料金番号の料金名と金額を表示する
    ''' </summary>
    Private Sub GetRyokinPrice(ByVal ryokinNo As String, ByVal lblName As Label, ByVal lblPrice As Label)
        W.CommonModule.SetRyokinLabels(ryokinNo, lblName, lblPrice)
    End Sub

    ''' <summary>
    ''' tbx_vacchk_ryokin_no_TextChanged calls this three-argument overload; setRyokinName(Integer,
    ''' String) instead fills a fee text box from AbtMasterOriginal.
    ''' </summary>
    Private Sub setRyokinName(ByVal ryokinNo As String, ByVal lblName As Label, ByVal lblPrice As Label)
        W.CommonModule.SetRyokinLabels(ryokinNo, lblName, lblPrice)
    End Sub

    ''' <summary>
    ''' 料金番号が料金マスタ (またはセット) にあるか
    ''' </summary>
    Private Function ChkRyokin(ByVal ryokinNo As String) As Boolean
        ' The result is False unless the text counts as five bytes, parses as an integer, is 10000
        ' or more and is found. For example, "09999" parses to 9999 and returns False without a
        ' query.
        Return checkRyokinByMstRyokin(ryokinNo)
    End Function

#End Region

#Region "値の取得・設定"

    Private Sub openCon(ByVal cn As SqlConnection)
        ' checkRyokinByMstRyokin passes a connection held by Using, so disposing it closes what
        ' this opens.
        cn.Open()
    End Sub

    Private Function CheckRows(ByVal dt As DataTable, ByVal filter As String) As DataRow()
        ' DataTable.Select returns an empty array, not Nothing, when no row matches the filter.
        Return dt.Select(filter)
    End Function

    ''' <summary>
    ''' コントロールならその文字列、値なら文字列 (Nothing・DBNull は空文字)
    ''' </summary>
    Private Function getSafeStringVal(ByVal value As Object) As String
        ' Controls are tested first, so cbbx_pet_kind yields its displayed Text.
        If TypeOf value Is Control Then
            Return CType(value, Control).Text
        End If
        ' Nothing and DBNull become "" before CStr, which would throw on DBNull.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return CStr(value)
    End Function

    Private Sub SetSafeString(ByVal row As DataRow, ByVal colName As String, ByVal value As String)
        ' "" and Nothing (VB compares Nothing equal to "") are stored as DBNull, which isEmpty
        ' reports as empty, so getAppend uses its fallback text.
        row(colName) = If(value = "", CObj(DBNull.Value), CObj(value))
    End Sub

    Private Sub SetSafeString(ByVal ctrl As Control, ByVal value As String)
        ctrl.Text = If(value, "")
    End Sub

    Private Function isEmpty(ByVal value As Object) As Boolean
        ' OrElse stops before CStr for Nothing and DBNull, because CStr of DBNull.Value throws.
        Return value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = ""
    End Function

    Private Function isInt(ByVal value As String) As Boolean
        Dim n As Integer
        ' The default style accepts a leading sign and surrounding spaces, so "-1234" counts as an
        ' integer.
        Return Integer.TryParse(value, n)
    End Function

    Private Function toInt(ByVal value As String) As Integer
        ' In checkRyokinByMstRyokin this runs only after isInt has succeeded, so Parse does not
        ' throw there.
        Return Integer.Parse(value)
    End Function

    Private Function strLenByte(ByVal value As String) As Integer
        ' checkRyokinByMstRyokin requires this count to be exactly 5.
        Return W.CommonModule.GetLenBByTextBox(value)
    End Function

#End Region

#Region "エラー表示"

    Private Sub DispError()
        MessageBox.Show("抗体検査の表示に失敗しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub DispRegistError()
        MessageBox.Show("料金コードを登録できませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

#End Region

#Region "破棄"

    ''' <summary>
    ''' Dispose から呼ぶ破棄処理 (ProxyMethods.DisposeForm)
    ''' </summary>
    Friend NotInheritable Class DisposeHelper
        Friend Shared Sub DisposeForm(ByVal a As Object, ByVal c As Boolean)
            ' Forwards both arguments unchanged to ProxyMethods.DisposeForm.
            ProxyMethods.DisposeForm(a, c)
        End Sub
    End Class

    Partial Friend Class ProxyMethods
        Friend Shared Sub DisposeObject(ByVal a As Object)
            ' DirectCast throws InvalidCastException when the object does not implement
            ' IDisposable.
            DirectCast(a, IDisposable).Dispose()
        End Sub
        Friend Shared Sub BaseDispose(ByVal a As Object, ByVal c As Boolean)
            ' A nested class may call the form's private BaseDispose, which is how this Shared
            ' helper reaches MyBase.Dispose; the cast throws for any other type.
            DirectCast(a, DialogPvntAntibodyExam).BaseDispose(c)
        End Sub
    End Class

    Private Sub BaseDispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
