' Keeps a four-character prescription number prefix label in step with two combo boxes: the group
' combo supplies the first two characters and the medication-type combo the last two. Each change
' handler rewrites only its own half and copies the other half from the label, so the label must
' already hold four characters. The switch routines pick a combo item by its leading number, and
' the loader fills the medication-type combo from a master table.
Imports System.Data.SqlClient
Imports ValdaVik.ClassCalcurateTekiyou
Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits Form

    Private Sub cbbx_ps_med_type_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbbx_ps_med_type.SelectedIndexChanged
        Try

            If Not cbbx_ps_med_type.SelectedIndex = -1 Then

                ' Keeps the group half and replaces the type half; e.g. prefix "0312" with type
                ' text "05…" becomes "0305".
                Dim ps_med_type_grp_number As String = lbl_ps_no_prefix.Text.Substring(0, 2)
                Dim med_type_head_number As String = cbbx_ps_med_type.Text.Substring(0, 2)
                lbl_ps_no_prefix.Text = ps_med_type_grp_number & med_type_head_number

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub switch_ps_med_type_combo_item(ps_med_type_number As String)
        Try
            Dim li As Integer = 0

            ' Picks the first item whose display text starts with the number; with no match li
            ' stays 0, so the first item is selected.
            For i As Integer = 0 To cbbx_ps_med_type.Items.Count - 1
                If cbbx_ps_med_type.GetItemText(cbbx_ps_med_type.Items(i)).StartsWith(ps_med_type_number) Then
                    li = i
                    Exit For
                End If
            Next i

            ' When the index changes, this raises SelectedIndexChanged, which rewrites the last
            ' two characters of the prefix label.
            cbbx_ps_med_type.SelectedIndex = li

        Catch ex As Exception
        End Try
    End Sub

    Private Sub set_lbl_ryokin_value()
        lbl_ryokin_name.Text = ""
        lbl_ryokin_price.Text = ""
    End Sub

    Private Sub cbbx_ps_med_type_grp_change_1(sender As Object, e As EventArgs) Handles cbbx_ps_grp.SelectedIndexChanged
        Try

            If Not cbbx_ps_grp.SelectedIndex = -1 Then

                Dim med_type_grp_head_number As String = cbbx_ps_grp.Text.Substring(0, 2)
                ' Keeps the type half; e.g. prefix "0305" with group text "07…" becomes "0705".
                Dim ps_med_type_grp_number As String = lbl_ps_no_prefix.Text.Substring(2, 2)
                lbl_ps_no_prefix.Text = med_type_grp_head_number & ps_med_type_grp_number

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub switch_ps_med_type_grp_combo_item(ps_med_type_grp_number As String)
        Try

            Dim li As Integer = 0

            For i As Integer = 0 To cbbx_ps_grp.Items.Count - 1
                ' Unlike the type combo, items here are cast straight to String, so they must be
                ' strings.
                If CType(cbbx_ps_grp.Items(i), String).StartsWith(ps_med_type_grp_number) Then
                    li = i
                    Exit For
                End If
            Next i

            cbbx_ps_grp.SelectedIndex = li

        Catch ex As Exception
        End Try
    End Sub

    Private Sub lbl_warn_invalid_Click(sender As Object, e As EventArgs) Handles lbl_warn_invalid.Click
        MessageBox.Show(StringMsgWarn0038 & vbCrLf & StringMsgWarn0039, MSG_TITLE_WARNING, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    Private Sub set_cbbx_ps_med_type_items(current_med_type As String)
        Try

            cbbx_ps_med_type.Items.Clear()
            Dim header_num As String = ""

            If (row_edit Is Nothing) Then
                '剤形（外用以外）の頭２ケタを取得
                header_num = DefineConst.STR_MED_TYPE_OTHER
            Else
                '剤形（外用）の頭２ケタを取得
                header_num = CType(row_edit.Item(DefineConst.COLUMNNAME_PS_GEN_NAME), String).GetCutOffString(2, 2)
            End If

            For Each row As DataRow In ps_med_type_master.Rows
                Dim med_type As String = CType(row.Item(DefineConst.COLUMNNAME_RYOKIN_MED_TYPE), String)
                Dim med_type_grp As String = CType(row.Item(DefineConst.COLUMNNAME_RYOKIN_MED_TYPE_GRP), String)
                ' A row is listed if it has a group, or if its type matches the header number or
                ' the caller's current type, so the current value stays selectable.
                If med_type_grp <> "" OrElse med_type = header_num OrElse med_type = current_med_type Then
                    cbbx_ps_med_type.Items.Add(New ClassComboGeneral(med_type, ClassRyokinTableDataGridView.Get_med_type_grp_name(med_type, med_type_grp)))
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub

End Class
