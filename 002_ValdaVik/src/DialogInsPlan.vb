''' <summary>
''' Edits one insurance plan row in a modal dialog. The constructor keeps the caller's DataRow and
''' an insurance type, then hooks the form's Load event. 初期設定 attaches input handlers and IME modes
''' to the combo box and text boxes. On OK, the control values are copied into the row and the
''' dialog closes with OK. Cancel closes it without writing to the row, so the caller keeps the row
''' and decides what to do with it.
''' </summary>
Public Class DialogInsPlan

    Private m_ins_type As FormIns.InsType

    ''' <summary>
    ''' This is the caller's own row, and Ok_Click writes into it in place, so the changes are
    ''' visible through the caller's table as soon as OK is clicked.
    ''' </summary>
    Private m_row_edit As DataRow

    Public Sub New(ins_type As FormIns.InsType, row_edit As DataRow)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        m_ins_type = ins_type

        m_row_edit = row_edit

        ' The handler is hooked after both fields are set, so the Load handler can read them.
        AddHandler Me.Load, AddressOf DialogInsPlan_Load

    End Sub

    Private Sub 初期設定()

        AddHandler cbbx_ryokin_ins_no.KeyPress, AddressOf CheckOtherChar

        AddHandler tbx_plan_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_plan_name.Enter, AddressOf TextBoxEnter
        AddHandler tbx_plan_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_plan_name.KeyPress, AddressOf CheckOtherChar
        AddHandler tbx_plan_name.TextChanged, AddressOf TextBoxTextChangedCheck
        ' The plan name is free text, so IME input starts in Hiragana, while the numeric boxes
        ' below turn IME off so keys go in without conversion.
        tbx_plan_name.ImeMode = ImeMode.Hiragana

        AddHandler tbx_limit_visit.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_limit_visit.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_limit_visit.ImeMode = ImeMode.Disable
        TextBoxCheckOnlyDecimal(tbx_limit_visit)

        AddHandler tbx_limit_hosp.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_limit_hosp.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_limit_hosp.ImeMode = ImeMode.Disable
        TextBoxCheckOnlyDecimal(tbx_limit_hosp)

        AddHandler tbx_limit_op.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_limit_op.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_limit_op.ImeMode = ImeMode.Disable
        TextBoxCheckOnlyDecimal(tbx_limit_op)

        AddHandler tbx_limit_day.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_limit_day.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_limit_day.ImeMode = ImeMode.Disable
        TextBoxCheckOnlyDecimal(tbx_limit_day)

        AddHandler tbx_limit_total.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_limit_total.Leave, AddressOf ChangeControlBackColor_Leave
        tbx_limit_total.ImeMode = ImeMode.Disable
        TextBoxCheckOnlyDecimal(tbx_limit_total)

        AddHandler tbx_coverage_rate.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_coverage_rate.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_coverage_rate.KeyPress, AddressOf CheckOtherChar
        CheckOtherChar(tbx_coverage_rate)
        tbx_coverage_rate.ImeMode = ImeMode.Disable

    End Sub

    'OKボタンClick
    Private Sub Ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click

        m_row_edit("Mutual_Type") = 1

        ' The combo index is zero-based, so the first item stores 1, and with no selection
        ' SelectedIndex is -1, so 0 is stored.
        m_row_edit("Ins_No") = cbbx_ryokin_ins_no.SelectedIndex + 1

        m_row_edit("Ins_Plan_Name") = tbx_plan_name.Text
        ' Blank or non-numeric text stores 0. Numeric text goes through CInt, which rounds (for
        ' example "12.6" becomes 13) and throws OverflowException outside the Integer range. The
        ' next five fields follow the same rule.
        m_row_edit("Limit_Visit") = If(IsNumeric(tbx_limit_visit.Text), CInt(tbx_limit_visit.Text), 0)
        m_row_edit("Limit_Hosp") = If(IsNumeric(tbx_limit_hosp.Text), CInt(tbx_limit_hosp.Text), 0)
        m_row_edit("Limit_Op") = If(IsNumeric(tbx_limit_op.Text), CInt(tbx_limit_op.Text), 0)
        m_row_edit("Limit_Day") = If(IsNumeric(tbx_limit_day.Text), CInt(tbx_limit_day.Text), 0)
        m_row_edit("Limit_Total") = If(IsNumeric(tbx_limit_total.Text), CInt(tbx_limit_total.Text), 0)
        m_row_edit("Reimbu_Rate") = If(IsNumeric(tbx_coverage_rate.Text), CInt(tbx_coverage_rate.Text), 0)

        ' Setting DialogResult on a modal form closes it and returns OK from ShowDialog.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    'キャンセルボタンClick
    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click

        ' The row is left exactly as it was passed in.
        DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class
