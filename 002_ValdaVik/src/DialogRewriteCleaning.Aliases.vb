' DialogRewriteCleaning: the messages (the hidden table W.ap by key) and the application's name under the names its
' pieces use.
Partial Public Class DialogRewriteCleaning

    ''' <summary>メッセージ (文字列リソース W.ap をキーで引く)</summary>
    Private NotInheritable Class msgTbl
        Friend Shared Function getMsg(key As String) As String
            Return Global.W.ap.ResourceManager.GetString(key, Global.W.ap.Culture)
        End Function
    End Class

    ''' <summary>アプリケーション</summary>
    Private NotInheritable Class StationControl
        Friend Shared ReadOnly Property AppName As String
            Get
                Return My.Application.Info.AssemblyName
            End Get
        End Property
    End Class

End Class
