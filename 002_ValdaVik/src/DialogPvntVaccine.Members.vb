' DialogPvntVaccine: its SQL pieces, MST_PVNT_VACCINE columns, grid columns and styles, messages and kinds, the
' connection and the SQL that writes the vaccine list back (values as parameters).
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class DialogPvntVaccine

#Region "定数"

    'SQL
    Private Const SQL_SELECT_ALL_FROM As String = W.CommonModule.SQL_SELECT_ALL
    ''' <summary>
    ''' Pieces joined into an INSERT: the table, the column list, SQL_VALUES closing the columns and
    ''' opening the values, and SQL_END closing the values and the statement.
    ''' </summary>
    Private Const SQL_INSERT_INTO As String = "INSERT INTO "
    Private Const SQL_VALUES As String = ") VALUES ("
    Private Const SQL_COMMA As String = ", "
    Private Const SQL_END As String = ");"

    'MST_PVNT_VACCINE の列
    Private Const COL_VACCINE_ID As String = "vaccine_id"
    Private Const COL_VACCINE_NAME As String = "vaccine_name"
    Private Const COL_PERIOD As String = "period"
    Private Const COL_USE_FLG As String = "use_flg"
    Private Const COL_PERIOD_UNIT As String = "period_unit"
    Private Const COL_REMARKS As String = "remarks"
    Private Const COL_VACTYPE As String = "vactype"
    Private Const COL_SORT_NO As String = "sort_no"
    Private Const OTHER_TIME_SCHEDULE As String = "ryokin_no"
    ''' <summary>
    ''' Joined in order these build the column list: the first opens the parenthesis and the rest
    ''' start with a comma, giving " (vaccine_name, period, use_flg, period_unit, remarks, vactype,
    ''' sort_no, ryokin_no".
    ''' </summary>
    Private Const INS_COL_VACCINE_NAME As String = " (" & COL_VACCINE_NAME
    Private Const INS_COL_PERIOD As String = SQL_COMMA & COL_PERIOD
    Private Const INS_COL_USE_FLG As String = SQL_COMMA & COL_USE_FLG
    Private Const INS_COL_PERIOD_UNIT As String = SQL_COMMA & COL_PERIOD_UNIT
    Private Const INS_COL_REMARKS As String = SQL_COMMA & COL_REMARKS
    Private Const INS_COL_VACTYPE As String = SQL_COMMA & COL_VACTYPE
    Private Const INS_COL_SORT_NO As String = SQL_COMMA & COL_SORT_NO
    Private Const INS_COL_TIME_SCHEDULE As String = SQL_COMMA & OTHER_TIME_SCHEDULE
    ''' <summary>
    ''' DataTable filter expression that picks the rows with a negative vaccine_id.
    ''' </summary>
    Private Const FILTER_NEW_VACCINE As String = COL_VACCINE_ID & " < 0"
    ''' <summary>
    ''' Sort expression that orders rows by sort_no, ascending.
    ''' </summary>
    Private Const SORT_BY_SORT_NO As String = COL_SORT_NO

    'グリッドの列
    Private Const GRID_COL_VACCINE_NAME As String = COL_VACCINE_NAME
    Private Const GRID_COL_USE_FLG As String = COL_USE_FLG
    Private Const GRID_COL_VACTYPE As String = COL_VACTYPE
    Private Const GRID_COL_STRIPE As String = "stripe"
    Private Const OTHER_KIND As String = "kind"

    '類別 (MST_PET_KIND)
    Private Const FILTER_PET_KIND As String = "use_flag = 1"
    Private Const SORT_PET_KIND As String = "SNO"
    Private Const COL_PET_KIND_NAME As String = "pet_kind_name"
    Private Const CAT_KIND As String = "猫"
    Private Const DOG_KIND As String = "犬"
    Private Const HAMSTER_KIND As String = "ハムスター"
    Private Const PARROT_KIND As String = "鳥"
    Private Const RABBIT_KIND As String = "ウサギ"
    Private Const HERON_KIND As String = "フェレット"

    'グリッドのスタイル
    Private Const CNS_ROW_SELECTED_NO As String = "RowSelectedNo"
    Private Const CNS_ROW_SELECTED_YES As String = "RowSelectedYes"

    'メッセージ
    Private Const CNS_MSGBOX_MST_PLEASE_CONFIRM As String = "ワクチンの設定を登録します。よろしいですか？"
    Private Const CNS_MSGBOX_MST_CANCEL_EDIT As String = "変更した内容は保存されません。よろしいですか？"
    Private Const CNS_MSGBOX_MST_ADD_VACCINE As String = "ワクチンを追加しました。"
    Private Const CNS_MSGBOX_MST_EDIT_VACCINE As String = "ワクチンを変更しました。"
    Private Const CNS_MSGBOX_MST_PLEASE_SELECT_ROW As String = "行を選択してください。"
    Private Const CNS_MSGBOX_MST_UNABLE_DELETE_VACCINE As String = "最後のワクチンは削除できません。"
    ''' <summary>
    ''' This and the next two wrap a vaccine name: 「 + name + 」を削除します。よろしいですか？ asks before deleting,
    ''' and 「 + name + 」を削除しました。 reports after it.
    ''' </summary>
    Private Const CNS_MSGBOX_MST_WILL_YOU_DELETE As String = "「"
    Private Const CNS_MSGBOX_MST_THE_ITEM As String = "」を削除します。よろしいですか？"
    Private Const CNS_MSGBOX_MST_DELETE_VACCINE_COMPLETE As String = "」を削除しました。"
    Private Const CNS_MSGBOX_TXT_CHECK As String = "確認"
    Private Const CNS_MSGBOX_TXT_CONFIRM As String = "確認"
    Private Const CNS_MSGBOX_TXT_DELETE As String = "削除"
    Private Const CNS_MSGBOX_TXT_DELETE_CHECK As String = "削除の確認"
    Private Const CNS_MSGBOX_TXT_INFORMATION As String = "お知らせ"

    '区分 (マスタの値と画面の表示)
    Private Const CNS_RDIO_VACCINE_GESHU As String = "伴侶動物"
    Private Const CNS_RDIO_VACCINE_TOSHOU As String = "屠畜予定"
    ''' <summary>
    ''' The stored codes pair with the display texts below: 1 with 有効, 0 with 無効, M with ヶ月, Y with
    ''' 年, D with 日, W with 週 and O with その他.
    ''' </summary>
    Private Const CNS_MST_ACTIVE As String = "1"
    Private Const CNS_MST_INACTIVE As String = "0"
    Private Const CNS_MST_MONTH As String = "M"
    Private Const CNS_MST_YEAR As String = "Y"
    Private Const CNS_MST_DAY As String = "D"
    Private Const CNS_MST_WEEK As String = "W"
    Private Const CNS_MST_OTHER As String = "O"
    Private Const CNS_RDIO_ACTIVE As String = "有効"
    Private Const CNS_RDIO_INACTIVE As String = "無効"
    Private Const CNS_RDIO_MONTH As String = "ヶ月"
    Private Const CNS_RDIO_YEAR As String = "年"
    Private Const CNS_RDIO_DAY As String = "日"
    Private Const CNS_RDIO_WEEK As String = "週"
    Private Const CNS_RDIO_OTHER As String = "その他"

#End Region

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    Private Shared ReadOnly Property ConnectionString As String
        Get
            ' Read from W.ClsConst on each access.
            Return W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' 削除と更新の値をパラメータとして加える (@d0…, @u0_…)
    ''' </summary>
    Private Sub AddIdParameters(ByVal cmd As SqlCommand, ByVal deleteIdList As List(Of Integer), ByVal updateIdList As List(Of Integer))
        ' Delete values are named @d plus their list index, matching the names BuildDeleteSQL
        ' writes, so both need the same list in the same order.
        For i As Integer = 0 To deleteIdList.Count - 1
            cmd.Parameters.AddWithValue("@d" + CStr(i), deleteIdList(i))
        Next
        For i As Integer = 0 To updateIdList.Count - 1
            ' The row is looked up by id, so 12 gives the filter vaccine_id=12; the first match is
            ' used, and no match makes (0) throw.
            Dim dr As DataRow = n_dt_mst_pvnt_vaccine.Select(COL_VACCINE_ID + "=" + CStr(updateIdList(i)))(0)
            Dim p As String = "@u" + CStr(i) + "_"
            Dim v_schedule As Object = dr.Item(OTHER_TIME_SCHEDULE)
            cmd.Parameters.AddWithValue(p + "id", updateIdList(i))
            ' CStr throws on DBNull, so name, period, unit and remarks must hold values.
            cmd.Parameters.AddWithValue(p + "name", CStr(dr.Item(COL_VACCINE_NAME)))
            cmd.Parameters.AddWithValue(p + "period", CStr(dr.Item(COL_PERIOD)))
            ' The table's use_flg is turned into 1 or 0 through CBool.
            cmd.Parameters.AddWithValue(p + "use", If(CBool(dr.Item(COL_USE_FLG)), 1, 0))
            cmd.Parameters.AddWithValue(p + "unit", CStr(dr.Item(COL_PERIOD_UNIT)))
            cmd.Parameters.AddWithValue(p + "remarks", CStr(dr.Item(COL_REMARKS)))
            cmd.Parameters.AddWithValue(p + "vactype", CInt(dr.Item(COL_VACTYPE)))
            cmd.Parameters.AddWithValue(p + "sort", CInt(dr.Item(COL_SORT_NO)))
            ' A numeric ryokin_no is sent as a Decimal, so "150" gives 150; anything else, DBNull
            ' included, is written as NULL.
            cmd.Parameters.AddWithValue(p + "schedule", If(IsNumeric(v_schedule), CObj(CDec(v_schedule)), CObj(DBNull.Value)))
        Next
    End Sub

    ''' <summary>
    ''' 画面から消えたワクチンを削除するSQL (値は AddIdParameters の @d0…)
    ''' </summary>
    Private Function BuildDeleteSQL(ByVal deleteIdList As List(Of Integer)) As String
        ' No ids gives an empty string instead of an IN () with nothing inside it.
        If deleteIdList.Count = 0 Then Return ""
        Dim strSQL As New StringBuilder
        strSQL.Append("DELETE FROM " + MST_PVNT_VACCINE + " WHERE " + COL_VACCINE_ID + " IN (")
        For i As Integer = 0 To deleteIdList.Count - 1
            ' Ids {4, 9} give DELETE FROM ... WHERE vaccine_id IN (@d0, @d1);
            If i > 0 Then strSQL.Append(SQL_COMMA)
            strSQL.Append("@d" + CStr(i))
        Next
        strSQL.Append(SQL_END)
        Return strSQL.ToString()
    End Function

    ''' <summary>
    ''' 画面に残っているワクチンを更新するSQL (値は AddIdParameters の @u0_…)
    ''' </summary>
    Private Function BuildUpdateSQL(ByVal updateIdList As List(Of Integer)) As String
        Dim strSQL As New StringBuilder
        ' One UPDATE per id, each closed by a semicolon; an empty list returns an empty string.
        For i As Integer = 0 To updateIdList.Count - 1
            Dim p As String = "@u" + CStr(i) + "_"
            strSQL.Append("UPDATE " + MST_PVNT_VACCINE + " SET ")
            strSQL.Append(COL_VACCINE_NAME + " = " + p + "name")
            strSQL.Append(SQL_COMMA + COL_PERIOD + " = " + p + "period")
            strSQL.Append(SQL_COMMA + COL_USE_FLG + " = " + p + "use")
            strSQL.Append(SQL_COMMA + COL_PERIOD_UNIT + " = " + p + "unit")
            strSQL.Append(SQL_COMMA + COL_REMARKS + " = " + p + "remarks")
            strSQL.Append(SQL_COMMA + COL_VACTYPE + " = " + p + "vactype")
            strSQL.Append(SQL_COMMA + COL_SORT_NO + " = " + p + "sort")
            strSQL.Append(SQL_COMMA + OTHER_TIME_SCHEDULE + " = " + p + "schedule")
            ' Each statement is keyed on its own id parameter, so it changes only the rows with
            ' that vaccine_id.
            strSQL.Append(" WHERE " + COL_VACCINE_ID + " = " + p + "id;")
        Next
        Return strSQL.ToString()
    End Function

End Class
