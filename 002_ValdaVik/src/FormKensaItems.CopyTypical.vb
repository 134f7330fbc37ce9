Imports System.Data.SqlClient

Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 基準値のコピー: コピー元の基準値 (下限・上限) を、チェックしたコピー先へ写す
    ''' </summary>
    Private Sub btn_copy_typical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copy_typical.Click
        CommonModule.EraseNotice()
        ' typical_items is keyed by combo index, so when no source is chosen (SelectedIndex -1)
        ' nothing is copied.
        If Not typical_items.ContainsKey(cbbx_copy_typical_src.SelectedIndex) Then
            Return
        End If
        ' コピー元の列 (5 を超える区分はコンボで選んだユーザー基準値)
        Dim src_low As String = set_tmp_kensa_title_name(6, False)
        Dim src_high As String = set_tmp_kensa_title_name(6, True)
        For Each leci_control As Control In gbx_copy_typical_dest.Controls
            Dim cbx As CheckBox = TryCast(leci_control, CheckBox)
            ' Hidden profiles are disabled in LoadData, so this skip also keeps them from ever
            ' receiving copied bounds.
            If cbx Is Nothing OrElse Not cbx.Checked OrElse Not cbx.Enabled OrElse Not IsNumeric(cbx.Tag) Then
                Continue For
            End If
            Dim dest_low As String = Nothing
            Dim dest_high As String = Nothing
            ' The checkbox Tag picks the destination profile slot, and a tag outside 1 to 4 leaves
            ' that checkbox's profile untouched.
            Select Case CInt(cbx.Tag)
                Case 1
                    dest_low = KensaConst.CLM.TYPICAL_USER1_MIN
                    dest_high = KensaConst.CLM.TYPICAL_USER1_MAX
                Case 2
                    dest_low = KensaConst.CLM.TYPICAL_USER2_MIN
                    dest_high = KensaConst.CLM.TYPICAL_USER2_MAX
                Case 3
                    dest_low = KensaConst.CLM.TYPICAL_USER3_MIN
                    dest_high = KensaConst.CLM.TYPICAL_USER3_MAX
                Case 4
                    dest_low = KensaConst.CLM.TYPICAL_USER4_MIN
                    dest_high = KensaConst.CLM.TYPICAL_USER4_MAX
                Case Else
                    Continue For
            End Select
            For Each row As DataRow In Me.blood_exam_item.Rows
                ' Fields of a deleted DataRow cannot be read, so those rows are passed over.
                If row.RowState = DataRowState.Deleted Then
                    Continue For
                End If
                ' Low and high are copied independently. With neither ticked no row changes, yet
                ' the edited flag is still set for each checked destination.
                If cbx_copy_typical_src_low.Checked Then
                    row(dest_low) = row(src_low)
                End If
                If cbx_copy_typical_src_high.Checked Then
                    row(dest_high) = row(src_high)
                End If
            Next
            Me.f_item_edited = True
        Next
        ' Rebuilding the grid and reselecting the current row raises SelChange, so the range panel
        ' shows the copied values.
        Me.FormKensaItems_TABLE_BLOOD_EXAM_ITEM_Copy(Me.c1fg_kensa_items.Row)
    End Sub

    ''' <summary>
    ''' 一時保存: 検査項目を一時テーブルへ保存し、保存日時をレジストリに残して中断する
    ''' </summary>
    Private Sub btn_save_temp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save_temp.Click
        CommonModule.EraseNotice()
        Using conn As New SqlConnection(KensaConst.CONNECTION_STRING)
            conn.Open()
            Dim comm As SqlCommand = conn.CreateCommand()
            ' The delete and the insert share one transaction, so a failed insert leaves the
            ' previous temporary rows in place.
            comm.Transaction = conn.BeginTransaction()
            Try
                comm.CommandText = "DELETE FROM " & KensaConst.TMP_BLOOD_EXAM_ITEM
                comm.ExecuteNonQuery()
                comm.CommandText = BuildTmpExamItemInsertSql(Me.blood_exam_item)
                ' An empty item table builds "", and ExecuteNonQuery rejects empty text, so the
                ' call is skipped and the temporary table is left empty.
                If comm.CommandText <> "" Then
                    comm.ExecuteNonQuery()
                End If
                comm.Transaction.Commit()
            Catch ex As Exception
                comm.Transaction.Rollback()
                Global.W.CommonModule.EventChangedData(ex.Message)
                ' Returning here skips the registry stamp and keeps the dialog open.
                Return
            End Try
        End Using
        ' The timestamp is written only after a successful commit.
        Global.W.CommonModule.SetRegValue_System(W.ClsConst.REG_NAME_BLOOD_EXAM_TEMP_UPDATE, Now.ToString())
        Me.form_result = Result.Suspend
        ' Suspend の値 (1) で閉じる: ShowDialog がそれを Result として返す
        Me.DialogResult = CType(Result.Suspend, System.Windows.Forms.DialogResult)
    End Sub

End Class
