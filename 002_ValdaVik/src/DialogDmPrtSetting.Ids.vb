Partial Class DialogDmPrtSetting

    ' 印刷設定の種類 (用紙名: W.ad)
    Private NotInheritable Class ID
        Friend NotInheritable Class DM
            ''' <summary>
            ''' Each read returns W.ClsConst.POSTCARD, so this value always matches that constant
            ''' and nothing here changes it.
            ''' </summary>
            Friend Shared ReadOnly Property POSTCARD As String
                Get
                    Return Global.W.ClsConst.POSTCARD
                End Get
            End Property
        End Class
    End Class

End Class
