' A picker dialog that loads the blood exam item master ordered by kana name, shows it in a flex
' grid, and returns the chosen row's name, category, unit and code through public fields with
' DialogResult OK. Load fills da_item_list and copies it into dttemp, then checks a sort radio
' button. Checking a sort radio button runs Fn_make_list_Test to build the ordered dt_disp from
' dttemp, then FN_DataDisp to redraw the grid. Search narrows da_item_list into a new dttemp and
' runs the same two steps. Double-click and Enter route into the OK and search handlers.
Imports C1.Win.C1FlexGrid
Public Class DialogKensaItemSelect
    ''' <summary>
    ''' Full master list, filled once at load; search filters from it and display rows are looked up
    ''' in it by code.
    ''' </summary>
    Private da_item_list As New DataTable
    Public kensa_name, category, unit, code As String

    ''' <summary>
    ''' dttemp holds the rows currently in scope (all items or the last search result), which radio
    ''' switches re-sort; dt_disp holds the ordered rows last built for the grid.
    ''' </summary>
    Private dttemp, dt_disp As New DataTable

    Private Sub DialogKensaItemSelect_Load(
        sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CommonModule.SetC1FlexGridBase(c1fg_kensa_items)
        '===============================
        'ソート矢印を非表示にする
        Dim blank_image As New Bitmap(1, 1)
        ' A 1x1 blank bitmap replaces both sort glyphs so header arrows never show.
        With c1fg_kensa_items
            Using g As Graphics = Graphics.FromImage(blank_image)
                .Glyphs(GlyphEnum.Ascending) = blank_image
                .Glyphs(GlyphEnum.Descending) = blank_image
                g.Dispose()
            End Using

        End With

        '===============================
        'アルファベット順データ取得
        Using da As New SqlClient.SqlDataAdapter(
            "SELECT * FROM " & ClsConst.MST_BLOOD_EXAM_ITEM_MASTER & " ORDER BY kana_name", ClsConst.CONN_STR_1)

            da.Fill(da_item_list)
        End Using

        '検査項目を追加
        dttemp = da_item_list.Copy

        ' Setting Checked raises CheckedChanged, which builds the first list and fills the grid,
        ' so this must come after dttemp is set.
        rbtn_sort_cate_alphabet.Checked = True

    End Sub

    Private Sub c1fg_kensa_items_DoubleClick(sender As System.Object,
                                             e As System.EventArgs) Handles c1fg_kensa_items.DoubleClick

        ' MouseRow below Rows.Fixed is a header row or outside the data rows, so the double-click
        ' is ignored.
        If Me.c1fg_kensa_items.MouseRow >= Me.c1fg_kensa_items.Rows.Fixed Then
            btn_ok_Click(btn_ok, Nothing)
        End If

    End Sub

    Private Sub btn_ok_Click(sender As System.Object,
                             e As System.EventArgs) Handles btn_ok.Click

        ' With no data row selected the dialog stays open and the public fields keep whatever they
        ' held before.
        If Me.c1fg_kensa_items.Row >= Me.c1fg_kensa_items.Rows.Fixed Then
            kensa_name = c1fg_kensa_items(c1fg_kensa_items.Row, K_NAME)
            category = c1fg_kensa_items(c1fg_kensa_items.Row, K_CATEGORY)
            unit = c1fg_kensa_items(c1fg_kensa_items.Row, K_UNIT)
            code = c1fg_kensa_items(c1fg_kensa_items.Row, KENSA_CODE)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

    End Sub

    Private Sub btn_cancel_Click(
        sender As System.Object,
        e As System.EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' A switch raises CheckedChanged on both radio buttons, so the list is rebuilt twice; both
    ''' runs read the final Checked state and give the same result.
    ''' </summary>
    Private Sub rbtn_sort_cate_alphabet_CheckedChanged(sender As System.Object,
                                                       e As System.EventArgs) Handles rbtn_sort_cate_alphabet.CheckedChanged

        '項目名
        Fn_make_list_Test(dttemp)

        '検索表示
        FN_DataDisp(dt_disp)


    End Sub

    Private Sub rbtn_sort_alphabet_CheckedChanged(sender As System.Object,
                                                  e As System.EventArgs) Handles rbtn_sort_alphabet.CheckedChanged
        '項目名
        Fn_make_list_Test(dttemp)

        '検索表示
        FN_DataDisp(dt_disp)

    End Sub

    ''' <summary>
    ''' Copies the input and strips leading "%" from name and kana name so ordering ignores that
    ''' prefix, but the rows imported into dt_disp come from da_item_list by code, so the grid still
    ''' shows the untrimmed text: "%ABC" sorts as "ABC" yet displays as "%ABC". Indexing (0) takes
    ''' the first match and throws if no master row matches the code.
    ''' </summary>
    Private Sub Fn_make_list_Test(ByVal dt_test As DataTable)

        dt_disp.Clear()

        Dim dt_item_list_temp As DataTable = dt_test.Copy

        For Each row As DataRow In DirectCast(dt_item_list_temp.Rows, System.Collections.IEnumerable)
            row(K_NAME) = CStr(row(K_NAME)).TrimStart("%"c)
            row(K_KANA_NAME) = CStr(row(K_KANA_NAME)).TrimStart("%"c)

        Next

        ' Clone copies columns only, giving an empty table to import into.
        dt_disp = dt_item_list_temp.Clone

        ' Category mode runs six filtered passes, each sorted by kana, so groups appear in this
        ' fixed order; a row matching none of the filters is left out and one matching several
        ' appears once per match.
        If rbtn_sort_cate_alphabet.Checked = True Then

            For Each row As DataRow In dt_item_list_temp.Select(T_SIGNAL, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

            For Each row As DataRow In dt_item_list_temp.Select(T_PRESSURE_L, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

            For Each row As DataRow In dt_item_list_temp.Select(T_PRESSURE_R, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

            For Each row As DataRow In dt_item_list_temp.Select(T_PULSE_L, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

            For Each row As DataRow In dt_item_list_temp.Select(T_PULSE_R, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

            For Each row As DataRow In dt_item_list_temp.Select(T_OTHER, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

        ElseIf rbtn_sort_alphabet.Checked = True Then

            ' A Nothing filter selects every row, ordered by kana only.
            For Each row As DataRow In dt_item_list_temp.Select(Nothing, K_KANA_NAME)
                dt_disp.ImportRow(da_item_list.Select(K_KANA_NAME_SEARCH & CStr(row(KENSA_CODE)))(0))
            Next

        End If

    End Sub

    '一覧表示
    Private Sub FN_DataDisp(ByVal dt_sort As DataTable)

        Dim i, cnt As Integer

        'c1fg_kensa_itemsのデータを削除
        Try
            With Me.c1fg_kensa_items
                .BeginUpdate()
                ' Row = -1 drops the selection before removal; RemoveItem with no argument deletes
                ' the last row, and the loop runs once per non-fixed row.
                .Row = -1
                '非固定行を一旦すべて削除する.
                For i = (.Rows.Count() - 1) To .Rows.Fixed Step -1
                    .RemoveItem()
                Next
            End With

            ' An empty table leaves only header rows; Finally still calls EndUpdate.
            If dt_sort.Rows.Count = 0 Then
                Exit Sub
            End If

            'データを表示する.
            For Each tablerow As System.Data.DataRow In dt_sort.Rows

                cnt = CType(tablerow.Item(KENSA_CODE), Integer)
                Dim kana_name As String = CType(tablerow.Item(K_KANA_NAME), String)
                ' A null unit shows as an empty string; the other columns are cast directly.
                ' row_data order (code, kana, unit, category, name) must match the grid's column
                ' order.
                Dim unit_name As String = If(IsDBNull(tablerow.Item(K_UNIT)), "", CType(tablerow.Item(K_UNIT), String))
                Dim category_name As String = CType(tablerow.Item(K_CATEGORY), String)
                Dim item_name As String = CType(tablerow.Item(K_NAME), String)

                Dim row_data() As Object = {cnt, kana_name, unit_name, category_name, item_name}
                Me.c1fg_kensa_items.AddItem(row_data)

            Next

            ' Selecting the first data row lets OK work without a click.
            If Me.c1fg_kensa_items.Rows.Count > Me.c1fg_kensa_items.Rows.Fixed Then
                Me.c1fg_kensa_items.Row = c1fg_kensa_items.Rows.Fixed
            End If

        Catch ex As Exception
        Finally
            Me.c1fg_kensa_items.EndUpdate()
        End Try

    End Sub

    Private Sub btn_search_Click(sender As System.Object,
                            e As System.EventArgs) Handles btn_search.Click

        Dim dt_search_memo As String = Me.tbx_search.Text

        Dim dt_search_memo_builder As New Text.StringBuilder

        '-----------
        'ワイルドカード処理
        For pIdx As Integer = 0 To dt_search_memo.Length - 1

            ' Wrapping LIKE wildcards in brackets makes them literal, so "50%" becomes "50[%]".
            Dim wrk_char As String = dt_search_memo.Chars(pIdx)

            If wrk_char = "%" OrElse
               wrk_char = "*" OrElse
               wrk_char = "_" OrElse
               wrk_char = "?" Then
                wrk_char = "[" & wrk_char & "]"
            End If

            dt_search_memo_builder.Append(wrk_char)
        Next

        dt_search_memo = dt_search_memo_builder.ToString

        'シングルクオーテーション、ダブルクオーテーション置換
        dt_search_memo = dt_search_memo.Replace(QT_CHANGE, CHANGED_QT)

        '検索表示
        Dim dt_sortable = da_item_list.Clone()

        Dim select_memo As String

        ' An empty search copies every master row, restoring the full list.
        If dt_search_memo <> "" Then

            ' Surrounding the text with % gives a contains match on K_NAME.
            select_memo = K_NAME & LIKE1 & "%" & dt_search_memo & "%" & LIKE2

            Dim search_result() As DataRow = da_item_list.Select(select_memo)
            For Each row As DataRow In search_result
                dt_sortable.ImportRow(row)
            Next

        Else

            For Each row As DataRow In da_item_list.Rows
                dt_sortable.ImportRow(row)
            Next

        End If

        ''項目名
        ''検索表示
        dttemp = dt_sortable.Copy
        Fn_make_list_Test(dt_sortable)
        FN_DataDisp(dt_disp)

    End Sub

    Private Sub tbx_search_KeyPress(
        sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles tbx_search.KeyPress

        ' Enter in the search box runs the same search as the button.
        If e.KeyChar = Chr(Keys.Return) Then
            'テキストボックス入力後、Enterキー押下時の処理
            btn_search_Click(btn_search, New System.EventArgs)
        End If

    End Sub

End Class
