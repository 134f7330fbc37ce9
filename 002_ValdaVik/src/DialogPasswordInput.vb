''' <summary>
''' Shows a modal password prompt and closes with OK only when the typed text matches a value in the
''' first row of the table passed to the constructor. The constructor stores that table and a mode,
''' which Load uses to choose the title and label texts. Load also attaches shared handlers for back
''' colour, allowed keys and select-all. The OK and Cancel clicks set DialogResult, which closes the
''' dialog for its caller.
''' </summary>
Public Class DialogPasswordInput

    'C_INPUT
    Private m_dt_pw As DataTable
    'C_ENUM
    Private m_mode As FormGeneralPw.PwType

    'C_RECORD
    Public Sub New(ByVal dt_pw As DataTable, ByVal mode As FormGeneralPw.PwType)
        'This call required by designer
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        m_dt_pw = dt_pw
        m_mode = mode
    End Sub

    Private Sub DialogPasswordInput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler tbx_input.Enter, AddressOf W.CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_input.Leave, AddressOf W.CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_input.KeyPress, AddressOf W.CommonModule.InputControlNumericAlphabet
        W.CommonModule.SetEventTxtSelectAll(Me.tbx_input)
        tbx_input.ImeMode = ImeMode.Disable

        ' Any mode other than Admin or Staff leaves both labels with their designer text.
        Select Case m_mode
            Case FormGeneralPw.PwType.Admin
                lbl_title.Text = W.ap.jgx()
                lbl_pw_name.Text = W.ap.jgy()
            Case FormGeneralPw.PwType.Staff
                lbl_title.Text = W.ap.jgz()
                lbl_pw_name.Text = W.ap.dtk()
        End Select
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' The comparison is exact and case-sensitive, and a mismatch keeps the dialog open.
        If tbx_input.Text <> CStr(m_dt_pw.Rows(0).Item(W.ap.dmv())) Then
            MessageBox.Show(W.ap.jgv(), W.ap.jgw(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            tbx_input.Focus()
            Return
        End If

        'else
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub tbx_input_KeyUp(sender As Object, e As KeyEventArgs) Handles tbx_input.KeyUp
        'event
        'numeric or alphabet
        If (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse
                ((e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) OrElse
                (e.KeyCode >= Keys.A And e.KeyCode <= Keys.Z)) Then

            ' Focus moves to OK once the twelfth character is typed with a digit or letter key.
            If tbx_input.Text.Length = 12 Then
                btn_ok.Focus()
            End If
        End If
    End Sub
End Class
