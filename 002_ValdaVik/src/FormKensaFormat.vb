''' <summary>
''' A dialog for maintaining blood-exam formats: it loads the format, item and exam-name master
''' tables into one in-memory DataTable, `_dt`, and shows them in two grids. The upper grid lists
''' one row per distinct format, and the lower grid shows the item rows of whichever format is
''' selected. Add, edit and delete work only on `_dt` and the grids, and set `_editable`. The save
''' button then writes everything in one SQL transaction: exam-name rows are updated or inserted
''' first, all format rows are deleted, and the format rows are re-inserted from `_dt`. The shadowed
''' `ShowDialog` reports Commit or Cancel through `_ret`.
''' </summary>
Public Class FormKensaFormat

    ''' <summary>
    ''' Set by every successful add, edit, delete or checkbox change, so that Cancel asks for
    ''' confirmation before discarding changes.
    ''' </summary>
    Private _editable As Boolean = False
    ''' <summary>
    ''' Working copy of the joined master data; grids are rebuilt from it and the save writes it
    ''' back, so deleted rows must be accepted out of it before saving.
    ''' </summary>
    Private _dt As New DataTable

    Enum Result
        Commit
        Suspend
        Cancel
    End Enum

    ''' <summary>
    ''' Starts as Cancel, so closing the window any way other than a successful save returns Cancel.
    ''' </summary>
    Private _ret As Result = Result.Cancel

    ''' <summary>
    ''' Hides Form.ShowDialog so that callers get this form's own Result rather than a DialogResult;
    ''' the owner is assigned before the modal loop starts.
    ''' </summary>
    Public Shadows Function ShowDialog(Optional ByVal owner As Form = Nothing) As Result

        Me.Owner = owner
        MyBase.ShowDialog()

        Return _ret

    End Function

    Private Sub FormKensaFormat_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each format row gets its exam name and the exam-name CRC_KEY, aliased as KENSA_CRC_KEY;
        ' the LEFT JOINs keep formats without a matching item or name, and leave those columns
        ' null.
        Try
            Dim sql As New Text.StringBuilder

            sql.Append("SELECT ")
            sql.Append(MST_BLOOD_EXAM_FORMAT & ".*,")
            sql.Append("KENSA_NAME," & MST_BLOOD_EXAM_NAME & ".CRC_KEY " & "KENSA_CRC_KEY")
            sql.Append(" FROM " & MST_BLOOD_EXAM_FORMAT)
            sql.Append(" LEFT JOIN " & MST_BLOOD_EXAM_ITEM)
            sql.Append(" ON " & MST_BLOOD_EXAM_FORMAT & ".ITEM_KEY=" & MST_BLOOD_EXAM_ITEM & ".ITEM_KEY")
            sql.Append(" LEFT JOIN " & MST_BLOOD_EXAM_NAME)
            sql.Append(" ON " & MST_BLOOD_EXAM_ITEM & ".KENSA_KEY=" & MST_BLOOD_EXAM_NAME & ".KENSA_KEY")
            sql.Append(" ORDER BY " & MST_BLOOD_EXAM_FORMAT & ".CRC_KEY,INTERNAL_FORMAT_NUM")

            Dim da As New SqlClient.SqlDataAdapter(sql.ToString(), DB_CONNECTION_STRING)
            da.Fill(_dt)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        SetC1FlexGridBase(c1fg_format)
        SetC1FlexGridBase(c1fg_format_items)

    End Sub

    Private Sub FormKensaFormat_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The format grid is filled here rather than in Load; then the first data row is selected,
        ' or none when the grid is empty.
        Call c1fg_format_Sort()
        If c1fg_format.Rows.Count > c1fg_format.Rows.Fixed Then
            c1fg_format.Row = c1fg_format.Rows.Fixed
        Else
            c1fg_format.Row = -1
        End If

        ' Moves focus onto the dummy button so that neither grid nor a real command button holds
        ' it when the dialog appears.
        btn_dummy.Focus()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs)
        _ret = Result.Commit
        Me.Close()
    End Sub

    Private Sub btn_hold_Click(sender As Object, e As EventArgs)
        _ret = Result.Suspend
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        EraseNotice()
        _ret = Result.Cancel

        ' With unsaved changes, closing needs a Yes, and the default button is No; answering No
        ' leaves the dialog open, with `_ret` already Cancel.
        If _editable = True Then
            If MessageBox.Show(MESSAGE_256, MESSAGE_257, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub c1fg_format_SelChange(sender As Object, e As EventArgs) Handles c1fg_format.SelChange
        ' Rows with a key of 0 or less have no exam-name record (a null key is shown as -1), so
        ' their items are found by format name instead of by key.
        If c1fg_format.Row >= c1fg_format.Rows.Fixed Then
            Dim KENSA_CRC_KEY As Integer = CInt(c1fg_format.Item(c1fg_format.Row, K_KENSA_CRC_KEY))

            If KENSA_CRC_KEY <= 0 Then
                Dim sname As String = CStr(c1fg_format.Item(c1fg_format.Row, K_LOCAL_FORMAT_NAME))
                c1fg_items_show(sname)
            Else
                c1fg_items_show(KENSA_CRC_KEY)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the format grid from `_dt` while trying to keep the same row index selected.
    ''' </summary>
    Private Sub c1fg_format_Sort()
        Dim Row As Integer = -1
        ' A header row or no selection is remembered as -1.
        If c1fg_format.Row < c1fg_format.Rows.Fixed Then
            Row = -1
        Else
            Row = c1fg_format.Row
        End If

        c1fg_format.Row = -1

        'クリア処理
        Dim i As Integer = 0
        ' RemoveItem without an index drops the last row, so this loop empties the grid from the
        ' bottom up while leaving the fixed header rows.
        For i = c1fg_format.Rows.Count - 1 To c1fg_format.Rows.Fixed Step -1
            c1fg_format.RemoveItem()
        Next

        '表示処理
        Dim dr() As DataRow = _dt.DefaultView.ToTable(True, K_KENSA_CRC_KEY, K_KENSA_NAME, K_IS_LOCAL_FORMAT, K_INTERNAL_FORMAT_NUM).Select(Nothing, K_INTERNAL_FORMAT_NUM)

        For Each dataRow As DataRow In dr

            ' A null key becomes -1, which later code reads as "exam name not yet in the master".
            Dim KENSA_CRC_KEY As Integer = If(IsDBNull(dataRow(K_KENSA_CRC_KEY)), -1, CInt(dataRow(K_KENSA_CRC_KEY)))
            Dim LOCAL_FORMAT_FLG As Boolean = CBool(dataRow(K_IS_LOCAL_FORMAT))
            Dim KENSA_NAME As String = If(IsDBNull(dataRow(K_KENSA_NAME)), EMPTY_STRING, CStr(dataRow(K_KENSA_NAME)))
            Dim INTERNAL_FORMAT_NUM As Integer = CInt(dataRow(K_INTERNAL_FORMAT_NUM))

            Dim items() As Object = New Object(3) {KENSA_CRC_KEY, LOCAL_FORMAT_FLG, KENSA_NAME, INTERNAL_FORMAT_NUM}

            c1fg_format.AddItem(items)

        Next

        ' When there are fewer data rows than the remembered index, the last row is chosen;
        ' otherwise the old index is kept. For example, with one fixed row, a remembered row 5 and
        ' three data rows left (Count 4), 4-1=3 is less than 5, so row 3 is selected. A remembered
        ' -1 stays -1.
        c1fg_format.Row = If(c1fg_format.Rows.Count - c1fg_format.Rows.Fixed < Row, c1fg_format.Rows.Count - 1, Row)

    End Sub

    Private Sub c1fg_items_show_row(ByVal row As Integer)
        Dim KENSA_CRC_KEY As Integer = CInt(c1fg_format.Item(row, K_KENSA_CRC_KEY))
        c1fg_items_show(KENSA_CRC_KEY)
    End Sub

    ''' <summary>
    ''' Fills the item grid for the format with the given exam-name key; Begin/EndUpdate suspend
    ''' redraw while rows are removed and added.
    ''' </summary>
    Private Sub c1fg_items_show(ByVal KENSA_CRC_KEY As Integer)

        c1fg_format_items.BeginUpdate()    '表示停止

        c1fg_format_items.Row = -1

        '見出し以外をすべてクリア
        Dim i As Integer = 0
        For i = c1fg_format_items.Rows.Count - 1 To c1fg_format_items.Rows.Fixed Step -1
            c1fg_format_items.RemoveItem()
        Next

        '項目表示処理

        Dim row As Integer = -1
        ' Finds the first format-grid row with this key; its name decides between the numeric and
        ' the text layout.
        For i = c1fg_format.Rows.Fixed To c1fg_format.Rows.Count - 1
            If CInt(c1fg_format.Item(i, K_KENSA_CRC_KEY)) = KENSA_CRC_KEY Then
                row = i
                Exit For
            End If
        Next

        ' Numeric format: rows with a format name come first, labelled T_NUMERIC, then rows with a
        ' null name, unlabelled, each group ordered by the normal minimum value.
        If CStr(c1fg_format.Item(row, K_LOCAL_FORMAT_NAME)) = PCK6_BLD_EXAM_FRMT Then
            '数値検査

            Dim dr() As DataRow = _dt.Select(K_KENSA_CRC_KEY & "=" & KENSA_CRC_KEY & " And " & K_LOCAL_FORMAT_NAME & " Is Not Null", K_NORMAL_MIN_VAL)

            For Each dataRow As DataRow In dr

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim FORMAT_NAME As String = T_NUMERIC
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, FORMAT_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next

            Dim dr0() As DataRow = _dt.Select(K_KENSA_CRC_KEY & "=" & KENSA_CRC_KEY & " And " & K_LOCAL_FORMAT_NAME & " Is Null", K_NORMAL_MIN_VAL)

            For Each dataRow As DataRow In dr0

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim FORMAT_NAME As String = EMPTY_STRING
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, FORMAT_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next

        Else
            '文章検査
            Dim dr() As DataRow = _dt.Select(K_KENSA_CRC_KEY & "=" & KENSA_CRC_KEY, K_ROW_NUM_IN_LOCAL_FORMAT)

            For Each dataRow As DataRow In dr

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim KENSA_TXT_DATA_NAME As String = CStr(dataRow(K_KENSA_TXT_DATA_NAME))
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, KENSA_TXT_DATA_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next
        End If

        c1fg_format_items.EndUpdate()

    End Sub

    ''' <summary>
    ''' Variant for formats without an exam-name key: rows are matched on the format name, with
    ''' single quotes doubled so the name is a valid DataTable filter literal.
    ''' </summary>
    Private Sub c1fg_items_show(ByVal LOCAL_FORMAT_NAME As String)

        c1fg_format_items.BeginUpdate()    '表示停止
        c1fg_format_items.Row = -1
        '見出し以外をすべてクリア
        Dim i As Integer = 0
        For i = c1fg_format_items.Rows.Count - 1 To c1fg_format_items.Rows.Fixed Step -1
            c1fg_format_items.RemoveItem()
        Next

        For i = c1fg_format.Rows.Fixed To c1fg_format.Rows.Count - 1
            If CStr(c1fg_format.Item(i, K_LOCAL_FORMAT_NAME)) = LOCAL_FORMAT_NAME Then
                Exit For
            End If
        Next

        ' For the numeric format the two groups are split on whether the text data name is null:
        ' null rows are labelled T_NUMERIC and listed first.
        If LOCAL_FORMAT_NAME = PCK6_BLD_EXAM_FRMT Then
            '数値検査

            Dim dr() As DataRow = _dt.Select(K_LOCAL_FORMAT_NAME & "='" & Replace(LOCAL_FORMAT_NAME, "'", "''") & "' And " & K_KENSA_TXT_DATA_NAME & " Is Null", K_NORMAL_MIN_VAL)

            For Each dataRow As DataRow In dr

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim FORMAT_NAME As String = T_NUMERIC
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, FORMAT_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next

            Dim dr0() As DataRow = _dt.Select(K_LOCAL_FORMAT_NAME & "='" & Replace(LOCAL_FORMAT_NAME, "'", "''") & "' And " & K_KENSA_TXT_DATA_NAME & " Is Not Null", K_NORMAL_MIN_VAL)

            For Each dataRow As DataRow In dr0

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim FORMAT_NAME As String = EMPTY_STRING
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, FORMAT_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next

        Else
            '文章検査
            Dim dr() As DataRow = _dt.Select(K_LOCAL_FORMAT_NAME & "='" & Replace(LOCAL_FORMAT_NAME, "'", "''") & "'", K_ROW_NUM_IN_LOCAL_FORMAT)

            For Each dataRow As DataRow In dr

                Dim ROW_NUM_IN_FORMAT As Integer = CInt(dataRow(K_ROW_NUM_IN_FORMAT))
                Dim KENSA_TXT_DATA_NAME As String = CStr(dataRow(K_KENSA_TXT_DATA_NAME))
                Dim Dsp_Digit As String = CStr(dataRow(K_Dsp_Digit))
                Dim Max_Digit As String = CStr(dataRow(K_Max_Digit))
                Dim displayOrder As String = CStr(dataRow(K_DISPLAY_ORDER))

                Dim items() As Object = New Object(4) {ROW_NUM_IN_FORMAT, KENSA_TXT_DATA_NAME, Dsp_Digit, Max_Digit, displayOrder}

                c1fg_format_items.AddItem(items)

            Next
        End If

        c1fg_format_items.EndUpdate()

    End Sub

    Private Sub btn_new_format_MouseClick(sender As Object, e As MouseEventArgs) Handles ddbtn_new_format.MouseClick

        With DirectCast(sender, DropDownButton)
            ' Negative means the click fell left of the button's split line, the main part; zero
            ' or more means the arrow part, which opens the menu.
            Dim bln_text As Integer = e.X - (.Width - .LinePosX)
            If bln_text >= 0 Then
                ' The menu form is placed at screen coordinates just under the button, 180 wide,
                ' with two entries and their readings.
                Dim screenPoint As Point = .PointToScreen(New Point(0, .Height - 2))
                Dim msglist As New List(Of String)(New String() {MESSAGE_83, MESSAGE_22})
                Dim readinglist As New List(Of String)(New String() {READING_26, READING_27})
                Dim ddilist As New DropDownItemKensa(screenPoint, 180, msglist.ToArray, readinglist.ToArray)
                ' The choice is handled when the menu form closes, not here.
                AddHandler ddilist.FormClosed, AddressOf Closed_DropDownListBuzai
                ddilist.Show()
            Else
                'ボタンを押して処理
                btn_new_format_Click2(ddbtn_new_format, Nothing)
            End If
        End With


    End Sub

    Private Sub btn_new_format_Click(sender As Object, e As EventArgs) Handles ddbtn_new_format.Click

    End Sub


    ''' <summary>
    ''' Reads the menu form's `ret` after it has closed: the Cancel value falls back to a plain new
    ''' format, and Book opens the add dialog with the current item grid passed in.
    ''' </summary>
    Private Sub Closed_DropDownListBuzai(sender As Object, e As EventArgs)
        Dim ret As Integer = DirectCast(sender, DropDownItemKensa).ret
        Select Case ret
            Case [ENUM].DDITEM_KENSA_MASTER.Cancel
                btn_new_format_Click2(ddbtn_new_format, Nothing)
            Case [ENUM].DDITEM_KENSA_MASTER.Book

                If c1fg_format.Row >= c1fg_format.Rows.Fixed Then
                    Dim KENSA_CRC_KEY As Integer = CInt(c1fg_format.Item(c1fg_format.Row, K_KENSA_CRC_KEY))
                End If

                ' The new format gets the next internal number after the last grid row, which
                ' holds the largest because the grid is sorted by that number; for example, last
                ' row 7 gives 8, and an empty grid gives 1.
                Dim ddg As Integer = 1
                If c1fg_format.Rows.Count > c1fg_format.Rows.Fixed Then
                    ddg = CInt(c1fg_format.Item(c1fg_format.Rows.Count - 1, K_INTERNAL_FORMAT_NUM)) + 1
                End If

                Dim frm As New DialogKensaFormatAddEdit(_dt, -1, ddg, c1fg_format_items)

                ' After OK the grid is rebuilt and the last row is selected, since the new format
                ' has the highest number. The name is read from the dialog's text box before
                ' Dispose.
                If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Call c1fg_format_Sort()
                    With c1fg_format
                        .Row = .Rows.Count - 1
                        ShowNotice(MESSAGE_4 & frm.tbx_format_name.Text & MESSAGE_5, Me)
                    End With
                    '更新あり
                    _editable = True
                End If
                frm.Dispose()

        End Select
    End Sub

    ''' <summary>
    ''' Opens the add dialog with key -1 and the next internal number, but only while a format row
    ''' is selected.
    ''' </summary>
    Private Sub btn_new_format_Click2(sender As Object, e As EventArgs)

        If c1fg_format.Row >= c1fg_format.Rows.Fixed Then

            Dim ddg As Integer = 1
            If c1fg_format.Rows.Count > c1fg_format.Rows.Fixed Then
                ddg = CInt(c1fg_format.Item(c1fg_format.Rows.Count - 1, K_INTERNAL_FORMAT_NUM)) + 1
            End If

            Dim frm As New DialogKensaFormatAddEdit(_dt, -1, ddg)

            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Call c1fg_format_Sort()

                With c1fg_format
                    .Row = .Rows.Count - 1
                    ShowNotice(MESSAGE_4 & frm.tbx_format_name.Text & MESSAGE_5, Me)
                End With

                '更新あり
                _editable = True

            End If
            frm.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Edit is chosen three ways: the numeric standard format gets the extra True argument, a row
    ''' with an exam-name key is edited by key, and a row with key -1 is edited by name. Each branch
    ''' exits after its dialog.
    ''' </summary>
    Private Sub btn_edit_format_Click(sender As Object, e As EventArgs) Handles btn_edit_format.Click

        If c1fg_format.Row < c1fg_format.Rows.Fixed Then
            Call MessageBox.Show(MESSAGE_258, MESSAGE_259, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim row As Integer = c1fg_format.Row

        Dim KENSA_CRC_KEY As Integer = CInt(c1fg_format.Item(c1fg_format.Row, K_KENSA_CRC_KEY))
        Dim INTERNAL_FORMAT_NUM As Integer = CInt(c1fg_format.Item(c1fg_format.Row, K_INTERNAL_FORMAT_NUM))
        Dim LOCAL_FORMAT_NAME As String = CStr(c1fg_format.Item(c1fg_format.Row, K_LOCAL_FORMAT_NAME))

        If LOCAL_FORMAT_NAME = PCK6_BLD_EXAM_FRMT Then
            '数値検査
            Dim frm As New DialogKensaFormatAddEdit(_dt, KENSA_CRC_KEY, INTERNAL_FORMAT_NUM, True)
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Call c1fg_format_Sort()
                ShowNotice(MESSAGE_4 & LOCAL_FORMAT_NAME & MESSAGE_243, Me)
                '更新あり
                _editable = True
            End If
            frm.Dispose()
            Exit Sub
        End If


        If KENSA_CRC_KEY <> -1 Then
            Dim frm As New DialogKensaFormatAddEdit(_dt, KENSA_CRC_KEY, INTERNAL_FORMAT_NUM)
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Call c1fg_format_Sort()
                ShowNotice(MESSAGE_4 & frm.tbx_format_name.Text & MESSAGE_243, Me)
                '更新あり
                _editable = True
            End If
            frm.Dispose()
            Exit Sub
        End If

        If KENSA_CRC_KEY = -1 Then
            Dim frm As New DialogKensaFormatAddEdit(_dt, LOCAL_FORMAT_NAME, INTERNAL_FORMAT_NUM)
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Call c1fg_format_Sort()
                ShowNotice(MESSAGE_4 & frm.tbx_format_name.Text & MESSAGE_243, Me)
                '更新あり
                _editable = True
            End If
            frm.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking the format grid routes to the same edit logic as the Edit button.
    ''' </summary>
    Private Sub c1fg_format_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_format.DoubleClick
        If c1fg_format.Rows.Count >= c1fg_format.Rows.Fixed Then
            btn_edit_format_Click(Me.btn_edit_format, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds `_dt` from a copy of itself with the rows in local-format row-number order.
    ''' </summary>
    Private Sub c1fg_format_Copy()

        Dim rset() As DataRow = _dt.Copy.Select(Nothing, K_ROW_NUM_IN_LOCAL_FORMAT)

        _dt.Clear()

        For Each row As DataRow In rset
            _dt.ImportRow(row)
        Next

    End Sub

    ''' <summary>
    ''' Checking a row's checkbox counts as an unsaved change; the check state is later saved as the
    ''' local-format flag.
    ''' </summary>
    Private Sub c1fg_format_CellChecked(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_format.CellChecked
        '更新あり
        _editable = True
    End Sub

    Private Sub btn_delete_format_Click(sender As Object, e As EventArgs) Handles btn_delete_format.Click


        If c1fg_format.Row < c1fg_format.Rows.Fixed Then Return

        Dim row As Integer = c1fg_format.Row

        Dim LOCAL_FORMAT_NAME As String = CStr(c1fg_format.Item(row, K_LOCAL_FORMAT_NAME))


        ' The numeric standard format can't be deleted, and neither can the last remaining format.
        If LOCAL_FORMAT_NAME = PCK6_BLD_EXAM_FRMT Then
            MessageBox.Show(STRING_67 & PCK6_BLD_EXAM_FRMT & STRING_68, DIALOG_TITLE_16, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If c1fg_format.Rows.Count - c1fg_format.Rows.Fixed = 1 Then
            MessageBox.Show(STRING_69, DIALOG_TITLE_16, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MessageBox.Show(LOCAL_FORMAT_NAME & MESSAGE_260, MESSAGE_261, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' All `_dt` rows with this format name are marked deleted; if one fails, RejectChanges
            ' undoes every pending change in `_dt` and the loop stops.
            Dim rset() As DataRow = _dt.Select(K_LOCAL_FORMAT_NAME & "='" & Replace(LOCAL_FORMAT_NAME, "'", "''") & "'")

            For Each dataRow As DataRow In rset
                Try
                    dataRow.Delete()
                Catch ex As Exception
                    _dt.RejectChanges()
                    MessageBox.Show(ex.Message)
                    Exit For
                End Try
            Next dataRow

            ' AcceptChanges removes the deleted rows from `_dt.Rows`; without it the save loop
            ' would meet rows whose values can't be read.
            _dt.AcceptChanges()

            Call c1fg_format_Sort()

            ShowNotice(STRING_67 & LOCAL_FORMAT_NAME & MESSAGE_244, Me)

            '更新あり
            _editable = True

        End If

    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' Stays True only when no row has its check column ticked; at least one ticked row is
        ' required before saving.
        Dim hasDot As Boolean = True

        For i As Integer = c1fg_format.Rows.Fixed To c1fg_format.Rows.Count - 1
            If CBool(c1fg_format.Item(i, C_CHECK_COL)) Then
                hasDot = False
                Exit For
            End If
        Next i

        If hasDot Then
            MessageBox.Show(MESSAGE_245, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If MessageBox.Show(MESSAGE_246, "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Dim connection As New SqlClient.SqlConnection(DB_CONNECTION_STRING)
            Try
                connection.Open()
                Dim command As SqlClient.SqlCommand = connection.CreateCommand
                Dim transact As SqlClient.SqlTransaction = connection.BeginTransaction
                command.Transaction = transact



                Try

                    ' Step order matters: exam-name rows are updated or inserted first, so that
                    ' the key lookups in the third step can find the new names inside the same
                    ' transaction.
                    command.CommandText = LocalFormatCommit()

                    If command.CommandText <> "" Then
                        command.ExecuteNonQuery()
                    End If

                    ' All existing format rows are deleted and then re-inserted from `_dt`, so
                    ' rows removed in the dialog disappear from the table.
                    command.CommandText = SQL_DELETE_BLOOD_EXAM_FORMAT & MST_BLOOD_EXAM_FORMAT

                    command.ExecuteNonQuery()

                    ' ExamFormatCommit runs lookups on this same command before its insert batch
                    ' is assigned back to CommandText.
                    command.CommandText = ExamFormatCommit(command)

                    If command.CommandText <> "" Then
                        command.ExecuteNonQuery()
                    End If

                    command.Transaction.Commit()

                Catch ex As Exception

                    ' On any failure the whole transaction is rolled back and the dialog stays
                    ' open; Finally still disposes the connection.
                    command.Transaction.Rollback()
                    MessageBox.Show(MESSAGE_SAVE_ERROR, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return

                End Try


            Finally
                If connection IsNot Nothing Then connection.Dispose()

            End Try

            '検査名のデータを取得する前に、数値検査のフォーマットが複数存在している検査については、@00の検査を削除する
            Try
                ' Runs after the commit on its own connection, outside the transaction: exam names
                ' whose given column is null are collected by CRC_KEY, and one batch of delete
                ' statements is sent for them. Exceptions here are caught, and the dialog still
                ' closes with Commit.
                Dim dtExamName As New DataTable
                Dim query As String = SELECT_AND_FROM & MST_BLOOD_EXAM_NAME & WHERE & MST_BLOOD_EXAM_FORMAT & IS_NOT_NULL
                Dim crckeyAry As List(Of Integer)
                Using daExamName As New SqlClient.SqlDataAdapter(query, DB_CONNECTION_STRING)
                    daExamName.Fill(dtExamName)
                End Using

                crckeyAry = New List(Of Integer)
                For Each row1 As DataRow In dtExamName.Rows
                    If IsDBNull(row1(PCK6_BLD_EXAM_NAME)) Then
                        crckeyAry.Add(CInt(row1(K_CRC_KEY)))
                    End If
                Next

                If crckeyAry.Count > 0 Then
                    Dim cmd As New Text.StringBuilder


                    For i As Integer = 0 To crckeyAry.Count - 1
                        cmd.Append(DELETE_FROM_WHERE & MST_BLOOD_EXAM_NAME & CRC_KEY_EQUAL_AND_PCK6_BLD_EXAM_FRMT & crckeyAry(i) & QUO_COMMA)
                    Next
                    Using cnt As New SqlClient.SqlConnection(DB_CONNECTION_STRING)

                        cnt.Open()

                        Dim command3 As SqlClient.SqlCommand = cnt.CreateCommand
                        command3.CommandText = cmd.ToString
                        command3.ExecuteNonQuery()

                    End Using

                End If
            Catch ex As Exception
            End Try

            _ret = Result.Commit
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Builds one SQL batch from the format grid: an UPDATE of name, check flag and display order
    ''' for rows that have an exam-name key, and an INSERT for rows with key -1. An empty grid gives
    ''' an empty string, which the caller skips.
    ''' </summary>
    Private Function LocalFormatCommit() As String

        Dim sql As New System.Text.StringBuilder

        '各行→検査フォーマット

        Dim i As Integer = 0


        For i = c1fg_format.Rows.Fixed To c1fg_format.Rows.Count - 1

            Dim KENSA_CRC_KEY As Integer = CInt(c1fg_format.Item(i, K_KENSA_CRC_KEY))
            Dim LOCAL_FORMAT_NAME As String = CStr(c1fg_format.Item(i, K_LOCAL_FORMAT_NAME))
            ' The check column is stored as 1 or 0.
            Dim IS_LOCAL_FORMAT As Integer = If(CBool(c1fg_format.Item(i, C_CHECK_COL)), 1, 0)
            Dim INTERNAL_FORMAT_NUM As Integer = CInt(c1fg_format.Item(i, K_INTERNAL_FORMAT_NUM))

            If KENSA_CRC_KEY <> -1 Then
                '項目→検査フォーマットを更新
                sql.Append(SQL_UPDATE_BLOOD_EXAM_FORMAT & MST_BLOOD_EXAM_NAME & SQL_SET)
                sql.Append(LOCAL_FORMAT_NAME_EQUAL & Replace(LOCAL_FORMAT_NAME, "'", "''") & "'")
                sql.Append(IS_UPDATE_MST & IS_LOCAL_FORMAT)
                sql.Append(DSP_SEQ & INTERNAL_FORMAT_NUM)
                sql.Append(WHERE & CRC_KEY_EQUAL & KENSA_CRC_KEY & QUO_COMMA)
            Else
                '検査を登録
                sql.Append(QuotedStrSQL & MST_BLOOD_EXAM_NAME)
                sql.Append(BLOOD_EXAM_NAME_COLUMNS_1)
                sql.Append(BLOOD_EXAM_NAME_COLUMNS_2)
                sql.Append(BLOOD_EXAM_NAME_COLUMNS_3)
                sql.Append(" VALUES(")
                sql.Append("'" & Replace(LOCAL_FORMAT_NAME, "'", "''") & "'")
                sql.Append(COMMA & "'" & IS_LOCAL_FORMAT & "'")
                sql.Append(COMMA & "'" & INTERNAL_FORMAT_NUM & "'")
                sql.Append(");")
            End If

        Next

        Return sql.ToString
    End Function

    Private Function ExamFormatCommit(ByVal cmd As SqlClient.SqlCommand) As String

        Dim sql As New System.Text.StringBuilder
        Dim paramIndex As Integer = 0

        ' Parameters are cleared first, so that only the ones for this batch are attached when the
        ' caller executes it.
        cmd.Parameters.Clear()

        '検査→検査フォーマットを登録
        For Each row As DataRow In _dt.Rows

            Dim KENSA_CRC_KEY As Integer = CInt(row(K_KENSA_CRC_KEY))
            Dim ROW_NUM_IN_FORMAT As Integer = CInt(row(K_ROW_NUM_IN_FORMAT))
            Dim NORMAL_MIN_VAL As Integer = CInt(row(K_NORMAL_MIN_VAL))
            Dim NORMAL_MAX_VAL As Object = If(IsDBNull(row(K_NORMAL_MAX_VAL)), CObj(DBNull.Value), CObj(CStr(row(K_NORMAL_MAX_VAL))))
            Dim KENSA_NAME As String = CStr(row(K_KENSA_NAME))

            ' A key of -1 means the exam name was added in this save; its key is looked up through
            ' the same command and transaction.
            If KENSA_CRC_KEY = -1 Then
                KENSA_CRC_KEY = KensaMasterCommit(cmd, KENSA_NAME)
            End If

            sql.Append(QuotedStrSQL & MST_BLOOD_EXAM_FORMAT)
            sql.Append(BLOOD_EXAM_FORMAT_COLUMNS_1)
            sql.Append(BLOOD_EXAM_FORMAT_COLUMNS_2)
            sql.Append(BLOOD_EXAM_FORMAT_COLUMNS_3)
            sql.Append(BLOOD_EXAM_FORMAT_COLUMNS_4)
            sql.Append(" VALUES(")
            sql.Append("'" & KENSA_CRC_KEY & "'")
            sql.Append(COMMA & "'" & ROW_NUM_IN_FORMAT & "'")
            Dim maxValParamName As String = "@NORMAL_MAX_VAL" & paramIndex
            paramIndex += 1
            cmd.Parameters.AddWithValue(maxValParamName, NORMAL_MAX_VAL)
            sql.Append(COMMA & maxValParamName)
            sql.Append(COMMA & "'" & NORMAL_MIN_VAL & "'")
            sql.Append(");")

        Next row

        Return sql.ToString

    End Function

    ''' <summary>
    ''' Looks up an exam-name key by text inside the caller's transaction, overwriting
    ''' `cmd.CommandText`. When the maximum key for that text is positive, a second query fetches
    ''' the key; otherwise it returns -1.
    ''' </summary>
    Private Function KensaMasterCommit(ByVal cmd As SqlClient.SqlCommand, ByVal top_value As String) As Integer

        Dim sql As String

        sql = SELECT_MAX & K_CRC_KEY & CLOSE_AS_MAX_NO_FROM & MST_BLOOD_EXAM_NAME & WHERE & K_TXT_STRING & "='" & Replace(top_value, "'", "''") & "'"

        cmd.CommandText = sql
        If CInt(cmd.ExecuteScalar) > 0 Then
            cmd.CommandText = SELECT_KENSA_CRC_KEY & MST_BLOOD_EXAM_NAME & WHERE & K_TXT_STRING & "='" & Replace(top_value, "'", "''") & "'"
            Return CInt(cmd.ExecuteScalar())
        Else
            Return -1
        End If

    End Function

End Class
