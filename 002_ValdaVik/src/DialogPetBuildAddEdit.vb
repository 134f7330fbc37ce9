''' <summary>
''' A dialog that either adds a new row to the caller's DataTable or renames an existing row, chosen
''' by whether a row was passed to the constructor. Load picks the captions for that mode and, when
''' editing, fills the name box from the row. OK writes straight into the shared table, and the
''' caller learns the outcome from DialogResult.
''' </summary>
Public Class DialogPetBuildAddEdit
    Private dt_build As DataTable
    Private id_kind As Integer
    Private kind_name As String
    Private row_edit As DataRow = Nothing
    Public Sub New(ByVal dt_build As DataTable, ByVal kind_id As Integer, ByVal kind_name As String, Optional ByVal row_edit As DataRow = Nothing)
        InitializeComponent()
        Me.dt_build = dt_build
        Me.id_kind = kind_id
        Me.kind_name = kind_name
        Me.row_edit = row_edit
    End Sub

    Private Sub DialogPetBuildAddEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        lbl_petkind.Text = Me.kind_name
        If row_edit Is Nothing Then
            Me.Text = CStr(W.ap.jgn())
            btn_ok.Text = CStr(W.ap.bdm())
        Else
            Me.Text = CStr(W.ap.jgo())
            btn_ok.Text = CStr(W.ap.bdk())
            tbx_name.Text = CStr(row_edit(CStr(W.ap.gsl())))
        End If
        AddHandler tbx_name.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf W.CommonModule.SelectAll
        AddHandler tbx_name.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf W.CommonModule.TextBoxByteSizeLimit
        tbx_name.ImeMode = ImeMode.Hiragana
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If row_edit Is Nothing Then
            Dim row As DataRow = dt_build.NewRow()
            ' The new key is the key of the first row under the given sort expression, plus one,
            ' and an empty table starts at 1.
            row(CStr(W.ap.gtg())) = If(dt_build.Rows.Count = 0, 0, CInt(dt_build.Select(Nothing, CStr(W.ap.gtp()))(0)(CStr(W.ap.gtg())))) + 1
            row(CStr(W.ap.fxo())) = id_kind
            row(CStr(W.ap.gsl())) = tbx_name.Text
            ' The position is the count of rows matching the filter built with id_kind, plus one,
            ' so three matching rows give 4. The count is taken before the row is added.
            row(CStr(W.ap.gsm())) = dt_build.Select(CStr(W.ap.gti()) & id_kind).Count() + 1
            dt_build.Rows.Add(row)
        Else
            row_edit(CStr(W.ap.gsl())) = tbx_name.Text
        End If
        ' Setting DialogResult closes a modal dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
