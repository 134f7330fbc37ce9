Partial Public Class FormEkartePrescription

#Region "クラス変数"

    ''' <summary>グリッド表示行背景色定数(必須)</summary>
    Private Shared ReadOnly STYLE_WHITE As String = My.Resources.GRID_COLOR_STYLE_WHITE
    ''' <summary>グリッド表示行背景色定数(必須)</summary>
    Private Shared ReadOnly STYLE_G1 As String = My.Resources.GRID_COLOR_STYLE_G1
    ''' <summary>当画面の列番号とソートタイプを保存しておくレジストリキー</summary>
    Private Shared ReadOnly REG_KEY1 As String = My.Resources.GRID_REG_KEY_EKARTE_PRESCRIPTION

    ''' <summary>1調剤の単位の持つ情報のDataTable　件数分の行を持つ</summary>
    Private am_dt_ps_data As DataTable
    ''' <summary>登録・一時保存処理を行ったか</summary>
    Private an_data_changed As Boolean = False
    ''' <summary>医科経由登録データを変更管理から更新するかACGEARから更新するか True:変更管理から更新 False:ACGEARから更新</summary>
    Private ao_update_from_change_admin As Boolean = False
    ''' <summary>呼び出し元へ戻す処理を行うか？　処理の流れで処理を行いたくない時に使用する</summary>
    Friend ap_return_to_previous_form As Boolean = False

    ''' <summary>現在のリストのソートタイプ 薬名昇順がデフォルト</summary>
    Private aq_sort_type As SortType = SortType.DrugName_Asc
    ''' <summary>患者さん単位の情報のDataTable</summary>
    Private ar_dt_pt_data As DataTable = Nothing
    ''' <summary>薬情報のDataTable</summary>
    Private as_dt_drug_data As DataTable = Nothing

    ''' <summary>
    ''' ソートタイプ列挙体
    ''' </summary>
    Private Enum SortType As Integer
        ''' <summary>
        ''' The members pair up by column: each even value is ascending and the next odd value is
        ''' the same column descending. Form_Shown accepts only 0 through 7 from the registry, so
        ''' adding a member also means widening that range check.
        ''' </summary>
        DrugName_Asc = 0
        DrugName_Desc = 1
        Group_Asc = 2
        Group_Desc = 3
        Category_Asc = 4
        Category_Desc = 5
        PsNo_Asc = 6
        PsNo_Desc = 7
    End Enum

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' Builds the designer controls, then attaches the commit and temporary-save handlers with
    ''' AddHandler instead of Handles clauses, so they are attached once per constructed instance.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler btn_commit.Click, AddressOf btn_commit_Click
        AddHandler btn_save_temp.Click, AddressOf btn_save_temp_Click
    End Sub

#End Region

#Region "フォームイベント処理"

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'ユーザー所属グループ取得確認処理
        If Me.GetUserGroupList() Then
            '変更あり
            If MessageBox.Show("所属グループの変更がありました。今すぐ反映しますか？", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                '今すぐ反映する
                Me.Text = Me.Text & My.Resources.NOTICE_SUFFIX_TRASH_BOX
                ' This flag must be set before GetInitData runs. GetInitData reads it to choose
                ' the W.ad.A, W.ad.m and W.ad.d sources instead of W.ad.T, W.ad.Z and W.ad.h, so
                ' moving the load earlier would load the other set of tables.
                Me.ao_update_from_change_admin = True
            Else
                '後で反映する
                Me.Text = Me.Text & My.Resources.NOTICE_SUFFIX_TRASH_BOX_ACKEAR
            End If
        Else
            '変更なし
            Me.Text = Me.Text & My.Resources.NOTICE_SUFFIX_TRASH_BOX_ACKEAR
        End If

        '色の設定等、環境設定（必須）
        W.CommonModule.SetC1FlexGridBase(Me.c1fg_ps)
        '該当カラムのアイコン設定
        W.CommonModule.SetC1RowGlyph(Me.c1fg_ps)
        'スタイルセット
        Me.c1fg_ps.Styles.Add(STYLE_G1).BackColor = W.ClsConst.colorG1
        ' Both styles have to exist before any cell is drawn, because Flex_OwnerDrawCell looks
        ' them up by these same names for every non-selected data cell.
        Me.c1fg_ps.Styles.Add(STYLE_WHITE).BackColor = Color.White

        '初期データ作成
        Me.GetInitData()

    End Sub

    ''' <summary>
    ''' 初期処理(フォームが完全に描画された後に起動する処理)
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        'レジストリから列番号とソートタイプを復元 失敗時は考慮せずデフォルトに任せる
        Dim reg_values As String() = Split(W.CommonModule.GetRegValue(My.Resources.REG_SECTION_GRID, REG_KEY1, My.Resources.SUFFIX_COL_ORDER), My.Resources.SYMBOL_DC_SEMICORON)
        ' The stored value is two parts split on SYMBOL_DC_SEMICORON, in the form
        ' c1fg_ps_MouseDown writes. For example, parts "5" and "3" pass and restore SortType 3
        ' (Group_Desc) on column 5. Parts "5" and "9" fail the 0..7 range check and take the Else
        ' branch.
        If reg_values.Length >= 2 AndAlso IsNumeric(reg_values(0)) AndAlso IsNumeric(reg_values(1)) _
            AndAlso (CInt(reg_values(1)) >= 0 And CInt(reg_values(1)) <= 7) Then

            '一覧表示全を選択する（再表示はソート処理で行う）
            RemoveHandler Me.rbtn_disp_all.CheckedChanged, AddressOf rbtn_disp_all_CheckedChanged
            ' The handler is detached so that checking the button here does not redraw.
            ' DispatchSortEvent below redraws once, already in the restored order.
            Me.rbtn_disp_all.Checked = True
            ' The handler is reattached so later user clicks on the radio button redraw the grid
            ' again.
            AddHandler Me.rbtn_disp_all.CheckedChanged, AddressOf rbtn_disp_all_CheckedChanged

            '復元処理（最後に保存しておいたソート状態に戻す）
            Dim sort_col_index As Integer = CInt(reg_values(0))
            ' The range check above ensures the integer matches a declared SortType member before
            ' the cast.
            Dim sort_type As SortType = CType(CInt(reg_values(1)), SortType)
            ' Sets aq_sort_type and the header captions, then redraws and selects the first
            ' visible row.
            Me.DispatchSortEvent(sort_col_index, sort_type)
            '行選択
            Me.SetFirstRowSelect()

        Else
            ' If the button was not already checked, this raises rbtn_disp_all_CheckedChanged,
            ' which draws the grid in the current aq_sort_type order (DrugName_Asc by default). If
            ' it was already checked, no change event fires.
            Me.rbtn_disp_all.Checked = True '一覧表示全を選択する
        End If

        'フォーカスをボタンへ
        Me.btn_dummy.Focus()

    End Sub

#End Region

#Region "コントロールイベント処理"

    ''' <summary>
    ''' ソート状態の復元処理
    ''' </summary>
    ''' <param name="sort_col_index">ソート対象の列index</param>
    ''' <param name="sort_type">ソートタイプ</param>
    Private Sub DispatchSortEvent(ByVal sort_col_index As Integer, ByVal sort_type As SortType)
        ' Follows the same caption and state logic as c1fg_ps_MouseDown, but applies the requested
        ' order directly instead of toggling it. In this class it is called from Form_Shown to
        ' replay the saved sort.
        Dim a5 As C1.Win.C1FlexGrid.C1FlexGrid = c1fg_ps
        'ソートアイコン付の列名を生成
        Dim i_col1 As Integer = a5.Cols.IndexOf(My.Resources.INI_GRID_HEADER_PS_NO)
        Dim i_col2 As Integer = a5.Cols.IndexOf(My.Resources.INI_GRID_HEADER_ORIGINAL_NAME)
        Dim i_col3 As Integer = a5.Cols.IndexOf(My.Resources.INI_GRID_HEADER_TUBO_LH_CD)
        Dim i_col4 As Integer = a5.Cols.IndexOf(My.Resources.INI_GRID_HEADER_KIHON_LH_CD)
        ' All four captions start as plain text, so after the Select Case only the sorted column
        ' carries an ascending or descending symbol.
        Dim str1 As String = My.Resources.INI_GRID_HEADER_PS_NO
        Dim str2 As String = My.Resources.INI_GRID_CAPTION_ORIGINAL_NAME
        Dim str3 As String = My.Resources.INI_GRID_HEADER_IMPORT_DATE
        Dim str4 As String = My.Resources.INI_GRID_HEADER_RESIDENTIAL_HISTORY_START_DATE
        ' If sort_type does not belong to the matched column (for example the PS number column
        ' paired with Group_Asc), no branch assigns anything. aq_sort_type then keeps its previous
        ' value and all four headers show plain captions.
        Select Case sort_col_index
            Case i_col1
                If sort_type = SortType.PsNo_Asc Then
                    ' The PS number header also gets PS_NO_HEADER_PREFIX, the same as in
                    ' c1fg_ps_MouseDown, so the caption looks the same however the sort was set.
                    str1 = My.Resources.PS_NO_HEADER_PREFIX & str1 & My.Resources.SORT_SYMBOL_ASC
                    Me.aq_sort_type = SortType.PsNo_Asc
                ElseIf sort_type = SortType.PsNo_Desc Then
                    str1 = My.Resources.PS_NO_HEADER_PREFIX & str1 & My.Resources.SORT_SYMBOL_DESC
                    Me.aq_sort_type = SortType.PsNo_Desc
                End If
            Case i_col2
                If sort_type = SortType.DrugName_Asc Then
                    str2 &= My.Resources.SORT_SYMBOL_ASC
                    Me.aq_sort_type = SortType.DrugName_Asc
                ElseIf sort_type = SortType.DrugName_Desc Then
                    str2 &= My.Resources.SORT_SYMBOL_DESC
                    Me.aq_sort_type = SortType.DrugName_Desc
                End If
            Case i_col3
                If sort_type = SortType.Group_Asc Then
                    str3 &= My.Resources.SORT_SYMBOL_ASC
                    Me.aq_sort_type = SortType.Group_Asc
                ElseIf sort_type = SortType.Group_Desc Then
                    str3 &= My.Resources.SORT_SYMBOL_DESC
                    Me.aq_sort_type = SortType.Group_Desc
                End If
            Case i_col4
                If sort_type = SortType.Category_Asc Then
                    str4 &= My.Resources.SORT_SYMBOL_ASC
                    Me.aq_sort_type = SortType.Category_Asc
                ElseIf sort_type = SortType.Category_Desc Then
                    str4 &= My.Resources.SORT_SYMBOL_DESC
                    Me.aq_sort_type = SortType.Category_Desc
                End If
        End Select

        ' Row 0 is the header row; writing all four cells clears any symbol left over from an
        ' earlier sort.
        a5(0, i_col1) = str1
        a5(0, i_col2) = str2
        a5(0, i_col3) = str3
        a5(0, i_col4) = str4

        '再表示
        Me.DispGridRows()
        ' The rebuild leaves no meaningful selection, so the cursor goes to the first visible data
        ' row.
        Me.SetFirstRowSelect()

    End Sub

    ''' <summary>
    ''' キャンセルボタン押下時
    ''' </summary>
    Private Sub Btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        '全てのメッセージを消す
        W.CommonModule.EraseNotice()

        ' The prompt appears only after add, edit, delete or the file dialog has replaced data.
        ' The default button is the second one (No), so pressing Enter does not discard changes.
        If Me.an_data_changed = True Then
            If MessageBox.Show(My.Resources.INI_Q_DISCARD_DATA_AND_EXIT, My.Resources.INI_NOTICE, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then

                ' Any answer other than Yes keeps the form open with its in-memory tables
                ' untouched.
                Exit Sub
            End If
        End If

        ' The Cancel result tells a caller using ShowDialog that nothing was committed from here.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' 追加ボタン押下
    ''' </summary>
    Private Sub btn_add_Click(sender As Object, e As EventArgs) Handles btn_add.Click

        '全てのメッセージを消す
        W.CommonModule.EraseNotice()

        '調剤の新規追加ダイアログ表示
        Dim form1 As DialogEkartePrescriptionAddEdit
        ' The dialog gets the three current tables. Only the group and drug tables are copied back
        ' after OK; am_dt_ps_data is not replaced, and the code below reads the same instance
        ' passed here.
        form1 = New DialogEkartePrescriptionAddEdit(Me.am_dt_ps_data, Me.ar_dt_pt_data, Me.as_dt_drug_data)
        If form1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            '処理結果をコピーして受け取る
            Me.ar_dt_pt_data = form1.ps_grp_master.Copy
            Me.as_dt_drug_data = form1.ps_med_type_master.Copy
            Me.DispGridRows()

            'グリッドの選択行をセット
            Dim target_ps_no As Integer
            ' Takes the first row under the SORT_PS_NO order and moves the cursor to the grid row
            ' with that PS number. If FindRow finds nothing it returns -1, which leaves no row
            ' selected.
            target_ps_no = CInt(Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_PS_NO)(0).Item(My.Resources.INI_PS_NO))
            Me.c1fg_ps.Row = Me.c1fg_ps.FindRow(target_ps_no, Me.c1fg_ps.Rows.Fixed, Me.c1fg_ps.Cols.IndexOf(My.Resources.INI_PS_NO), True)

            ' The notice is shown only after the grid is rebuilt, so it reflects the displayed
            ' data.
            W.CommonModule.ShowNotice(My.Resources.NOTICE_ADDED, Me)

            ' Setting this flag makes the Cancel button ask before discarding.
            Me.an_data_changed = True
        End If

    End Sub

    ''' <summary>
    ''' 編集ボタン押下
    ''' </summary>
    Private Sub btn_edit_Click(sender As Object, e As EventArgs) Handles btn_edit.Click

        '全てのメッセージを消す
        W.CommonModule.EraseNotice()

        ' A row below Rows.Fixed means the cursor is on no data row, for example after
        ' ClearGridRow set it to -1.
        If Me.c1fg_ps.Row < Me.c1fg_ps.Rows.Fixed Then
            MessageBox.Show(My.Resources.INI_P_CHOICE_ITEM_P_ASTERISK, My.Resources.INI_P_CHOISE_ITEM, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim target_ps_no As Integer
        ' The PS number is the stable key. Grid rows are rebuilt and reordered on every redraw, so
        ' a grid index cannot identify the DataRow.
        target_ps_no = CInt(Me.c1fg_ps.Item(Me.c1fg_ps.Row, My.Resources.INI_PS_NO))
        Dim selected_arr As DataRow()
        ' The filter is FILTER_PS_NO followed by the number's text; for PS number 3 the number
        ' part is "3".
        selected_arr = Me.am_dt_ps_data.Select(My.Resources.FILTER_PS_NO & CStr(target_ps_no))

        ' With no matching row the Else branch only warns, and nothing is opened or changed.
        If selected_arr.Count > 0 Then

            '編集ダイアログ表示
            Dim form1 As DialogEkartePrescriptionAddEdit
            ' This overload receives the selected DataRow as well as the three tables.
            form1 = New DialogEkartePrescriptionAddEdit(selected_arr(0), Me.am_dt_ps_data, Me.ar_dt_pt_data, Me.as_dt_drug_data)
            If form1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                '処理結果をコピーして受け取る
                Me.ar_dt_pt_data.Dispose()
                Me.ar_dt_pt_data = form1.ps_grp_master.Copy
                Me.as_dt_drug_data.Dispose()
                Me.as_dt_drug_data = form1.ps_med_type_master.Copy

                '単位データに含まれる対象データを更新
                For Each dr As DataRow In Me.am_dt_ps_data.Rows
                    Dim tubo_l_cd As String = CStr(dr.Item(My.Resources.INI_TUBO_L_CD))
                    Dim pt_id As String = tubo_l_cd.Substring(0, 2)
                    Dim rp_no As String = tubo_l_cd.Substring(2, 2)

                    ' ENC_SINGLE closes the quoted key in the filter. When no group row matches,
                    ' the unit row keeps its old name.
                    If Me.ar_dt_pt_data.Select(My.Resources.FILTER_PT_ID & pt_id & My.Resources.ENC_SINGLE).Length > 0 Then
                        dr.Item(My.Resources.INI_ORIGINAL_NAME) = Me.ar_dt_pt_data.Select(My.Resources.FILTER_PT_ID & pt_id & My.Resources.ENC_SINGLE)(0).Item(My.Resources.INI_PT_ORIGINAL_NAME)
                    End If
                    ' The drug lookup works the same way. Its INI_DRUG_IMPORT_DATE value is copied
                    ' into the unit row's INI_IMPORT_DATE column, which AddGridRow then displays.
                    If Me.as_dt_drug_data.Select(My.Resources.FILTER_RP_NO & rp_no & My.Resources.ENC_SINGLE).Length > 0 Then
                        dr.Item(My.Resources.INI_IMPORT_DATE) = Me.as_dt_drug_data.Select(My.Resources.FILTER_RP_NO & rp_no & My.Resources.ENC_SINGLE)(0).Item(My.Resources.INI_DRUG_IMPORT_DATE)
                    End If

                Next

                ' The rebuild discards the cursor, so the edited row is found again by its PS
                ' number.
                Me.DispGridRows()

                'グリッドの選択行をセット
                Me.c1fg_ps.Row = Me.c1fg_ps.FindRow(target_ps_no, Me.c1fg_ps.Rows.Fixed, Me.c1fg_ps.Cols.IndexOf(My.Resources.INI_PS_NO), True)

                ' The notice and the changed flag are set only when the dialog returned OK.
                W.CommonModule.ShowNotice(My.Resources.NOTICE_EDITED, Me)

                Me.an_data_changed = True
            End If

        Else
            ' Reached when the grid shows a PS number that no longer exists in am_dt_ps_data.
            MessageBox.Show(My.Resources.NOTICE_NO_CHANGED, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' 削除ボタン押下
    ''' </summary>
    Private Sub Btn_delete_Click(sender As Object, e As EventArgs) Handles btn_delete.Click

        '全てのメッセージを消す
        W.CommonModule.EraseNotice()

        ' Same selection guard as in editing: deleting needs a data row under the cursor.
        If Me.c1fg_ps.Row < Me.c1fg_ps.Rows.Fixed Then
            MessageBox.Show(My.Resources.INI_P_CHOICE_ITEM_P_ASTERISK, My.Resources.INI_P_CHOISE_ITEM, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim target_ps_no As Integer
        target_ps_no = CInt(Me.c1fg_ps.Item(Me.c1fg_ps.Row, My.Resources.INI_PS_NO))
        Dim selected_arr As DataRow()
        selected_arr = Me.am_dt_ps_data.Select(My.Resources.FILTER_PS_NO & CStr(target_ps_no))

        If selected_arr.Length > 0 Then
            Dim dr As DataRow = selected_arr(0)

            ' The name is taken from the grid before removal, because the messages after the row
            ' is gone still need it.
            Dim pre_name As String = CStr(Me.c1fg_ps(Me.c1fg_ps.Row, My.Resources.INI_GRID_HEADER_ORIGINAL_NAME))
            ' A non-null INI_IS_INSTRUCTION value blocks deletion; only rows where that column is
            ' DBNull can be removed.
            If Not IsDBNull(dr.Item(My.Resources.INI_IS_INSTRUCTION)) Then

                MessageBox.Show(My.Resources.NOTICE_PRE_NAME_SPACE & pre_name & My.Resources.NOTICE_NO_NEED_TO_DELETE, My.Resources.INI_NOTICE_PRE_DELETED, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                ' The default button is Cancel, so pressing Enter does not delete.
                If MessageBox.Show(My.Resources.NOTICE_PRE_NAME_SPACE & pre_name & My.Resources.NOTICE_DELETE_C, My.Resources.INI_DELETE_REALLY, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then

                    '該当行の削除
                    Me.am_dt_ps_data.Rows.Remove(dr)

                    'PS_NOが飛ぶので欠番を埋める
                    For i As Integer = 0 To Me.am_dt_ps_data.Rows.Count - 1
                        ' Renumbering follows the rows' order in the table, not the displayed
                        ' sort. For example, deleting PS number 2 from 1, 2, 3, 4 leaves 1, 2, 3,
                        ' and the old 3 and 4 become 2 and 3.
                        Me.am_dt_ps_data.Rows(i).Item(My.Resources.INI_PS_NO) = i + 1
                    Next

                    ' The cursor row and top row are saved before DispGridRows, because the
                    ' rebuild resets both.
                    Dim target_row_index As Integer
                    Dim target_top_index As Integer
                    target_row_index = Me.c1fg_ps.Row

                    'カーソル位置や先頭行を控える
                    target_top_index = Me.c1fg_ps.TopRow


                    ' After the rebuild, SelectNearRow puts the cursor on or near the old row
                    ' index, and TopRow restores the scroll position, so the list does not jump.
                    Me.DispGridRows()

                    '全体更新しないようにセット
                    Me.c1fg_ps.BeginUpdate()

                    'カーソルを旧行位置にセット
                    W.CommonModule.SelectNearRow(target_row_index, Me.c1fg_ps)

                    '表示位置を元戻し
                    Me.c1fg_ps.TopRow = target_top_index

                    ' EndUpdate repaints once, after both the cursor and the scroll position are
                    ' restored.
                    Me.c1fg_ps.EndUpdate()

                    ' The notice uses the name captured before the row was removed.
                    W.CommonModule.ShowNotice(My.Resources.NOTICE_PRE_NAME_SPACE & pre_name & My.Resources.NOTICE_DELETED, Me)

                    ' Setting this flag makes the Cancel button ask before discarding.
                    Me.an_data_changed = True
                End If
            End If
        Else
            MessageBox.Show(My.Resources.NOTICE_NO_CHANGED, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

    ''' <summary>
    ''' セル編集
    ''' </summary>
    Private Sub c1fg_ps_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_ps.DoubleClick
        ' A double-click on any data cell except the check column opens the edit dialog. The check
        ' column is excluded so that toggling a checkbox does not also open the dialog.
        If Me.c1fg_ps.MouseCol >= Me.c1fg_ps.Cols.Fixed AndAlso Me.c1fg_ps.MouseRow >= Me.c1fg_ps.Rows.Fixed _
            AndAlso Me.c1fg_ps.MouseCol <> Me.c1fg_ps.Cols(My.Resources.INI_ENABLE_CHK).Index Then

            ' Calls the click handler directly, so the double-click path runs the same selection
            ' guard and lookup as the button.
            Me.btn_edit_Click(Me.btn_edit, New System.EventArgs)

        End If
    End Sub

    ''' <summary>
    ''' チェックを入れた時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub c1fg_ps_CellChecked(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_ps.CellChecked

        ' By this point the cell already holds the new state, either from the grid's own checkbox
        ' handling or from SetCellCheck in c1fg_ps_KeyDown and c1fg_ps_MouseClick.
        Dim flg As Boolean = CBool(Me.c1fg_ps.Item(e.Row, e.Col))
        ' This indexes element 0, so the row's PS number must exist in am_dt_ps_data.
        Dim target_arr As DataRow() = Me.am_dt_ps_data.Select(My.Resources.FILTER_PS_NO & CStr(CInt(Me.c1fg_ps.Item(e.Row, My.Resources.INI_PS_NO))))
        ' The state is stored as 1 or 0 in the table, so the CBool in AddGridRow reproduces the
        ' checkbox after every redraw.
        target_arr(0).Item(My.Resources.ENABLE_CHK) = If(flg, 1, 0)

        '選択状態のみ表示ならば再描画
        If Me.rbtn_disp_checked_only.Checked = True Then

            ' In checked-only mode an unchecked row must disappear, so the grid is rebuilt. The
            ' cursor and scroll position are saved first so they can be put back.
            Dim target_row_index As Integer
            Dim target_top_index As Integer
            target_row_index = Me.c1fg_ps.Row
            target_top_index = Me.c1fg_ps.TopRow

            ' BeginUpdate suppresses repainting through the rebuild and repositioning until the
            ' EndUpdate below.
            Me.c1fg_ps.BeginUpdate()
            Me.DispGridRows()

            'カーソルを旧行位置にセット
            W.CommonModule.SelectNearRow(target_row_index, Me.c1fg_ps)

            '表示位置を元戻し
            Me.c1fg_ps.TopRow = target_top_index
            ' Repaints once, after the cursor and top row are restored.
            Me.c1fg_ps.EndUpdate()
        End If

    End Sub

    ''' <summary>
    ''' ドラッグ開始時処理
    ''' </summary>
    Private Sub c1fg_ps_BeforeDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_ps.BeforeDragRow
    End Sub

    ''' <summary>
    ''' ドラッグ終了時処理
    ''' </summary>
    Private Sub c1fg_ps_AfterDragRow(sender As Object, e As C1.Win.C1FlexGrid.DragRowColEventArgs) Handles c1fg_ps.AfterDragRow
    End Sub

    ''' <summary>
    ''' 行の背景色を設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Flex_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles c1fg_ps.OwnerDrawCell

        '選択行以外の背景色を変更
        Dim flex_info As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)
        ' Only data cells outside the selected row are restyled, and only while the grid is
        ' visible; the selected row keeps the grid's own highlight.
        If e.Row >= flex_info.Rows.Fixed _
            And e.Col >= flex_info.Cols.Fixed AndAlso e.Row <> flex_info.Row AndAlso flex_info.Visible Then
            ' INI_SORT_NO holds the 1 / -1 band marker written by AddGridRow. A value of 1 gets
            ' the G1 tint; -1, which hidden rows also carry, gets white.
            If CInt(flex_info.Item(e.Row, My.Resources.INI_SORT_NO)) = 1 Then
                e.Style = flex_info.Styles(STYLE_G1)
            Else
                e.Style = flex_info.Styles(STYLE_WHITE)
            End If
        End If

    End Sub


    ''' <summary>
    ''' ラジオボタン（全て表示）選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rbtn_disp_all_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_disp_all.CheckedChanged

        ' CheckedChanged fires for both the button being checked and the one being unchecked. This
        ' guard makes the redraw happen only once, in the handler of the newly checked button.
        If Me.rbtn_disp_all.Checked = True Then
            Me.DispGridRows()
            Me.SetFirstRowSelect()
        End If

    End Sub

    ''' <summary>
    ''' ラジオボタン（選択された項目のみ表示）選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rbtn_disp_checked_only_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_disp_checked_only.CheckedChanged
        ' Same guard as for the show-all button; AddGridRow reads rbtn_disp_checked_only to hide
        ' unchecked rows.
        If Me.rbtn_disp_checked_only.Checked = True Then
            Me.DispGridRows()
            Me.SetFirstRowSelect()
        End If
    End Sub

    ''' <summary>
    ''' 単位情報出力ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_file_io_Click(sender As System.Object, e As System.EventArgs) Handles btn_file_io.Click

        '全てのメッセージを消す
        W.CommonModule.EraseNotice()

        '出力ダイアログ表示
        Dim form1 As DialogEkartePrescriptionFile
        ' The file dialog works on the three current tables passed in here.
        form1 = New DialogEkartePrescriptionFile(Me.am_dt_ps_data, Me.ar_dt_pt_data, Me.as_dt_drug_data)
        form1.ShowDialog(Me)

        ' Only when the dialog reports IsCheckedDuplicated are all three tables replaced and the
        ' data marked as changed.
        If form1.IsCheckedDuplicated = True Then
            an_data_changed = True
            Me.am_dt_ps_data.Dispose()
            Me.ar_dt_pt_data.Dispose()
            Me.as_dt_drug_data.Dispose()
            ' Copies are taken so this form's tables are independent of the dialog's instances.
            Me.am_dt_ps_data = form1.dtMST_PS_Export.Copy
            Me.ar_dt_pt_data = form1.dtMST_PS_Grp.Copy
            Me.as_dt_drug_data = form1.dtMST_PS_Med_Type.Copy
            ' The grid is rebuilt from the replaced tables in the current sort order.
            Me.DispGridRows()
        End If

    End Sub

#End Region

#Region "内部処理関数"

#Region "DB処理関数"

    ''' <summary>
    ''' 初期の変数設定
    ''' </summary>
    Private Sub GetInitData()

        '初期値代入
        Me.am_dt_ps_data = New DataTable
        ' New tables are created first, so later code finds empty tables rather than Nothing if a
        ' query fails before loading.
        Me.ar_dt_pt_data = New DataTable
        Me.as_dt_drug_data = New DataTable


        ' Any database error is shown as a warning and the form continues with whatever tables
        ' were loaded before the failure.
        Try
            ' One connection serves all three queries; Using closes it even when an exception
            ' leaves the block.
            Using cn1 As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                '出力データの取得
                cn1.Open()
                Dim sql_com As SqlClient.SqlCommand
                sql_com = cn1.CreateCommand
                ' The query text is SQL_SELECT_FROM, then a source chosen by
                ' ao_update_from_change_admin, then the send-status condition.
                sql_com.CommandText = My.Resources.SQL_SELECT_FROM
                If Me.ao_update_from_change_admin = False Then
                    sql_com.CommandText &= W.ad.T
                Else
                    sql_com.CommandText &= W.ad.A
                End If

                sql_com.CommandText &= My.Resources.SQL_WHERE_EKART_SEND_STATUS
                ' The same command is reused for the next two queries. DataTable.Load reads the
                ' reader to its end and closes it, which lets the next ExecuteReader run on this
                ' connection.
                Me.am_dt_ps_data.Load(sql_com.ExecuteReader)

                '詳細データ
                If Me.ao_update_from_change_admin = False Then
                    ' The group-detail query switches source by the same flag as the unit query,
                    ' so all three tables come from one set of sources.
                    sql_com.CommandText = My.Resources.SQL_SELECT_FROM & W.ad.Z & My.Resources.SQL_IRYO12_DET_LIST
                Else
                    sql_com.CommandText = My.Resources.SQL_SELECT_FROM & W.ad.m & My.Resources.SQL_IRYO12_DET_LIST
                End If
                Me.ar_dt_pt_data.Load(sql_com.ExecuteReader)

                '薬品
                If Me.ao_update_from_change_admin = False Then
                    ' The drug query follows the same flag choice, between W.ad.h and W.ad.d.
                    sql_com.CommandText = My.Resources.SQL_SELECT_FROM & W.ad.h & My.Resources.SQL_IRYO12_DRUG_LIST
                Else
                    sql_com.CommandText = My.Resources.SQL_SELECT_FROM & W.ad.d & My.Resources.SQL_IRYO12_DRUG_LIST
                End If
                Me.as_dt_drug_data.Load(sql_com.ExecuteReader)

            End Using

        Catch ex As Exception
            ' Only the exception message is shown; there is no retry.
            MessageBox.Show(ex.Message, My.Resources.INI_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

#End Region

#Region "その他の処理関数"
    ''' <summary>
    ''' ユーザー所属グループを取得し変更があるか確認する
    ''' </summary>
    ''' <returns>True:情報に変更あり False:情報に変更なし</returns>
    Private Function GetUserGroupList() As Boolean

        ' Starts as False, which is also what the caller receives if an exception occurs.
        Dim a As Boolean = False
        Try

            ' The connection is opened just for this check and closed when the Using block ends.
            Using cn1 As New SqlClient.SqlConnection(W.ClsConst.CONN_STR_1)
                cn1.Open()
                Dim cmd1 As SqlClient.SqlCommand = cn1.CreateCommand
                Dim list1 As New List(Of String)
                ' Collects every GROUP_ID value returned into list1 before any decision is made.
                cmd1.CommandText = My.Resources.SQL_SELECT_GROUP_ID
                Using rd1 As SqlClient.SqlDataReader = cmd1.ExecuteReader
                    Do While rd1.Read
                        list1.Add(CStr(rd1.Item(My.Resources.GROUP_ID)))
                    Loop
                End Using
                ' If W.ad.A is not among the returned ids, the result is False without running the
                ' second query.
                If list1.Contains(W.ad.A) = False Then
                    a = False
                Else
                    ' The count query's text is built by concatenating the two resources around
                    ' W.ad.A.
                    cmd1.CommandText = My.Resources.SQL_SELECT_MED_REGISTRATION_DATA & W.ad.A & My.Resources.SQL_SELECT_MED_REGISTRATION_DATA_SUFFIX
                    ' Any count above zero means a change, which makes Form_Load offer to switch
                    ' ao_update_from_change_admin on.
                    If CInt(cmd1.ExecuteScalar) > 0 Then
                        '変更あり
                        a = True
                    Else
                        '変更なし
                        a = False
                    End If

                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(My.Resources.NOTICE_FAILED_GET_USER_GROUP & ex.Message, My.Resources.INI_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
        ' Returns the result of the group check, or False after an error.
        Return a

    End Function
#End Region

#Region "表示関数"
    ''' <summary>
    ''' 単位リスト作成　調剤リストをもとに作成する
    ''' </summary>
    Private Sub AddGridRow()

        ' The whole rebuild happens between BeginUpdate and EndUpdate, so the grid repaints once.
        Me.c1fg_ps.BeginUpdate()

        Dim sorted_arr As DataRow() = Nothing
        Dim num As Integer

        ' Each SortType maps to its own sort expression. Select(Nothing, sort) returns every row
        ' of am_dt_ps_data in that order, without filtering.
        Select Case Me.aq_sort_type
            Case SortType.PsNo_Asc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_PS_NO_ASC)
            Case SortType.PsNo_Desc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_PS_NO_DESC)
            Case SortType.DrugName_Asc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_DRUG_NAME_ASC)
            Case SortType.DrugName_Desc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_DRUG_NAME_DESC)
            Case SortType.Group_Asc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_GROUP_ASC)
            Case SortType.Group_Desc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_GROUP_DESC)
            Case SortType.Category_Asc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_CATEGORY_ASC)
            Case SortType.Category_Desc
                sorted_arr = Me.am_dt_ps_data.Select(Nothing, My.Resources.SORT_CATEGORY_DESC)
        End Select

        For Each dr As DataRow In sorted_arr

            ' ENABLE_CHK holds the 1 or 0 written by c1fg_ps_CellChecked; CBool turns any nonzero
            ' value into checked.
            Dim send_flg As Boolean = CBool(dr.Item(My.Resources.ENABLE_CHK))
            ' CStr needs non-null values in these columns. Only INI_RP and INI_REMARK below are
            ' checked for DBNull and mapped to an empty string.
            Dim cm_code As String = CStr(dr.Item(My.Resources.INI_CM_CODE))
            Dim pt_name As String = CStr(dr.Item(My.Resources.INI_PT_NAME))
            Dim pt_id As String = CStr(dr.Item(My.Resources.INI_PT_ID))
            Dim kihon_lh_cd As String = CStr(dr.Item(My.Resources.INI_CMEDICALLIST_KIHON_LH_CD))
            Dim original_name As String = CStr(dr.Item(My.Resources.INI_ORIGINAL_NAME))
            Dim import_date As String = CStr(dr.Item(My.Resources.INI_IMPORT_DATE))
            Dim rep_class_code As String = CStr(dr.Item(My.Resources.INI_REP_CLASS_CODE))
            Dim file_path As String = CStr(dr.Item(My.Resources.INI_FILEPATH))
            ' Double quotes and newlines are removed from the path and the file name so each fits
            ' on one grid line.
            file_path = file_path.Replace(My.Resources.DOUBLE_QUOTE, "").Replace(My.Resources.NEWLINE, "")
            Dim file_name As String = CStr(dr.Item(My.Resources.INI_FILE_NAME))
            file_name = file_name.Replace(My.Resources.DOUBLE_QUOTE, "").Replace(My.Resources.NEWLINE, "")
            Dim rp As String = If(IsDBNull(dr.Item(My.Resources.INI_RP)), "", CStr(dr.Item(My.Resources.INI_RP)))
            Dim bunki_cd As Integer = CInt(dr.Item(My.Resources.INI_BUNKI_CD))
            Dim remark As String = If(IsDBNull(dr.Item(My.Resources.INI_REMARK)), "", CStr(dr.Item(My.Resources.INI_REMARK)))
            Dim ps_no As Integer = CInt(dr.Item(My.Resources.INI_PS_NO))
            Dim tubo_l_cd As String = CStr(dr.Item(My.Resources.INI_TUBO_L_CD))

            ' The values are placed by position, so their order must match the grid's column
            ' order. The final -1 is a placeholder, and the loop below writes INI_SORT_NO for
            ' every row.
            Dim row As Object() = {"", send_flg, cm_code, pt_name, pt_id, tubo_l_cd, kihon_lh_cd, original_name, import_date, rep_class_code, file_path, file_name, rp, bunki_cd, remark, ps_no, -1}
            ' AddItem appends after the existing rows. ClearGridRow runs first, so the list holds
            ' only this pass's rows.
            Me.c1fg_ps.AddItem(row)

        Next

        '選択状態を反映するため
        If Me.rbtn_disp_checked_only.Checked Then

            ' In checked-only mode, unchecked rows are hidden rather than left out. The rows still
            ' exist, and SetFirstRowSelect and the banding skip them by their Visible flag.
            For i As Integer = Me.c1fg_ps.Rows.Count - 1 To Me.c1fg_ps.Rows.Fixed Step -1
                Me.c1fg_ps.Rows(i).Visible = CBool(Me.c1fg_ps.Item(i, My.Resources.INI_ENABLE_CHK))
            Next

        End If

        ' Banding alternates over visible rows only. For example, with visible A, hidden B, and
        ' visible C and D: A gets 1, B gets -1, C gets -1 and D gets 1. So the visible stripes are
        ' tinted, white, tinted.
        num = 1

        For i As Integer = Me.c1fg_ps.Rows.Fixed To Me.c1fg_ps.Rows.Count - 1
            If Me.c1fg_ps.Rows(i).Visible = True Then
                Me.c1fg_ps.Item(i, My.Resources.INI_SORT_NO) = num
                num = num * -1
            Else
                Me.c1fg_ps.Item(i, My.Resources.INI_SORT_NO) = -1
            End If
        Next

        ' Ends the update started at the top of this method, so the grid repaints with the
        ' finished rows.
        Me.c1fg_ps.EndUpdate()

    End Sub

    ''' <summary>
    ''' グリッド行削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearGridRow()

        ' The cursor is set to -1 before rows are removed, so no selection points at a deleted
        ' row.
        Me.c1fg_ps.BeginUpdate()
        Me.c1fg_ps.Row = -1
        ' RemoveItem without an index removes the last row. The loop runs once per data row, so
        ' only the fixed header rows remain.
        For i As Integer = Me.c1fg_ps.Rows.Count - 1 To Me.c1fg_ps.Rows.Fixed Step -1
            Me.c1fg_ps.RemoveItem()
        Next
        Me.c1fg_ps.EndUpdate()

    End Sub

    ''' <summary>
    ''' 行表示/再描画
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DispGridRows()
        ' Every redraw in this form goes through here: clear, then rebuild from am_dt_ps_data with
        ' the current sort and filter.
        Me.ClearGridRow()
        Me.AddGridRow()
    End Sub

    ''' <summary>
    ''' キーダウンイベント処理
    ''' </summary>
    Private Sub c1fg_ps_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles c1fg_ps.KeyDown
        'シフトキー・スペースキーを押した時に実行する
        Dim flex_info As C1.Win.C1FlexGrid.C1FlexGrid = Me.c1fg_ps
        ' Pressing Shift, or Space while the cursor is outside the check column, toggles the check
        ' cell of the current row. Space inside the check column is not handled here.
        Dim target_row As Integer = flex_info.Row
        Dim target_col As Integer = flex_info.Cols.IndexOf(My.Resources.INI_ENABLE_CHK)

        ' This key branch only runs when the cursor is on a data row.
        If e.KeyCode = Keys.ShiftKey OrElse (e.KeyCode = Keys.Space AndAlso flex_info.Col <> flex_info.Cols.IndexOf(My.Resources.INI_ENABLE_CHK)) Then
            If target_row >= flex_info.Rows.Fixed Then

                If flex_info.GetCellCheck(target_row, target_col) <> C1.Win.C1FlexGrid.CheckEnum.Checked Then
                    flex_info.SetCellCheck(target_row, target_col, C1.Win.C1FlexGrid.CheckEnum.Checked)
                Else
                    flex_info.SetCellCheck(target_row, target_col, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                End If

                ' The check handler is called directly so that the table value and the
                ' checked-only filter follow the new state.
                c1fg_ps_CellChecked(flex_info, New C1.Win.C1FlexGrid.RowColEventArgs(target_row, target_col))

            End If
        End If

    End Sub

    ''' <summary>
    ''' チェックボックス操作
    ''' </summary>
    Private Sub c1fg_ps_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg_ps.MouseClick

        ' Clicks in the check column outside the checkbox itself toggle the row too.
        Dim flex_info As C1.Win.C1FlexGrid.C1FlexGrid = Me.c1fg_ps

        If flex_info.MouseCol = flex_info.Cols.IndexOf(My.Resources.INI_ENABLE_CHK) Then

            Dim ht As C1.Win.C1FlexGrid.HitTestInfo = flex_info.HitTest(e.X, e.Y)
            ' A click exactly on the checkbox is left to the grid, which raises CellChecked on its
            ' own; toggling here as well would undo it.
            If ht.Type = C1.Win.C1FlexGrid.HitTestTypeEnum.Checkbox Then  'チェックボックス自体はグリッドが処理する
                Exit Sub
            End If

            Dim target_row As Integer = ht.Row
            Dim target_col As Integer = ht.Column

            ' The target row must be a data row and the cell must be a checkbox cell.
            If target_row >= flex_info.Rows.Fixed AndAlso flex_info.IsCellCheckBox(target_row, target_col) Then

                If flex_info.GetCellCheck(target_row, target_col) <> C1.Win.C1FlexGrid.CheckEnum.Checked Then
                    flex_info.SetCellCheck(target_row, target_col, C1.Win.C1FlexGrid.CheckEnum.Checked)
                Else
                    flex_info.SetCellCheck(target_row, target_col, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                End If

                ' As in the key handler, the check handler is called directly so the table and the
                ' filter are updated.
                c1fg_ps_CellChecked(flex_info, New C1.Win.C1FlexGrid.RowColEventArgs(target_row, target_col))

            End If

        End If

    End Sub

    ''' <summary>
    ''' ソートクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub c1fg_ps_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1fg_ps.MouseDown

        'ソートアイコン付の列名を生成
        Dim flex_info As C1.Win.C1FlexGrid.C1FlexGrid = Me.c1fg_ps

        ' Only clicks on header row 0 of the four sortable columns change the order.
        If flex_info.MouseRow = 0 Then

            Dim col_index As Integer = flex_info.MouseCol
            Dim i_col1 As Integer = flex_info.Cols.IndexOf(My.Resources.INI_GRID_HEADER_PS_NO)
            Dim i_col2 As Integer = flex_info.Cols.IndexOf(My.Resources.INI_GRID_HEADER_ORIGINAL_NAME)
            Dim i_col3 As Integer = flex_info.Cols.IndexOf(My.Resources.INI_GRID_HEADER_TUBO_LH_CD)
            Dim i_col4 As Integer = flex_info.Cols.IndexOf(My.Resources.INI_GRID_HEADER_KIHON_LH_CD)

            If col_index = i_col1 OrElse col_index = i_col2 OrElse col_index = i_col3 OrElse col_index = i_col4 Then

                Dim str1 As String = My.Resources.INI_GRID_HEADER_PS_NO
                Dim str2 As String = My.Resources.INI_GRID_CAPTION_ORIGINAL_NAME
                Dim str3 As String = My.Resources.INI_GRID_HEADER_IMPORT_DATE
                Dim str4 As String = My.Resources.INI_GRID_HEADER_RESIDENTIAL_HISTORY_START_DATE
                Dim reg_value As String

                ' Clicking a column toggles its order. The first click gives ascending; a second
                ' click, while that column is ascending, gives descending; a third click gives
                ' ascending again, because the state is no longer the ascending member.
                If col_index = i_col1 Then
                    If Me.aq_sort_type <> SortType.PsNo_Asc Then
                        'ソート順が昇順でないなら昇順にする
                        str1 = My.Resources.PS_NO_HEADER_PREFIX & str1 & My.Resources.SORT_SYMBOL_ASC
                        Me.aq_sort_type = SortType.PsNo_Asc
                    Else 'ソート順が昇順なら降順にする
                        str1 = My.Resources.PS_NO_HEADER_PREFIX & str1 & My.Resources.SORT_SYMBOL_DESC
                        Me.aq_sort_type = SortType.PsNo_Desc
                    End If
                ElseIf col_index = i_col2 Then
                    If Me.aq_sort_type <> SortType.DrugName_Asc Then
                        'ソート順が昇順でないなら昇順にする
                        str2 &= My.Resources.SORT_SYMBOL_ASC
                        Me.aq_sort_type = SortType.DrugName_Asc
                    Else 'ソート順が昇順なら降順にする
                        str2 &= My.Resources.SORT_SYMBOL_DESC
                        Me.aq_sort_type = SortType.DrugName_Desc
                    End If
                ElseIf col_index = i_col3 Then
                    If Me.aq_sort_type <> SortType.Group_Asc Then
                        'ソート順が昇順でないなら昇順にする
                        str3 &= My.Resources.SORT_SYMBOL_ASC
                        Me.aq_sort_type = SortType.Group_Asc
                    Else 'ソート順が昇順なら降順にする
                        str3 &= My.Resources.SORT_SYMBOL_DESC
                        Me.aq_sort_type = SortType.Group_Desc
                    End If
                ElseIf col_index = i_col4 Then
                    If Me.aq_sort_type <> SortType.Category_Asc Then
                        'ソート順が昇順でないなら昇順にする
                        str4 &= My.Resources.SORT_SYMBOL_ASC
                        Me.aq_sort_type = SortType.Category_Asc
                    Else 'ソート順が昇順なら降順にする
                        str4 &= My.Resources.SORT_SYMBOL_DESC
                        Me.aq_sort_type = SortType.Category_Desc
                    End If
                End If
                ' All four header cells are rewritten, so only the clicked column shows a symbol.
                flex_info(0, i_col1) = str1
                flex_info(0, i_col2) = str2
                flex_info(0, i_col3) = str3
                flex_info(0, i_col4) = str4

                '再表示呼び出し
                Me.DispGridRows()
                ' The rebuild resets the cursor, so the first visible row is selected.
                Me.SetFirstRowSelect()

                'レジストリ保存処理 失敗は考慮せず、復元は失敗したらデフォルトの順序に任せる
                reg_value = CStr(col_index) & My.Resources.SYMBOL_DC_SEMICORON & CStr(CInt(Me.aq_sort_type))
                W.CommonModule.SetRegValue(My.Resources.REG_SECTION_GRID, REG_KEY1, reg_value)

            End If

        End If

    End Sub

    ''' <summary>
    ''' 最初の表示行を選択
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFirstRowSelect()

        ' Skips rows hidden by checked-only mode. If no row is visible, Row stays as it was.
        For i As Integer = Me.c1fg_ps.Rows.Fixed To Me.c1fg_ps.Rows.Count - 1
            If Me.c1fg_ps.Rows(i).Visible = True Then
                Me.c1fg_ps.Row = i
                Exit For

            End If
        Next

    End Sub

#End Region

#Region "古い関数達"
    ''' <summary>
    ''' 単位の登録 
    ''' </summary>
    Private Sub UpdatePtData(ByVal cmd As SqlClient.SqlCommand, ByVal now_time As String)

        ' Puts one UPDATE statement per group row into a single command text. The parameter names
        ' come from the current Parameters.Count, so they stay unique across calls on the same
        ' command.
        Try

            Dim sql1 As New System.Text.StringBuilder

            For Each dr As DataRow In Me.ar_dt_pt_data.Rows
                Dim pt_code As String = CStr(dr.Item(My.Resources.INI_PT_CODE))
                Dim pt_name As String = CStr(dr.Item(My.Resources.INI_PT_ORIGINAL_NAME))
                ' For example, with no parameters yet, the first row uses @p0 and @p0c. The count
                ' is then 2, so the next row uses @p2 and @p2c.
                Dim p As String = "@p" & CStr(cmd.Parameters.Count)
                ' now_time is concatenated directly into the SQL text, while the name and the code
                ' are passed as parameters.
                sql1.Append(My.Resources.SQL_UPDATE_HEAD & now_time & My.Resources.SQL_SET_PT_NAME & p & My.Resources.SQL_WHERE_PT_CODE & p & "c" & My.Resources.SQL_STATEMENT_END)
                cmd.Parameters.AddWithValue(p, pt_name)
                cmd.Parameters.AddWithValue(p & "c", pt_code)
            Next

            cmd.CommandText = sql1.ToString
            ' When the table has no rows, the text is empty and no query is executed.
            If sql1.Length > 0 Then cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Rethrowing keeps the original exception and leaves its handling to the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 薬名の付加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateDrugData(ByVal cmd As SqlClient.SqlCommand, ByVal now_time As String)

        Try
            ' Uses the same batching and parameter numbering as UpdatePtData, one UPDATE per drug
            ' row.
            Dim sql1 As New System.Text.StringBuilder

            For Each dr As DataRow In Me.as_dt_drug_data.Rows
                Dim drug_code As String = CStr(dr.Item(My.Resources.INI_DRUG_CODE))
                ' The value written as the drug name comes from the INI_DRUG_IMPORT_DATE column,
                ' the same column the edit refresh copies into the unit rows.
                Dim drug_name As String = CStr(dr.Item(My.Resources.INI_DRUG_IMPORT_DATE))
                Dim p As String = "@p" & CStr(cmd.Parameters.Count)
                sql1.Append(My.Resources.SQL_UPDATE_HEAD & now_time & My.Resources.SQL_SET_DRUG_NAME & p & My.Resources.SQL_WHERE_DRUG_CODE & p & "c" & My.Resources.SQL_STATEMENT_END)
                cmd.Parameters.AddWithValue(p, drug_name)
                cmd.Parameters.AddWithValue(p & "c", drug_code)
            Next

            cmd.CommandText = sql1.ToString
            ' With no drug rows, nothing is executed.
            If sql1.Length > 0 Then cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Rethrowing keeps the original exception and leaves its handling to the caller.
            Throw
        End Try

    End Sub

    Private Sub UpdateAppendData(cmd As SqlClient.SqlCommand)
    End Sub
#End Region

#End Region

End Class
