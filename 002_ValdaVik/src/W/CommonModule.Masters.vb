' W.CommonModule: the master helpers the screens call: reloading a master after an update, the delete SQL for the rows
' gone from a list, the fee name and price of a fee number.
Namespace Global.W
    Partial Friend Class CommonModule

        ''' <summary>
        ''' マスタ更新後の再読込 (DeleteMstFile と同じ)
        ''' </summary>
        Friend Shared Sub Refreshad(tblname As String)
            DeleteMstFile(tblname)
        End Sub

        ''' <summary>
        ''' マスタを更新した後の読み直し (DeleteMstFile と同じ)
        ''' </summary>
        Friend Shared Sub ReLoadTables(tblname As String)
            DeleteMstFile(tblname)
        End Sub

        ''' <summary>
        ''' マスタを更新した後の読み直し (DeleteMstFile と同じ)
        ''' </summary>
        Friend Shared Sub OverWriteMst(tblname As String)
            DeleteMstFile(tblname)
        End Sub

        ''' <summary>
        ''' 一覧から消えた行を削除するSQL: DELETE FROM 表 WHERE 列 IN (@del0, @del1 ...)。IDのリストが空なら空文字
        ''' </summary>
        Public Shared Function DeleteByIdsSql(cmd As SqlClient.SqlCommand, table As String, idColumn As String, ids As List(Of Integer)) As String
            cmd.Parameters.Clear()
            If ids.Count = 0 Then Return ""
            Dim names As New List(Of String)
            For i As Integer = 0 To ids.Count - 1
                names.Add("@del" & i)
                cmd.Parameters.AddWithValue("@del" & i, ids(i))
            Next
            Return "DELETE FROM " & table & " WHERE " & idColumn & " IN (" & String.Join(",", names) & ");"
        End Function

        ''' <summary>
        ''' 料金番号 (5桁) の料金名と金額をラベルに表示する。見つからなければ空のまま。
        ''' </summary>
        Friend Shared Sub SetRyokinLabels(ryokinNo As String, lblName As System.Windows.Forms.Label, lblPrice As System.Windows.Forms.Label)
            lblName.Text = ""
            lblPrice.Text = ""
            If ryokinNo.Length <> 5 OrElse Not IsUnsignedInt(ryokinNo) Then
                Exit Sub
            End If
            Try
                Using da As New System.Data.SqlClient.SqlDataAdapter(SQL_SELECT_ALL & ClsConst.MST_RYOKIN & " WHERE " & ap.bfz() & " = @no", CN_STRING)
                    da.SelectCommand.Parameters.AddWithValue("@no", CInt(ryokinNo))
                    Dim dt As New DataTable
                    da.Fill(dt)
                    If dt.Rows.Count > 0 Then
                        lblName.Text = CStr(dt.Rows(0).Item("ryokin_name"))
                        lblPrice.Text = CStr(dt.Rows(0).Item("unitprice"))
                    End If
                End Using
            Catch ex As Exception
            End Try
        End Sub

    End Class
End Namespace
