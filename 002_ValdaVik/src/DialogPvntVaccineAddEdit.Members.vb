' DialogPvntVaccineAddEdit: the MST_PVNT_VACCINE columns, the interval choices and the captions it uses, the fee
' number's handler and the step that writes the entry to the list.
Partial Public Class DialogPvntVaccineAddEdit

    ''' <summary>
    ''' MST_PVNT_VACCINE の列 (DialogPvntVaccine と同じ列)
    ''' </summary>
    Private NotInheritable Class PvntVacMstColumnName
        ''' <summary>
        ''' Save_Data reads FLD_VAC_ID and FLD_SORT_NO from every row in the table with CInt, so
        ''' these two columns must hold integers in all rows; a DBNull in either one makes adding a
        ''' vaccine fail.
        ''' </summary>
        Friend Const FLD_VAC_ID As String = "vaccine_id"
        Friend Const FLD_VAC_NAME As String = "vaccine_name"
        ''' <summary>
        ''' This column is filled from getIntervalValue applied to the interval combo's text, on
        ''' both add and edit.
        ''' </summary>
        Friend Const FLD_INTERVAL As String = "period"
        Friend Const FLD_USE_FLG As String = "use_flg"
        Friend Const FLD_INTERVAL_UNIT As String = "period_unit"
        Friend Const FLD_NOTE As String = "remarks"
        Friend Const FLD_VAC_TYPE As String = "vactype"
        Friend Const FLD_SORT_NO As String = "sort_no"
        Friend Const FLD_RYOKIN_NO As String = "ryokin_no"
    End Class

    ''' <summary>
    ''' ワクチン間隔(月)の選択肢 (cbbx_interval の項目)
    ''' </summary>
    Private NotInheritable Class Vac_int
        Friend Const Item_1 As String = "1"
        Friend Const Item_2 As String = "2"
        Friend Const Item_3 As String = "3"
        Friend Const Item_4 As String = "4"
        Friend Const Item_5 As String = "5"
        Friend Const Item_6 As String = "6"
        Friend Const Item_7 As String = "7"
    End Class

    ''' <summary>
    ''' 画面の文言
    ''' </summary>
    Private NotInheritable Class CommonConst
        Friend Shared ReadOnly Text_Samples_Add As String = "ワクチンの追加"
        Friend Shared ReadOnly Text_Samples_Edit As String = "ワクチンの編集"
        Friend Shared ReadOnly BTN_TEXT_EDIT As String = "変更"
        ''' <summary>間隔の単位: 月 (DialogPvntVaccine の CNS_MST_MONTH と同じ値)</summary>
        Friend Shared ReadOnly CNS_MST_MONTH As String = "M"
    End Class

    ''' <summary>
    ''' 料金番号が変わったら料金名と金額を表示し直す
    ''' </summary>
    Private Sub tbx_ryokin_no_TextChanged(sender As Object, e As EventArgs) Handles tbx_ryokin_no.TextChanged
        ' Both steps run on every text change, including when the box is emptied, so the name and
        ' price labels are reset and then looked up again for the current number.
        Initialize_RecodLabel_Ryokin()
        W.CommonModule.SetRyokinLabels(tbx_ryokin_no.Text, lbl_ryokin_name, lbl_ryokin_price)
    End Sub

    ''' <summary>
    ''' 入力を表に書き込んで閉じる。追加では末尾に行を加える (ID は負の仮番号、並び順は最後)。
    ''' </summary>
    Private Sub Save_Data()
        ' A name of only spaces counts as empty. Focus returns to the name box with no message,
        ' and DialogResult is not set, so the dialog stays open.
        If tbx_name.Text.Trim = "" Then
            tbx_name.Focus()
            Exit Sub
        End If

        ' _row_edit being Nothing means add mode. Otherwise the row passed in is changed in place.
        Dim row As DataRow = _row_edit
        If row Is Nothing Then
            row = _dt_vac.NewRow
            ' Starting minId at 0 keeps every new ID negative. For example, existing IDs 5 and 8
            ' give -1, while existing IDs -1 and -3 give -4. Starting maxSort at 0 gives sort 1
            ' for an empty table, and existing sorts 2 and 7 give 8.
            Dim minId As Integer = 0
            Dim maxSort As Integer = 0
            For Each r As DataRow In _dt_vac.Rows
                minId = Math.Min(minId, CInt(r.Item(PvntVacMstColumnName.FLD_VAC_ID)))
                maxSort = Math.Max(maxSort, CInt(r.Item(PvntVacMstColumnName.FLD_SORT_NO)))
            Next
            row.Item(PvntVacMstColumnName.FLD_VAC_ID) = minId - 1
            ' These defaults are set only in add mode. An edited row keeps its own use flag,
            ' interval unit and sort number.
            row.Item(PvntVacMstColumnName.FLD_USE_FLG) = 1
            row.Item(PvntVacMstColumnName.FLD_INTERVAL_UNIT) = CommonConst.CNS_MST_MONTH
            row.Item(PvntVacMstColumnName.FLD_SORT_NO) = maxSort + 1
        End If

        ' The first type in the list is stored as 1. With no selection, SelectedIndex is -1, so 0
        ' is stored.
        row.Item(PvntVacMstColumnName.FLD_VAC_TYPE) = cbbx_vac_type.SelectedIndex + 1
        row.Item(PvntVacMstColumnName.FLD_INTERVAL) = getIntervalValue(cbbx_interval.Text)
        row.Item(PvntVacMstColumnName.FLD_VAC_NAME) = tbx_name.Text
        row.Item(PvntVacMstColumnName.FLD_NOTE) = tbx_content.Text
        ' A numeric fee number is stored as the typed text. Empty or non-numeric text stores
        ' DBNull.
        row.Item(PvntVacMstColumnName.FLD_RYOKIN_NO) = If(IsNumeric(tbx_ryokin_no.Text), CObj(tbx_ryokin_no.Text), CObj(DBNull.Value))

        ' A new row joins the table only after all its columns are set. An edited row is already
        ' in the table.
        If _row_edit Is Nothing Then
            _dt_vac.Rows.Add(row)
        End If

        Me.DialogResult = DialogResult.OK
    End Sub

End Class
