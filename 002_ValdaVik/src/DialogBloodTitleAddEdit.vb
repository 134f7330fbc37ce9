' A dialog that edits one text column of a caller's DataRow, with the column and captions chosen
' by the mode passed to the constructor. Load fills the caption, label and text box from that
' column, then wires the shared enter, leave and key-press handlers. OK writes the text back into
' the same column and sets an OK result. Cancel sets a Cancel result and leaves the row as it was.
Partial Class DialogBloodTitleAddEdit
    ''' <summary>画面処理種別</summary>
    Friend Enum BloodEvalType
        Eval '　評価
        Finding '　所見
    End Enum


    ''' <summary>
    ''' Both Load and OK branch on this mode, so an edit is always written back to the column it was
    ''' read from.
    ''' </summary>
    Private CurrentProcess As BloodEvalType
    Private CurrentDataRow As DataRow = Nothing

    Friend Sub New(mode As BloodEvalType, row As DataRow)
        InitializeComponent()
        CurrentProcess = mode
        CurrentDataRow = row
    End Sub

    Private Sub DialogBloodTitleAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case CurrentProcess
            Case BloodEvalType.Eval
                Me.Text = W.ap.kbv
                Me.lbl_name.Text = W.ap.kbw
                ' A DBNull in this column makes the String conversion throw.
                Me.tbx_name.Text = CType(CurrentDataRow.Item(W.ap.ihr), String)
            Case BloodEvalType.Finding
                Me.Text = W.ap.kbx
                Me.lbl_name.Text = W.ap.kby
                Me.tbx_name.Text = CType(CurrentDataRow.Item(W.ap.ihl), String)
        End Select
        AddHandler Me.tbx_name.Enter, New System.EventHandler(AddressOf W.CommonModule.ChangeControlBackColor_Enter)
        AddHandler Me.tbx_name.Enter, New System.EventHandler(AddressOf W.CommonModule.SelectAll)
        AddHandler Me.tbx_name.Leave, New System.EventHandler(AddressOf W.CommonModule.ChangeControlBackColor_Leave)
        AddHandler Me.tbx_name.KeyPress, New KeyPressEventHandler(AddressOf W.CommonModule.TextBoxByteSizeLimit)
        Me.tbx_name.ImeMode = ImeMode.Hiragana
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Select Case CurrentProcess
            Case BloodEvalType.Eval
                ' Changes the caller's row in place before the result is set.
                CurrentDataRow.Item(W.ap.ihr) = Me.tbx_name.Text
            Case BloodEvalType.Finding
                CurrentDataRow.Item(W.ap.ihl) = Me.tbx_name.Text
        End Select
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
End Class
