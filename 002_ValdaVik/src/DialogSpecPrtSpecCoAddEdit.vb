''' <summary>
''' A modal dialog that either appends a new row to a caller-supplied DataTable or edits a given row
''' in place, depending on whether the constructor received a row. On load it attaches the shared
''' input handlers to both text boxes and, in edit mode, fills them from the row. OK writes the text
''' straight into the caller's table or row and returns DialogResult.OK. Cancel returns Cancel and
''' writes nothing.
''' </summary>
Public Class DialogSpecPrtSpecCoAddEdit
    Private _dt_spec_co As DataTable
    Private _row_spec_co As DataRow = Nothing

    Public Sub New(ByVal dt_spec_co As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        InitializeComponent()
        _dt_spec_co = dt_spec_co
        ' Passing Nothing selects add mode; any row puts the dialog in edit mode, and that row is
        ' changed directly.
        _row_spec_co = row_edit
    End Sub

    Private Sub DialogSpecPrtSpecCoAddEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        AddHandler tbx_title.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_title.Enter, AddressOf CommonModule.SelectAll
        AddHandler tbx_title.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_title.KeyPress, AddressOf CommonModule.TextBoxByteSizeLimit
        AddHandler tbx_title.TextChanged, AddressOf CommonModule.TextBoxTextChangedCheck
        tbx_title.ImeMode = ImeMode.Hiragana
        AddHandler tbx_comment.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_comment.Enter, AddressOf CommonModule.SelectAll
        AddHandler tbx_comment.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_comment.KeyPress, AddressOf CommonModule.TextBoxByteSizeLimit
        AddHandler tbx_comment.TextChanged, AddressOf CommonModule.TextBoxTextChangedCheck
        tbx_comment.ImeMode = ImeMode.Hiragana

        If _row_spec_co Is Nothing Then
            Me.Text = ConstCommon.InsertNewRowString
            Me.btn_ok.Text = "追加"
        Else
            Me.Text = ConstCommon.EditRowString
            Me.btn_ok.Text = ConstCommon.SaveButton
            ' Both columns must hold non-null values, because CStr on a DBNull value raises an
            ' exception.
            Me.tbx_title.Text = CStr(_row_spec_co(ConstCommon.DBSPEC_COrdLst_Title))
            Me.tbx_comment.Text = CStr(_row_spec_co(ConstCommon.DBSPEC_COrdLst_Comment))
        End If

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        If _row_spec_co Is Nothing Then
            Dim row_new = _dt_spec_co.NewRow
            ' Descending order puts the row with the highest position first.
            Dim rows_sorted = _dt_spec_co.Select(Nothing, ConstCommon.DBSPEC_COrdLst_RowPosition + " DESC")
            ' Positions 1, 2 and 5 give 6, and an empty table gives 1.
            row_new(ConstCommon.DBSPEC_COrdLst_RowPosition) = If(rows_sorted.Length = 0, _
                                                                    0, _
                                                                    CInt(rows_sorted(0)(ConstCommon.DBSPEC_COrdLst_RowPosition))) + 1
            row_new(ConstCommon.DBSPEC_COrdLst_Title) = Me.tbx_title.Text
            row_new(ConstCommon.DBSPEC_COrdLst_Comment) = Me.tbx_comment.Text
            ' This is counted before the add, so a table with three rows gives the new row a
            ' SortID of 4.
            row_new(ConstCommon.DBSPEC_COrdLst_SortID) = _dt_spec_co.Rows.Count + 1
            _dt_spec_co.Rows.Add(row_new)
        Else
            _row_spec_co(ConstCommon.DBSPEC_COrdLst_Title) = Me.tbx_title.Text
            _row_spec_co(ConstCommon.DBSPEC_COrdLst_Comment) = Me.tbx_comment.Text
        End If

        ' Setting DialogResult closes the modal dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
