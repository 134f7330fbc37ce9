' MyGeneral: the helper class W.W under another name; each member hands on to W.W.
Partial Friend Class MyGeneral
    Friend Shared Sub ShowNotice(msg As String, parent As Form)
        Global.W.W.ShowNotice(msg, parent)
    End Sub
    ''' <summary>
    ''' セキュリティパスワードの設定状態 (W.W.f)
    ''' </summary>
    Friend Shared Function pwStateDisplay() As String
        Return Global.W.W.f()
    End Function
End Class
