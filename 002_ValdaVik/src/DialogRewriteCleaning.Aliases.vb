' DialogRewriteCleaning: the messages by key and the application's name under the names its
' pieces use.
Partial Public Class DialogRewriteCleaning

    ''' <summary>メッセージ (キーの文言)</summary>
    Private NotInheritable Class msgTbl
        Friend Shared Function getMsg(key As String) As String
            If key = StationControl.AppName & ".CleaningExplanation" Then
                Return "カードリーダーライターのクリーニングを行います。クリーニングカードを挿入して開始を押してください。"
            End If
            Return Nothing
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
