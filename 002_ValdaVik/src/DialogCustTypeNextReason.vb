' Lets the user edit two lookup lists, customer types and next-visit reasons, in working
' DataTables and then write all changes to the database together. Load fills both tables from the
' database; if the customer-type table is empty, five default rows are inserted first and the
' table is read again. Each grid is rebuilt from its table after every add, edit, delete or drag.
' Rows whose id column holds -1 are always found by their print order instead of their id.
' m_is_edited records unsaved changes. The database is touched again only when the user confirms
' OK, which runs deletes, updates and inserts for both tables inside one transaction.
Imports System.Data.SqlClient
''' <summary>
''' The owner form is hidden while this dialog is shown and made visible again as it closes.
''' </summary>
Public Class DialogCustTypeNextReason

    '顧客類別データテーブル
    Private ms_custtype As New DataTable
    '次回理由データテーブル
    Private ms_next_reason As New DataTable

    ''' <summary>
    ''' Set by every successful add, edit, delete or drag, so Cancel asks before throwing those
    ''' changes away; it is never cleared, because a successful save closes the dialog.
    ''' </summary>
    Private m_is_edited As Boolean = False

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#Region "フォームのロードイベント"
    ''' <summary>
    ''' フォームのロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustTypeNextReason_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'C1FlexGridBaseオブジェクトの設定
        W.CommonModule.SetC1FlexGridBase(c1fg_custtype)
        'C1FlexGridBaseオブジェクトの設定
        W.CommonModule.SetC1FlexGridBase(c1fg_next_reason)
        ' Only the next-reason grid gets this extra setup; it is also the only grid whose rows are
        ' reordered by dragging, in the drag handlers below.
        W.CommonModule.SetC1RowGlyph(c1fg_next_reason)

        ' The adapter's select text is resource bcw followed by the table name, and the connection
        ' comes from ClsConst.CONN_STR_1; the same pattern reads both tables here and in the two
        ' ID-list builders.
        Using sqlAdapter As New SqlDataAdapter(String.Concat(My.Resources.ap.bcw, ClsConst.MST_CUSTTYPE), ClsConst.CONN_STR_1)
            sqlAdapter.Fill(ms_custtype)
        End Using
        ' An empty customer-type table is seeded so that the grid and the five protected names
        ' checked in the selection handler exist from the first run.
        If ms_custtype.Rows.Count = 0 Then
            '顧客類別がない場合は基本値を設定する
            CreateInitialMstData()
            ' Reads the table again so the seeded rows come back with the ids the database gave
            ' them; if the seeding insert failed, its error was already shown and the table stays
            ' empty.
            Using sqlAdapter As New SqlDataAdapter(String.Concat(My.Resources.ap.bcw, ClsConst.MST_CUSTTYPE), ClsConst.CONN_STR_1)
                sqlAdapter.Fill(ms_custtype)
            End Using
        End If
        Using sqlAdapter As New SqlDataAdapter(String.Concat(My.Resources.ap.bcw, ClsConst.MST_NEXT_REASON), ClsConst.CONN_STR_1)
            sqlAdapter.Fill(ms_next_reason)
        End Using

        '関連テーブルを表示する
        SetCustTypeInfo()
        ' Setting Row raises SelChange, which fills the border preview for the first customer
        ' type.
        c1fg_custtype.Row = 1
        SetNextReasonInfo()
        ' Selects the first data row only when the grid has one, so an empty next-reason list
        ' leaves the selection on the fixed rows.
        If c1fg_next_reason.Rows.Count > c1fg_next_reason.Rows.Fixed Then
            c1fg_next_reason.Row = c1fg_next_reason.Rows.Fixed
        End If
    End Sub
#End Region

#Region "グリッドの色設定処理"

    ''' <summary>
    ''' Applies row-wise selection and fixed, highlight and normal colours to the grid it is given.
    ''' </summary>
    Private Sub SetGrid(ByVal c1f As C1.Win.C1FlexGrid.C1FlexGrid)
        With c1f
            .SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
            .Styles.Fixed.BackColor = ClsConst.colorB4
            .Styles.Fixed.ForeColor = Color.White
            .Styles.Fixed.Border.Color = SystemColors.ControlDarkDark
            .Styles.Highlight.BackColor = ClsConst.colorG2
            .Styles.Highlight.ForeColor = Color.Black
            .Styles.Highlight.Border.Color = ClsConst.colorG2
            .FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
            .Styles.Normal.BackColor = Color.White
            .Styles.Normal.Border.Color = Color.White
        End With
    End Sub
#End Region

#Region "フォームの表示イベント"
    ''' <summary>
    ''' フォームの表示イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustTpyeNextReason_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Paired with FormClosing, which shows the owner again whatever DialogResult the dialog
        ' ends with.
        MyBase.Owner.Visible = False
    End Sub
#End Region

#Region "フォームを閉じようとするときのイベント"
    ''' <summary>
    ''' フォームを閉じようとするときのイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DialogCustTpyeNextReason_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        'オーナーフォームを表示する
        MyBase.Owner.Visible = True
    End Sub
#End Region

#Region "「閉じる」ボタンクリックイベント"
    ''' <summary>
    ''' 「閉じる」ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click

        W.CommonModule.EraseNotice()

        ' Button2 (No) is the default, so pressing Enter does not start the save.
        If MessageBox.Show(My.Resources.ap.jzm, My.Resources.ap.bck, _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            ' DialogResult is set only after a successful save, which closes the modal dialog; if
            ' the save fails, the error has already been shown and the dialog stays open with the
            ' edits still in place.
            If Me.CreateCustTypeNextReasonMstData() Then

                '結果を設定
                MyBase.DialogResult = Windows.Forms.DialogResult.OK

            End If

        End If

    End Sub
#End Region

#Region "「キャンセル」ボタンクリックイベント"
    ''' <summary>
    ''' 「キャンセル」ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        W.CommonModule.EraseNotice()

        ' With no edits, the dialog closes at once; otherwise the user must answer Yes to discard
        ' them, and No is the default button.
        If m_is_edited Then

            If MessageBox.Show(My.Resources.ap.Ο, My.Resources.ap.bci, _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                    MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then

                '閉じる
                MyBase.DialogResult = Windows.Forms.DialogResult.Cancel

            End If

        Else

            '閉じる
            MyBase.DialogResult = Windows.Forms.DialogResult.Cancel

        End If

    End Sub
#End Region

#Region "各種情報表示処理"

    ''' <summary>
    ''' Rebuilds the customer-type grid from ms_custtype sorted by the cng column, and puts the id,
    ''' name and print order in columns 1 to 3 with column 0 left blank.
    ''' </summary>
    Private Sub SetCustTypeInfo()
        With Me.c1fg_custtype
            .BeginUpdate()
            ' Row is moved to -1 first, so SelChange fired while rows are removed stops at its
            ' fixed-row check instead of reading a row that is going away.
            .Row = -1
            ' RemoveItem with no index removes the last row, so this loop runs once for each data
            ' row and leaves only the fixed rows.
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            ' The cng column is also the print order, so the grid order matches the numbering kept
            ' by delete.
            For Each rowCustType As DataRow In ms_custtype.Select(Nothing, My.Resources.ap.cng)

                Dim cust_type_id As Integer = CType(rowCustType.Item(My.Resources.ap.cnd), Integer)
                Dim cust_type_name As String = CType(rowCustType.Item(My.Resources.ap.cne), String)
                Dim print_order As Integer = CType(rowCustType.Item(My.Resources.ap.cng), Integer)

                .AddItem(New Object() {"", cust_type_id, cust_type_name, print_order})

            Next
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Shows the selected type's border setting in the preview group and enables or disables the
    ''' delete button.
    ''' </summary>
    Private Sub c1fg_custtype_selchanged(ByVal sender As Object, ByVal e As EventArgs) Handles c1fg_custtype.SelChange

        With CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

            ' Selections on the fixed rows, including the -1 set during a rebuild, are ignored.
            If .Row < .Rows.Fixed Then
                Exit Sub
            End If

            ' Rows not yet saved carry id -1, so they are found by print order; this is unique
            ' because delete renumbers the orders from 1.
            Dim cust_type_id As Integer = CType(.Item(.Row, My.Resources.ap.cnd), Integer)
            Dim row_cust_type As DataRow

            If Not cust_type_id = -1 Then
                row_cust_type = ms_custtype.Select(String.Concat(My.Resources.ap.jyg, cust_type_id))(0)
            Else
                row_cust_type = ms_custtype.Select( _
                    String.Concat(My.Resources.ap.jzc, CType(.Item(.Row, My.Resources.ap.cng), Integer)))(0)
            End If

            Dim cust_type_name As String = CType(row_cust_type.Item(My.Resources.ap.cne), String)
            Dim is_use_border As Boolean = CType(row_cust_type.Item(My.Resources.ap.cnf), Boolean)

            gbx_custtype_border.Text = String.Concat(My.Resources.ap.cna, cust_type_name, My.Resources.ap.jzj)
            ' A type that uses a border shows its stored colour, converted from the Win32 integer
            ' in cmw, on the sample label; otherwise the label gets a plain single border and a
            ' different caption.
            If is_use_border Then
                lbl_custtype_sample.BorderStyle = BorderStyle.None
                lbl_custtype_border_is_use.Text = My.Resources.ap.jzk
                lbl_custtype_sample.BorderColor = System.Drawing.ColorTranslator.FromWin32( _
                    CType(row_cust_type.Item(My.Resources.ap.cmw), Integer))
                lbl_custtype_sample.Text = My.Resources.ap.cmx
            Else
                lbl_custtype_sample.BorderStyle = BorderStyle.FixedSingle
                lbl_custtype_border_is_use.Text = My.Resources.ap.jzl
                lbl_custtype_sample.Text = My.Resources.ap.cmy
            End If

            ' The five names compared here are the same five that CreateInitialMstData seeds;
            ' those types cannot be deleted, and every other type enables both edit and delete.
            If cust_type_name = My.Resources.ap.cnj OrElse _
                cust_type_name = My.Resources.ap.cnk OrElse _
                cust_type_name = My.Resources.ap.cnl OrElse _
                cust_type_name = My.Resources.ap.cnm OrElse _
                cust_type_name = My.Resources.ap.cnn Then

                btn_delete_custtype.Enabled = False

            Else

                btn_edit_custtype.Enabled = True
                btn_delete_custtype.Enabled = True

            End If

        End With

    End Sub

#End Region

#Region "「新規」ボタンクリックイベント"
    ''' <summary>
    ''' 追加処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_add_custtype_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_add_custtype.Click
        '通知メッセージを消す
        W.CommonModule.EraseNotice()

        ' The number of customer types is capped at 15 data rows; for example, with one fixed row
        ' and 15 types, Rows.Count is 16 and 16 - 1 >= 15 blocks the add.
        If c1fg_custtype.Rows.Count - c1fg_custtype.Rows.Fixed >= 15 Then

            MessageBox.Show(My.Resources.ap.jzg, My.Resources.ap.jzh, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        ElseIf New DialogCustTypeAddEdit(ms_custtype, Nothing).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            W.CommonModule.ShowNotice(My.Resources.ap.jzi, Me)

            SetCustTypeInfo()
            ' After the rebuild, the last grid row, the one with the highest print order, is
            ' selected.
            c1fg_custtype.Row = c1fg_custtype.Rows.Count - 1
            m_is_edited = True

        End If

    End Sub
#End Region

#Region "「編集」ボタンクリックイベント"
    ''' <summary>
    ''' 編集処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_edit_custtype_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_edit_custtype.Click
        W.CommonModule.EraseNotice()
        With Me.c1fg_custtype
            ' A header or empty selection gets a warning instead of opening the editor.
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ap.jza, My.Resources.ap.dwo, MessageBoxButtons.OK)
                Exit Sub
            End If
            Dim cust_type_id As Integer = CType(.Item(.Row, My.Resources.ap.cnd), Integer)
            Dim row_cust_type As DataRow
            ' The same id-or-print-order lookup as in the selection handler; the DataRow found is
            ' passed to the edit dialog, which receives the whole table as well.
            If Not cust_type_id = -1 Then
                row_cust_type = ms_custtype.Select(String.Concat(My.Resources.ap.jyg, cust_type_id))(0)
            Else
                row_cust_type = ms_custtype.Select( _
                    String.Concat(My.Resources.ap.jzc, CType(.Item(.Row, My.Resources.ap.cng), Integer)))(0)
            End If

            If New DialogCustTypeAddEdit(ms_custtype, row_cust_type).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                W.CommonModule.ShowNotice(My.Resources.ap.jzf, Me)
                ' The row index is saved before the rebuild because the rebuild moves Row to -1;
                ' it is restored afterwards.
                Dim selectedIndex As Integer = .Row
                SetCustTypeInfo()
                .Row = selectedIndex
                m_is_edited = True

            End If
        End With
    End Sub
#End Region

#Region "「削除」ボタンクリックイベント"
    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_delete_custtype_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_delete_custtype.Click
        ' Deleting only changes ms_custtype; the database row is removed on save, when its id is
        ' no longer found in the working table.
        W.CommonModule.EraseNotice()
        With Me.c1fg_custtype
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ap.jyz, My.Resources.ap.jza, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            '削除確認メッセージの表示
            Dim msg As String = String.Concat(My.Resources.ap.cna, CType(.Item(.Row, My.Resources.ap.jzb), String), My.Resources.ap.erk)
            ' The confirmation text is built from the jzb column of the selected row, and Cancel
            ' is the default button.
            If MessageBox.Show(msg, My.Resources.ap.beu, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then
                Dim cust_type_id As Integer = CType(.Item(.Row, My.Resources.ap.cnd), Integer)
                Dim row_cust_type As DataRow
                '対象の行を取得
                If cust_type_id = -1 Then
                    row_cust_type = ms_custtype.Select(String.Concat(My.Resources.ap.jzc, CType(.Item(.Row, My.Resources.ap.cng), Integer)))(0)
                Else
                    row_cust_type = ms_custtype.Select(String.Concat(My.Resources.ap.jyg, cust_type_id))(0)
                End If
                '対象の行を削除する
                ms_custtype.Rows.Remove(row_cust_type)
                '並び順変更
                Dim updateRows As DataRow() = _
                    ms_custtype.Select(Nothing, _
                My.Resources.ap.jzd)
                ' Renumbers the remaining rows 1, 2, 3 and so on, in the order of the jyd sort, so
                ' the gap left by the removed row is closed and print orders stay unique for
                ' lookups of rows with id -1.
                For i As Integer = 0 To updateRows.Count - 1
                    updateRows(i).Item(My.Resources.ap.cng) = i + 1
                Next
                '表示を更新する
                Dim selectedIndex As Integer = .Row
                SetCustTypeInfo()
                ' Keeps the same index when it is still a data row, or else steps back one; for
                ' example, with one fixed row, deleting the fourth of four types leaves Count -
                ' Fixed = 3, and since 4 <= 3 is false, row 3 is selected.
                .Row = If(selectedIndex <= .Rows.Count - .Rows.Fixed, _
                        selectedIndex, selectedIndex - 1)
                W.CommonModule.ShowNotice(My.Resources.ap.jze, Me)
                m_is_edited = True
            End If
        End With
    End Sub
#End Region

#Region "「編集」ダブルクリックイベント"
    ''' <summary>
    ''' 「編集」ダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_custtype_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles c1fg_custtype.DoubleClick
        ' Double-clicks on fixed rows do nothing; a data row opens the same editor as the edit
        ' button.
        With CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            If .Row < .Rows.Fixed Then
                Exit Sub
            Else
                btn_edit_custtype_Click(btn_edit_custtype, Nothing)
            End If
        End With
    End Sub

#End Region

#Region "「新規」ボタンクリックイベント"
    ''' <summary>
    ''' 「新規」ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_add_next_reason_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_add_next_reason.Click
        W.CommonModule.EraseNotice()

        ' Next reasons have no count limit, unlike customer types.
        If New DialogNextReasonAddEdit(ms_next_reason, Nothing).ShowDialog(Me) _
                = Windows.Forms.DialogResult.OK Then

            W.CommonModule.ShowNotice(My.Resources.ap.jyx, Me)

            SetNextReasonInfo()
            ' The last grid row, which has the highest print order, is selected after the rebuild.
            c1fg_next_reason.Row = c1fg_next_reason.Rows.Count - 1

            m_is_edited = True

        End If
    End Sub
#End Region

#Region "「編集」ボタンクリックイベント"
    ''' <summary>
    ''' 「編集」ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_edit_next_reason_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_edit_next_reason.Click
        W.CommonModule.EraseNotice()
        With Me.c1fg_next_reason
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ap.jyr, My.Resources.ap.jyv, MessageBoxButtons.OK)
                Exit Sub
            Else
                ' The cmn column holds the reason id, and the cmp column holds its print order.
                Dim next_reason_id As Integer = CType(.Item(.Row, My.Resources.ap.cmn), Integer)
                Dim row_next_reason As DataRow
                If Not next_reason_id = -1 Then        'DBにすでに登録されている理由の場合
                    row_next_reason = ms_next_reason.Select(String.Concat(My.Resources.ap.jxx, next_reason_id))(0)
                Else                                  'DB登録されていない新しい理由の場合
                    row_next_reason = ms_next_reason.Select( _
                        String.Concat(My.Resources.ap.jyq, CType(.Item(.Row, My.Resources.ap.cmp), Integer)))(0)
                End If
                ' On OK, the grid is rebuilt, and the saved index keeps the same row position
                ' selected.
                If New DialogNextReasonAddEdit(ms_next_reason, row_next_reason).ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    W.CommonModule.ShowNotice(My.Resources.ap.jyw, Me)
                    Dim selectedIndex As Integer = .Row
                    SetNextReasonInfo()
                    .Row = selectedIndex
                    m_is_edited = True
                End If

            End If

        End With
    End Sub
#End Region

#Region "「削除」ボタンクリックイベント"
    ''' <summary>
    ''' 「削除」ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_delete_next_reason_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_delete_next_reason.Click
        ' Unlike the other handlers, this one shows no confirmation before deleting.
        With Me.c1fg_next_reason
            If .Row < .Rows.Fixed Then
                MessageBox.Show(My.Resources.ap.jyr, My.Resources.ap.jys, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ' The last remaining reason cannot be deleted, so the list always keeps at least one
            ' entry.
            ElseIf .Rows.Count - .Rows.Fixed = 1 Then
                MessageBox.Show(My.Resources.ap.jyt, My.Resources.ap.jys, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Rows with id -1 are found by print order; registered rows are found by id.
            Dim next_reason_id As Integer = CType(.Item(.Row, My.Resources.ap.cmn), Integer)
            Dim row_next_reason As DataRow
            If next_reason_id = -1 Then        'DBにまだ登録されていない理由の場合
                row_next_reason = ms_next_reason.Select( _
                    String.Concat(My.Resources.ap.jyq, CType(.Item(.Row, My.Resources.ap.cmp), Integer)))(0)
            Else                              'DBに登録済みの理由の場合
                row_next_reason = ms_next_reason.Select(String.Concat(My.Resources.ap.jxx, next_reason_id))(0)
            End If

            'ms_next_reasonから該当データを削除する
            ms_next_reason.Rows.Remove(row_next_reason)

            'ms_next_reasonの並び順を整える
            Dim updateRows As DataRow() = ms_next_reason.Select(Nothing, My.Resources.ap.jyu)
            ' Print orders are renumbered from 1 in the order of the jyu sort, which keeps the
            ' print-order lookups for unsaved rows unique.
            For i As Integer = 0 To updateRows.Count - 1
                updateRows(i).Item(My.Resources.ap.cmp) = i + 1
            Next

            Dim selectedIndex As Integer = .Row
            SetNextReasonInfo()
            ' The helper is given the old index and picks a nearby row in the rebuilt grid, and
            ' the notice below reads its text from whatever row is current after that.
            W.CommonModule.SelectNearRow(selectedIndex, Me.c1fg_next_reason)

            W.CommonModule.ShowNotice(String.Concat(My.Resources.ap.bes, CType(.Item(.Row, My.Resources.ap.cms), String), My.Resources.ap.bew), Me)
            m_is_edited = True

        End With
    End Sub
#End Region

#Region "「編集」ダブルクリックイベント"
    ''' <summary>
    ''' 「編集」ダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_next_reason_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles c1fg_next_reason.DoubleClick
        ' No fixed-row check is needed here because the edit handler shows its own message for
        ' that case.
        btn_edit_next_reason_Click(btn_edit_next_reason, Nothing)
    End Sub
#End Region

#Region "次回理由グリッドのドラッグイベント"
    ''' <summary>
    ''' ドラッグイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_next_reason_BeforeDragRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_next_reason.BeforeDragRow
        ' Before a drag, each unsaved row (id -1) has its print order made negative in both the
        ' grid and ms_next_reason; AfterDragRow then finds these rows by the negative value, which
        ' cannot clash with the new positive orders it assigns.
        With CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            For i As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim cell As Integer = CType(.Item(i, My.Resources.ap.cmn), Integer)
                Dim print_order As Integer = CType(.Item(i, My.Resources.ap.cmp), Integer)
                If cell = -1 Then
                    ' Example: unsaved rows with orders 3 and 4 become -3 and -4, so after the
                    ' drop, giving the first of them order 3 cannot make two table rows share
                    ' order 3 while the other is still being looked up.
                    .Item(i, My.Resources.ap.cmp) = print_order * -1
                    Dim row_next_reason As DataRow = _
                        ms_next_reason.Select(String.Concat(My.Resources.ap.jyq, print_order.ToString))(0)
                    row_next_reason(My.Resources.ap.cmp) = print_order * -1
                End If
            Next
        End With
    End Sub
#End Region

#Region "次回理由グリッドのドロップイベント"
    ''' <summary>
    ''' ドロップイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_next_reason_AfterDragRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_next_reason.AfterDragRow
        ' After the drop, rows are numbered 1 and up in their new grid order; for example, with
        ' one fixed row, grid row 3 gets order 1 + (3 - 1) = 3.
        With CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
            For i As Integer = .Rows.Fixed To .Rows.Count - 1
                Dim new_print_order As Integer = 1 + (i - .Rows.Fixed)
                ' Registered rows are found by id and are given the new order directly.
                Dim cell As Integer = CType(.Item(i, My.Resources.ap.cmn), Integer)

                '次回理由がもともとマスタ上に存在した場合
                If Not cell = -1 Then
                    Dim row_next_reason As DataRow = ms_next_reason.Select( _
                        String.Concat(My.Resources.ap.jxx, cell.ToString))(0)
                    row_next_reason(My.Resources.ap.cmp) = new_print_order
                    .Item(i, My.Resources.ap.cmp) = new_print_order

                    '次回理由が新たに入力されたものの場合
                Else
                    ' For unsaved rows, this is the negative order set in BeforeDragRow; it is
                    ' used in the jyp/bcr filter to find the table row, and then both copies are
                    ' set to the new positive order.
                    Dim print_order As Integer = CType(.Item(i, My.Resources.ap.cmp), Integer)
                    'マイナスの数値を与えていたので、プラスに設定しなおす
                    Dim row_next_reason As DataRow = ms_next_reason.Select( _
                        String.Concat(My.Resources.ap.jyp, CType(print_order, String), My.Resources.ap.bcr))(0)
                    row_next_reason(My.Resources.ap.cmp) = new_print_order
                    .Item(i, My.Resources.ap.cmp) = new_print_order
                End If

            Next
        End With
        ' A drag is counted as an edit even if the order did not change.
        m_is_edited = True
    End Sub
#End Region

#Region "マスタ管理テーブルの初期値を作成する"
    ''' <summary>
    ''' マスタ管理テーブルの基本値を作成する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateInitialMstData()
        'VRでは顧客区分は5あったが7でも5を最大数としてシステムを作ってあるので5で基本作成
        Dim insertQuery As New Text.StringBuilder()
        insertQuery.Append(String.Format( _
            My.Resources.ap.jyy, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnj, My.Resources.ap.bhr, My.Resources.ap.bhr, My.Resources.ap.bhs))
        insertQuery.Append(String.Format( _
            My.Resources.ap.jyy, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnk, My.Resources.ap.bhr, My.Resources.ap.bhr, My.Resources.ap.biv))
        insertQuery.Append(String.Format( _
            My.Resources.ap.jyy, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnl, My.Resources.ap.bhr, My.Resources.ap.bhr, My.Resources.ap.biw))
        insertQuery.Append(String.Format( _
            My.Resources.ap.jyy, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnm, My.Resources.ap.bhr, My.Resources.ap.bhr, My.Resources.ap.cwy))
        insertQuery.Append(String.Format( _
            My.Resources.ap.jyy, ClsConst.MST_CUSTTYPE, My.Resources.ap.cnn, My.Resources.ap.bhr, My.Resources.ap.bhr, My.Resources.ap.ecf))

        ' Errors are shown and not thrown, so Load goes on and reads the table again whether or
        ' not the insert succeeded.
        Using con As New SqlConnection(ClsConst.CONN_STR_1)
            Dim cmd As SqlCommand = con.CreateCommand
            con.Open()
            Try
                cmd.CommandText = insertQuery.ToString
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                con.Close()
            End Try
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the next-reason grid from ms_next_reason sorted by print order, in the same way as
    ''' SetCustTypeInfo, with the same Row = -1 guard before the rows are removed.
    ''' </summary>
    Private Sub SetNextReasonInfo()

        With Me.c1fg_next_reason
            .BeginUpdate()
            .Row = -1
            For i As Integer = .Rows.Count - 1 To .Rows.Fixed Step -1
                .RemoveItem()
            Next

            'マスタに登録されている次回理由をグリッドに反映
            For Each row_next_reason As DataRow In ms_next_reason.Select(Nothing, My.Resources.ap.cmp)

                Dim next_reason_id As Integer = CType(row_next_reason.Item(My.Resources.ap.cmn), Integer)
                Dim next_reason_name As String = CType(row_next_reason.Item(My.Resources.ap.cmo), String)
                Dim print_order As Integer = CType(row_next_reason.Item(My.Resources.ap.cmp), Integer)

                ' The grid columns line up with the names read by the edit, delete and drag
                ' handlers: id in cmn, name in cms and print order in cmp.
                .AddItem(New Object() {"", next_reason_id, next_reason_name, print_order})

            Next

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Saves both working tables in one transaction and returns True only after the commit.
    ''' </summary>
    Private Function CreateCustTypeNextReasonMstData() As Boolean

        '成否結果
        Dim success As Boolean = False

        '顧客類別の更新・削除IDを格納するためのリストを作成
        Dim update_custtype_ids As New List(Of Integer)
        Dim delete_custtype_ids As New List(Of Integer)
        '更新・削除のためのIDリストを作成する
        Me.CreateInsertUpdateDeleteMstDataIDs(update_custtype_ids, delete_custtype_ids)

        '次回理由の更新・削除IDを格納するためのリストを作成
        Dim update_next_reason_ids As New List(Of Integer)
        Dim delete_next_reason_ids As New List(Of Integer)
        '更新・削除のためのIDリストを作成する
        Me.CreateInsertUpdateDeleteMstDataIDs_next(update_next_reason_ids, delete_next_reason_ids)

        'マスタデータ同期処理
        Using conn As New SqlConnection(ClsConst.CONN_STR_1)
            Dim sqlCommand As SqlCommand = conn.CreateCommand
            conn.Open()

            ' All six steps share this transaction, so a failure in any step rolls back every
            ' earlier step.
            sqlCommand.Transaction = conn.BeginTransaction()
            Try
                '削除された顧客類別を反映する
                sqlCommand.CommandText = Me.CreateDeleteForCustType(sqlCommand, delete_custtype_ids)
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                '更新された顧客類別を反映する
                sqlCommand.CommandText = Me.CreateUpdateForCustType(sqlCommand, update_custtype_ids)
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                '新しい顧客類別テーブルのレコードを挿入する
                sqlCommand.CommandText = Me.CreateInsertForCustType(ms_custtype.Select(My.Resources.ap.jyn))
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                '削除された次回理由を反映する
                sqlCommand.CommandText = Me.CreateDeleteForNextReason(sqlCommand, delete_next_reason_ids)
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                '更新された次回理由を反映する
                sqlCommand.CommandText = Me.CreateUpdateForNextReason(sqlCommand, update_next_reason_ids)
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                '新しい次回理由テーブルのレコードを挿入する
                sqlCommand.CommandText = Me.CreateInsertForNextReason(ms_next_reason.Select(My.Resources.ap.jyo))
                If CType(sqlCommand.CommandText, String) <> "" Then
                    sqlCommand.ExecuteNonQuery()
                End If

                sqlCommand.Transaction.Commit()

                success = True

            Catch ex As Exception
                ' After a rollback, the message is shown and False is returned, so btn_ok leaves
                ' the dialog open.
                sqlCommand.Transaction.Rollback()
                MessageBox.Show(ex.Message)
                success = False
            End Try

            conn.Close()

        End Using

        ' The Using block disposes the connection on every path; the explicit Close is also
        ' reached only when no exception escapes.
        Return success

    End Function

    ''' <summary>
    ''' For each id now in the database table, the id goes to the update list if ms_custtype still
    ''' has a row with that id, and to the delete list if it does not. Rows that exist only in the
    ''' working table appear in neither list.
    ''' </summary>
    Private Sub CreateInsertUpdateDeleteMstDataIDs( _
            ByRef update_custtype_ids As List(Of Integer), _
            ByRef delete_custtype_ids As List(Of Integer))

        'マスタ管理テーブルから現在登録されているデータを取得
        Dim table_current_custtype As New DataTable
        Using sqlAdapter As New SqlDataAdapter(String.Concat(My.Resources.ap.bcw, ClsConst.MST_CUSTTYPE), ClsConst.CONN_STR_1)
            sqlAdapter.Fill(table_current_custtype)
        End Using

        '更新・削除するためのIDリストを作成する
        For Each row_current_custtype As DataRow In table_current_custtype.Rows
            Dim cust_type_id As Integer = CType(row_current_custtype.Item(My.Resources.ap.cnd), Integer)
            ' This uses the same jyg id filter as the grid handlers, so a match means the row was
            ' kept, whether or not it was edited.
            If ms_custtype.Select(String.Concat(My.Resources.ap.jyg, cust_type_id)).Length <> 0 Then
                '更新
                update_custtype_ids.Add(cust_type_id)
            Else
                '削除
                delete_custtype_ids.Add(cust_type_id)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does the same job as the customer-type version for next reasons, splitting the database ids
    ''' into the two lists by whether ms_next_reason still holds each id.
    ''' </summary>
    Private Sub CreateInsertUpdateDeleteMstDataIDs_next(ByRef update_ids As List(Of Integer), ByRef delete_ids As List(Of Integer))

        'マスタ管理テーブルから現在登録されているデータを取得
        Dim table_current_next_reason As New DataTable
        Using sqlAdapter As New SqlDataAdapter(String.Concat(My.Resources.ap.bcw, ClsConst.MST_NEXT_REASON), ClsConst.CONN_STR_1)
            sqlAdapter.Fill(table_current_next_reason)
        End Using


        '更新・削除するためのIDリストを作成する
        For Each row_current_next_reason As DataRow In table_current_next_reason.Rows
            Dim next_reason_id As Integer = CType(row_current_next_reason.Item(My.Resources.ap.cmn), Integer)
            If ms_next_reason.Select(String.Concat(My.Resources.ap.jxx, next_reason_id)).Length <> 0 Then
                '更新
                update_ids.Add(next_reason_id)
            Else
                '削除
                delete_ids.Add(next_reason_id)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds one insert statement for each given row, all joined into one batch string, with the
    ''' name, border flag, border colour and print order written as literals.
    ''' </summary>
    Private Function CreateInsertForCustType(ByVal rowsCustType As DataRow()) As String

        Dim insertQuery As New Text.StringBuilder()

        For Each row_custtype As DataRow In rowsCustType
            Dim cust_type_name As String = CType(row_custtype.Item(My.Resources.ap.cne), String)
            Dim is_use_border As Boolean = CType(row_custtype.Item(My.Resources.ap.cnf), Boolean)
            Dim color_border As Integer = CType(row_custtype.Item(My.Resources.ap.cmw), Integer)
            Dim print_order As Integer = CType(row_custtype.Item(My.Resources.ap.cng), Integer)

            insertQuery.Append(String.Concat(My.Resources.ap.bcn, ClsConst.MST_CUSTTYPE))
            insertQuery.Append(My.Resources.ap.jyc)
            insertQuery.Append(My.Resources.ap.jyd)
            insertQuery.Append(My.Resources.ap.jye)
            insertQuery.Append(My.Resources.ap.jyf)
            insertQuery.Append(My.Resources.ap.bcq)
            ' Single quotes in the name are doubled so that a name like O'Neil stays inside the
            ' quoted SQL literal.
            insertQuery.Append(String.Concat(My.Resources.ap.bcr, cust_type_name.Replace("'", "''"), My.Resources.ap.bcr))
            ' The Boolean is written as 1 or 0.
            insertQuery.Append(String.Concat(My.Resources.ap.bcs, If(is_use_border, 1, 0)))
            insertQuery.Append(String.Concat(My.Resources.ap.bcs, color_border))
            insertQuery.Append(String.Concat(My.Resources.ap.bcs, print_order))
            insertQuery.Append(My.Resources.ap.bct)

        Next

        ' An empty row array gives an empty string, and the caller then skips the command.
        Return insertQuery.ToString
    End Function

    ''' <summary>
    ''' Builds the same kind of batch for next reasons, writing only the name and print order as
    ''' values.
    ''' </summary>
    Private Function CreateInsertForNextReason(ByVal rowsNextReason As DataRow()) As String

        Dim insertQuery As New Text.StringBuilder()

        For Each row_nextreason As DataRow In rowsNextReason
            Dim next_reason_name As String = CType(row_nextreason.Item(My.Resources.ap.cmo), String)
            Dim print_order As Integer = CType(row_nextreason.Item(My.Resources.ap.cmp), Integer)

            insertQuery.Append(String.Concat(My.Resources.ap.bcn, ClsConst.MST_NEXT_REASON))
            insertQuery.Append(My.Resources.ap.jxv)
            insertQuery.Append(My.Resources.ap.jxw)
            insertQuery.Append(My.Resources.ap.bcq)
            ' The name is quoted the same way as in CreateInsertForCustType.
            insertQuery.Append(String.Concat(My.Resources.ap.bcr, next_reason_name.Replace("'", "''"), My.Resources.ap.bcr))
            insertQuery.Append(String.Concat(My.Resources.ap.bcs, print_order))
            insertQuery.Append(My.Resources.ap.bct)
        Next

        ' Returns an empty string when no rows were passed, and the caller then skips the command.
        Return insertQuery.ToString
    End Function

End Class
