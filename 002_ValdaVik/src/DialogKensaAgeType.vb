' Edits two year values, YEARS_PUPPY_KITTY and YEARS_GERIATRIC, kept in the first row of the table
' named by MST_BLOOD_EXAM_GENERAL. On load, both text boxes share the same enter, leave and
' key-press handlers and are filled from that row. OK asks for confirmation, checks both values,
' writes them with one UPDATE, and closes with OK only after the update runs without error.
Imports System.Data.SqlClient
Public Class DialogKensaAgeType

    Private Sub DialogKensaAgeType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 各テキストボックスのイベント
        AddHandler tbx_puppykitty.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_puppykitty.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_puppykitty.KeyPress, AddressOf InputControlNumeric
        CommonModule.SetTextLimitLength(Me.tbx_puppykitty)
        tbx_puppykitty.ImeMode = Windows.Forms.ImeMode.Disable
        ' An empty context menu replaces the default one, so no right-click menu appears in the
        ' box.
        tbx_puppykitty.ContextMenu = New ContextMenu

        AddHandler tbx_geriatric.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_geriatric.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_geriatric.KeyPress, AddressOf InputControlNumeric
        CommonModule.SetTextLimitLength(Me.tbx_geriatric)
        tbx_geriatric.ImeMode = Windows.Forms.ImeMode.Disable
        tbx_geriatric.ContextMenu = New ContextMenu

        Dim _adapter As New SqlDataAdapter("SELECT * FROM " & MST_BLOOD_EXAM_GENERAL, CONN_STR)
        Dim _table As New DataTable
        _adapter.Fill(_table)
        ' Only row 0 is read, and any later rows are ignored; a missing row, or a value that is
        ' not numeric (DBNull included), shows "00".
        If _table.Rows.Count > 0 Then
            If IsNumeric(_table.Rows(0)("YEARS_PUPPY_KITTY")) Then
                tbx_puppykitty.Text = _table.Rows(0)("YEARS_PUPPY_KITTY")
            Else
                tbx_puppykitty.Text = "00"
            End If

            If IsNumeric(_table.Rows(0)("YEARS_GERIATRIC")) Then
                tbx_geriatric.Text = _table.Rows(0)("YEARS_GERIATRIC")
            Else
                tbx_geriatric.Text = "00"
            End If
        Else
            tbx_puppykitty.Text = "00"
            tbx_geriatric.Text = "00"
        End If
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If MessageBox.Show("保存を行います。よろしいでしょうか？", "更新", MessageBoxButtons.OKCancel, _
                                     MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

            ' IsNumeric accepts decimals, and CInt then rounds them, so "2.5" is saved as 2.
            If Not IsNumeric(tbx_puppykitty.Text) OrElse Not IsNumeric(tbx_geriatric.Text) Then
                MessageBox.Show("数値を入力してください。")
                Exit Sub
            End If
            Dim puppykitty As Integer = CInt(tbx_puppykitty.Text)
            Dim geriatric As Integer = CInt(tbx_geriatric.Text)
            'DBに登録
            Dim _dbConnection As New SqlConnection(CONN_STR)
            Try
                _dbConnection.Open()
                Dim _command As SqlCommand = _dbConnection.CreateCommand
                ' Both numbers are written as quoted literals, and DEFAULT_UPDATE_WHERE decides
                ' which rows are changed.
                _command.CommandText = SQL_UPDATE & MST_BLOOD_EXAM_GENERAL & " " _
                                    & "SET " _
                                        & "YEARS_PUPPY_KITTY='" & puppykitty & "' " _
                                        & ",YEARS_GERIATRIC='" & geriatric & "' " _
                                        & DEFAULT_UPDATE_WHERE
                Try
                    _command.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    _dbConnection.Close()
                    Exit Sub
                End Try
                _dbConnection.Close()
            Finally
                If _dbConnection IsNot Nothing Then
                    _dbConnection.Dispose()
                End If
            End Try
            ' Setting DialogResult closes a dialog shown modally and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Cancel closes the dialog without writing anything.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
