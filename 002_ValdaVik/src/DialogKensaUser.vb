''' <summary>
''' Edits four fixed user slots of the blood exam user table, each made of a checkbox, a name text
''' box and a job-type combo box. Load fills the combo boxes from the pet kind table, reads the user
''' rows into the shared dt in order of no, and ticks the boxes whose is_use is set, which lets
''' cbx_is_use_CheckedChanged enable and fill each slot from its row. Clearing a box copies the
''' typed values back into dt and empties the controls. On OK the dialog builds one UPDATE per slot,
''' sends all four as a single batch, and closes with OK only if that succeeds.
''' </summary>
Public Class DialogKensaUser
    Private Kaisou As List(Of String) = New List(Of String)
    Private dt As DataTable = New DataTable

    Public Sub New()
        InitializeComponent()
        ' The byte-size limiter is bound here in the constructor, while the focus colour and IME
        ' handlers for the same boxes are bound later in Load.
        AddHandler tbx_name1.KeyPress, AddressOf TextBoxByteSizeLimit
        AddHandler tbx_name2.KeyPress, AddressOf TextBoxByteSizeLimit
        AddHandler tbx_name3.KeyPress, AddressOf TextBoxByteSizeLimit
        AddHandler tbx_name4.KeyPress, AddressOf TextBoxByteSizeLimit
    End Sub

    Private Sub DialogKensaUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddHandler tbx_name1.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name1.Enter, AddressOf ImeControl_Enter
        AddHandler tbx_name1.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_name1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        AddHandler tbx_name2.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name2.Enter, AddressOf ImeControl_Enter
        AddHandler tbx_name2.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_name2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        AddHandler tbx_name3.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name3.Enter, AddressOf ImeControl_Enter
        AddHandler tbx_name3.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_name3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        AddHandler tbx_name4.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name4.Enter, AddressOf ImeControl_Enter
        AddHandler tbx_name4.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_name4.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        'キーイベント追加
        AddHandler cbbx_kind1.KeyPress, AddressOf ZenInhan_KeyPress
        AddHandler cbbx_kind2.KeyPress, AddressOf ZenInhan_KeyPress
        AddHandler cbbx_kind3.KeyPress, AddressOf ZenInhan_KeyPress
        AddHandler cbbx_kind4.KeyPress, AddressOf ZenInhan_KeyPress

        'MST_PET_KINDから職種の取得
        'コンボボックスに項目追加
        Using adp_pet_k As New SqlClient.SqlDataAdapter("SELECT * FROM " & MST_PET_KIND & " ", DB_Req)
            Dim dt_kan As New DataTable
            adp_pet_k.Fill(dt_kan)
            For Each dr_kan As DataRow In dt_kan.Rows
                Kaisou.Add(CStr(dr_kan.Item(COLMUN_KIND2_NAME1)))
            Next
        End Using
        cbbx_kind1.Items.AddRange(Kaisou.ToArray)
        cbbx_kind2.Items.AddRange(Kaisou.ToArray)
        cbbx_kind3.Items.AddRange(Kaisou.ToArray)
        cbbx_kind4.Items.AddRange(Kaisou.ToArray)

        ' dt stays filled for the life of the form and is what the checkbox handler reads and
        ' writes; ordering by no makes row i-1 the slot whose no is i, provided no runs from 1 to
        ' 4.
        Using adp_us As New SqlClient.SqlDataAdapter("SELECT * FROM " & MST_BLOOD_EXAM_USER & " ORDER BY no", DB_Req)

            adp_us.Fill(dt)

            For i As Integer = 1 To 4
                ' Slot i reads row i-1 of the result ordered by no, so the table needs at least four
                ' rows or this throws. Checking a box here fires cbx_is_use_CheckedChanged, which
                ' enables the slot and fills its name and job type from dt.
                If CBool(dt.Rows(i - 1).Item("is_use")) = True Then
                    Select Case i
                        Case 1
                            cbx_is_use1.Checked = True
                        Case 2
                            cbx_is_use2.Checked = True
                        Case 3
                            cbx_is_use3.Checked = True
                        Case 4
                            cbx_is_use4.Checked = True
                    End Select
                End If
            Next
        End Using
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If MessageBox.Show(ATTENTION_CMN_TOUROKU, TITLE_CMN_CONFIRM, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            Dim da_us As New SqlClient.SqlDataAdapter("SELECT * FROM " & MST_BLOOD_EXAM_USER, DB_Req)
            da_us.Fill(dt)

            Dim sb As New System.Text.StringBuilder
            For i As Integer = 1 To 4

                ' For an unchecked slot the name and kind come from this row instead of the
                ' disabled controls; since unchecking copied the last typed values into the row,
                ' those values stay in the table while is_use becomes 0.
                Dim dr_v As DataRow = dt.Rows(i - 1)
                Dim cbx_is_use As CheckBox = Nothing
                Dim name As TextBox = Nothing
                Dim kind As ComboBox = Nothing

                Select Case i
                    Case 1
                        cbx_is_use = cbx_is_use1
                        name = tbx_name1
                        kind = cbbx_kind1
                    Case 2
                        cbx_is_use = cbx_is_use2
                        name = tbx_name2
                        kind = cbbx_kind2
                    Case 3
                        cbx_is_use = cbx_is_use3
                        name = tbx_name3
                        kind = cbbx_kind3
                    Case 4
                        cbx_is_use = cbx_is_use4
                        name = tbx_name4
                        kind = cbbx_kind4
                End Select

                sb.Append("UPDATE " & MST_BLOOD_EXAM_USER & " SET ")
                ' Each single quote in the value is doubled inside an N'...' literal, so a name
                ' O'Neil is sent as N'O''Neil'.
                sb.Append("name1 = N'" & If(cbx_is_use.Checked, name.Text, If(IsDBNull(dr_v.Item("name1")), "", CStr(dr_v.Item("name1")))).Replace("'", "''") & "', ")
                sb.Append("kind1 = N'" & If(cbx_is_use.Checked, CStr(kind.Text), If(IsDBNull(dr_v.Item("kind1")), "", CStr(dr_v.Item("kind1")))).Replace("'", "''") & "', ")
                sb.Append("is_use = " & CStr(If(cbx_is_use.Checked, 1, 0)))
                ' Slot 2 ticked with name A and kind B adds "UPDATE ... SET name1 = N'A', kind1 =
                ' N'B', is_use = 1 WHERE no = 2; ", and the four statements are joined into one
                ' batch.
                sb.Append(" WHERE no = " & CStr(i) & "; ")
            Next

            '登録処理
            Using da_dfc As New SqlClient.SqlConnection(DB_Req)
                da_dfc.Open()
                Dim dr_fc As SqlClient.SqlCommand = da_dfc.CreateCommand
                Try
                    dr_fc.CommandText = sb.ToString()
                    ' The whole batch of four UPDATE statements runs in this one call.
                    dr_fc.ExecuteNonQuery()
                    da_dfc.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    da_dfc.Close()
                    Return
                End Try
            End Using

            ' Reached only when the batch succeeded; on an error the dialog stays open after the
            ' message box.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cbx_is_use_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_is_use1.CheckedChanged, cbx_is_use2.CheckedChanged, cbx_is_use3.CheckedChanged, cbx_is_use4.CheckedChanged

        ' Each of the four checkboxes carries a Tag from is_use1 to is_use4, which selects that
        ' slot's text box and combo box.
        Dim cbx_is_use As String = CStr(CType(sender, Control).Tag)

        Dim cbx_bool As CheckBox = Nothing
        Dim tbx_text As TextBox = Nothing
        Dim cbx_index As ComboBox = Nothing

        Select Case cbx_is_use
            Case "is_use1"
                cbx_bool = cbx_is_use1
                tbx_text = tbx_name1
                cbx_index = cbbx_kind1
            Case "is_use2"
                cbx_bool = cbx_is_use2
                tbx_text = tbx_name2
                cbx_index = cbbx_kind2
            Case "is_use3"
                cbx_bool = cbx_is_use3
                tbx_text = tbx_name3
                cbx_index = cbbx_kind3
            Case "is_use4"
                cbx_bool = cbx_is_use4
                tbx_text = tbx_name4
                cbx_index = cbbx_kind4
        End Select

        ' The Tag's last character is the slot number: is_use3 gives "3", so row index 2.
        Dim dr_v As DataRow = dt.Rows(CInt(cbx_is_use.Substring(cbx_is_use.Length - 1)) - 1)

        If cbx_bool.Checked = True Then

            tbx_text.Enabled = True
            cbx_index.Enabled = True
            tbx_text.Text = If(IsDBNull(dr_v.Item("name1")), "", CStr(dr_v.Item("name1")))
            ' IndexOf finds the stored kind among the combo items because they were added in
            ' Kaisou's order; a null or unknown kind gives -1, which leaves nothing selected.
            cbx_index.SelectedIndex = Kaisou.IndexOf(If(IsDBNull(dr_v.Item("kind1")), "", CStr(dr_v.Item("kind1"))))

        Else
            tbx_text.Enabled = False
            cbx_index.Enabled = False
            ' The typed name and kind are saved into the row before the controls are cleared, so
            ' ticking the box again restores them and btn_ok can write them back for an unchecked
            ' slot.
            dr_v.Item("name1") = tbx_text.Text
            dr_v.Item("kind1") = cbx_index.Text
            tbx_text.Text = ""
            cbx_index.SelectedIndex = -1
        End If
    End Sub

End Class
