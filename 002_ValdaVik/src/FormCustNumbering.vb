' Loads the customer-code numbering setting (automatic or manual) from the general settings table
' and lets the user save a new choice. OK asks for confirmation, writes the selected radio button
' back inside a transaction, and closes the dialog with OK only if the write succeeds.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class FormCustNumbering

    '==================================================
    '顧客フォームロード
    '==================================================
    Private Sub form_load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Using da As New SqlDataAdapter("select * from " & ModConst.MST_GENERAL, ModConst.sqlConn)
            Dim ds As New DataTable
            da.Fill(ds)
            ' Only the first returned row is read, so the table must hold at least one row.
            If CType(ds.Rows(0).Item(ModConst.MST_GENERAL_FIELD_CUST_NO_AUTO), Boolean) = True Then
                Me.rbtn_cust_no_auto.Checked = True
            Else
                Me.rbtn_cust_no_manual.Checked = True
            End If
        End Using


    End Sub
    '==================================================
    'OKボタンクリック
    '==================================================
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        MessageArea.EraseNotice()
        ' The default button is the second one (No), so pressing Enter does not confirm.
        If MessageBox.Show("顧客コード採番設定を完了します。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            '更新が終わったらtrueを返す
            '更新に成功したら
            If execute_update_cust_no_system() Then
                ' On a modally shown form, setting DialogResult closes it; after a failed update
                ' it stays unset and the form stays open.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    '==================================================
    'キャンセルボタンクリック
    '==================================================
    Private Sub btn_cancel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    '==================================================
    '顧客コード自動採番に更新
    '==================================================
    Private Function execute_update_cust_no_system() As Boolean
        execute_update_cust_no_system = False
        Using cn As New SqlConnection(ModConst.sqlConn)
            Dim cm As SqlCommand = cn.CreateCommand()
            cn.Open()
            cm.Transaction = cn.BeginTransaction

            Try
                ' Auto checked writes 1 and manual writes 0, only in the row whose
                ' MST_GENERAL_FIELD_HASHI column equals HASHI_NUM.
                cm.CommandText = "update " & ModConst.MST_GENERAL & " set " & ModConst.MST_GENERAL_FIELD_CUST_NO_AUTO & "=" & If(rbtn_cust_no_auto.Checked, 1, 0) & " where " & ModConst.MST_GENERAL_FIELD_HASHI & "=" & ModConst.HASHI_NUM
                cm.ExecuteNonQuery()
                cm.Transaction.Commit()
                execute_update_cust_no_system = True
            Catch ex As Exception
                ' Any failure rolls back, shows the exception message and returns False.
                cm.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                execute_update_cust_no_system = False
            End Try
            cn.Close()
        End Using
    End Function


End Class
