''' <summary>
''' Edits the taboo-character master (MST_TABOO). Rows whose set code is numeric are user sets, and
''' the rest are fixed sets. ReadTaboo loads the table once into two in-memory DataTables,
''' touched_user and touched_fixed, and the two grids are drawn from them. Add, edit and delete
''' change only touched_user, through DialogTabooAddEdit or direct row removal. Nothing reaches the
''' database until OK, which deletes the table contents and re-inserts every touched_user row in one
''' transaction. The fixed grid is display-only.
''' </summary>
Public Class FormTaboo

    '-----------------------------４.データベース------------------------------------
    ' テーブル名称     |    内容
    ' ------------------------------------------------------------------------------
    ' MST_TABOO        | 禁則処理マスター
    ' ------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------

    '禁則文字マスター
    ' set_code 	       nvarchar	50 　　セット名称
    ' old_char 	       nvarchar	25 　　変換前文字
    ' new_char	       nvarchar	25 　　変換後文字

    Dim touched_user As DataTable
    ''' <summary>
    ''' Holds the non-numeric set codes. It is passed to DialogTabooAddEdit alongside touched_user,
    ''' and ShowTaboo_Fixed draws it.
    ''' </summary>
    Dim touched_fixed As DataTable

    Private Sub FormTaboo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        W.SetC1FlexGridBase(c1fg_user)
        W.SetC1FlexGridBase(c1fg_fixed)

        ' ReadTaboo must run first, because both Show routines and the button check below read the
        ' tables it creates.
        ReadTaboo()
        ShowTaboo_User()
        ShowTaboo_Fixed()

        If touched_user.Rows.Count > 0 Then
            btn_edit.Enabled = True
            btn_del.Enabled = True
        Else
            btn_edit.Enabled = False
            btn_del.Enabled = False
        End If

        ' The two 6x22 bitmaps draw a white triangle with its apex at y=8 and its base at y=14,
        ' pointing up for Glyphs(0) and down for Glyphs(1).
        Dim bmp_up As New Bitmap(6, 22)
        Using gr As Graphics = Graphics.FromImage(bmp_up)
            gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim p() As Point = {New Point(0, 14), New Point(6, 14), New Point(3, 8)}
            gr.FillPolygon(Brushes.White, p, Drawing2D.FillMode.Winding)
            c1fg_user.Glyphs(0) = bmp_up
            gr.Dispose()
        End Using
        Dim bmp_down As New Bitmap(6, 22)
        Using gr As Graphics = Graphics.FromImage(bmp_down)
            gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim p() As Point = {New Point(0, 8), New Point(6, 8), New Point(3, 14)}
            gr.FillPolygon(Brushes.White, p, Drawing2D.FillMode.Winding)
            c1fg_user.Glyphs(1) = bmp_down
            gr.Dispose()
        End Using

    End Sub

    Private Sub FormTaboo_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Focus goes to a dummy button, so no working button or grid holds the initial focus.
        btn_dummy.Focus()

    End Sub

    Private Sub ReadTaboo()

        Dim adapter As New SqlClient.SqlDataAdapter("SELECT * FROM " & W.MST_TABOO, W.cn)

        '返答を格納するテーブル
        Dim table As New DataTable

        adapter.Fill(table)

        ' Clone copies only the schema, so both tables start empty with the same columns as
        ' MST_TABOO.
        touched_user = table.Clone
        touched_fixed = table.Clone

        ' The rows are taken sorted by set code, so each grid lists them in code order. For
        ' example, "12" passes IsNumeric and goes to the user table, while "ABC" goes to the fixed
        ' table.
        For Each row As DataRow In table.Select(Nothing, clm_set_code)

            If IsNumeric(row(clm_set_code)) Then
                touched_user.ImportRow(row)
            Else
                touched_fixed.ImportRow(row)
            End If

        Next

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        W.EraseNotice()

        Dim str_msg As String
        str_msg = "OKを押すと設定を保存後、画面を閉じます。"

        If MessageBox.Show(str_msg, Msg_Confirm, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then

            ' A separate connection is opened from W.cn, so that the transaction covers just this
            ' delete and insert.
            Using cn As New SqlClient.SqlConnection(W.cn)

                cn.Open()

                With cn.CreateCommand

                    'トランザクション開始
                    .Transaction = cn.BeginTransaction()

                    Try

                        'テーブル削除
                        .CommandText = "DELETE FROM " & W.MST_TABOO & Global.W.ap.dct
                        .ExecuteNonQuery()

                        '登録
                        .CommandText = makeInsertTaboo()
                        ' makeInsertTaboo returns an empty string when touched_user has no rows,
                        ' and in that case only the delete runs.
                        If .CommandText <> "" Then .ExecuteNonQuery()

                        .Transaction.Commit()

                    Catch ex As Exception

                        'テーブル削除以降で例外が発生した場合、ロールバック
                        .Transaction.Rollback()
                        MessageBox.Show(ex.Message)
                        cn.Close()
                        ' The form stays open after a rollback, so the in-memory edits are kept
                        ' and OK can be tried again.
                        Exit Sub

                    End Try

                    cn.Close()

                End With
            End Using

            ' Setting DialogResult closes the modal form, and this happens only after a successful
            ' commit.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btn_add_Click(sender As Object, e As EventArgs) Handles btn_add.Click

        ' Both DataTables are passed as references, so any change the dialog makes to them is what
        ' ShowTaboo_User redraws.
        Dim f As New DialogTabooAddEdit(touched_user, touched_fixed)
        Dim result As Windows.Forms.DialogResult

        result = f.ShowDialog(Me)
        If result = Windows.Forms.DialogResult.OK Then
            ShowTaboo_User()
            ' After redrawing, the cursor is moved to the new set by searching the set-code column
            ' from the first data row.
            c1fg_user.Row = c1fg_user.FindRow(f.code_new, c1fg_user.Rows.Fixed, c1fg_user.Cols(clm_name_set_code).Index, True)
            W.ShowNotice(Msg_Diag_Add_Success, Me)
        End If

    End Sub

    Private Sub btn_edit_Click(sender As Object, e As EventArgs) Handles btn_edit.Click

        Dim code_set As String
        code_set = c1fg_user(c1fg_user.Row, clm_name_set_code)

        Dim f As New DialogTabooAddEdit(touched_user, touched_fixed, code_set)
        Dim result As Windows.Forms.DialogResult

        result = f.ShowDialog(Me)
        If result = Windows.Forms.DialogResult.OK Then
            ShowTaboo_User()
            c1fg_user.Row = c1fg_user.FindRow(f.code_edit, c1fg_user.Rows.Fixed, c1fg_user.Cols(clm_name_set_code).Index, True)
            W.ShowNotice(Msg_Diag_Edit_Success, Me)
        End If

    End Sub

    Private Sub btn_del_Click(sender As Object, e As EventArgs) Handles btn_del.Click

        ' A row index below Rows.Fixed means the cursor is on a header row or nothing is selected.
        If c1fg_user.Row < c1fg_user.Rows.Fixed Then
            MessageBox.Show(Msg_Notice_No_Data, Msg_Notice, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim code_set As String
        code_set = c1fg_user(c1fg_user.Row, clm_name_set_code)

        If MessageBox.Show(c1fg_user(c1fg_user.Row, clm_name_set_name) & Global.W.ap.dcf & code_set & Msg_Confirm_Del_User_Info_2, Global.W.ap.dcn, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then

            Dim dr As DataRow
            ' The code is wrapped in sq for the filter expression, and the first matching row is
            ' removed. The removal stays in memory until OK saves it.
            dr = touched_user.Select(clm_set_code & " = " & sq & code_set & sq)(0)

            touched_user.Rows.Remove(dr)

            ShowTaboo_User()

            W.ShowNotice(Msg_Diag_Del_Success, Me)

        End If

    End Sub

    Private Sub ShowTaboo_User()

        c1fg_user.BeginUpdate()

        ' RemoveItem with no index drops the last row, so looping from the bottom clears every
        ' data row and leaves the fixed rows.
        For i As Integer = c1fg_user.Rows.Count - 1 To c1fg_user.Rows.Fixed Step -1
            c1fg_user.RemoveItem()
        Next

        Dim code_change As String
        Dim name_char As String
        For Each row As DataRow In touched_user.Rows

            code_change = row(clm_set_code)
            name_char = row(clm_name_char)

            ' The code and the text are joined with sep2 into one AddItem string, one grid row per
            ' DataRow.
            c1fg_user.AddItem(code_change & sep2 & name_char)

        Next

        c1fg_user.EndUpdate()

        ' Edit and delete are enabled only while at least one user set exists.
        If touched_user.Rows.Count > 0 Then
            btn_edit.Enabled = True
            btn_del.Enabled = True
        Else
            btn_edit.Enabled = False
            btn_del.Enabled = False
        End If

    End Sub

    Private Sub c1fg_user_SelChange(sender As Object, e As EventArgs) Handles c1fg_user.SelChange

        ' The buttons follow the cursor, so they are disabled whenever the selection is on a
        ' header row.
        If c1fg_user.Row >= c1fg_user.Rows.Fixed Then
            btn_edit.Enabled = True
            btn_del.Enabled = True
        Else
            btn_edit.Enabled = False
            btn_del.Enabled = False
        End If

    End Sub
    Private Sub c1fg_user_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_user.DoubleClick

        ' MouseRow is checked, so a double-click on the header does not open the editor.
        If c1fg_user.MouseRow >= c1fg_user.Rows.Fixed Then
            btn_edit_Click(btn_edit, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' The function builds one INSERT statement per touched_user row, concatenated into a single
    ''' batch. Single quotes are doubled, so for example O'K becomes 'O''K'. The set code is written
    ''' as a plain literal and the text as an N'' Unicode literal.
    ''' </summary>
    Private Function makeInsertTaboo() As String

        Dim sb1 As New Text.StringBuilder

        For Each row As DataRow In touched_user.Rows

            Dim set_code As String
            Dim set_name As String
            set_code = row(clm_set_code)
            set_name = row(clm_name_char)

            sb1.Append("INSERT INTO " & W.MST_TABOO & Global.W.ap.dcf)
            sb1.Append(Global.W.ap.dcg)
            sb1.Append(Global.W.ap.bcq)
            sb1.Append("'" & Replace(set_code, "'", "''") & "'" & "," & "N'" & Replace(set_name, "'", "''") & "'")
            sb1.Append(")")

        Next

        Return sb1.ToString

    End Function

    Private Sub ShowTaboo_Fixed()

        ' The grid is not cleared first, so this routine relies on being called only once, at
        ' load.
        c1fg_fixed.BeginUpdate()

        '定型禁則項目一覧表示
        Dim code_change As String
        Dim name_char As String
        For Each row As DataRow In touched_fixed.Rows

            code_change = row(clm_set_code)
            name_char = row(clm_name_char)

            c1fg_fixed.AddItem(code_change & sep2 & name_char)

        Next

        ' Row = -1 leaves no row highlighted in the fixed list.
        c1fg_fixed.Row = -1
        c1fg_fixed.EndUpdate()

    End Sub

    Private Sub c1fg_fixed_BeforeMouseDown(sender As Object, e As C1.Win.C1FlexGrid.BeforeMouseDownEventArgs) Handles c1fg_fixed.BeforeMouseDown

        ' Every mouse press is cancelled, so the fixed list cannot be selected or edited with the
        ' mouse.
        e.Cancel = True

    End Sub

End Class
