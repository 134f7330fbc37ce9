' Edits the user-flag master table: two on/off flags, each with a name. On load, the first row
' read from the table fills the check boxes and text boxes, and then the shared input handlers are
' attached to those controls. The OK button asks for confirmation and writes all four values back
' in one transaction. It closes the dialog with OK only if that update commits, while Cancel
' closes it without writing. Each check box enables or disables the panel tied to its flag.
Imports System.Data.SqlClient

Public Class FormUserFlag

#Region "フォーム"

    Private Sub FormUserFlag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'データセット
        Dim ad As New SqlDataAdapter(String.Concat(ResFormCommon.SelectStrPre, Def.MST_USER_FLAG), Def.ConnectionString)

        Try
            'データを取得
            Dim dt As New DataTable
            ad.Fill(dt)
            ' With no rows, the controls keep their designer values.
            If dt.Rows.Count > 0 Then '存在する場合
                Dim dr As DataRow = dt.Rows(0)
                Me.cbx_is_use1.Checked = CBool(dr.Item(Word.col_is_use1))
                Me.cbx_is_use2.Checked = CBool(dr.Item(Word.col_is_use2))
                Me.tbx_name1.Text = CStr(dr.Item(Word.col_name1))
                Me.tbx_name2.Text = CStr(dr.Item(Word.col_name2))
            End If
        Finally
            If Not ad Is Nothing Then ad.Dispose()
        End Try


        'エンターキーをタブキーに置き換える
        AddHandler Me.cbx_is_use1.KeyDown, AddressOf EnterToTab_KeyDown
        AddHandler Me.cbx_is_use2.KeyDown, AddressOf EnterToTab_KeyDown

        ' These handlers are attached only after the loaded values are set, so
        ' TextBoxTextChangedCheck does not run for the text filled in from the table.
        AddHandler Me.tbx_name1.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_name1.Enter, AddressOf SelectText_Enter
        AddHandler Me.tbx_name1.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_name1.KeyDown, AddressOf EnterToTab_KeyDown
        AddHandler Me.tbx_name1.TextChanged, AddressOf TextBoxTextChangedCheck
        Me.tbx_name1.ImeMode = Windows.Forms.ImeMode.Hiragana

        AddHandler Me.tbx_name2.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_name2.Enter, AddressOf SelectText_Enter
        AddHandler Me.tbx_name2.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_name2.KeyDown, AddressOf EnterToTab_KeyDown
        AddHandler Me.tbx_name2.TextChanged, AddressOf TextBoxTextChangedCheck
        Me.tbx_name2.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub

    Private Sub FormUserFlag_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Moving focus to btn_dummy keeps the text boxes' Enter handlers from recoloring or
        ' selecting a field as soon as the form appears.
        Me.btn_dummy.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' Cancel is the default button, so pressing Enter on this prompt abandons the save. Any
        ' answer but OK returns before the database is touched.
        If MessageBox.Show(ResFormUserFlag.Msg1, Word.str_confirm, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Using cn As New SqlConnection(Def.ConnectionString)
            Dim cm As SqlClient.SqlCommand = cn.CreateCommand
            cn.Open()

            cm.Transaction = cn.BeginTransaction

            'MST_USER_FLAG更新
            Dim cmd As String = ResFormUserFlagCommon.UpdateStrPre & Def.MST_USER_FLAG & ResFormUserFlagCommon.UpdateStrMid
            ' Each check box is written as 1 or 0; for example, a checked cbx_is_use1 appends
            ' UpdateStrIsUse1 followed by "1".
            cmd = cmd & ResFormUserFlagCommon.UpdateStrIsUse1 & CStr(If(Me.cbx_is_use1.Checked, 1, 0))
            cmd = cmd & ResFormUserFlagCommon.UpdateStrIsUse2 & CStr(If(Me.cbx_is_use2.Checked, 1, 0))
            cmd = cmd & ResFormUserFlagCommon.UpdateStrName1 & Me.tbx_name1.Text.Replace("'", "''") & ResFormUserFlagCommon.UpdateStrValueEnd
            cmd = cmd & ResFormUserFlagCommon.UpdateStrName2 & Me.tbx_name2.Text.Replace("'", "''") & ResFormUserFlagCommon.UpdateStrValueEnd
            Try
                cm.CommandText = cmd
                If cm.CommandText <> "" Then
                    cm.ExecuteNonQuery()
                End If

                'コミット
                cm.Transaction.Commit()
            Catch ex As Exception
                ' A failed update is rolled back and its message shown. Returning here leaves
                ' DialogResult unset, so the dialog stays open for another try.
                cm.Transaction.Rollback()
                cn.Close()
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try

            cn.Close()

        End Using

        ' This is reached only after the commit, and setting DialogResult ends the dialog with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

#Region "チェックボックス"

    Private Sub cbx_is_use1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_is_use1.CheckedChanged
        ' Clearing the check box disables everything in pnl_userflag1 while that flag is unused.
        Me.pnl_userflag1.Enabled = Me.cbx_is_use1.Checked
    End Sub

    Private Sub cbx_is_use2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_is_use2.CheckedChanged
        Me.pnl_userflag2.Enabled = Me.cbx_is_use2.Checked
    End Sub

#End Region

End Class
