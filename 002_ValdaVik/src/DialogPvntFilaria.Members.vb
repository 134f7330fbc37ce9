' DialogPvntFilaria: the texts and grid columns its pieces use (the hidden table W.ap), the visit kinds, the
' connection and the SQL that writes the heartworm list back (values as parameters).
Imports System.Data.SqlClient

Partial Public Class DialogPvntFilaria

  ''' <summary>
  ''' 文字列 (W.ap)
  ''' </summary>
  Private NotInheritable Class StringD
    Friend Shared ReadOnly ANIMAL_KIND_TEXT As String = W.ap.StringD_ANIMAL_KIND_TEXT()
    Friend Shared ReadOnly C1FG_FILA_EVEN As String = W.ap.StringD_C1FG_FILA_EVEN()
    Friend Shared ReadOnly C1FG_FILA_ODD As String = W.ap.StringD_C1FG_FILA_ODD()
    Friend Shared ReadOnly CAUTION_VISIT_CARE As String = W.ap.StringD_CAUTION_VISIT_CARE()
    Friend Shared ReadOnly CRITICAL_PREVENTION_ID As String = W.ap.StringD_CRITICAL_PREVENTION_ID()
    Friend Shared ReadOnly CRITICAL_PREVENTION_ID_FILTER As String = W.ap.StringD_CRITICAL_PREVENTION_ID_FILTER()
    Friend Shared ReadOnly CRITICAL_PREVENTION_NAME As String = W.ap.StringD_CRITICAL_PREVENTION_NAME()
    Friend Shared ReadOnly DISP_ORDER As String = W.ap.StringD_DISP_ORDER()
    Friend Shared ReadOnly DOG_CAT_FOX As String = W.ap.StringD_DOG_CAT_FOX()
    Friend Shared ReadOnly DOG_FOX As String = W.ap.StringD_DOG_FOX()
    Friend Shared ReadOnly EXECUTION_CONTENT As String = W.ap.StringD_EXECUTION_CONTENT()
    Friend Shared ReadOnly EXECUTION_INS As String = W.ap.StringD_EXECUTION_INS()
    Friend Shared ReadOnly FILARIA_KINDS As String = W.ap.StringD_FILARIA_KINDS()
    Friend Shared ReadOnly FILARIA_VISIT_CARE As String = W.ap.StringD_FILARIA_VISIT_CARE()
    Friend Shared ReadOnly FILA_ORDER_FILTER As String = W.ap.StringD_FILA_ORDER_FILTER()
    Friend Shared ReadOnly FILA_ORDER_SORT As String = W.ap.StringD_FILA_ORDER_SORT()
    Friend Shared ReadOnly FOX_CAT As String = W.ap.StringD_FOX_CAT()
    Friend Shared ReadOnly INS_STR1 As String = W.ap.StringD_INS_STR1()
    Friend Shared ReadOnly INS_STR2 As String = W.ap.StringD_INS_STR2()
    Friend Shared ReadOnly INS_STR3 As String = W.ap.StringD_INS_STR3()
    Friend Shared ReadOnly INS_STR4 As String = W.ap.StringD_INS_STR4()
    Friend Shared ReadOnly INS_STR5 As String = W.ap.StringD_INS_STR5()
    Friend Shared ReadOnly INS_STR6 As String = W.ap.StringD_INS_STR6()
    Friend Shared ReadOnly INS_STR7 As String = W.ap.StringD_INS_STR7()
    Friend Shared ReadOnly INS_STR8 As String = W.ap.StringD_INS_STR8()
    Friend Shared ReadOnly INS_STR9 As String = W.ap.StringD_INS_STR9()
    Friend Shared ReadOnly INS_STREND As String = W.ap.StringD_INS_STREND()
    Friend Shared ReadOnly KIND_NAME_PET_ANIMAL As String = W.ap.StringD_KIND_NAME_PET_ANIMAL()
    Friend Shared ReadOnly MSERR_SELECT_INF As String = W.ap.StringD_MSERR_SELECT_INF()
    Friend Shared ReadOnly MSVALID_CLOSE_NO_SAVE As String = W.ap.StringD_MSVALID_CLOSE_NO_SAVE()
    Friend Shared ReadOnly MSVALID_UPDATE As String = W.ap.StringD_MSVALID_UPDATE()
    Friend Shared ReadOnly NO_VISIT_F As String = W.ap.StringD_NO_VISIT_F()
    Friend Shared ReadOnly PET_ANIMAL_KIND_INACTIVE As String = W.ap.StringD_PET_ANIMAL_KIND_INACTIVE()
    Friend Shared ReadOnly SQL_COMMA As String = W.ap.StringD_SQL_COMMA()
    Friend Shared ReadOnly SQL_COMMA_QUOTE As String = W.ap.StringD_SQL_COMMA_QUOTE()
    Friend Shared ReadOnly SQL_QUOTE As String = W.ap.StringD_SQL_QUOTE()
    Friend Shared ReadOnly SS_SELECT_ALL As String = W.ap.StringD_SS_SELECT_ALL()
    Friend Shared ReadOnly STR_GuideIcon As String = W.ap.StringD_STR_GuideIcon()
    Friend Shared ReadOnly STR_GuideIconClose As String = W.ap.StringD_STR_GuideIconClose()
    Friend Shared ReadOnly STR_GuideIconDelete As String = W.ap.StringD_STR_GuideIconDelete()
    Friend Shared ReadOnly STR_GuideIconDeleteConfirm As String = W.ap.StringD_STR_GuideIconDeleteConfirm()
    Friend Shared ReadOnly STR_GuideIconEdit As String = W.ap.StringD_STR_GuideIconEdit()
    Friend Shared ReadOnly STR_VisitTypeA1 As String = W.ap.StringD_STR_VisitTypeA1()
    Friend Shared ReadOnly STR_VisitTypeA2 As String = W.ap.StringD_STR_VisitTypeA2()
    Friend Shared ReadOnly STR_VisitTypeC As String = W.ap.StringD_STR_VisitTypeC()
    Friend Shared ReadOnly STR_VisitTypeF As String = W.ap.StringD_STR_VisitTypeF()
    Friend Shared ReadOnly STR_VisitTypeF12 As String = W.ap.StringD_STR_VisitTypeF12()
    Friend Shared ReadOnly VISIT_MONTHS As String = W.ap.StringD_VISIT_MONTHS()
    Friend Shared ReadOnly VISIT_MONTHS_NONE As String = W.ap.StringD_VISIT_MONTHS_NONE()
  End Class

  Private NotInheritable Class StringH
    Friend Shared ReadOnly INSERT As String = W.ap.StringH_INSERT()
  End Class

  'グリッドの列 (W.ap)
  Private Shared ReadOnly GRID_FIL_CRITI_ID As String = W.ap.GRID_FIL_CRITI_ID()
  Private Shared ReadOnly GRID_FIL_SEQUENCE_NUM As String = W.ap.GRID_FIL_SEQUENCE_NUM()
  Private Shared ReadOnly GRD_FIL_CRITICALN As String = W.ap.GRD_FIL_CRITICALN()
  Private Shared ReadOnly GRD_FIL_VIS_TYPE As String = W.ap.GRD_FIL_VIS_TYPE()
  Private Shared ReadOnly GRD_FIL_VIS_MONT As String = W.ap.GRD_FIL_VIS_MONT()
  Private Shared ReadOnly GRID_COLUMN_NOTHING_CHECKBOX As String = W.ap.GRID_COLUMN_NOTHING_CHECKBOX()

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
      Return W.ad.W
    End Get
  End Property
  ''' <summary>
  ''' 削除と更新の値をパラメータとして加える (@d0…, @u0_…)
  ''' </summary>
  ''' <param name="delIds">DBにだけあるID (削除)</param>
  ''' <param name="updIds">DBと画面の両方にあるID (更新)</param>
  Private Sub AddFilaParameters(ByVal sqlCmd As SqlCommand, ByVal delIds As List(Of Integer), ByVal updIds As List(Of Integer))
    For i As Integer = 0 To delIds.Count - 1
      sqlCmd.Parameters.AddWithValue("@d" & i, delIds(i))
    Next
    For i As Integer = 0 To updIds.Count - 1
      Dim fr As DataRow = fila_dt.Select(StringD.CRITICAL_PREVENTION_ID_FILTER & updIds(i))(0)
      Dim p As String = "@u" & i & "_"
      sqlCmd.Parameters.AddWithValue(p & "id", updIds(i))
      sqlCmd.Parameters.AddWithValue(p & "name", CStr(fr.Item(StringD.CRITICAL_PREVENTION_NAME)))
      sqlCmd.Parameters.AddWithValue(p & "kinds", CStr(fr.Item(StringD.FILARIA_KINDS)))
      sqlCmd.Parameters.AddWithValue(p & "novisit", If(CBool(fr.Item(StringD.NO_VISIT_F)), 1, 0))
      sqlCmd.Parameters.AddWithValue(p & "care", If(CBool(fr.Item(StringD.FILARIA_VISIT_CARE)), 1, 0))
      sqlCmd.Parameters.AddWithValue(p & "vistype", CInt(fr.Item(GRD_FIL_VIS_TYPE)))
      sqlCmd.Parameters.AddWithValue(p & "vismonth", CInt(fr.Item(GRD_FIL_VIS_MONT)))
      sqlCmd.Parameters.AddWithValue(p & "order", CInt(fr.Item(GRID_FIL_CRITI_ID)))
      Dim visn As Object = fr.Item(StringD.VISIT_MONTHS)
      sqlCmd.Parameters.AddWithValue(p & "months", If(IsNumeric(visn), CObj(CDec(visn)), CObj(DBNull.Value)))
    Next
  End Sub

  ''' <summary>
  ''' 画面から削除されたフィラリアを消すSQL (値は AddFilaParameters の @d0…)
  ''' </summary>
  Private Function del_sql_str(ByVal delIds As List(Of Integer)) As String
    If delIds.Count = 0 Then
      Return ""
    End If
    Dim str As New Text.StringBuilder
    str.Append("DELETE FROM " & MST_PVNT_FILARIA & " WHERE " & StringD.CRITICAL_PREVENTION_ID & " IN (")
    For i As Integer = 0 To delIds.Count - 1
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
      str.Append(" WHERE " & StringD.CRITICAL_PREVENTION_ID & " = " & p & "id;")
    Next
    Return str.ToString
  End Function

End Class
