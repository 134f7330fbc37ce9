''' <summary>
''' Lets the user browse and edit two linked lists held in memory: category rows in dtCateMid, shown
''' in c1fg_cate_mid, and term rows in dtMedTerm, shown in c1fg_med_term for whichever category row
''' is selected. On load, both DataTables are filled from one of two pairs of sources. The pair is
''' picked by isChfCompSymptomConfirmationRequired and the user's answer, and Me_Shown then clicks
''' btn_chfcomp so the first group appears. The group buttons refill the category grid, a category
''' selection refills the term grid, and the add, edit, delete and drag handlers change the
''' DataTables, renumber sequence columns and redraw the grids from them. Nothing reaches the
''' database until btn_commit runs one transaction built from every row of both tables, or
''' btn_save_temp writes a batch to the other pair; either path closes the form with OK.
''' </summary>
Public Class FormEkarteMedicalTerm

    ''' <summary>
    ''' Set to True by every handler that changes either DataTable, and read only by
    ''' btn_cancel_Click to decide whether to ask before discarding.
    ''' </summary>
    Private isChanged As Boolean = False
    ''' <summary>
    ''' Chooses which pair of sources Me_Load reads. It is True only when a confirmation was
    ''' required and the user answered Yes.
    ''' </summary>
    Private isTempLoaded As Boolean = False
    ''' <summary>
    ''' Working copy of the category rows. Dialogs and grid handlers edit it in place, and the grid
    ''' is always rebuilt from it rather than edited directly.
    ''' </summary>
    Private dtCateMid As New DataTable
    Private dtMedTerm As New DataTable
    ''' <summary>
    ''' Declared Friend so it can be read from outside the class after the form closes. It is set to
    ''' True only by saveEkarteMedTermTemp, just before the form closes with OK.
    ''' </summary>
    Friend isTempSaved As Boolean = False
    ''' <summary>
    ''' The group button currently highlighted. It is Nothing until the first group button is
    ''' clicked, which Me_Shown does.
    ''' </summary>
    Private lastPushedButton As Button = Nothing

    ''' <summary>
    ''' Returns the same DataTable object the form edits, not a snapshot, so later edits on the form
    ''' show through it.
    ''' </summary>
    Friend ReadOnly Property MedTermTable As DataTable
        Get
            Return dtMedTerm
        End Get
    End Property

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Applies the common grid setup to both grids before any rows are added, then fills the two
    ''' DataTables.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles Me.Load
        Call W.CommonModule.SetC1FlexGridBase(c1fg_cate_mid)
        Call W.CommonModule.SetC1RowGlyph(c1fg_cate_mid)
        Call W.CommonModule.SetC1FlexGridBase(c1fg_med_term)
        Call W.CommonModule.SetC1RowGlyph(c1fg_med_term)

        ' When the check finds rows, the user chooses between the two sources. Yes appends one
        ' title suffix and switches to the second pair; No, or no rows found, appends the other
        ' suffix and keeps the first pair.
        If isChfCompSymptomConfirmationRequired() Then
            If MessageBox.Show(W.ap.gpp,
                           "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) _
                        = Windows.Forms.DialogResult.Yes Then
                Me.Text += W.ap.gpq
                isTempLoaded = True
            Else
                Me.Text += W.ap.flp
            End If
        Else
            Me.Text += W.ap.flp
        End If

        ' A failure here is shown but does not stop the form from opening, so either table may be
        ' empty or partly filled.
        Try
            If Not isTempLoaded Then
                Using dac = New SqlClient.SqlDataAdapter(String.Concat(
                    W.ap.bcw, W.ad.P, W.ap.bcv), W.ClsConst.CONN_STR_1)
                    dac.Fill(dtCateMid)
                End Using
                ' The second adapter must fill dtMedTerm from the same pair as dtCateMid, because
                ' terms are later matched to categories by dispid and category id.
                Using dac = New SqlClient.SqlDataAdapter(String.Concat(
                    W.ap.bcw, W.ad.x, W.ap.bcv), W.ClsConst.CONN_STR_1)
                    dac.Fill(dtMedTerm)
                End Using
            Else
                Using dac = New SqlClient.SqlDataAdapter(String.Concat(
                    W.ap.bcw, W.ad.O, W.ap.bcv), W.ClsConst.CONN_STR_1)
                    dac.Fill(dtCateMid)
                End Using
                Using dac = New SqlClient.SqlDataAdapter(String.Concat(
                    W.ap.bcw, W.ad.S, W.ap.bcv), W.ClsConst.CONN_STR_1)
                    dac.Fill(dtMedTerm)
                End Using
            End If
        Catch ex As Exception
            Call MessageBox.Show(W.ap.hzu & ex.Message, "",
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles Me.Shown
        ' Runs after Load has filled the tables. It simulates a click so the first group is
        ' highlighted and its categories listed, then parks focus on btn_dummy so no visible
        ' control starts focused.
        btn_chfcomp_Click(btn_chfcomp, New EventArgs)
        btn_dummy.Focus()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_cancel.Click
        ' Without changes the form closes at once. With changes, any answer except Yes (No is the
        ' default button) keeps the form open with its edits.
        If isChanged Then
            If MessageBox.Show(W.ap.Ο, W.ap.bci,
                            MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) _
                            <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '〔Method〕確認が必要か調べる
    Private Function isChfCompSymptomConfirmationRequired() As Boolean
        ' Runs a scalar query and returns True only for a result above zero. On a connection or
        ' query error it shows a message and returns False, so Me_Load falls back to the first
        ' pair of sources.
        Dim ret As Boolean = False

        Try
            Using cn = New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                cn.Open()
                Dim cm = cn.CreateCommand
                cm.CommandText = String.Concat(W.ap.bfw, W.ad.O, W.ap.bcv)
                If CInt(cm.ExecuteScalar) > 0 Then
                    ret = True
                Else
                    ret = False
                End If
            End Using
        Catch ex As Exception
            Call MessageBox.Show(W.ap.hzt & ex.Message, W.ap.ben,
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return ret
    End Function

    Private Sub CateMidButtonClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' Restores the previous button's visual-style background before highlighting the new one,
        ' so only one group button is ever coloured.
        If Not lastPushedButton Is Nothing Then
            lastPushedButton.UseVisualStyleBackColor = True
        End If
        lastPushedButton = DirectCast(sender, Button)
        ' Highlights the button with red at alpha 110.
        lastPushedButton.BackColor = Color.FromArgb(110, 255, 0, 0)
    End Sub

    Private Sub btn_chfcomp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_chfcomp.Click

        ' Each group button follows the same order: highlight, empty the category grid, refill it
        ' for a fixed group id (10 here), then select the first data row, which lets
        ' c1fg_cate_mid_SelChange load that category's terms.
        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        Call AddCateMidToC1fg(10)

        ' Skipped when the group has no categories, which leaves Row at -1 as set by
        ' Clear_cate_mid.
        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    Private Sub btn_symptom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn_symptom.Click
        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        ' Same sequence as btn_chfcomp_Click with group id 20.
        Call AddCateMidToC1fg(20)

        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    Private Sub btn_diag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btn_diag.Click

        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        ' Same sequence with group id 40; 40 is also one of the ids for which the term grid shows
        ' column hzs.
        Call AddCateMidToC1fg(40)

        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    Private Sub btn_treat_Click(sender As Object, e As EventArgs) Handles btn_treat.Click

        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        ' Same sequence with group id 50.
        Call AddCateMidToC1fg(50)

        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    Private Sub btn_med_rec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn_med_rec.Click

        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        ' Same sequence with group id 70; for this id the term grid hides column hzs.
        Call AddCateMidToC1fg(70)

        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    Private Sub btn_image_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                    Handles btn_image.Click

        CateMidButtonClicked(sender, e)

        Call Clear_cate_mid()
        ' Same sequence with group id 80; column hzs is hidden here as well.
        Call AddCateMidToC1fg(80)

        If c1fg_cate_mid.Rows.Count > c1fg_cate_mid.Rows.Fixed Then
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Fixed
        End If
    End Sub

    'Method:中カテゴリをc1fg_cate_midに追加する
    Private Sub AddCateMidToC1fg(ByVal flgid As Integer)
        ' Filters dtCateMid by the group id and sorts by column cai, so the grid order follows the
        ' stored sequence. It appends rows and does not clear first, so callers run Clear_cate_mid
        ' beforehand.
        For Each r As DataRow In dtCateMid.Select(String.Concat(
                                                W.ap.cag, flgid), W.ap.cai)
            ' The leading empty value fills the first grid column. The group id is written from
            ' the parameter rather than from the row, followed by four values taken from the
            ' DataRow.
            Dim ptrn() As Object = {"", flgid, r(W.ap.cad), r(W.ap.cae), r(W.ap.caf), r(W.ap.cai)}
            c1fg_cate_mid.AddItem(ptrn)
        Next
    End Sub

    'Method:c1fg_cate_midを初期化
    Private Sub Clear_cate_mid()
        ' Deselects before removing rows. RemoveItem without an argument drops the last row, so
        ' the loop runs once per data row; for example, 5 rows with 1 fixed row gives 4 removals
        ' and leaves only the header.
        c1fg_cate_mid.BeginUpdate()
        c1fg_cate_mid.Row = -1
        For i As Integer = c1fg_cate_mid.Rows.Count - 1 To c1fg_cate_mid.Rows.Fixed Step -1
            c1fg_cate_mid.RemoveItem()
        Next
        c1fg_cate_mid.EndUpdate()
    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_cate_mid_add.Click
        W.CommonModule.EraseNotice()

        ' Reads from the selected category row, so a category must be selected before this button
        ' is used.
        Dim dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
        Dim cateid As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)
        ' New category ids start at 101. Because c1fg_cate_mid_SelChange enables deletion only for
        ' ids of 100 or more, categories added here are always deletable.
        Dim cateseq As Integer = 101

        '新規カテゴリIDシーケンスを調べる
        While c1fg_cate_mid.FindRow(cateseq, c1fg_cate_mid.Rows.Fixed, c1fg_cate_mid.Cols(W.ap.hzd).Index, False) <> -1
            ' Takes the smallest id from 101 upward that is not already in column hzd. For
            ' example, with 101 and 102 present the loop stops at 103.
            cateseq += 1
        End While

        ' The dialog receives dtCateMid itself and adds the new row to it. Only the OK result
        ' causes a redraw.
        Dim dg = New DialogEkarteMedTermCateMidAddEdit(
                dtCateMid, dispid, cateid, cateseq)
        If dg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim addedRow As DataRow = dtCateMid.Rows(dtCateMid.Rows.Count - 1)
            Call Clear_cate_mid()
            ' Rebuilds the grid from the table for the same group and selects the last grid row.
            Call AddCateMidToC1fg(dispid)
            c1fg_cate_mid.Row = c1fg_cate_mid.Rows.Count - 1
            c1fg_cate_mid.Focus()
            isChanged = True
        End If
        dg.Dispose()
    End Sub


    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_cate_mid_edit.Click

        Dim dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
        Dim dispnm As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)
        Dim cateseq As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)
        ' Locates the DataRow by group id plus category id. It assumes at least one match, since
        ' element 0 is passed to the dialog.
        Dim postArray = dtCateMid.Select(String.Concat(
            W.ap.cag, dispid,
            W.ap.caj, cateseq))

        ' The dialog edits this DataRow in place, so the grid is rebuilt from the table afterwards
        ' rather than patched.
        Dim dg = New DialogEkarteMedTermCateMidAddEdit(
                dtCateMid, postArray(0))
        If dg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim lastRow As DataRow = dtCateMid.Rows(dtCateMid.Rows.Count - 1)
            Dim curr_line As Integer = c1fg_cate_mid.Row
            Call Clear_cate_mid()
            Call AddCateMidToC1fg(dispid)
            ' Restores the same row index after the rebuild, so the same position stays selected
            ' even if the sort order moved the edited category.
            c1fg_cate_mid.Row = curr_line
            c1fg_cate_mid.Focus()
            isChanged = True
        End If
        dg.Dispose()
    End Sub

    'ドラッグ並び替え後処理
    '  Rowの並び順を元にシーケンスを連番にする
    Private Sub c1fg_cate_mid_AfterDragRow(ByVal sender As Object,
            ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) _
                Handles c1fg_cate_mid.AfterDragRow
        ' Renumbers every data row from 1 in its new visual order. For example, after dragging,
        ' ids 102, 101, 103 get sequence 1, 2, 3.
        Dim mysender As C1.Win.C1FlexGrid.C1FlexGrid =
                            DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        Dim cateseq As Integer = 1
        For i As Integer = mysender.Rows.Fixed To mysender.Rows.Count - 1
            Dim l_cateId As Integer = mysender(i, W.ap.hzd)
            ' Writes the new number both to the grid column hzp and to each matching DataRow's cai
            ' column, so the next rebuild, which sorts by cai, keeps the dragged order.
            mysender(i, W.ap.hzp) = cateseq
            Dim l_dispId As Integer = mysender(i, W.ap.hzj)
            For Each r As DataRow In dtCateMid.Select(String.Concat(
                W.ap.cag, l_dispId,
                W.ap.caj, l_cateId))
                r(W.ap.cai) = cateseq
            Next
            cateseq += 1
        Next
        isChanged = True
    End Sub

    Private Sub c1fg_cate_mid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles c1fg_cate_mid.DoubleClick
        If c1fg_cate_mid.MouseRow >= c1fg_cate_mid.Rows.Fixed Then
            Call ButtonEdit_Click(btn_cate_mid_edit, New EventArgs)
        End If
    End Sub

    Private Sub c1fg_cate_mid_SelChange(ByVal sender As Object, ByVal e As EventArgs) _
                            Handles c1fg_cate_mid.SelChange
        ' Ignores selection changes while no data row is selected, such as the Row = -1 set during
        ' clearing.
        If c1fg_cate_mid.Row >= c1fg_cate_mid.Rows.Fixed Then
            Dim dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
            Dim cateid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)

            Call ClearAndAddMedTermToC1fg(dispid, cateid)

            ' Category ids below 100 keep the delete button disabled. For example, 99 disables it,
            ' while 101, assigned by ButtonAdd_Click, enables it.
            If cateid < 100 Then
                btn_cate_mid_del.Enabled = False
            Else
                btn_cate_mid_del.Enabled = True
            End If

            If c1fg_med_term.Rows.Count > c1fg_med_term.Rows.Fixed Then
                c1fg_med_term.Row = c1fg_med_term.Rows.Fixed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the term grid before delegating. Callers must use this two-argument form, because the
    ''' three-argument form only appends rows.
    ''' </summary>
    Private Sub ClearAndAddMedTermToC1fg(ByVal dispid As Integer, ByVal cateid As Integer)
        ClearC1fg_med_term()
        ' Passes column bzz of the selected category row as the third argument.
        Call ClearAndAddMedTermToC1fg(dispid, cateid,
                CStr(c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.bzz)))
    End Sub

    '選択された中カテゴリ(dispid,cateid)に含まれる所見をdtMedTermから読み込み
    '   c1fg_med_termに反映する。
    Private Sub ClearAndAddMedTermToC1fg(ByVal dispid As Integer,
            ByVal cateid As Integer, ByVal spline_focus_med_term_cepc_id As String)
        ' BeginUpdate is paired with EndUpdate in Finally, so redrawing resumes even if the loop
        ' throws.
        Try
            c1fg_med_term.BeginUpdate()

            Dim drs() As DataRow
            ' Category 99 uses a different filter that does not include a category id and is
            ' sorted by column cch. Every other category matches dispid plus category id and is
            ' sorted by ccd.
            If cateid <> 99 Then
                drs = dtMedTerm.Select(String.Concat(
                    W.ap.cag, dispid,
                    W.ap.caj, cateid),
                    W.ap.ccd)
            Else
                drs = dtMedTerm.Select(String.Concat(
                    W.ap.cag, dispid,
                    W.ap.hzr), W.ap.cch)
            End If

            For Each r As DataRow In drs
                Dim shinId As Integer = r(W.ap.cbz)
                Dim cateid_ As Integer = r(W.ap.cae)
                Dim prt_cepc_seq As Integer = r(W.ap.ccd)

                Dim s As String = spline_focus_med_term_cepc_id

                ' The displayed category value is looked up per term from dtCateMid using the
                ' term's own category id, so in the 99 list each row shows the category it belongs
                ' to. This requires a matching category row, since element 0 is read.
                s = CStr(dtCateMid.Select(String.Concat(
                    W.ap.cag, dispid,
                    W.ap.caj, cateid_))(0)(W.ap.caf))
                ' Removes every occurrence of W.ap.btu from the stored text before display only;
                ' the DataRow keeps the original.
                Dim termText As String = CStr(r(W.ap.ccb)).Replace(W.ap.btu, "")

                Dim ostpos As Integer = r(W.ap.cce)
                Dim df As Boolean = r(W.ap.cci)
                Dim cnpr As Integer = r(W.ap.cch)
                ' DBNull becomes an empty string so the grid cell never holds DBNull.
                Dim hsMedicalTerm As String _
                        = If(IsDBNull(r(W.ap.bfz)), "", CStr(r(W.ap.bfz)))

                ' The leading empty value fills the first grid column, and the remaining nine
                ' values fill the columns after it in order.
                Dim ptrn() As Object = {"", shinId, cateid_, prt_cepc_seq, s, termText, ostpos, df, cnpr, hsMedicalTerm}
                c1fg_med_term.AddItem(ptrn)
            Next

            ' Column hzs is shown only for group ids 10, 20, 40 and 50, and is hidden for 70, 80
            ' and any other id.
            Select Case dispid
                Case 10, 20, 40, 50
                    c1fg_med_term.Cols(c1fg_med_term.Cols(W.ap.hzs).Index).Visible = True
                Case Else
                    c1fg_med_term.Cols(c1fg_med_term.Cols(W.ap.hzs).Index).Visible = False
            End Select

            ' Edit and delete are enabled only while the list has rows. With no rows, focus
            ' returns to the category grid.
            If drs.Length > 0 Then
                btn_edit.Enabled = True
                btn_delete.Enabled = True
            Else
                btn_edit.Enabled = False
                btn_delete.Enabled = False
                c1fg_cate_mid.Focus()
            End If

        Catch ex As Exception
        Finally
            c1fg_med_term.EndUpdate()
        End Try
    End Sub

    Private Sub ClearC1fg_med_term()
        c1fg_med_term.BeginUpdate()
        ' Same removal pattern as Clear_cate_mid: deselect, then drop the last row once per data
        ' row.
        c1fg_med_term.Row = -1
        For i As Integer = c1fg_med_term.Rows.Count - 1 To c1fg_med_term.Rows.Fixed Step -1
            c1fg_med_term.RemoveItem()
        Next
        c1fg_med_term.EndUpdate()
    End Sub

    'ドラッグ並び替え後処理
    '  Rowの並び順を元にシーケンスを連番にする
    Private Sub c1fg_med_term_AfterDragRow(ByVal sender As Object,
            ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) _
                Handles c1fg_med_term.AfterDragRow

        Dim mysender As C1.Win.C1FlexGrid.C1FlexGrid =
                            DirectCast(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        ' Reads the category from the selected category row, because a drag here does not change
        ' which category is selected.
        Dim catemid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)

        Dim cateseq As Integer = 1
        ' Ordinary categories renumber column ccd from 1 in grid order, matching each grid row to
        ' its DataRow by id through filter hzl. This branch assumes each id exists in the table.
        If catemid <> 99 Then

            For i As Integer = mysender.Rows.Fixed To mysender.Rows.Count - 1
                Dim shinid As Integer = mysender(i, W.ap.cbz)
                dtMedTerm.Select(String.Concat(
                    W.ap.hzl, shinid))(0)(W.ap.ccd) = cateseq
                mysender(i, W.ap.ccd) = cateseq
                cateseq += 1
            Next
        Else
            ' For category 99 the order lives in column cch and its grid copy hzq. Ids with no
            ' DataRow are skipped without using a number, so the sequence stays gapless.
            For i As Integer = mysender.Rows.Fixed To mysender.Rows.Count - 1
                Dim shinid As Integer = mysender(i, W.ap.cbz)
                Dim r() = dtMedTerm.Select(String.Concat(
                    W.ap.hzl, shinid))
                If r.Length > 0 Then
                    r(0)(W.ap.cch) = cateseq
                    mysender(i, W.ap.hzq) = cateseq
                    cateseq += 1
                End If
            Next
        End If
        isChanged = True
    End Sub

    Private Sub c1fg_med_term_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles c1fg_med_term.DoubleClick

        ' Opens the editor only when the pointer is over a data cell, not over the header row or
        ' fixed column.
        If c1fg_med_term.MouseCol >= c1fg_med_term.Cols.Fixed AndAlso _
            c1fg_med_term.MouseRow >= c1fg_med_term.Rows.Fixed Then
            Call ButtonEdit_Click2(btn_edit, New EventArgs)
        End If
    End Sub

    Private Sub ButtonAdd_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_add.Click

        W.CommonModule.EraseNotice()

        ' All values for the new term come from the selected category row, so the dialog can fill
        ' the new DataRow's category fields and sequence.
        Dim dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
        Dim cateid As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)
        Dim catemid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)
        Dim prtcat_cepc_seq As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.bzz)
        Dim prtcepcseq As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzp)


        Dim dg = New DialogEkarteMedTermAddEdit(
                dtMedTerm, dispid, cateid, catemid, prtcat_cepc_seq, prtcepcseq)
        If dg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim addedRow As DataRow = dtMedTerm.Rows(dtMedTerm.Rows.Count - 1)
            ' Rebuilds the list and selects the last grid row.
            Call ClearAndAddMedTermToC1fg(dispid, catemid)
            c1fg_med_term.Row = c1fg_med_term.Rows.Count - 1
            c1fg_med_term.Focus()
            isChanged = True
        End If
        dg.Dispose()
    End Sub

    Private Sub ButtonEdit_Click2(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_edit.Click

        W.CommonModule.EraseNotice()

        ' Without a selected data row, it shows a message and stops before any grid read.
        If c1fg_med_term.Row < c1fg_med_term.Rows.Fixed Then
            MessageBox.Show(W.ap.hzc, W.ap.bdk, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
        Dim cateid As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)
        Dim catemid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)
        Dim medtermshine As String = c1fg_med_term(c1fg_med_term.Row, W.ap.bzz)
        Dim cepcseq As Integer = c1fg_med_term(c1fg_med_term.Row, W.ap.cbz)
        ' Finds the DataRow by the id in column cbz through filter hzl; at least one match is
        ' assumed.
        Dim selectedRow = dtMedTerm.Select(String.Concat(
            W.ap.hzl, cepcseq))(0)

        Dim dg = New DialogEkarteMedTermAddEdit(
                dtMedTerm, selectedRow, cateid, medtermshine)
        If dg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If catemid <> 99 Then
                ' Reloads using the category stored on the edited row, which may differ from the
                ' selected category if the dialog changed it.
                catemid = selectedRow(W.ap.cae)
                Dim row_line As Integer = c1fg_med_term.Row
                Call ClearAndAddMedTermToC1fg(dispid, catemid)
                c1fg_med_term.Row = row_line
            Else
                ' In category 99, renumbers column cch from 1 over the rows matched by filter ccf
                ' in their current cch order. For example, 2, 5, 9 becomes 1, 2, 3.
                Dim sameShinRows() = dtMedTerm.Select(W.ap.ccf, W.ap.cch)
                For i As Integer = 0 To sameShinRows.Length - 1
                    sameShinRows(i)(W.ap.cch) = i + 1
                Next
                Dim rline As Integer = c1fg_med_term.Row
                Call ClearAndAddMedTermToC1fg(dispid, catemid)
                If c1fg_med_term.Rows.Count > c1fg_med_term.Rows.Fixed Then
                    ' Reselects the edited term by its id. If it no longer appears in the 99 list,
                    ' it selects the row nearest the old position instead.
                    Dim pos As Integer = c1fg_med_term.FindRow(cepcseq,
                            c1fg_med_term.Rows.Fixed, c1fg_med_term.Cols.IndexOf(W.ap.cbz), True)
                    If pos <> -1 Then
                        c1fg_med_term.Row = pos
                    Else
                        Call W.CommonModule.SelectNearRow(rline, c1fg_med_term)
                    End If
                End If
            End If
            c1fg_med_term.Focus()
            isChanged = True
        End If
        dg.Dispose()
    End Sub


    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_delete.Click

        W.CommonModule.EraseNotice()

        If c1fg_med_term.Row < c1fg_med_term.Rows.Fixed Then
            MessageBox.Show(W.ap.hzc, W.ap.bdk, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim catemid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzd)
        Dim cepcseq As Integer = c1fg_med_term(c1fg_med_term.Row, W.ap.cbz)
        Dim medtermshine As String = CStr(c1fg_med_term(c1fg_med_term.Row, W.ap.cby))

        ' For an ordinary category, the term row is removed from dtMedTerm. In category 99 the
        ' term is either kept and unflagged, or removed, depending on the term row's own category.
        If catemid <> 99 Then
            Dim isDeletionConfirmed As Boolean = False
            ' With more than one term, a single confirmation (default No) is enough to delete.
            If c1fg_med_term.Rows.Count - c1fg_med_term.Rows.Fixed > 1 Then
                If MessageBox.Show(String.Concat(
                        W.ap.bes, medtermshine, W.ap.cox),
                        W.ap.beu, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) _
                        <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            Else
                ' The last term of a category below 99 cannot be deleted. The last term of a
                ' category above 100 can be, but only after a confirmation that also removes the
                ' category itself.
                If catemid < 99 Then
                    MessageBox.Show(W.ap.hze, W.ap.hzf, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf catemid > 100 Then
                    If MessageBox.Show(String.Concat(
                            W.ap.bes, medtermshine, W.ap.hzg),
                            W.ap.hzf, MessageBoxButtons.YesNo, MessageBoxIcon.Information) _
                            <> Windows.Forms.DialogResult.Yes Then
                        Exit Sub
                    Else
                        isDeletionConfirmed = True
                    End If
                End If
            End If
            ' This lookup uses filter hzh, not the hzl filter used elsewhere, and assumes exactly
            ' one match for the id.
            Dim r As DataRow = dtMedTerm.Select(String.Concat(
                W.ap.hzh, cepcseq))(0)
            dtMedTerm.Rows.Remove(r)

            Dim idx As Integer = 1
            ' Renumbers column ccd from 1 among the category's remaining terms in their existing
            ' order. For example, after deleting the term with sequence 2, the sequences 1, 3, 4
            ' become 1, 2, 3.
            For Each rt As DataRow In dtMedTerm.Select(String.Concat(
                W.ap.hzi, catemid), W.ap.ccd)
                rt(W.ap.ccd) = idx
                idx += 1
            Next

            ' Once the category's last term is gone, the category row is removed as well. The
            ' remaining categories of the group are renumbered in cai order, and the handler exits
            ' before the term reload below, because no category stays selected there.
            If isDeletionConfirmed Then

                '中カテゴリコントロールの対象行を削除
                Dim new_focus_catemid_row As Integer = c1fg_cate_mid.Row
                Dim m_dispid As Integer = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)
                Dim m_cateid As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)
                Dim rOnCateMid As DataRow = dtCateMid.Select(
                        String.Concat(W.ap.cag, m_dispid,
                        W.ap.caj, catemid))(0)
                dtCateMid.Rows.Remove(rOnCateMid)

                'シーケンス順変更
                Dim cateIdx As Integer = 1
                For Each rt As DataRow In dtCateMid.Select(
                            String.Concat(W.ap.cag, m_dispid),
                            W.ap.cai)
                    rt(W.ap.cai) = cateIdx
                    cateIdx += 1
                Next

                Call Clear_cate_mid()
                Call AddCateMidToC1fg(m_dispid)
                W.CommonModule.SelectNearRow(new_focus_catemid_row, c1fg_cate_mid)
                Exit Sub
            End If
        Else
            Dim row = dtMedTerm.Select(String.Concat(
                W.ap.hzl, cepcseq))(0)
            Dim termval As String = c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzk)

            ' When the term belongs to a category other than 99, its row stays in dtMedTerm. Flag
            ' cci is cleared and cch is set to -1 after a confirmation that shows the category
            ' value twice.
            If CInt(c1fg_med_term(c1fg_med_term.Row, W.ap.hzd)) <> 99 Then
                If MessageBox.Show(
                        String.Concat(W.ap.bes, medtermshine, W.ap.hzm, termval,
                        W.ap.hzn, termval, W.ap.hzo),
                        W.ap.beu, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) _
                        <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                row(W.ap.cci) = False
                row(W.ap.cch) = -1
            Else
                If MessageBox.Show(String.Concat(
                            W.ap.bes, medtermshine, W.ap.cox),
                            W.ap.beu, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) _
                            <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
                ' Only a term whose own category is 99 is removed from the table.
                dtMedTerm.Rows.Remove(row)
            End If

            ' Closes gaps in column cch in the same way as ButtonEdit_Click2, renumbering from 1
            ' in existing order.
            Dim sameShinRows() = dtMedTerm.Select(W.ap.ccf, W.ap.cch)
            For i As Integer = 0 To sameShinRows.Length - 1
                sameShinRows(i)(W.ap.cch) = i + 1
            Next

        End If

        ' Rebuilds the term list for the selected category and selects the row nearest the old
        ' position, since the deleted row's index may now be past the end.
        Dim curr_row As Integer = c1fg_med_term.Row
        Call ClearAndAddMedTermToC1fg(CInt(c1fg_cate_mid(c1fg_cate_mid.Row, W.ap.hzj)), catemid)
        W.CommonModule.SelectNearRow(curr_row, c1fg_med_term)
        c1fg_med_term.Focus()
        isChanged = True
    End Sub

    Private Sub btn_commit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_commit.Click
        ' Commits only on an explicit Yes; the default button is No.
        If MessageBox.Show(W.ap.hzb,
                        W.ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            commitEkarteMedinals()
        End If
    End Sub

    Private Sub commitEkarteMedinals()
        ' Every statement runs on one command inside one transaction. If any step throws, Commit
        ' is never reached and disposing the connection rolls the work back, so the form stays
        ' open with its in-memory edits.
        Try
            Using cn = New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                cn.Open()
                Dim cm = cn.CreateCommand
                cm.Transaction = cn.BeginTransaction

                ' Two statements are run for each of the sources Me_Load reads when isTempLoaded
                ' is False, before the rows are rebuilt.
                cm.CommandText = String.Concat(W.ap.bcu, W.ad.P, W.ap.bcv)
                cm.ExecuteNonQuery()
                cm.CommandText = String.Concat(W.ap.bcu, W.ad.x, W.ap.bcv)
                cm.ExecuteNonQuery()

                cm.CommandText = String.Concat(W.ap.gpk, W.ad.P, W.ap.gpl)
                cm.ExecuteNonQuery()
                cm.CommandText = String.Concat(W.ap.gpk, W.ad.x, W.ap.gpl)
                cm.ExecuteNonQuery()

                Dim sbq As New System.Text.StringBuilder
                ' One statement is appended per category row, in column hyn order. Text values go
                ' through EscapeLiteral and are wrapped in bel and bcr, while numeric values are
                ' appended as-is.
                For Each row As DataRow In dtCateMid.Select(Nothing, W.ap.hyn)
                    sbq.Append(String.Concat(W.ap.bcn, W.ad.P))
                    sbq.Append(W.ap.bco)
                    sbq.Append(W.ap.cac)
                    sbq.Append(W.ap.hys)
                    sbq.Append(W.ap.hyt)
                    sbq.Append(W.ap.hyu)
                    sbq.Append(W.ap.hyv)
                    sbq.Append(W.ap.bcq)
                    sbq.Append(CStr(row(W.ap.cac)))
                    sbq.Append(String.Concat(W.ap.bel, EscapeLiteral(CStr(row(W.ap.cad))), W.ap.bcr))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.cae))))
                    sbq.Append(String.Concat(W.ap.bel, EscapeLiteral(CStr(row(W.ap.caf))), W.ap.bcr))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.cai))))
                    sbq.Append(W.ap.biq)
                    sbq.Append(W.ap.bcv)
                Next

                ' One statement is appended per term row, in column hyo order. Flag cci becomes
                ' bhs when True and bhr when False, and bfz is appended only when numeric, so
                ' DBNull or text becomes bgb.
                For Each row As DataRow In dtMedTerm.Select(Nothing, W.ap.hyo)
                    sbq.Append(String.Concat(W.ap.bcn, W.ad.x))
                    sbq.Append(W.ap.bco)
                    sbq.Append(W.ap.cac)
                    sbq.Append(W.ap.hyt)
                    sbq.Append(W.ap.hyw)
                    sbq.Append(W.ap.hyx)
                    sbq.Append(W.ap.hyy)
                    sbq.Append(W.ap.hyz)
                    sbq.Append(W.ap.hza)
                    sbq.Append(W.ap.fkn)
                    sbq.Append(W.ap.bcq)
                    sbq.Append(CStr(row(W.ap.cac)))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.cae))))
                    sbq.Append(String.Concat(W.ap.bel, EscapeLiteral(CStr(row(W.ap.ccb))), W.ap.bcr))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.ccd))))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.cce))))
                    sbq.Append(String.Concat(W.ap.bcs, If(CBool(row(W.ap.cci)),
                        W.ap.bhs, W.ap.bhr)))
                    sbq.Append(String.Concat(W.ap.bcs, CStr(row(W.ap.cch))))
                    sbq.Append(String.Concat(W.ap.bcs, If(IsNumeric(row(W.ap.bfz)),
                        CStr(row(W.ap.bfz)), W.ap.bgb)))
                    sbq.Append(W.ap.biq)
                    sbq.Append(W.ap.bcv)
                Next

                ' The whole row batch goes to the server in a single call.
                cm.CommandText = sbq.ToString
                cm.ExecuteNonQuery()

                ' Finally, the sources Me_Load reads when isTempLoaded is True are processed
                ' within the same transaction.
                cm.CommandText = String.Concat(W.ap.bcu, W.ad.O, W.ap.bcv)
                cm.ExecuteNonQuery()
                cm.CommandText = String.Concat(W.ap.bcu, W.ad.S, W.ap.bcv)
                cm.ExecuteNonQuery()

                cm.Transaction.Commit()
            End Using

            ' Runs only after a successful commit, so closing with OK signals that the data was
            ' written.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Call MessageBox.Show(W.ap.gpg & ex.Message, W.ap.ben,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub btn_save_temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                            Handles btn_save_temp.Click
        ' Saves only on OK; the default button is Cancel.
        If MessageBox.Show(W.ap.hyq, W.ap.hyr,
                MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
            saveEkarteMedTermTemp()
        End If
    End Sub

    Private Sub saveEkarteMedTermTemp()
        ' No explicit transaction is opened here, so each ExecuteNonQuery completes on its own. On
        ' an error the message is shown and the form stays open.
        Try
            Using cn = New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                cn.Open()
                Dim cm = cn.CreateCommand
                cm.CommandText = String.Concat(W.ap.dlt, W.ad.ca, W.ap.bcv)
                cm.ExecuteNonQuery()

                Dim at_pt_dr As New System.Collections.Generic.List(Of String)
                cm.CommandText = W.ap.ecy
                ' Reads column ecz of every returned row into at_pt_dr.
                Using r = cm.ExecuteReader
                    Do While r.Read
                        Call at_pt_dr.Add(CStr(r(W.ap.ecz)))
                    Loop
                End Using

                ' The same two sources Me_Load reads when isTempLoaded is True are processed
                ' before the batch below is written.
                cm.CommandText = String.Concat(W.ap.cti, W.ad.O, W.ap.bcv)
                cm.ExecuteNonQuery()

                cm.CommandText = String.Concat(W.ap.cti, W.ad.S, W.ap.bcv)
                cm.ExecuteNonQuery()

                Dim sbq As New System.Text.StringBuilder

                For Each row As DataRow In dtCateMid.Select(Nothing, W.ap.hyn)
                    sbq.Append(String.Concat(W.ap.bcn, W.ad.O))
                    sbq.Append(W.ap.gpf)
                    ' Column 0 of each table is skipped. For example, with 6 columns, values 1 to
                    ' 5 are written, each escaped, wrapped in bcr and separated by bcs.
                    For i As Integer = 1 To row.Table.Columns.Count - 1
                        sbq.Append(String.Concat(
                                   If(i = 1, "", W.ap.bcs),
                                   W.ap.bcr,
                                   EscapeLiteral(CStr(row(i))),
                                   W.ap.bcr
                                    ))
                    Next
                    sbq.Append(W.ap.biq)
                    sbq.Append(W.ap.bcv)
                Next

                For Each row As DataRow In dtMedTerm.Select(Nothing, W.ap.hyo)
                    sbq.Append(String.Concat(W.ap.bcn, W.ad.S))
                    sbq.Append(W.ap.gpf)
                    For i As Integer = 1 To row.Table.Columns.Count - 1
                        sbq.Append(If(i = 1, "", W.ap.bcs))

                        ' Column bfz is the only value written without wrapping. It is appended
                        ' as-is when numeric, otherwise as bgb, in the same way as in
                        ' commitEkarteMedinals.
                        If row.Table.Columns(i).ColumnName <> W.ap.bfz Then
                            sbq.Append(String.Concat(
                                W.ap.bcr,
                                EscapeLiteral(CStr(row(i))),
                                W.ap.bcr
                                ))
                        Else
                            sbq.Append(If(IsNumeric(row(i)),
                                   CStr(row(i)),
                                   W.ap.bgb
                                  ))
                        End If
                    Next
                    sbq.Append(W.ap.biq)
                    sbq.Append(W.ap.bcv)
                Next

                cm.CommandText = sbq.ToString
                cm.ExecuteNonQuery()

                ' The flag is set only after the batch succeeds, just before the form closes with
                ' OK.
                isTempSaved = True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End Using

        Catch ex As Exception
            Call MessageBox.Show(W.ap.hyp & ex.Message, W.ap.ben,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Function EscapeLiteral(ByVal value As String) As String
        ' Nothing is returned unchanged. Otherwise each occurrence of W.ap.bcr is doubled, so a
        ' value containing it once comes back containing it twice in that spot.
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace(W.ap.bcr, String.Concat(W.ap.bcr, W.ap.bcr))
    End Function
End Class
