' Declares the designer-side half of a Windows Forms dialog for choosing a print style, holding
' the dialog's controls as fields. These include OK and Cancel buttons, a format combo box, a
' title text box, and a radio-button choice between carryover and deposit/unpaid with two matching
' text boxes. It also holds paired x and y numeric inputs for A4 and for B5B6, plus panels and
' labels for format displays. Construction builds the controls, and disposal is handed to a shared
' helper.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogSpecPrtStyle
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses elsewhere in the partial class bind to these
    ''' controls. Assigning a new control to one of these fields moves its handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbx_print_disp As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_deposit_unpaid As System.Windows.Forms.Panel
    Friend WithEvents tbx_unpaid As System.Windows.Forms.TextBox
    Friend WithEvents tbx_deposit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbtn_carryover As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_deposit_unpaid As System.Windows.Forms.RadioButton
    Friend WithEvents tbx_title As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbbx_format As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown exposes its Value as Decimal, so code reading these x and y fields gets
    ''' Decimal values.
    ''' </summary>
    Friend WithEvents updown_B5B6_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents updown_B5B6_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents updown_A4_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents updown_A4_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnl_format_1_2 As System.Windows.Forms.Panel
    Friend WithEvents LabelEx8 As ValdaVik.LabelEx
    Friend WithEvents LabelEx10 As ValdaVik.LabelEx
    Friend WithEvents LabelEx11 As ValdaVik.LabelEx
    Friend WithEvents LabelEx12 As ValdaVik.LabelEx
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl_format_disp As ValdaVik.LabelEx
    Friend WithEvents LabelEx2 As ValdaVik.LabelEx
    Friend WithEvents LabelEx3 As ValdaVik.LabelEx
    Friend WithEvents LabelEx4 As ValdaVik.LabelEx
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_format_1_2_right As System.Windows.Forms.Label
    Friend WithEvents lbl_format_1_2_left As System.Windows.Forms.Label
    Friend WithEvents pnl_format_3 As System.Windows.Forms.Panel
    Friend WithEvents LabelEx13 As ValdaVik.LabelEx
    Friend WithEvents LabelEx14 As ValdaVik.LabelEx
    Friend WithEvents pnl_format_4 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelEx1 As ValdaVik.LabelEx

    ''' <summary>
    ''' Created empty with each form instance, so neither table is Nothing once construction
    ''' finishes.
    ''' </summary>
    Private dt As New DataTable
    Private dt_folio As New DataTable

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposal is delegated entirely to DisposeHelper.ReleaseForm, passing the same disposing
        ' flag. The override itself calls no base Dispose.
        DisposeHelper.ReleaseForm(Me, disposing)
    End Sub
End Class
