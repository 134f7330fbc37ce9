Namespace Global.W
    Partial Friend Module WNames
        ''' <summary>
        ''' 通知を表示する。caption の画面が閉じるところなので、その呼び出し元の上に出す
        ''' </summary>
        Public Sub ShowNotice(msg As String, caption As String)
            For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                If f.Text = caption Then
                    W.ShowNotice(msg, If(f.Owner, f))
                    Exit Sub
                End If
            Next
        End Sub
    End Module
End Namespace
