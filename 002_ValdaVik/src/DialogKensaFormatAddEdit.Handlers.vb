Partial Class DialogKensaFormatAddEdit

    ''' <summary>
    ''' 表示データ名の入力: Enter は TAB にし、MaxLength (Shift_JIS のバイト数) を超える文字は受け付けない
    ''' </summary>
    Private Sub TbxFormatName_KeyPress(sender As Object, e As KeyPressEventArgs)
        Global.W.CommonModule.txt_KeyPress(sender, e)
        Global.W.CommonModule.TextBoxByteSizeLimit(sender, e)
    End Sub

End Class
