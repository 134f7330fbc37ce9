' DialogPvntKyoken: the SQL, column names and texts it uses, the connection, W.CommonModule's helpers and
' the SQL that writes the rabies list back (values as parameters).
Imports System.Text

Partial Public Class DialogPvntKyoken

    'SQL・列名・文言。追加・編集画面 (DialogPvntKyokenAddEdit) も同じ列名を使う
    Friend Shared ReadOnly COL_ID As String = "hc_id"
    ''' <summary>
    ''' Same column as COL_SEQ; the add/edit dialog reads it to compute the next order number.
    ''' </summary>
    Friend Shared ReadOnly COL_ID_REF As String = "hc_seq"
    Friend Shared ReadOnly COL_NAME As String = "hc_name"
    Friend Shared ReadOnly COL_NAME_REF As String = "hc_name"
    Friend Shared ReadOnly COL_NAME_RYAKU As String = "hc_ryaku"
    Friend Shared ReadOnly COL_SEQ As String = "hc_seq"
    Friend Shared ReadOnly COMMA As String = ", "
    Friend Shared ReadOnly QUOTE As String = "'"
    Friend Shared ReadOnly VALUES As String = ") VALUES ("
    Friend Shared ReadOnly DA_W_MST_W_RET As String = "SELECT * FROM "
    Friend Shared ReadOnly INS_W_MST_W As String = "INSERT INTO "
    ''' <summary>
    ''' Opens an INSERT column list with its first column.
    ''' </summary>
    Friend Shared ReadOnly MST_PVNT_HC_NAME As String = " (hc_name"
    Friend Shared ReadOnly MST_PVNT_HC_SEQ As String = "hc_seq"
    Friend Shared ReadOnly MST_PVNT_NAME_RYAKU As String = "hc_ryaku"
    Friend Shared ReadOnly W_TOUROKU As String = "update_date"
    ''' <summary>
    ''' Appends GETDATE() as a value, so the timestamp comes from the database server's clock.
    ''' </summary>
    Friend Shared ReadOnly W_HENKOU As String = ", GETDATE()"
    Friend Shared ReadOnly MSG_0004 As String = "行を選択してください。"
    Friend Shared ReadOnly MSG_0060 As String = "変更した内容は保存されません。よろしいですか？"
    Friend Shared ReadOnly MSG_0081 As String = "保健所を追加しました。"
    Friend Shared ReadOnly MSG_0082 As String = "保健所を変更しました。"
    Friend Shared ReadOnly MSG_0085 As String = "最後の1件は削除できません。"
    Friend Shared ReadOnly MSG_0127 As String = "保健所の一覧を登録します。よろしいですか？"
    ''' <summary>
    ''' An opening bracket placed before a name; MSG_0138 or MSG_0140 closes it, for example
    ''' 「name」を削除します。
    ''' </summary>
    Friend Shared ReadOnly MSG_0128 As String = "「"
    Friend Shared ReadOnly MSG_0138 As String = "」を削除します。よろしいですか？"
    Friend Shared ReadOnly MSG_0139 As String = "削除の確認"
    Friend Shared ReadOnly MSG_0140 As String = "」を削除しました。"
    Friend Shared ReadOnly MSG_201 As String = "確認"
    Friend Shared ReadOnly MSG_203 As String = "確認"

    ''' <summary>
    ''' 接続文字列
    ''' </summary>
    Private Shared ReadOnly Property W_DB_CONNECT_STR As String
        Get
            Return W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' 共通処理 (W.CommonModule) の別名
    ''' </summary>
    Private NotInheritable Class ALTALIO7系共通関数
        Friend Shared Sub EraseNotice()
            ' Forwards the call unchanged to W.CommonModule.EraseNotice.
            W.CommonModule.EraseNotice()
        End Sub
    End Class

    ''' <summary>
    ''' ID の値をパラメータとして加える (削除 @d0…, 再登録する行 @n0…)
    ''' </summary>
    Private Sub AddIdParameters(ByVal cmd As SqlClient.SqlCommand, ByVal up_list As List(Of Integer), ByVal new_list As List(Of Integer))
        ' The @d placeholders match _creat_del_sql and the @n ones match _creat_ins_sql, so each
        ' list must be passed in the same order to both.
        For i As Integer = 0 To up_list.Count - 1
            cmd.Parameters.AddWithValue("@d" & i, up_list(i))
        Next
        For i As Integer = 0 To new_list.Count - 1
            cmd.Parameters.AddWithValue("@n" & i, new_list(i))
        Next
    End Sub

    ''' <summary>
    ''' 画面から削除されたレコードを消すSQL (値は @d0…)
    ''' </summary>
    Private Function _creat_del_sql(ByVal up_list As List(Of Integer)) As String
        Return _creat_delete_in(up_list, "@d")
    End Function

    ''' <summary>
    ''' 登録済みのレコードを消すSQL (値は @n0…)。残っている行は _creat_upd_sql で登録し直す
    ''' </summary>
    Private Function _creat_ins_sql(ByVal new_list As List(Of Integer)) As String
        ' Builds a DELETE, not an INSERT, over the @n IDs, using the same helper as
        ' _creat_del_sql.
        Return _creat_delete_in(new_list, "@n")
    End Function

    Private Function _creat_delete_in(ByVal ids As List(Of Integer), ByVal prefix As String) As String
        ' An empty list gives an empty string rather than an IN () with nothing in it.
        If ids.Count = 0 Then
            Return ""
        End If
        Dim sql As New StringBuilder
        sql.Append("DELETE FROM " + MST_PVNT_HEALTH_CENTER + " WHERE " + COL_ID + " IN (")
        For i As Integer = 0 To ids.Count - 1
            ' For example, prefix @n with two IDs gives IN (@n0, @n1);
            sql.Append(If(i = 0, "", ", ") + prefix + CStr(i))
        Next
        sql.Append(");")
        Return sql.ToString
    End Function

End Class
