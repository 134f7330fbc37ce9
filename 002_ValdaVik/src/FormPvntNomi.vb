' Lets the user maintain the item master for a set of pet kinds: both master tables are loaded
' once into DataTables, the items are shown in a C1FlexGrid filtered by the kind chosen in the
' combo box, and the changes are saved in one transaction when the user confirms. dtNomi is the
' working copy of every item across all kinds. Add, edit, delete, drag-reorder and visibility
' toggles all change dtNomi, and FillNomiGrid rebuilds the grid from it. The sort-index column
' links a grid row back to its DataRow. isEdited records any change so that closing without saving
' asks for confirmation.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Text

Public Class FormPvntNomi
    ''' <summary>
    ''' Style names registered on the grid in Load and looked up again by name in OwnerDrawCell, so
    ''' both must exist before the grid first paints.
    ''' </summary>
    Private Shared ReadOnly STYLE_VISIBLE As String = W.ap.fyc()
    Private Shared ReadOnly STYLE_INVISIBLE_A As String = W.ap.fyd()
    ''' <summary>
    ''' Holds every item of every kind, not only the selected one; nothing reaches the database
    ''' until UpdateDB runs.
    ''' </summary>
    Private dtNomi As New DataTable  '名目DT
    Private dtKind As New DataTable  '類別DT
    ''' <summary>
    ''' Set by add, edit, delete, drag and check changes; read only by the cancel handler.
    ''' </summary>
    Private isEdited As Boolean = False  '自画面での操作があればTrue

    '初期化
    Private Sub FormPvntNomi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '類別名を取得
        Using kindAdapter As New SqlDataAdapter(W.ap.bcw() & W.ClsConst.MST_PET_KIND, W.ClsConst.CONN_STR_1)
            ' If loading fails, the error is shown and the screen is closed.
            Try
                Call kindAdapter.Fill(dtKind)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End Try
        End Using

        '名目をDBから取得する
        Using nomiAdapter As New SqlDataAdapter(W.ap.bcw() & W.ClsConst.MST_PVNT_NOMI, W.ClsConst.CONN_STR_1)
            ' Both tables must load before the grid is set up, because SetKindItems reads dtKind
            ' and the first grid fill reads dtNomi.
            Try
                Call nomiAdapter.Fill(dtNomi)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End Try
        End Using

        Call W.CommonModule.SetC1FlexGridBase(c1fg_nomi)
        Call W.CommonModule.SetC1RowGlyph(c1fg_nomi)

        c1fg_nomi.Styles.Add(STYLE_INVISIBLE_A).BackColor = W.ClsConst.colorG1
        c1fg_nomi.Styles.Add(STYLE_VISIBLE).BackColor = Color.White

        '表示設定
        Call SetKindItems()
        ' Selecting index 0 raises SelectedIndexChanged, which performs the first FillNomiGrid. It
        ' relies on SetKindItems having added at least one name.
        cbbx_kind.SelectedIndex = 0

    End Sub

    '描画完了時
    Private Sub FormPvntNomi_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        btn_dummy.Focus()  'ダミーフォーカス
    End Sub

    '類別DTの名称をコンボボックスに反映させる
    Private Sub SetKindItems()

        ' Clearing the selection before clearing the items raises the change handler when an item
        ' was selected.
        cbbx_kind.SelectedIndex = -1
        cbbx_kind.Items.Clear()

        ' Rows come from the Select filter and sort expressions, and only names equal to one of
        ' the six fixed values are offered.
        For Each kindRow As DataRow In dtKind.Select(W.ap.fxn(), W.ap.fxo())
            Dim kindName As String = CStr(kindRow(W.ap.fxp()))
            Select Case kindName
                Case W.ap.bix(), W.ap.biy(), W.ap.fxq(), W.ap.fxr(), W.ap.fxs(), W.ap.fxt()
                    cbbx_kind.Items.Add(kindName)
            End Select
        Next

    End Sub

    '類別が変更された
    Private Sub cbbx_kind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbbx_kind.SelectedIndexChanged

        ' The grid holds every kind and hides the others, so the first visible row, not the first
        ' row, becomes the current row.
        Call FillNomiGrid()

        '最初の表示行へ
        For i As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            If c1fg_nomi.Rows(i).Visible Then
                c1fg_nomi.Row = i
                Exit For
            End If
        Next

        c1fg_nomi.Focus()
    End Sub

    '確定
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        Call W.CommonModule.EraseNotice()
        ' No is the default button. If UpdateDB fails, DialogResult is left unset and the form
        ' stays open with the unsaved edits.
        If MessageBox.Show(W.ap.glz(), W.ap.bck(), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            If UpdateDB() = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If

    End Sub

    '閉じる
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        Call W.CommonModule.EraseNotice()

        ' OrElse skips the confirmation entirely when nothing has been edited on this screen.
        If Not isEdited OrElse MessageBox.Show(W.ap.Ο(), W.ap.bci(), MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    '新規追加
    Private Sub btn_add_item_Click(sender As Object, e As EventArgs) Handles btn_add_item.Click

        Call W.CommonModule.EraseNotice()
        ' Nothing as the third argument means add, while the edit handler passes the selected
        ' DataRow. The grid is rebuilt from dtNomi only when the dialog returns OK.
        If New DialogPvntNomiAddEdit(dtNomi, cbbx_kind.Text, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Call FillNomiGrid()
            ' FillNomiGrid adds rows in sort-index order, so the last grid row is the one with the
            ' highest sort index.
            c1fg_nomi.Row = c1fg_nomi.Rows.Count - 1  '末尾（追加分）へ
            Call W.CommonModule.ShowNotice(W.ap.gly(), Me)
            isEdited = True
        End If

    End Sub

    '編集
    Private Sub btn_edit_item_Click(sender As Object, e As EventArgs) Handles btn_edit_item.Click

        Call W.CommonModule.EraseNotice()

        '選択行がない場合、スルー
        If c1fg_nomi.Row < c1fg_nomi.Rows.Fixed Then
            MessageBox.Show(W.ap.glq(), W.ap.glu(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim sortIndex As Integer  '並び順
        Dim nomiRow As DataRow    '名目レコード

        ' The sort index read from the grid, together with the kind text, locates the backing
        ' DataRow.
        sortIndex = CInt(c1fg_nomi(c1fg_nomi.Row, W.ap.gkz()))
        nomiRow = dtNomi.Select(W.ap.glv() & cbbx_kind.Text & W.ap.glw() & sortIndex)(0)

        If New DialogPvntNomiAddEdit(dtNomi, cbbx_kind.Text, nomiRow).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Call FillNomiGrid()
            ' FillNomiGrid cleared the selection, so the edited row is found again by its
            ' sort-index value in the sort column.
            c1fg_nomi.Row = c1fg_nomi.FindRow(nomiRow(W.ap.gkz()), c1fg_nomi.Rows.Fixed, c1fg_nomi.Cols(W.ap.gkz()).Index, True)
            Call W.CommonModule.ShowNotice(W.ap.glx(), Me)
            isEdited = True
        End If

    End Sub

    '削除
    Private Sub btn_delete_item_Click(sender As Object, e As EventArgs) Handles btn_delete_item.Click

        Call W.CommonModule.EraseNotice()

        '選択行がない場合、スルー
        If c1fg_nomi.Row < c1fg_nomi.Rows.Fixed Then
            MessageBox.Show(W.ap.glq(), W.ap.glr(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Hidden rows belong to other kinds, so only visible rows count toward this kind's total.
        Dim visibleCount As Integer = 0  '可視行カウント

        '可視行数を数える
        For i As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            If c1fg_nomi.Rows(i).Visible Then
                visibleCount = visibleCount + 1
            End If
        Next

        ' The last remaining item of a kind cannot be deleted; with one visible row, the message
        ' is shown and nothing changes.
        If visibleCount = 1 Then  '可視行が１つしかなければ削除はNG
            MessageBox.Show(W.ap.gls(), W.ap.glr(), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The name is captured before removal because both the confirmation and the notice need
        ' it.
        Dim nomiName As String = CStr(c1fg_nomi(c1fg_nomi.Row, W.ap.bqg()))

        If MessageBox.Show(W.ap.bes() & nomiName & W.ap.bet(), W.ap.beu(), MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then

            '行を削除
            Dim removeRow As DataRow = dtNomi.Select(W.ap.glp() & CInt(c1fg_nomi(c1fg_nomi.Row, W.ap.gkz())))(0)
            ' Rows.Remove takes the row out of the table entirely. SplitKeyIds later finds its key
            ' missing and treats it as deleted.
            dtNomi.Rows.Remove(removeRow)

            '並び順を振り直す
            Dim sortedRows As DataRow() = dtNomi.Select(Nothing, W.ap.glt())
            ' Renumbers all kinds consecutively from 1 in the order of the Select sort expression;
            ' if that order yields 1, 3, 4 after a removal, they become 1, 2, 3.
            For i As Integer = 0 To sortedRows.Count - 1
                sortedRows(i).Item(W.ap.gkz()) = i + 1
            Next

            '表示設定
            Dim selectedRow As Integer = c1fg_nomi.Row
            Call FillNomiGrid()
            Call W.CommonModule.SelectNearRow(selectedRow, c1fg_nomi)
            Call W.CommonModule.ShowNotice(W.ap.bes() & nomiName & W.ap.bew(), Me)
            isEdited = True
        End If

    End Sub

    '名目DTをグリッドに反映
    Private Sub FillNomiGrid()

        c1fg_nomi.BeginUpdate()

        ' The selection is cleared first; each RemoveItem call then drops the last row until only
        ' the fixed rows remain.
        c1fg_nomi.Row = -1

        '反映前に初期化
        For i As Integer = c1fg_nomi.Rows.Count - 1 To c1fg_nomi.Rows.Fixed Step -1
            c1fg_nomi.RemoveItem()
        Next

        '表内容を描画
        For Each nomiRow As DataRow In dtNomi.Select(Nothing, W.ap.gkz())
            Dim keyId As Integer = CInt(nomiRow.Item(W.ap.gll()))
            Dim nomiName As String = CStr(nomiRow.Item(W.ap.gkw()))
            Dim visible As Boolean = CBool(nomiRow.Item(W.ap.gky()))
            Dim kind As String = CStr(nomiRow.Item(W.ap.gkx()))
            Dim sortIndex As Integer = CInt(nomiRow.Item(W.ap.gkz()))
            ' Only numeric values are shown, and anything else, including DBNull, becomes an empty
            ' cell.
            Dim tekiyou As String = If(IsNumeric(nomiRow.Item(W.ap.bfz())), CStr(nomiRow.Item(W.ap.bfz())), "")
            Dim rowValues As Object() = {"", keyId, nomiName, visible, kind, sortIndex, "", tekiyou}
            c1fg_nomi.AddItem(rowValues)

        Next

        '選択中の類別の行だけを表示する
        For i As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            ' A row is visible only when its kind cell equals the combo text exactly.
            c1fg_nomi.Rows(i).Visible = (CStr(c1fg_nomi(i, W.ap.cmh())) = cbbx_kind.Text)
        Next

        ' Visible rows get alternating 1 and -1 values for striping, and hidden rows get -1; for
        ' example, three visible rows receive 1, -1, 1.
        Dim stripe As Integer = 1

        '表示行に縞模様用の番号を振る
        For i As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            If c1fg_nomi.Rows(i).Visible Then
                c1fg_nomi(i, W.ap.fxb()) = stripe
                stripe = stripe * -1

            Else
                c1fg_nomi(i, W.ap.fxb()) = -1  '非表示行には-1をセット
            End If
        Next

        c1fg_nomi.EndUpdate()

    End Sub

    'ドラッグ前
    Private Sub c1fg_nomi_BeforeDragRow(s As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_nomi.BeforeDragRow

        ' Every sort value in the grid and the table is negated before the drag. AfterDragRow
        ' looks rows up by their old value while assigning new positive positions, and negative
        ' old values can never collide with those.
        For rowIdx As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            c1fg_nomi(rowIdx, W.ap.gkz()) =
                c1fg_nomi(rowIdx, W.ap.gkz()) * -1
        Next

        'すべての名目の並び順を条件に関わらず反転
        For Each nomiRow As DataRow In dtNomi.Rows
            ' Example: 1, 2, 3 become -1, -2, -3. After row 3 is dragged to the top, the old
            ' values are met in the order -3, -1, -2 and each matches exactly one DataRow. Without
            ' negation, a row already given 1 could match a later lookup for 1.
            nomiRow.Item(W.ap.gkz()) =
                nomiRow.Item(W.ap.gkz()) * -1
        Next

    End Sub

    'ドラッグ後
    Private Sub c1fg_nomi_AfterDragRow(s As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_nomi.AfterDragRow

        '全ての名目に並び順をセット
        For rowIdx As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            Dim oldIndex As Integer = CInt(c1fg_nomi(rowIdx, W.ap.gkz()))
            ' The new value is the 1-based position counted from the first non-fixed row, and
            ' hidden rows are included, so all kinds are renumbered.
            c1fg_nomi(rowIdx, W.ap.gkz()) = 1 + rowIdx - c1fg_nomi.Rows.Fixed
            dtNomi.Select(W.ap.glp() & oldIndex)(0).Item(W.ap.gkz()) = 1 + rowIdx - c1fg_nomi.Rows.Fixed
        Next

        '表示中の名目に縞模様用の番号をセット
        Dim stripe As Integer = 1

        ' Hidden rows keep the -1 set by FillNomiGrid; only visible rows are restriped.
        For i As Integer = c1fg_nomi.Rows.Fixed To c1fg_nomi.Rows.Count - 1 Step 1
            If c1fg_nomi.Rows(i).Visible Then
                c1fg_nomi(i, W.ap.fxb()) = stripe
                stripe = stripe * -1
            End If
        Next

        isEdited = True

    End Sub

    '各行の色をセット
    Private Sub c1fg_nomi_OwnerDrawCell(s As Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_nomi.OwnerDrawCell

        Dim grid As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(s, C1.Win.C1FlexGrid.C1FlexGrid)
        '固定行列を無視
        If e.Row < grid.Rows.Fixed Or e.Col < grid.Cols.Fixed Then Exit Sub
        '選択行を無視
        If e.Row = grid.Row Then Exit Sub
        'グリッド非表示時を無視
        If Not grid.Visible Then Exit Sub

        ' Cells with stripe value 1 use the colorG1 style and the rest use white. Fixed cells and
        ' the current row keep their default style.
        If CInt(grid(e.Row, W.ap.fxb())) = 1 Then
            e.Style = grid.Styles(STYLE_INVISIBLE_A)
        Else
            e.Style = grid.Styles(STYLE_VISIBLE)
        End If

    End Sub

    '表示チェックが変更された
    Private Sub c1fg_nomi_CellChecked(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_nomi.CellChecked

        ' The sort value of the checked row finds its DataRow, and the check state is stored as 1
        ' or 0.
        Dim sortIndex As Integer = CInt(c1fg_nomi(e.Row, W.ap.gkz()))

        dtNomi.Select(W.ap.glp() & sortIndex)(0).Item(W.ap.gky()) = If(CBool(c1fg_nomi(e.Row, W.ap.bim())), 1, 0)  'チェック状況に応じて表示区分を変更
        isEdited = True

    End Sub

    '名目にダブルクリック=編集
    Private Sub c1fg_nomi_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_nomi.DoubleClick
        ' Runs the same path as the edit button, including the check for no selected row.
        Call btn_edit_item_Click(btn_edit_item, Nothing)
    End Sub

    '変更をDBに反映させる
    Private Function UpdateDB() As Boolean

        '成功フラグ
        Dim result As Boolean = False

        ' Any exception from the key split, the SQL or the commit ends in the catch. The
        ' transaction is then left uncommitted and the connection is disposed.
        Try
            '画面に残っている名目のキー
            Dim existingKeys As New List(Of Integer)

            '削除された名目のキー
            Dim deletedKeys As New List(Of Integer)

            ' The split compares dtNomi with a fresh read of the master table, not with the data
            ' loaded at startup.
            Call SplitKeyIds(existingKeys, deletedKeys)

            Using cn As New SqlConnection(W.ClsConst.CONN_STR_1)
                Dim cmd As SqlCommand = cn.CreateCommand

                cn.Open()
                ' All three statements run on this one command and therefore in one transaction.
                cmd.Transaction = cn.BeginTransaction

                ' The key parameters are added once and shared by the statements that follow. Each
                ' statement runs only if its builder returns non-empty text.
                Call AddKeyParameters(cmd, deletedKeys, existingKeys)
                cmd.CommandText = MakeSqlForDeletedKeys(deletedKeys)
                If cmd.CommandText <> "" Then
                    Call cmd.ExecuteNonQuery()
                End If

                cmd.CommandText = MakeSqlForExistingKeys(existingKeys)
                If cmd.CommandText <> "" Then
                    Call cmd.ExecuteNonQuery()
                End If

                '名目を更新
                cmd.CommandText = MakeNomiSql(dtNomi.Select(W.ap.glm()))
                If cmd.CommandText <> "" Then
                    Call cmd.ExecuteNonQuery()
                End If

                'コミット
                cmd.Transaction.Commit()

            End Using

            ' Set only after Commit succeeds.
            result = True

        Catch ex As Exception
            result = False
            MessageBox.Show(W.ap.gln() & ex.Message, W.ap.glo(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return result
    End Function

    'マスターの名目キーを、画面に残っているものと削除されたものに振り分ける
    Private Sub SplitKeyIds(ByRef existingKeys As List(Of Integer), ByRef deletedKeys As List(Of Integer))

        '名目マスターからDTへ一旦取得する
        Dim dtMaster As New DataTable
        ' Errors here are not caught locally and reach UpdateDB's catch.
        Using masterAdapter As New SqlDataAdapter(W.ap.bcw() & W.ClsConst.MST_PVNT_NOMI, W.ClsConst.CONN_STR_1)
            Call masterAdapter.Fill(dtMaster)
        End Using

        For Each row As DataRow In dtMaster.Rows
            Dim key As Integer = CInt(row.Item(W.ap.gll()))
            ' Example: master keys 1, 2, 3 with 1 and 3 still in dtNomi give existing [1, 3] and
            ' deleted [2]. Keys found only in dtNomi are never visited by this loop.
            If dtNomi.Select(W.ap.gle() & key).Length <> 0 Then
                existingKeys.Add(key)

            Else
                deletedKeys.Add(key)
            End If
        Next

    End Sub

    '名目を登録するSQLを作る
    Private Function MakeNomiSql(ByVal nomiRows As DataRow()) As String

        ' One statement per row is appended, and the whole text runs as a single batch.
        Dim sb As New StringBuilder

        For Each nomiRow As DataRow In nomiRows

            Dim nomiName As String = CStr(nomiRow.Item(W.ap.gkw()))
            Dim kind As String = CStr(nomiRow.Item(W.ap.gkx()))
            Dim visible As Boolean = CBool(nomiRow.Item(W.ap.gky()))
            Dim sortIndex As Integer = CInt(nomiRow.Item(W.ap.gkz()))
            ' DBNull becomes Nothing, which is written below as the literal from bgb instead of a
            ' number.
            Dim tekiyou As String = If(IsDBNull(nomiRow.Item(W.ap.bfz())), Nothing, CStr(nomiRow.Item(W.ap.bfz())))

            Call sb.Append(W.ap.bcn() & W.ClsConst.MST_PVNT_NOMI)
            Call sb.Append(W.ap.gla())
            Call sb.Append(W.ap.glb())
            Call sb.Append(W.ap.glc())
            Call sb.Append(W.ap.gld())
            Call sb.Append(W.ap.fkn())
            Call sb.Append(W.ap.bcq())
            ' Single quotes are doubled so the value stays one SQL string literal; a'b is written
            ' as a''b.
            Call sb.Append(W.ap.bcr() & Replace(nomiName, "'", "''") & W.ap.bcr())
            Call sb.Append(W.ap.bel() & Replace(kind, "'", "''") & W.ap.bcr())
            ' The Boolean is written as 1 or 0.
            Call sb.Append(W.ap.bcs() & If(visible, 1, 0))
            Call sb.Append(W.ap.bcs() & sortIndex)
            ' Parsing and formatting with the invariant culture keeps "." as the decimal separator
            ' regardless of locale; a non-numeric value throws and ends in UpdateDB's catch.
            Call sb.Append(W.ap.bcs() & If(tekiyou Is Nothing, W.ap.bgb(), Decimal.Parse(tekiyou, NumberStyles.Float, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)))
            Call sb.Append(W.ap.bct())
        Next

        Return sb.ToString

    End Function

End Class
