' Acts as a hub of settings buttons: each opens a modal dialog and, only when that dialog returns
' OK, reloads the cached MST_SPEC_ACCNT_SETTING table and then shows a notice over this form. The
' credit card button also reloads MST_CREDITCARD. The log button adds a gate first: it reads the
' MST_PW row, decrypts two of its values in place, and asks for the admin password only if the
' first decrypted value is non-empty. Only then does it open DialogSpecEtcLog, and any exception
' on that path is shown in a message box.
Option Explicit On

Imports System.Data.SqlClient

Public Class FormSpecEtc
    Private Sub FormSpecEtc_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Moving focus to btn_dummy when the form appears leaves none of the action buttons
        ' focused.
        btn_dummy.Focus()
    End Sub

    Private Sub btn_creditcard_Click(sender As Object, e As EventArgs) Handles btn_creditcard.Click
        If (New DialogSpecEtcCreditCard).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'MstAccntSettingリロード
            W.CommonModule.ReLoadTables(W.ClsConst.MST_SPEC_ACCNT_SETTING)
            ' Only the credit card dialog reloads a second table, and both reloads run before the
            ' notice is shown.
            W.CommonModule.ReLoadTables(W.ClsConst.MST_CREDITCARD)
            W.CommonModule.ShowNotice(W.ap.eqa, Me)
        End If
    End Sub
    Private Sub btn_tax_Click(sender As Object, e As EventArgs) Handles btn_tax.Click
        If (New DialogSpecEtcTax).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'MstAccntSettingリロード
            W.CommonModule.ReLoadTables(W.ClsConst.MST_SPEC_ACCNT_SETTING)
            W.CommonModule.ShowNotice(W.ap.epz, Me)
        End If
    End Sub
    Private Sub btn_spec_attending_Click(sender As Object, e As EventArgs) Handles btn_spec_attending.Click
        If (New DialogSpecEtcByAttending).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'MstAccntSettingリロード
            W.CommonModule.ReLoadTables(W.ClsConst.MST_SPEC_ACCNT_SETTING)
            W.CommonModule.ShowNotice(W.ap.epy, Me)
        End If
    End Sub
    Private Sub btn_pt_Click(sender As Object, e As EventArgs) Handles btn_pt.Click
        If (New DialogSpecEtcPoint).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'MstAccntSettingリロード
            W.CommonModule.ReLoadTables(W.ClsConst.MST_SPEC_ACCNT_SETTING)
            W.CommonModule.ShowNotice(W.ap.epx, Me)
        End If
    End Sub
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
    Private Sub btn_log_Click(sender As Object, e As EventArgs) Handles btn_log.Click

        Dim dt As New DataTable
        Try
            ' dt.Load copies the rows out of the reader, so the table stays usable after the Using
            ' block closes the connection.
            Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                cn.Open()
                With cn.CreateCommand
                    .CommandText = W.ap.bcw & W.ClsConst.MST_PW & W.ap.bcv
                    dt.Load(.ExecuteReader)
                End With
            End Using

            ' This needs at least one row; with none, the Catch shows the error and the log
            ' dialog never opens.
            Dim dr As DataRow = dt.Rows(0)
            If CStr(dr.Item(W.ap.dmv)) <> "" Then
                ' The decrypted text overwrites the column in dt itself, so DialogPasswordInput
                ' later receives plaintext values rather than the stored ciphertext.
                dr.Item(W.ap.dmv) = Peaks.Common64.Crypto.DecryptString(CType(dr.Item(W.ap.dmv), String), W.ad.CryptKey)
            End If

            If CStr(dr.Item(W.ap.dmw)) <> "" Then
                dr.Item(W.ap.dmw) = Peaks.Common64.Crypto.DecryptString(CType(dr.Item(W.ap.dmw), String), W.ad.CryptKey)
            End If

            Dim retP As Boolean = False

            ' An empty admin value means no password is set, so the log dialog opens without a
            ' prompt.
            If CStr(dt.Rows(0).Item(W.ap.dmv)) = "" Then
                retP = True
            Else
                'ｱﾄﾞﾐPW入力
                If (New DialogPasswordInput(dt, FormGeneralPw.PwType.Admin)).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    '成功
                    retP = True
                Else
                    retP = False
                End If
            End If

            If retP = True Then
                Using ds As New DialogSpecEtcLog
                    If ds.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        W.CommonModule.ReLoadTables(W.ClsConst.MST_SPEC_ACCNT_SETTING)
                        W.CommonModule.ShowNotice(W.ap.epw, Me)
                    End If
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on both the success and the error path, releasing the table either way.
            dt.Dispose()
        End Try

    End Sub

End Class
