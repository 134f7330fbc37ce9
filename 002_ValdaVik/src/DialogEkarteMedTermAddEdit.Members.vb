' DialogEkarteMedTermAddEdit: the handlers its constructors wire and the names it uses.
' The term columns are those of the table FormEkarteMedicalTerm hands in; fees come from W.ClsConst.MST_RYOKIN.
Partial Public Class DialogEkarteMedTermAddEdit

    ''' <summary>
    ''' OKクリック：用語を追加・変更してデータテーブルに反映する
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs)
        ' A name made only of spaces counts as empty. The early exit leaves DialogResult unset, so
        ' the dialog stays open with focus on the name box.
        If Me.tbx_name.Text.Trim() = "" Then
            MessageBox.Show(MSG_NO_NAME, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.tbx_name.Focus()
            Exit Sub
        End If

        ' In edit mode, row is edit_row itself, so the assignments below change dt_master
        ' directly.
        Dim row As DataRow = Me.edit_row
        If row Is Nothing Then
            '追加：IDは最大値+1、表示順は中分類内の最後
            row = Me.dt_master.NewRow()
            ' The new id is the table-wide maximum plus one, not a per-category value. Ids 1, 4
            ' and 9 give 10, and an empty table gives 1.
            row(ITEM_ID) = If(Me.dt_master.Rows.Count = 0, 1, CInt(Me.dt_master.Compute("MAX(" & ITEM_ID & ")", Nothing)) + 1)
            row(CATEGORY_LARGE_ID) = Me.cate_large_id
            row(CATEGORY_MID_ID) = Me.cate_mid_id
            ' This counts matching rows rather than taking a maximum. Three rows in the same large
            ' and mid category give order 4, whatever their current orders are.
            row(ITEM_ORDER) = Me.dt_master.Select(CATEGORY_LARGE_ID & " = " & Me.cate_large_id & " AND " & CATEGORY_MID_ID & " = " & Me.cate_mid_id).Length + 1
        End If
        row(ITEM_NAME) = Me.tbx_name.Text.Trim()
        ' An empty fee box stores DBNull. Any other text is stored as typed, without trimming.
        row(RYOKIN_NO) = If(Me.tbx_ryokin_no.Text = "", CObj(DBNull.Value), CObj(Me.tbx_ryokin_no.Text))
        row(SAME_DAY) = Me.cbx_frequency.Checked
        ' Rows.Add runs only for a new row, after all its fields are set. The edited row already
        ' belongs to dt_master, and adding it again would throw.
        If Me.edit_row Is Nothing Then
            Me.dt_master.Rows.Add(row)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' 料金番号が変わったら料金項目の名称と金額を表示する
    ''' </summary>
    Private Sub raiseEventTBXRYOKINNOTextChanged(sender As Object, e As EventArgs)
        ' Clearing comes first, so a non-numeric number, a number with no match or a failed query
        ' leaves the labels as ClearRyokinInfo set them.
        ClearRyokinInfo()
        If Not IsNumeric(Me.tbx_ryokin_no.Text) Then Exit Sub
        Try
            Dim dt As New DataTable
            ' The number is sent as the parameter @no, and only the first returned row is shown.
            Using sda As New SqlClient.SqlDataAdapter(Global.W.ClsConst.SELECT_ & Global.W.ClsConst.MST_RYOKIN & " WHERE " & MST_RYOKIN_NO & " = @no", Global.W.ClsConst.CONN_STR_1)
                sda.SelectCommand.Parameters.AddWithValue("@no", Me.tbx_ryokin_no.Text)
                sda.Fill(dt)
            End Using
            If dt.Rows.Count > 0 Then
                Me.lbl_ryokin_name.Text = CStr(dt.Rows(0)(MST_RYOKIN_NAME))
                Me.lbl_ryokin_price.Text = CStr(dt.Rows(0)(MST_RYOKIN_PRICE))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InputControl_Enter(sender As Object, e As EventArgs)
        Global.W.CommonModule.SelectText(sender, e)
    End Sub

    Private Sub WF_KeyPress_Enter(sender As Object, e As KeyPressEventArgs)
        Global.W.CommonModule.txt_KeyPress(sender, e)
    End Sub

    Friend Shared ReadOnly Property ITEM_ID() As String
        Get
            Return "item_id"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_ORDER() As String
        Get
            Return "item_order"
        End Get
    End Property
    Friend Shared ReadOnly Property CATEGORY_LARGE_ID() As String
        Get
            Return "category_large_id"
        End Get
    End Property
    Friend Shared ReadOnly Property CATEGORY_MID_ID() As String
        Get
            Return "category_mid_id"
        End Get
    End Property
    Friend Shared ReadOnly Property ITEM_NAME() As String
        Get
            Return "item_name"
        End Get
    End Property
    ''' <summary>
    ''' RYOKIN_NO and MST_RYOKIN_NO hold the same text but serve different tables. The first names
    ''' the dt_master column, and the second names the column in the fee query.
    ''' </summary>
    Friend Shared ReadOnly Property RYOKIN_NO() As String
        Get
            Return "ryokin_no"
        End Get
    End Property
    Friend Shared ReadOnly Property SAME_DAY() As String
        Get
            Return "same_day"
        End Get
    End Property
    Friend Shared ReadOnly Property ADD_LBL() As String
        Get
            Return "の追加"
        End Get
    End Property
    Friend Shared ReadOnly Property EDIT_LBL() As String
        Get
            Return "の編集"
        End Get
    End Property
    Friend Shared ReadOnly Property SMER_LBL() As String
        Get
            Return "同日1回のみ："
        End Get
    End Property
    Friend Shared ReadOnly Property MSG_NO_NAME() As String
        Get
            Return "名称を入力してください。"
        End Get
    End Property
    Friend Shared ReadOnly Property MST_RYOKIN_NO() As String
        Get
            Return "ryokin_no"
        End Get
    End Property
    Friend Shared ReadOnly Property MST_RYOKIN_NAME() As String
        Get
            Return "ryokin_name"
        End Get
    End Property
    Friend Shared ReadOnly Property MST_RYOKIN_PRICE() As String
        Get
            ' CStr shows the price as stored, with no currency or digit formatting.
            Return "unitprice"
        End Get
    End Property

End Class
