' FormRyokin: the temporary save button (writes the fees being edited to the temporary table).
Partial Public Class FormRyokin

    ''' <summary>
    ''' 一時保存: 編集中の料金を一時テーブルへ書き込み、更新日を記録して中断で閉じる
    ''' (FormMain は次回、一時データからの再開を尋ねる)
    ''' </summary>
    Private Sub btn_save_temp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_save_temp.Click
        EraseNotice()
        ' A failed write shows its error (Er) and keeps the form open with its edits.
        If もとへデータベースの更新() Then
            W.CommonModule.SetRegValue_System(W.ClsConst.REG_NAME_RYOKIN_TEMP_UPDATE, Now.ToString())
            _return_value = Result.Suspend
            Me.Close()
        End If
    End Sub

End Class
