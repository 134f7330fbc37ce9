''' <summary>
''' A menu form for blood exam settings. Each button opens a modal dialog, and only on a success
''' result does it act: it may delete cached master files through W.CommonModule and then show a
''' notice. Each time the form is activated it refreshes a label that shows whether temporary exam
''' item data exists.
''' </summary>
Public Class FormBloodExamTypical

    Private Sub FormBloodExamTypical_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This runs on every activation, so the label updates after a dialog closes. It shows
        ' W.ap.fyj while temporary item data exists and is blank otherwise.
        Me.lbl_is_exist_kensa_item.Text = If(W.CommonModule.IsExistTmpData(W.ClsConst.TMP_BLOOD_EXAM_ITEM), W.ap.fyj(), "")
    End Sub

    Private Sub FormBloodExamTypical_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub FormBloodExamTypical_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' This moves the starting focus onto btn_dummy rather than onto an action button.
        Me.btn_dummy.Focus()

    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()

    End Sub

    Private Sub btn_format_Click(sender As Object, e As EventArgs) Handles btn_format.Click

        ' 印刷項目設定
        Dim frm As New FormKensaFormat
        ' Zero is DialogResult.None, so the format and name masters are deleted only on that
        ' result.
        If frm.ShowDialog(Me) = 0 Then
            W.CommonModule.DeleteMstFile(W.ClsConst.MST_BLOOD_EXAM_FORMAT)

            ' 項目名マスターを削除
            W.CommonModule.DeleteMstFile(W.ClsConst.MST_BLOOD_EXAM_NAME)

            W.CommonModule.ShowNotice(W.ap.fyi, Me)
        End If
    End Sub

    Private Sub btn_item_Click(sender As Object, e As EventArgs) Handles btn_item.Click
        ' This clears any earlier notice before the item flow starts.
        W.CommonModule.EraseNotice()
        ' 検査項目設定
        Dim isdelete As Boolean = False
        Dim kubun As String = W.CommonModule.GetRegValue_System(W.ClsConst.REG_NAME_BLOOD_EXAM_TEMP_UPDATE, "")
        ' Without temporary data, isdelete stays False and the item form opens fresh. Yes or No
        ' picks the mode, and any other result aborts without opening the form.
        If W.CommonModule.IsExistTmpData(W.ClsConst.TMP_BLOOD_EXAM_ITEM) Then
            Select Case New DialogKensaTemp(kubun).ShowDialog()
                Case Windows.Forms.DialogResult.Yes
                    isdelete = True
                Case Windows.Forms.DialogResult.No
                    isdelete = False
                Case Else
                    Return
            End Select
        End If
        Dim frmitem As FormKensaItems
        If isdelete = True Then
            frmitem = New FormKensaItems(True, kubun)
        Else
            frmitem = New FormKensaItems()
        End If
        Select Case frmitem.ShowDialog(Me)
            ' Only Commit deletes the item master. Suspend just shows a notice.
            Case ValdaVik.FormKensaItems.Result.Commit
                ' 登録
                W.CommonModule.DeleteMstFile(W.ClsConst.MST_BLOOD_EXAM_ITEM)
                W.CommonModule.ShowNotice(W.ap.fyg, Me)

            Case ValdaVik.FormKensaItems.Result.Suspend
                W.CommonModule.ShowNotice(W.ap.fyh, Me)
                Return

            Case Else
                Return
        End Select

    End Sub

    Private Sub btn_age_Click(sender As Object, e As EventArgs) Handles btn_age.Click

        ' 年齢/性別区分設定

        Dim frm As New DialogKensaAgeType()
        If frm.ShowDialog(Me) = DialogResult.OK Then
            W.CommonModule.ShowNotice(W.ap.fyf, Me)
        End If
    End Sub

    Private Sub btn_user_Click(sender As Object, e As EventArgs) Handles btn_user.Click

        ' 検診を行う売機関の設定
        Dim frm As New DialogKensaUser
        If frm.ShowDialog(Me) = DialogResult.OK Then
            W.CommonModule.ShowNotice(W.ap.fye, Me)
        End If
    End Sub
End Class
