' Shows the three texts held in the first row of the MST_DEAD_LOST table for editing and, after a
' confirmation, writes them back with one UPDATE statement. Load fills the boxes first and only
' then attaches the shared focus and key handlers from CommonFunc. A load failure disables OK, so
' the update path cannot run. The dialog returns OK only after the update succeeds, and Cancel
' closes it without writing.
Option Strict On
Imports System
Imports System.Data
Imports System.Data.SqlClient

Public Class DialogEtcDeadDisp

    Private Sub DialogEtcDeadDisp_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            '死亡、紛失、譲渡事由取得
            Using dt_dl As New DataTable
                Using da As New SqlDataAdapter(My.Resources.SqlSelectAll & DbCommon.MST_DEAD_LOST, DbCommon.ConnectionString)
                    ' Only Rows(0) is read below. An empty table or a null value throws, the
                    ' Catch reports it and disables OK, and the boxes stay blank with the handlers
                    ' below never attached.
                    da.Fill(dt_dl)
                End Using

                '死亡
                tbx_dead.Text = CType(dt_dl.Rows(0)(My.Resources.FcsName), String)
                '紛失
                tbx_lost.Text = CType(dt_dl.Rows(0)(My.Resources.FcsDatous), String)
                '譲渡
                tbx_adopt.Text = CType(dt_dl.Rows(0)(My.Resources.FcsCount), String)
            End Using

            '死亡他数Enter・Leave時背景色変更
            AddHandler tbx_dead.Enter, AddressOf CommonFunc.ChangeControlBackColor_Enter
            ' Both Enter handlers run in the order they were attached, so the back colour changes
            ' before the whole text is selected.
            AddHandler tbx_dead.Enter, AddressOf CommonFunc.AllTextSelect
            AddHandler tbx_dead.Leave, AddressOf CommonFunc.ChangeControlBackColor_Leave
            '死亡他数に指定Byte数入力制限
            AddHandler tbx_dead.KeyPress, AddressOf CommonFunc.TextBoxByteSizeLimit
            ' Starts input in hiragana mode so Japanese text can be typed without switching the
            ' IME by hand.
            tbx_dead.ImeMode = ImeMode.Hiragana

            '死亡他数Enter・Leave時背景色変更
            AddHandler tbx_lost.Enter, AddressOf CommonFunc.ChangeControlBackColor_Enter
            AddHandler tbx_lost.Enter, AddressOf CommonFunc.AllTextSelect
            AddHandler tbx_lost.Leave, AddressOf CommonFunc.ChangeControlBackColor_Leave
            '死亡他数に指定Byte数入力制限
            AddHandler tbx_lost.KeyPress, AddressOf CommonFunc.TextBoxByteSizeLimit
            tbx_lost.ImeMode = ImeMode.Hiragana

            '死亡他数Enter・Leave時背景色変更
            AddHandler tbx_adopt.Enter, AddressOf CommonFunc.ChangeControlBackColor_Enter
            AddHandler tbx_adopt.Enter, AddressOf CommonFunc.AllTextSelect
            AddHandler tbx_adopt.Leave, AddressOf CommonFunc.ChangeControlBackColor_Leave
            '死亡他数に指定Byte数入力制限
            AddHandler tbx_adopt.KeyPress, AddressOf CommonFunc.TextBoxByteSizeLimit
            tbx_adopt.ImeMode = ImeMode.Hiragana

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' With OK disabled, blank or partly filled boxes can never be written back over the
            ' stored row.
            btn_ok.Enabled = False
        End Try

    End Sub

    'ボタンイベント
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        '確認メッセージ
        If MessageBox.Show(My.Resources.MessegeKakunin & My.Resources.MessageUpdate1, My.Resources.MsgBoxOK, MessageBoxButtons.OKCancel, MessageBoxIcon.Asterisk,
                           MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then

            Try
                '更新
                Using cn As New SqlConnection(DbCommon.ConnectionString)
                    cn.Open()
                    With cn.CreateCommand()
                        ' Doubling each single quote keeps an apostrophe typed into a box from
                        ' ending the SQL string literal that the format template places it in.
                        .CommandText = String.Format(My.Resources.SqlUpdateDeadLost, DbCommon.MST_DEAD_LOST,
                                                      tbx_dead.Text.Replace("'", "''"),
                                                      tbx_lost.Text.Replace("'", "''"),
                                                      tbx_adopt.Text.Replace("'", "''"))
                        .ExecuteNonQuery()
                    End With
                End Using

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Leaving without setting DialogResult keeps the dialog open, so the user can
                ' retry the update or cancel.
                Exit Sub
            End Try

            ' Setting DialogResult on a modal form closes it and hands OK back to the caller of
            ' ShowDialog.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Closes the dialog without writing; any edits in the boxes are discarded.
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
