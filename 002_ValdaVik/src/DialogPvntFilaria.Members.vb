' DialogPvntFilaria: the texts and grid columns its pieces use, the visit kinds, the
' connection and the SQL that writes the heartworm list back (values as parameters).
Imports System.Data.SqlClient

Partial Public Class DialogPvntFilaria

  ''' <summary>
  ''' 文字列
  ''' </summary>
  Private NotInheritable Class StringD
    Friend Shared ReadOnly ANIMAL_KIND_TEXT As String = "pet_kind"
    Friend Shared ReadOnly C1FG_FILA_EVEN As String = "FilaEven"
    Friend Shared ReadOnly C1FG_FILA_ODD As String = "FilaOdd"
    Friend Shared ReadOnly CAUTION_VISIT_CARE As String = "注射"
    Friend Shared ReadOnly CRITICAL_PREVENTION_ID As String = "fila_id"
    ''' <summary>
    ''' A DataTable.Select filter; the ID is appended as a number, for example fila_id = 7.
    ''' </summary>
    Friend Shared ReadOnly CRITICAL_PREVENTION_ID_FILTER As String = "fila_id = "
    Friend Shared ReadOnly CRITICAL_PREVENTION_NAME As String = "fila_name"
    Friend Shared ReadOnly DISP_ORDER As String = "SNO"
    Friend Shared ReadOnly DOG_CAT_FOX As String = "フェレット"
    Friend Shared ReadOnly DOG_FOX As String = "犬"
    Friend Shared ReadOnly EXECUTION_CONTENT As String = "fila_id"
    Friend Shared ReadOnly EXECUTION_INS As String = " < 0"
    Friend Shared ReadOnly FILARIA_KINDS As String = "pet_kind"
    Friend Shared ReadOnly FILARIA_VISIT_CARE As String = "inject_flg"
    Friend Shared ReadOnly FILA_ORDER_FILTER As String = "disp_order = "
    Friend Shared ReadOnly FILA_ORDER_SORT As String = "disp_order"
    Friend Shared ReadOnly FOX_CAT As String = "猫"
    Friend Shared ReadOnly INS_STR1 As String = " ("
    Friend Shared ReadOnly INS_STR2 As String = "fila_name"
    Friend Shared ReadOnly INS_STR3 As String = ", pet_kind"
    Friend Shared ReadOnly INS_STR4 As String = ", no_visit_flg"
    Friend Shared ReadOnly INS_STR5 As String = ", inject_flg"
    Friend Shared ReadOnly INS_STR6 As String = ", nextday_type"
    Friend Shared ReadOnly INS_STR7 As String = ", intervals"
    Friend Shared ReadOnly INS_STR8 As String = ", disp_order"
    Friend Shared ReadOnly INS_STR9 As String = ", visit_months) VALUES ("
    Friend Shared ReadOnly INS_STREND As String = ");"
    Friend Shared ReadOnly KIND_NAME_PET_ANIMAL As String = "pet_kind_name"
    Friend Shared ReadOnly MSERR_SELECT_INF As String = "行を選択してください。"
    Friend Shared ReadOnly MSVALID_CLOSE_NO_SAVE As String = "変更した内容は保存されません。よろしいですか？"
    Friend Shared ReadOnly MSVALID_UPDATE As String = "フィラリアの設定を登録します。よろしいですか？"
    Friend Shared ReadOnly NO_VISIT_F As String = "no_visit_flg"
    Friend Shared ReadOnly PET_ANIMAL_KIND_INACTIVE As String = "use_flag = 1"
    Friend Shared ReadOnly SQL_COMMA As String = ", "
    ''' <summary>
    ''' A separator that also opens a quoted text value; SQL_QUOTE closes it.
    ''' </summary>
    Friend Shared ReadOnly SQL_COMMA_QUOTE As String = ", '"
    Friend Shared ReadOnly SQL_QUOTE As String = "'"
    Friend Shared ReadOnly SS_SELECT_ALL As String = "SELECT * FROM "
    Friend Shared ReadOnly STR_GuideIcon As String = "確認"
    Friend Shared ReadOnly STR_GuideIconClose As String = "確認"
    Friend Shared ReadOnly STR_GuideIconDelete As String = "削除"
    Friend Shared ReadOnly STR_GuideIconDeleteConfirm As String = "削除の確認"
    Friend Shared ReadOnly STR_GuideIconEdit As String = "編集"
    Friend Shared ReadOnly STR_VisitTypeA1 As String = "指定"
    Friend Shared ReadOnly STR_VisitTypeA2 As String = "推奨月"
    Friend Shared ReadOnly STR_VisitTypeC As String = "選択"
    Friend Shared ReadOnly STR_VisitTypeF As String = "ヶ月後"
    Friend Shared ReadOnly STR_VisitTypeF12 As String = "1年後"
    Friend Shared ReadOnly VISIT_MONTHS As String = "visit_months"
    Friend Shared ReadOnly VISIT_MONTHS_NONE As String = "NULL"
  End Class

  Private NotInheritable Class StringH
    Friend Shared ReadOnly INSERT As String = "INSERT INTO "
  End Class

  'グリッドの列
  Private Shared ReadOnly GRID_FIL_CRITI_ID As String = "disp_order"
  Private Shared ReadOnly GRID_FIL_SEQUENCE_NUM As String = "stripe"
  Private Shared ReadOnly GRD_FIL_CRITICALN As String = "fila_name"
  Private Shared ReadOnly GRD_FIL_VIS_TYPE As String = "nextday_type"
  Private Shared ReadOnly GRD_FIL_VIS_MONT As String = "intervals"
  Private Shared ReadOnly GRID_COLUMN_NOTHING_CHECKBOX As String = "no_visit_flg"

  ''' <summary>
  ''' 受診コンディション (次回日の種類)
  ''' </summary>
  Private Enum VisitType
    Copy = 0
    Agreement1 = 1
    Agreement2 = 2
    FollowUp = 3
  End Enum

  ''' <summary>
  ''' 接続文字列
  ''' </summary>
  Private Shared ReadOnly Property ConnectionString As String
    Get
      ' The property is shared, so every instance of the dialog uses the same connection string.
      Return W.ClsConst.CONN_STR_1
    End Get
  End Property
  ''' <summary>
  ''' 削除と更新の値をパラメータとして加える (@d0…, @u0_…)
  ''' </summary>
  ''' <param name="delIds">DBにだけあるID (削除)</param>
  ''' <param name="updIds">DBと画面の両方にあるID (更新)</param>
  Private Sub AddFilaParameters(ByVal sqlCmd As SqlCommand, ByVal delIds As List(Of Integer), ByVal updIds As List(Of Integer))
    ' The names @d0, @d1, … match the placeholders that del_sql_str builds, so both must get the
    ' same delIds in the same order.
    For i As Integer = 0 To delIds.Count - 1
      sqlCmd.Parameters.AddWithValue("@d" & i, delIds(i))
    Next
    For i As Integer = 0 To updIds.Count - 1
      ' Takes the first working-table row with this ID. Every ID in updIds must exist in fila_dt,
      ' or indexing the empty result throws IndexOutOfRangeException.
      Dim fr As DataRow = fila_dt.Select(StringD.CRITICAL_PREVENTION_ID_FILTER & updIds(i))(0)
      ' This is a per-row prefix. For example, the third ID gives @u2_, so its values are
      ' @u2_name, @u2_kinds and so on, matching the names that upd_sql_str writes.
      Dim p As String = "@u" & i & "_"
      sqlCmd.Parameters.AddWithValue(p & "id", updIds(i))
      sqlCmd.Parameters.AddWithValue(p & "name", CStr(fr.Item(StringD.CRITICAL_PREVENTION_NAME)))
      sqlCmd.Parameters.AddWithValue(p & "kinds", CStr(fr.Item(StringD.FILARIA_KINDS)))
      ' The flags go through CBool and are sent as 1 or 0, so True/False cells and 1/0 cells give
      ' the same stored value.
      sqlCmd.Parameters.AddWithValue(p & "novisit", If(CBool(fr.Item(StringD.NO_VISIT_F)), 1, 0))
      sqlCmd.Parameters.AddWithValue(p & "care", If(CBool(fr.Item(StringD.FILARIA_VISIT_CARE)), 1, 0))
      sqlCmd.Parameters.AddWithValue(p & "vistype", CInt(fr.Item(GRD_FIL_VIS_TYPE)))
      sqlCmd.Parameters.AddWithValue(p & "vismonth", CInt(fr.Item(GRD_FIL_VIS_MONT)))
      sqlCmd.Parameters.AddWithValue(p & "order", CInt(fr.Item(GRID_FIL_CRITI_ID)))
      Dim visn As Object = fr.Item(StringD.VISIT_MONTHS)
      ' A numeric visit_months value is sent as a Decimal. DBNull or non-numeric text is sent as
      ' DBNull, so an empty cell writes NULL.
      sqlCmd.Parameters.AddWithValue(p & "months", If(IsNumeric(visn), CObj(CDec(visn)), CObj(DBNull.Value)))
    Next
  End Sub

  ''' <summary>
  ''' 画面から削除されたフィラリアを消すSQL (値は AddFilaParameters の @d0…)
  ''' </summary>
  Private Function del_sql_str(ByVal delIds As List(Of Integer)) As String
    ' An empty list gives no statement, which avoids an empty IN () list.
    If delIds.Count = 0 Then
      Return ""
    End If
    Dim str As New Text.StringBuilder
    str.Append("DELETE FROM " & MST_PVNT_FILARIA & " WHERE " & StringD.CRITICAL_PREVENTION_ID & " IN (")
    For i As Integer = 0 To delIds.Count - 1
      ' A comma goes before every placeholder except the first; for example, three IDs give IN
      ' (@d0, @d1, @d2).
      str.Append(If(i = 0, "", ", ") & "@d" & i)
    Next
    str.Append(");")
    Return str.ToString
  End Function

  ''' <summary>
  ''' 画面に残っているフィラリアを書き戻すSQL (値は AddFilaParameters の @u0_…)
  ''' </summary>
  Private Function upd_sql_str(ByVal updIds As List(Of Integer)) As String
    Dim str As New Text.StringBuilder
    ' Builds one UPDATE per ID, each ending in a semicolon, so the result runs as one batch. An
    ' empty list gives an empty string.
    For i As Integer = 0 To updIds.Count - 1
      Dim p As String = "@u" & i & "_"
      str.Append("UPDATE " & MST_PVNT_FILARIA & " SET ")
      str.Append(StringD.CRITICAL_PREVENTION_NAME & " = " & p & "name, ")
      str.Append(StringD.FILARIA_KINDS & " = " & p & "kinds, ")
      str.Append(StringD.NO_VISIT_F & " = " & p & "novisit, ")
      str.Append(StringD.FILARIA_VISIT_CARE & " = " & p & "care, ")
      str.Append(GRD_FIL_VIS_TYPE & " = " & p & "vistype, ")
      str.Append(GRD_FIL_VIS_MONT & " = " & p & "vismonth, ")
      str.Append(GRID_FIL_CRITI_ID & " = " & p & "order, ")
      str.Append(StringD.VISIT_MONTHS & " = " & p & "months")
      ' Each statement changes only the row whose fila_id equals that row's @uN_id value.
      str.Append(" WHERE " & StringD.CRITICAL_PREVENTION_ID & " = " & p & "id;")
    Next
    Return str.ToString
  End Function

End Class
