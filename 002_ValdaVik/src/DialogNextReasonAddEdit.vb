''' <summary>
''' Adds a row to or edits a row of the DataTable passed in: with no row given, OK appends a new
''' row, otherwise OK overwrites the given row's text, and each button sets DialogResult for the
''' caller.
''' </summary>
Public Class DialogNextReasonAddEdit

    Dim dt_nextreason As DataTable
    ''' <summary>
    ''' Nothing means add mode; a supplied row means edit mode.
    ''' </summary>
    Dim row_edit As DataRow = Nothing

    Public Sub New(ByVal dt_next_reason As DataTable, Optional ByVal row_edit As DataRow = Nothing)

        InitializeComponent()

        ' 追加された処理があればここに記述
        Me.dt_nextreason = dt_next_reason
        Me.row_edit = row_edit

    End Sub

    Private Sub DialogNextReasonAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.row_edit Is Nothing Then
            Me.Text = qe
            btn_ok.Text = bt
        Else
            Me.Text = qd
            btn_ok.Text = bs
            tbx_nextreason.Text = CStr(Me.row_edit(xi))
        End If
        'Textbox制御
        AddHandler tbx_nextreason.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        ' Both Enter handlers run on each focus.
        AddHandler tbx_nextreason.Enter, AddressOf CommonModule.SelectAll
        AddHandler tbx_nextreason.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_nextreason.KeyPress, AddressOf CommonModule.TextBoxByteSizeLimit
        tbx_nextreason.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        ' 次工程名追加
        If Me.row_edit Is Nothing Then
            Dim new_dr As DataRow = Me.dt_nextreason.NewRow
            new_dr(rs) = -1
            new_dr(xi) = tbx_nextreason.Text
            ' Counted before the Add below, so with 3 existing rows the new row gets 4.
            new_dr(ew) = Me.dt_nextreason.Rows.Count + 1
            Me.dt_nextreason.Rows.Add(new_dr)

            ' 次工程名編集
        Else
            ' Writes into the caller's own row, so the change is made before the dialog closes.
            Me.row_edit(xi) = Me.tbx_nextreason.Text
        End If
        ' Setting DialogResult closes a modal dialog, and ShowDialog returns this value.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Cancel writes nothing to the table.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

End Class
