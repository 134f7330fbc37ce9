' FormEkartePrescription: the save handlers its constructor wires.
' Texts are written here; the list is written back to the table it was read from.
Partial Public Class FormEkartePrescription

    ''' <summary>
    ''' 登録ボタン押下
    ''' </summary>
    Private Sub btn_commit_Click(sender As Object, e As EventArgs)
        ' Both save buttons follow the same flow: the form closes with OK only when SavePsData
        ' returns True, and after a failure it stays open.
        W.CommonModule.EraseNotice()
        If MessageBox.Show("登録してもよろしいですか？", My.Resources.INI_NOTICE, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If Me.SavePsData(True) Then
                ' A final save sets the return flag to False, while the temporary save below sets
                ' it to True.
                Me.ap_return_to_previous_form = False
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 一時保存ボタン押下
    ''' </summary>
    Private Sub btn_save_temp_Click(sender As Object, e As EventArgs)
        W.CommonModule.EraseNotice()
        If MessageBox.Show("一時保存してもよろしいですか？", My.Resources.INI_NOTICE, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            If Me.SavePsData(False) Then
                Me.ap_return_to_previous_form = True
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' 単位リストを読み込んだテーブルへ書き戻す。登録のときは分類名・薬名も更新する
    ''' </summary>
    Private Function SavePsData(ByVal commit As Boolean) As Boolean
        ' The flag picks which of the two tables is rewritten.
        Dim table As String = If(Me.ao_update_from_change_admin, W.ad.A, W.ad.T)
        Try
            Using cn As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                cn.Open()
                Dim cm As SqlClient.SqlCommand = cn.CreateCommand
                ' Every statement below runs in one transaction, and Commit is reached only if
                ' none of them throws.
                cm.Transaction = cn.BeginTransaction()

                ' Each save deletes every row and rewrites the whole list, so an empty
                ' am_dt_ps_data leaves the table empty.
                cm.CommandText = "DELETE FROM " & table
                cm.ExecuteNonQuery()

                Dim cols As New List(Of String)
                Dim pars As New List(Of String)
                ' Column names come from the DataTable and must exist in the target table. With
                ' columns a, b and c, the statement is "INSERT INTO t (a, b, c) VALUES (@p0, @p1,
                ' @p2)".
                For i As Integer = 0 To Me.am_dt_ps_data.Columns.Count - 1
                    cols.Add(Me.am_dt_ps_data.Columns(i).ColumnName)
                    pars.Add("@p" & CStr(i))
                Next
                cm.CommandText = "INSERT INTO " & table & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", pars) & ")"
                For Each dr As DataRow In Me.am_dt_ps_data.Rows
                    ' One command is reused for every row, so the parameters from the previous row
                    ' are removed first.
                    cm.Parameters.Clear()
                    For i As Integer = 0 To cols.Count - 1
                        cm.Parameters.AddWithValue(pars(i), dr(i))
                    Next
                    cm.ExecuteNonQuery()
                Next
                ' This leaves the command with no parameters before the update methods reuse it.
                cm.Parameters.Clear()

                If commit Then
                    ' Both updates get the same timestamp.
                    Dim now_time As String = Now.ToString("yyyy/MM/dd HH:mm:ss")
                    Me.UpdatePtData(cm, now_time)
                    Me.UpdateDrugData(cm, now_time)
                    Me.UpdateAppendData(cm)
                End If

                cm.Transaction.Commit()
            End Using
            ' The changed flag is cleared only after a commit succeeds.
            Me.an_data_changed = False
            Return True
        Catch ex As Exception
            MessageBox.Show("保存に失敗しました。" & ex.Message, My.Resources.INI_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

End Class
