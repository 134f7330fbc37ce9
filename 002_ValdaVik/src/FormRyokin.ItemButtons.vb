' Backs the item buttons and the grid behaviour of the ryokin form: deleting a row,
' copy-and-insert, file import/export, printing, the paired-row display mode, the per-cell
' tooltips, and saving the grid display settings. Edits change dt_materials, then set is_changed
' and rebuild the c1fg_ryokin grid through c1fg_category_AfterRowColChange. The paired-row mode
' splits each record across an even grid row and the odd row after it. The deletion logic depends
' on that layout. The two checkboxes that drive the display both end in save_grid_mode, which
' writes their combined state to the registry.
Option Explicit On

Imports System.ComponentModel
Imports C1.C1Report
Imports C1.Win.C1Report
Imports C1.Win.C1SuperTooltip

Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form




#Region "Designerで追加された既存メソッドなど"

#End Region

#Region "Designerに記述されたイベントハンドラの実装部分"

    'ボタン：削除
    Private Sub btn_delete_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_delete_item.Click
        ' Clears any earlier notice first, so a message from a previous action is not left on
        ' screen if this one returns early.
        W.CommonModule.EraseNotice()
        With Me.c1fg_ryokin
            '見出し行選択時
            If (.Row < .Rows.Fixed) Then
                ' The cursor is on a fixed heading row, so there is no record to delete. The
                ' handler shows a message and stops.
                Calls.cdtg(W.ap.fit, W.ap.fiu, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            '行がこれしかない時
            If .Rows.Count - .Rows.Fixed <= 2 Then
                ' Two or fewer non-fixed rows count as the last record, and deleting it is
                ' refused. For example, with Rows.Count 3 and Rows.Fixed 1 there are 2 data rows,
                ' which hits this check.
                Calls.cdth(W.ap.fiv, W.ap.fiu, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            ' rcode is the key used later to find the DataRow and is shown in the confirmation
            ' text. rname is only used in that text.
            Dim rcode As String = ""
            Dim rname As String = ""
            If Calls.ccmz(Me.cbx_searchword) = False Then
                ' With the first layout each record occupies one grid row, so the code and name
                ' are read from the current row.
                rcode = Calls.ccna(.Item(.Row, W.ap.erb))
                rname = Calls.ccnb(.Item(.Row, W.ap.bjm))
            Else
                ' In the paired layout a record spans an even row and the odd row after it, and
                ' the key columns are read from the even row. For example, with the cursor on row
                ' 5 the values come from row 4, and with the cursor on row 4 they come from row 4
                ' itself.
                If .Row Mod 2 = 1 Then
                    rcode = Calls.ccnc(.Item(.Row - 1, W.ap.erb))
                    rname = Calls.ccnd(.Item(.Row - 1, W.ap.bjm))
                Else
                    rcode = Calls.ccne(.Item(.Row, W.ap.erb))
                    rname = Calls.ccnf(.Item(.Row, W.ap.bjm))
                End If
            End If
            ' The confirmation uses OKCancel with Button2 as the default, so pressing Enter
            ' cancels the deletion instead of confirming it.
            Dim r As DialogResult = Calls.cdqq(Calls.cdne(rname, W.ap.dcf, rcode, W.ap.dcm), W.ap.beu _
                                            , MessageBoxButtons.OKCancel, MessageBoxIcon.Information _
                                            , MessageBoxDefaultButton.Button2)
            If r <> Windows.Forms.DialogResult.OK Then Return

            '旅館マスタデータテーブルから対象データを１行削除
            Dim row As DataRow = Calls.Ћ(Calls.ccng(dt_materials), rcode)
            Calls.Ћ(Calls.ccnh(dt_materials), row)

            ' The notice is shown only after the row has been removed from dt_materials, so it
            ' reports a change that has already happened.
            W.CommonModule.ShowNotice(Calls.cdpd(W.ap.fiw, rcode, W.ap.ett), Me)

            '再表示
            Dim r1 As Integer = .Row
            ' r1 is captured before the grid is rebuilt here, because the rebuild can move the
            ' current row. SelectNearRow then puts the selection back near its old position.
            Call c1fg_category_AfterRowColChange(Me.c1fg_category.Row)
            W.CommonModule.SelectNearRow(r1, c1fg_ryokin)

            ' Marks the form as having unsaved edits. Other parts of the form read this flag.
            is_changed = True
        End With
    End Sub

    '検索ワード変更
    Private Sub cbx_searchword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_searchword.CheckedChanged
        ' Applies the new row visibility first, then saves the checkbox state, so the stored mode
        ' matches what the grid shows.
        Call change_searchword_mode(Calls.ccni(cbx_searchword))
        Call save_grid_mode()
    End Sub
    '検索ワードモード変更
    Private Sub change_searchword_mode(ByVal b As Boolean)
        ' True shows every row, including the odd rows hidden earlier. False hides only
        ' odd-indexed rows and leaves even rows as they were.
        If b = True Then
            For r As Integer = 0 To Me.c1fg_ryokin.Rows.Count - 1
                With Me.c1fg_ryokin.Rows(r)
                    .Visible = True
                End With
            Next
        Else
            ' Walks down from the last row to 1, so row 0 is never touched. For example, with 6
            ' rows, rows 5, 3 and 1 are hidden.
            For r As Integer = Me.c1fg_ryokin.Rows.Count - 1 To 1 Step -1
                If r Mod 2 = 1 Then
                    With Me.c1fg_ryokin.Rows(r)
                        .Visible = False
                    End With
                End If
            Next
        End If
    End Sub

    '将軍データコピー＆挿入
    Private Sub btn_ins_copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ins_copy.Click
        W.CommonModule.EraseNotice()
        '選択された将軍情報で将軍データをコピー＆挿入する；このメソッド内でデータテーブルを更新したら良い
        Dim dlg_ins_copy As New DialogRyokinCopyIns(dt_category, dt_materials)
        ' Only an OK result goes on to the notice and the refresh. Any other result leaves the
        ' grid as it is.
        Dim result As DialogResult = Calls.ccnu(dlg_ins_copy)
        If result <> DialogResult.OK Then Return
        W.CommonModule.ShowNotice(W.ap.fis, Me)
        ' The dialog gets dt_category and dt_materials, so the grid is rebuilt afterwards to show
        ' whatever it changed. is_changed is not set on this path.
        Call c1fg_category_AfterRowColChange(Me.c1fg_category.Row)
    End Sub

    'ボタン：ファイル入出力
    Private Sub btn_file_io_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_file_io.Click

        W.CommonModule.EraseNotice()
        'ファイル入出力の選択画面表示
        Dim dlg As New DialogRyokinFile(c1fg_category.Row, dt_category, dt_materials)
        Calls.cdta(dlg, Me)
        ' The form takes the imported data only when the dialog reports is_import_ok. Otherwise
        ' dt_materials and the grid stay as they were.
        If dlg.is_import_ok = True Then
            'カテゴリマスタからの不整合を解消したデータの将軍マスタにしている...
            is_changed = True
            ' The form's table is replaced by the dialog's dt_materials_ok result before the
            ' refresh, so the rebuilt grid shows the imported data.
            dt_materials = Calls.ccnv(dlg.dt_materials_ok)
            Call c1fg_category_AfterRowColChange(Me.c1fg_category.Row)
        End If

    End Sub

    'ボタン：印刷
    Private Sub btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_print.Click
        W.CommonModule.EraseNotice()
        '印刷設定画面
        Dim dlgp As New DialogRyokinPrintSetting(Me.c1fg_category.Row, dt_category, dt_materials)
        ' The print settings dialog gets the selected category row and both in-memory tables.
        ' Loading data for printing happens later, in get_print_dataset.
        Calls.cdtb(dlgp, Me)
    End Sub

#End Region

#Region "public メソッドの実装 : フォーム"

#End Region

#Region "private/public メソッドの実装 : データセット作成系"

    Public Sub ShowPrintDialog(ByVal dlg_parent As DialogRyokinPrintSetting)
        ' Public entry point that the print settings dialog calls back into. It passes this form
        ' and the dialog on together.
        Calls.Ћ(Me, dlg_parent)
    End Sub

    ''' <summary>
    ''' Builds the table used for printing in three steps: choose the source tables, narrow the rows
    ''' to the selected range, then add three display columns and fill them from each row's
    ''' category. The database branch reads the master tables fresh, so edits not yet saved on the
    ''' form are not printed. The other branch prints the form's current tables, including those
    ''' edits.
    ''' </summary>
    Private Function get_print_dataset(ByVal dlg_parent As DialogRyokinPrintSetting) As DataTable
        Dim dt_materials_use As DataTable
        Dim dt_category_use As DataTable
        If Calls.ccny(dlg_parent.rbtn_target_master) = True Then
            dt_materials_use = New DataTable
            ' Each adapter is in a Using block, so it is disposed even if filling the table
            ' throws. The query text is built from the master table name, and each adapter is
            ' opened with CONN_STR_1.
            Using da1 As New SqlClient.SqlDataAdapter(Calls.cdmj(W.ap.bcw, W.ClsConst.MST_RYOKIN), W.ClsConst.CONN_STR_1)
                Calls.cdna(da1, dt_materials_use)
            End Using
            dt_category_use = New DataTable
            Using da2 As New SqlClient.SqlDataAdapter(Calls.cdmk(W.ap.bcw, W.ClsConst.MST_RYOKIN_CATEGORY), W.ClsConst.CONN_STR_1)
                Calls.cdnb(da2, dt_category_use)
            End Using
        Else
            ' These are references to the form's own tables, not copies. The range step below
            ' reads from them, so the source tables are not changed.
            dt_materials_use = dt_materials
            dt_category_use = dt_category
        End If

#Disable Warning BC42016 ' 暗黙的な型変換 'DataRow' から 'String' へ。
        Dim dt_ret As DataTable
        ' The all-items range takes the whole materials table. Otherwise only rows matching the
        ' currently selected category are copied in, ordered by the bfz column.
        If Calls.ccob(dlg_parent.rbtn_range_all) = True Then
            dt_ret = Calls.ccoc(dt_materials_use)
        Else
            dt_ret = Calls.ccod(dt_materials_use)
            ' The filter expression is built from column erc and the selected row of
            ' c1fg_category. Each matching row is then added to dt_ret one at a time.
            For Each row As DataRow In Calls.cdsl(dt_materials_use, _
                                                Calls.cdml(W.ap.erc, Calls.cdrn(c1fg_category.Row)), W.ap.bfz)
                Calls.cdts(dt_ret, row)
            Next
        End If
#Enable Warning BC42016 ' 暗黙的な型変換 'DataRow' から 'String' へ。

        '工事

        '見出し
        Calls.Ћ(Calls.ccoe(dt_ret), W.ap.cjn, Calls.cdqf(W.ap.bsp))

        '工事チェック
        Calls.cdtt(Calls.ccof(dt_ret), W.ap.fht, Calls.cdqg(W.ap.fhu))

        '旅館・将軍番号
        Calls.cdtu(Calls.ccog(dt_ret), W.ap.fhv, Calls.cdqh(W.ap.bsp))

        Dim en As System.Collections.IEnumerator = Nothing
        Try

            ' The rows are walked with an explicit enumerator instead of For Each. The Finally
            ' block below disposes it the same way For Each would, even if a row fails partway
            ' through.
            en = Calls.ccoi(Calls.ccoh(dt_ret))

            Do While Calls.ccor(en)
                Dim row As DataRow = Calls.ccoj(en)
                ' The bfz value is the item code, and its first two characters choose the
                ' category.
                Dim tmp As String = Calls.ccok(Calls.cdfh(row, W.ap.bfz))

                '配置フラグ
                Dim cate1 As String = Calls.cdsq(tmp, 0, 1)
                Dim cate2 As String = Calls.cdsr(tmp, 1, 1)
                ' Takes the first matching category row for the two-character pair. At least one
                ' match must exist, because indexing (0) fails on an empty result.
                Dim rowcate As DataRow = Calls.cdfi(dt_category_use, Calls.Ћ(W.ap.fhw, cate1, cate2))(0)
                ' The category's fdd flag decides how the three added columns are filled. For a
                ' code such as "AB123", the True branch stores "AB" as the number. The other
                ' branch stores "A" followed by W.ap.bhr.
                If Calls.ccol(Calls.cdfj(rowcate, W.ap.fdd)) = True Then
                    ' In the flagged case the heading combines the category's ege and egh values
                    ' using the fhx pattern, and the check column is set to True.
                    Calls.cdtm(row, W.ap.cjn, Calls.cdtv(W.ap.fhx, Calls.ccom(Calls.cdfk(rowcate, W.ap.ege)), Calls.ccon(Calls.cdfl(rowcate, W.ap.egh))))
                    Calls.cdtn(row, W.ap.fht, True)
                    Calls.cdto(row, W.ap.fhv, Calls.cdss(Calls.ccoo(Calls.cdfm(row, W.ap.bfz)), 0, 2))
                Else
                    ' Otherwise the heading is just the category's ege value, and the check column
                    ' is set to False.
                    Calls.cdtp(row, W.ap.cjn, Calls.ccop(Calls.cdfn(rowcate, W.ap.ege)))
                    Calls.cdtq(row, W.ap.fht, False)
                    Calls.cdtr(row, W.ap.fhv, Calls.cdmm(Calls.cdst(Calls.ccoq(Calls.cdfo(row, W.ap.bfz)), 0, 1), W.ap.bhr))
                End If

            Loop

        Finally
            ' The enumerator is disposed only if it implements IDisposable. If getting it failed,
            ' it is still Nothing and the type check skips disposal.
            If TypeOf en Is IDisposable Then
                Calls.ccos(TryCast(en, IDisposable))
            End If
        End Try

        Return Calls.ccot(dt_ret)
#Enable Warning BC42016 ' 変換できない厳密でない型変換 'Object' から 'String' へ。
    End Function

#End Region

#Region "private/public メソッドの実装 : グリッド装飾系"

#Enable Warning BC42016 ' 暗黙的な型変換 'DataRow' から 'String' へ。
#End Region

#Region "private/public メソッドの実装 : ツールチップ"

    'toorltip
    Private c1super_tooltip_mas As C1.Win.C1SuperTooltip.C1SuperTooltip
    ''' <summary>
    ''' Second tooltip, used only for the supplement column. Keeping it separate from
    ''' c1super_tooltip_mas lets each tooltip be hidden or cancelled on its own while the mouse
    ''' moves between columns.
    ''' </summary>
    Private c1super_tooltip_ryokin_suppl As C1SuperTooltip
    ''' <summary>
    ''' Both tooltips wait 500 ms before appearing and stay up to 7000 ms. They use an 8-point
    ''' regular font whose family comes from W.ap.bdg. Their Popup handlers are attached here
    ''' because they are created in code, not in the designer.
    ''' </summary>
    Private Sub init_tooltip()
        c1super_tooltip_mas = New C1.Win.C1SuperTooltip.C1SuperTooltip
        With c1super_tooltip_mas
            .AutomaticDelay = 500
            .AutoPopDelay = 7000
            .Font = New Font(W.ap.bdg, 8, FontStyle.Regular)
        End With
        AddHandler c1super_tooltip_mas.Popup, AddressOf OnpopupSuper_tooltip_mas

        c1super_tooltip_ryokin_suppl = New C1SuperTooltip
        With c1super_tooltip_ryokin_suppl
            .AutomaticDelay = 500
            .AutoPopDelay = 7000
            .Font = New Font(W.ap.bdg, 8, FontStyle.Regular)
        End With
        AddHandler c1super_tooltip_ryokin_suppl.Popup, AddressOf OnpopupSuper_tooltip_ryokin_suppl
    End Sub
    'thmosd
    Private Sub c1fg_ryokin_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_ryokin.MouseEnterCell

        ' Despite its name, this handles MouseEnterCell. It reads MouseRow and MouseCol from the
        ' grid instead of the event arguments.
        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid = CType(sender, C1.Win.C1FlexGrid.C1FlexGrid)

        Dim r As Integer = fg.MouseRow
        Dim c As Integer = fg.MouseCol

        ' Fixed heading rows never show a tooltip. Both tooltips are hidden so one left open from
        ' a data cell does not stay up.
        If r < fg.Rows.Fixed Then
            c1super_tooltip_mas.Hide()
            c1super_tooltip_ryokin_suppl.Hide()
            Return
        End If

        ' Only the bjm and evt columns have tooltips. Entering any other column leaves the current
        ' tooltip state as it is.
        Select Case c

            'ツールチップ表示
            Case fg.Cols.IndexOf(W.ap.bjm)
                Dim mas As String = Calls.ccou(fg.Item(r, fg.Cols.IndexOf(W.ap.bjm)))
                ' When the comparison result is nonzero, the cell text is placed between the fixed
                ' pieces fhp, fhq, fhr and fhs. Otherwise the tooltip is hidden.
                If Calls.cdkr(mas, "", False) <> 0 Then
                    Dim strmas As String = ""
                    strmas = W.ap.fhp
                    strmas = Calls.cdnf(strmas, W.ap.fhq, mas, W.ap.fhr)
                    strmas = Calls.cdmn(strmas, W.ap.fhs)
                    ' The tooltip is attached to the whole grid, not to one cell, so its text is
                    ' replaced each time the mouse enters a cell. The Popup handler stops it from
                    ' showing over the wrong cell.
                    Me.c1super_tooltip_mas.SetToolTip(fg, strmas)
                Else
                    c1super_tooltip_mas.Hide()
                End If


            Case fg.Cols.IndexOf(W.ap.evt)
                Dim suppl As String = Calls.ccov(fg.Item(r, fg.Cols.IndexOf(W.ap.evt)))
                ' Same handling as the bjm column, applied to the evt column and its own tooltip.
                If Calls.cdks(suppl, "", False) <> 0 Then
                    Dim strsuppl As String = ""
                    strsuppl = W.ap.fhp
                    strsuppl = Calls.cdng(strsuppl, W.ap.fhq, suppl, W.ap.fhr)
                    strsuppl = Calls.cdmo(strsuppl, W.ap.fhs)
                    Me.c1super_tooltip_ryokin_suppl.SetToolTip(fg, strsuppl)
                Else
                    c1super_tooltip_ryokin_suppl.Hide()
                End If

        End Select
    End Sub
    Private Sub c1fg_ryokin_MouseLeaveCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles c1fg_ryokin.MouseLeaveCell
        ' Hides both tooltips whenever the mouse leaves a cell. The next MouseEnterCell decides
        ' again whether one should show.
        c1super_tooltip_mas.Hide()
        c1super_tooltip_ryokin_suppl.Hide()
    End Sub

    'tip/mastr
    Private Sub OnpopupSuper_tooltip_mas(ByVal sender As Object, ByVal e As C1.Win.C1SuperTooltip.PopupEventArgs)
        ' Cancels the popup when the mouse is over a heading row or outside the bjm column. This
        ' is needed because the tooltip belongs to the whole grid and would otherwise appear
        ' anywhere on it.
        With Me.c1fg_ryokin
            '見出し行
            If (.MouseRow < .Rows.Fixed) Then
                e.Cancel = True
            End If
            If (.MouseCol <> .Cols.IndexOf(W.ap.bjm)) Then
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub OnpopupSuper_tooltip_ryokin_suppl(ByVal sender As Object, ByVal e As C1.Win.C1SuperTooltip.PopupEventArgs)
        ' Same guard for the supplement tooltip, tied to the evt column.
        With Me.c1fg_ryokin
            '見出し行
            If (.MouseRow < .Rows.Fixed) Then
                e.Cancel = True
            End If
            If (.MouseCol <> .Cols.IndexOf(W.ap.evt)) Then
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub cbx_tooltip_supplement_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_tooltip_supplement.CheckedChanged
        ' When the supplement column is shown, bjm gets a fixed width of 318. When it is hidden,
        ' bjm is widened by the evt column's width so the total width stays the same. For example,
        ' if evt is 120 wide, bjm becomes 438.
        If Calls.ccow(Me.cbx_tooltip_supplement) = True Then
            Me.c1fg_ryokin.Cols(W.ap.evt).Visible = True
            Me.c1fg_ryokin.Cols(W.ap.bjm).Width = 318
        Else
            Me.c1fg_ryokin.Cols(W.ap.evt).Visible = False
            Me.c1fg_ryokin.Cols(W.ap.bjm).Width = 318 + Me.c1fg_ryokin.Cols(W.ap.evt).Width
        End If
        ' Saves the new state so the choice is kept across sessions, in the same way as the
        ' search-word checkbox.
        Call save_grid_mode()
    End Sub
#End Region

#Region "private/public メソッドの実装 : グリッドの表示設定の保持"

    ''' <summary>
    ''' Turns each checkbox into W.ap.bhs or W.ap.bhr, joins the two with W.ap.dys, and writes the
    ''' result to the registry under ciw/fho. The search-word flag comes first and the tooltip flag
    ''' second, so any code that reads the value must split it in that order.
    ''' </summary>
    Private Sub save_grid_mode()
        Dim s1 As String
        If Calls.ccox(cbx_searchword) = True Then
            s1 = W.ap.bhs
        Else
            s1 = W.ap.bhr
        End If
        Dim s2 As String
        If Calls.ccoy(cbx_tooltip_supplement) = True Then
            s2 = W.ap.bhs
        Else
            s2 = W.ap.bhr
        End If
        W.CommonModule.SetRegValue(W.ap.ciw, W.ap.fho, Calls.cdpf(s1, W.ap.dys, s2))
    End Sub
#End Region

    Partial Friend Class Calls

        ''' <summary>
        ''' Calls holds thin shared wrappers. Each one casts an Object to the control or interface
        ''' it needs and makes a single framework call. A value of the wrong type throws
        ''' InvalidCastException at the cast.
        ''' </summary>
        Friend Shared Sub DisposeObject(ByVal b As Object)
            CType(b, IDisposable).Dispose()
        End Sub

        Friend Shared Sub DisposeForm(ByVal b As Object, ByVal c As Boolean)
            ' Calls is nested inside FormRyokin, so it can call Form's protected Dispose(Boolean)
            ' overload. The flag is passed through unchanged.
            CType(b, FormRyokin).Dispose(c)
        End Sub

        Friend Shared Function GetTypeFromHandle(ByVal b As RuntimeTypeHandle) As Type
            ' Passes straight through to Type.GetTypeFromHandle.
            Return Type.GetTypeFromHandle(b)
        End Function

        Friend Shared Sub SuspendLayout1(ByVal b As Object)
            ' The numbered SuspendLayout variants all do the same thing. Each pauses layout on one
            ' control until a matching ResumeLayout is called.
            CType(b, Control).SuspendLayout()
        End Sub

        Friend Shared Sub BeginInit1(ByVal b As Object)
            ' Both BeginInit variants start batched initialization through ISupportInitialize.
            ' They must be paired with EndInit.
            CType(b, System.ComponentModel.ISupportInitialize).BeginInit()
        End Sub

        Friend Shared Sub BeginInit2(ByVal b As Object)
            CType(b, System.ComponentModel.ISupportInitialize).BeginInit()
        End Sub

        Friend Shared Sub SuspendLayout2(ByVal b As Object)
            CType(b, Control).SuspendLayout()
        End Sub

        Friend Shared Sub SuspendLayout3(ByVal b As Object)
            CType(b, Control).SuspendLayout()
        End Sub

        Friend Shared Sub SuspendLayout4(ByVal b As Object)
            CType(b, Control).SuspendLayout()
        End Sub

        Friend Shared Sub SuspendLayout5(ByVal b As Object)
            CType(b, Control).SuspendLayout()
        End Sub

        Friend Shared Sub SetAnchor(ByVal b As Object, ByVal c As AnchorStyles)
            ' The SetAnchor variants set which edges of its parent a control stays attached to
            ' when the form is resized.
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Function SystemControlColor() As Color
            ' Returns the system's current Control colour, not a fixed value, so it follows the
            ' user's colour theme.
            Return SystemColors.Control
        End Function

        Friend Shared Sub SetBackColor(ByVal b As Object, ByVal c As Color)
            CType(b, Control).BackColor = c
        End Sub

        Friend Shared Function GetControls1(ByVal b As Object) As Control.ControlCollection
            ' Returns the control's child collection, which is live, so adding to it changes the
            ' control at once.
            Return CType(b, Control).Controls
        End Function

        Friend Shared Sub AddControl(ByVal b As Object, ByVal c As Control)
            ' The AddControl variants cast their first argument to a ControlCollection, not a
            ' Control. Callers pass the result of one of the GetControls wrappers.
            CType(b, Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls2(ByVal b As Object) As Control.ControlCollection
            Return CType(b, Control).Controls
        End Function

        Friend Shared Sub AddControl2(ByVal b As Object, ByVal c As Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls3(ByVal b As Object) As Control.ControlCollection
            Return CType(b, Control).Controls
        End Function

        Friend Shared Sub AddControl3(ByVal b As Object, ByVal c As Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Function GetControls4(ByVal b As Object) As Control.ControlCollection
            Return CType(b, Control).Controls
        End Function

        Friend Shared Sub AddControl4(ByVal b As Object, ByVal c As Control)
            CType(b, Control.ControlCollection).Add(c)
        End Sub

        Friend Shared Sub SetLocation(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetLabelAutoSize(ByVal b As Object, ByVal c As Boolean)
            ' Casts to Label, so only labels are accepted here, unlike the setters that accept any
            ' Control.
            CType(b, Label).AutoSize = c
        End Sub

        Friend Shared Function MaroonColor() As Color
            Return Color.Maroon
        End Function

        Friend Shared Sub SetForeColor(ByVal b As Object, ByVal c As Color)
            CType(b, Control).ForeColor = c
        End Sub

        Friend Shared Sub SetLocation2(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName2(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize2(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex2(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetLabelText(ByVal b As Object, ByVal c As String)
            ' Sets the text of a Label. Button text goes through the SetButtonText variants, which
            ' cast to ButtonBase.
            CType(b, Label).Text = c
        End Sub

        Friend Shared Sub SetAnchor2(ByVal b As Object, ByVal c As AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Sub SetFont(ByVal b As Object, ByVal c As Font)
            CType(b, Control).Font = c
        End Sub

        Friend Shared Sub SetLocation3(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName3(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize3(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex3(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText(ByVal b As Object, ByVal c As String)
            ' Casts to ButtonBase, so buttons, checkboxes and radio buttons are all accepted.
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor(ByVal b As Object, ByVal c As Boolean)
            ' Lets the button draw its background using visual styles instead of its BackColor.
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub SetAnchor3(ByVal b As Object, ByVal c As AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Sub SetButtonAutoSize(ByVal b As Object, ByVal c As Boolean)
            ' AutoSize on a ButtonBase sizes the control to fit its text.
            CType(b, ButtonBase).AutoSize = c
        End Sub

        Friend Shared Sub SetFont2(ByVal b As Object, ByVal c As Font)
            CType(b, Control).Font = c
        End Sub

        Friend Shared Sub SetLocation4(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName4(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize4(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex4(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText2(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor2(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub SetAnchor4(ByVal b As Object, ByVal c As AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Sub SetFont3(ByVal b As Object, ByVal c As Font)
            CType(b, Control).Font = c
        End Sub

        Friend Shared Sub SetLocation5(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName5(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize5(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex5(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText3(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor3(ByVal b As Object, ByVal c As Boolean)
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Function GetResourceString(ByVal b As Object, ByVal c As String) As String
            ' ResourceManager.GetString returns Nothing for a key it does not find. Callers
            ' receive that value unchanged.
            Return CType(b, System.Resources.ResourceManager).GetString(c)
        End Function

        Friend Shared Sub SetFont4(ByVal b As Object, ByVal c As Font)
            CType(b, Control).Font = c
        End Sub

        Friend Shared Sub SetLocation6(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName6(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize6(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Function GetResourceString2(ByVal b As Object, ByVal c As String) As String
            ' Same lookup as GetResourceString, with the ResourceManager passed in as Object.
            Return CType(b, System.Resources.ResourceManager).GetString(c)
        End Function

        Friend Shared Sub SetTabIndex6(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Function GetResourceString3(ByVal b As Object, ByVal c As String) As String
            ' Same resource lookup. A missing key also gives Nothing here.
            Return CType(b, System.Resources.ResourceManager).GetString(c)
        End Function

        Friend Shared Sub SetFont5(ByVal b As Object, ByVal c As Font)
            CType(b, Control).Font = c
        End Sub

        Friend Shared Sub SetLocation7(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName7(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize7(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Function GetResourceString4(ByVal b As Object, ByVal c As String) As String
            ' Same resource lookup, used by a different set of control setters.
            Return CType(b, System.Resources.ResourceManager).GetString(c)
        End Function

        Friend Shared Sub SetTabIndex7(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetLocation8(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName8(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize8(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex8(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText4(ByVal b As Object, ByVal c As String)
            ' Another ButtonBase text setter. It also works on checkboxes and radio buttons.
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor4(ByVal b As Object, ByVal c As Boolean)
            ' Same visual-style background setting as the earlier variants.
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub SetAnchor5(ByVal b As Object, ByVal c As AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Sub SetLocation9(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName9(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize9(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex9(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText5(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor5(ByVal b As Object, ByVal c As Boolean)
            ' Same visual-style background setting, for another button.
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub SetAnchor6(ByVal b As Object, ByVal c As AnchorStyles)
            CType(b, Control).Anchor = c
        End Sub

        Friend Shared Sub SetLocation10(ByVal b As Object, ByVal c As Point)
            CType(b, Control).Location = c
        End Sub

        Friend Shared Sub SetName10(ByVal b As Object, ByVal c As String)
            CType(b, Control).Name = c
        End Sub

        Friend Shared Sub SetSize10(ByVal b As Object, ByVal c As Size)
            CType(b, Control).Size = c
        End Sub

        Friend Shared Sub SetTabIndex10(ByVal b As Object, ByVal c As Integer)
            CType(b, Control).TabIndex = c
        End Sub

        Friend Shared Sub SetButtonText6(ByVal b As Object, ByVal c As String)
            CType(b, ButtonBase).Text = c
        End Sub

        Friend Shared Sub SetUseVisualStyleBackColor6(ByVal b As Object, ByVal c As Boolean)
            ' Same visual-style background setting as the earlier variants.
            CType(b, ButtonBase).UseVisualStyleBackColor = c
        End Sub

        Friend Shared Sub SetAnchor7(ByVal b As Object, ByVal c As AnchorStyles)
            ' Last anchor setter. Like the others, it accepts any Control.
            CType(b, Control).Anchor = c
        End Sub

    End Class

End Class
