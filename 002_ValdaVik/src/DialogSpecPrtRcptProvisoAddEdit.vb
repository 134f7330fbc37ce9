''' <summary>
''' Either appends a new text row to a DataTable supplied by the caller or rewrites the text of a
''' row it was given, depending on whether the constructor received a row. The Load handler wires up
''' the textbox and sets the captions and the initial text. The OK handler writes to the table
''' before setting DialogResult.OK, so the caller reads the result from its own table.
''' </summary>
Public Class DialogSpecPrtRcptProvisoAddEdit

    Private dt_spec_co As DataTable
    Private row_edit As DataRow = Nothing

    ''' <summary>
    ''' Leaving row_edit as Nothing selects add mode; otherwise the dialog edits that row in place.
    ''' </summary>
    Sub New(ByVal dt_spec_co As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        InitializeComponent()
        Me.dt_spec_co = dt_spec_co
        Me.row_edit = row_edit
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Load, so the textbox handlers are attached on each load.
    ''' </summary>
    Private Sub DialogProviso_Shown(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler tbx_proviso.Enter, AddressOf Global.W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_proviso.Enter, AddressOf Global.W.CommonModule.SelectAll
        AddHandler tbx_proviso.Leave, AddressOf Global.W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_proviso.KeyPress, AddressOf Global.W.CommonModule.txt_KeyPress
        AddHandler tbx_proviso.TextChanged, AddressOf Global.W.CommonModule.TextBoxTextChangedCheck
        tbx_proviso.ImeMode = ImeMode.Hiragana
        If row_edit Is Nothing Then
            Me.Text = Global.W.ap.iob()
            btn_ok.Text = Global.W.ap.bdm()
        Else
            Me.Text = Global.W.ap.ioc()
            btn_ok.Text = Global.W.ap.bdk()
            ' Edit mode requires the inz column to hold a value that CStr accepts.
            tbx_proviso.Text = CStr(row_edit(Global.W.ap.inz()))
        End If
    End Sub


    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If row_edit Is Nothing Then '新規追加の場合
            Dim row_add As DataRow = dt_spec_co.NewRow()
            '表示順
            Dim rows_sorted As DataRow() = dt_spec_co.Select(Nothing, Global.W.ap.iny())
            ' The new order value is the inx value of the first row under the iny sort plus one,
            ' so 5 gives 6; an empty table starts at 1.
            If rows_sorted.Length > 0 Then
                row_add(Global.W.ap.inx()) = CInt(rows_sorted(0)(Global.W.ap.inx())) + 1
            Else
                row_add(Global.W.ap.inx()) = 1
            End If
            '特約文
            row_add(Global.W.ap.inz()) = tbx_proviso.Text
            ' Uses the row count before the add plus one, so three existing rows give 4.
            row_add(Global.W.ap.ioa()) = CInt(dt_spec_co.Rows.Count) + 1
            'データテーブルに行を追加
            dt_spec_co.Rows.Add(row_add)
        Else '更新の場合
            '特約文更新
            row_edit(Global.W.ap.inz()) = tbx_proviso.Text
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Cancel leaves the table untouched.
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
