''' <summary>
''' Adds or edits one antibody row in data the caller owns. The constructor that takes a table sets
''' dt_abt_lists for adding, and the one that takes a row sets row_edit for editing. Whichever field
''' is set decides the branch in btn_ok_Click. Load wires up the two text boxes and, when editing,
''' copies abt_lang_code and abotype into them. OK requires a non-blank name, then writes straight
''' into the caller's table or row and returns OK; Cancel writes nothing.
''' </summary>
Public Class DialogPvntAntibodyTestCoAddEdit

    ''' <summary>一覧のテーブル (追加時)</summary>
    Private dt_abt_lists As DataTable = Nothing
    ''' <summary>編集する行 (編集時)</summary>
    Private row_edit As DataRow = Nothing

    ''' <summary>
    ''' 追加: 一覧のテーブルの末尾に行を加える
    ''' </summary>
    Public Sub New(ByVal dt As DataTable)
        InitializeComponent()
        dt_abt_lists = dt
    End Sub

    ''' <summary>
    ''' 編集: 選択された行を書き換える
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        InitializeComponent()
        row_edit = dr
    End Sub

    Private Sub DialogPvntAntibodyTestCoAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_name.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_type.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_type.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_type.KeyPress, AddressOf W.CommonModule.InputControlKeyPress
        AddHandler tbx_type.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_type.ImeMode = ImeMode.Hiragana

        ' row_edit is set only by the edit constructor, so adding starts with empty boxes.
        If row_edit IsNot Nothing Then
            tbx_name.Text = CStr(row_edit("abt_lang_code"))
            tbx_type.Text = CStr(row_edit("abotype"))
        End If

    End Sub

    Private Sub DialogPvntAntibodyTestCoAddEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        tbx_name.Focus()
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' 抗体名は必須
        If tbx_name.Text.Trim = "" Then
            tbx_name.Focus()
            Exit Sub
        End If

        If row_edit Is Nothing Then
            ' 追加した行は最後の番号 (blocking_abt・abt_nr とも最大値 + 1)
            Dim max_blocking As Integer = 0
            Dim max_nr As Integer = 0
            ' Example: blocking_abt values 1, 2 and 5 give 6 for the new row; an empty table gives
            ' 1 for both numbers, since both maxima start at 0.
            For Each r As DataRow In dt_abt_lists.Rows
                max_blocking = Math.Max(max_blocking, CInt(r("blocking_abt")))
                max_nr = Math.Max(max_nr, CInt(r("abt_nr")))
            Next
            Dim dr As DataRow = dt_abt_lists.NewRow
            dr("blocking_abt") = max_blocking + 1
            dr("abt_lang_code") = tbx_name.Text
            dr("abotype") = tbx_type.Text
            dr("abt_nr") = max_nr + 1
            ' The row joins the same DataTable object the caller passed in, so the caller sees it
            ' without any copy.
            dt_abt_lists.Rows.Add(dr)
        Else
            ' Editing changes the caller's row in place, and only after the name check passes.
            row_edit("abt_lang_code") = tbx_name.Text
            row_edit("abotype") = tbx_type.Text
        End If

        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
