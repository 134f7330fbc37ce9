' Declares a dialog form: OK and Cancel buttons, a pet-kind combo box, two group boxes that each
' hold a fee-number text box with name and price labels, three FlexGrid grids and a docking tab
' with two pages, plus private tables, cell styles and a flag. The constructor only calls
' InitializeComponent, and disposal is passed to DisposeHelper.DisposeForm.
Imports C1.Win.C1FlexGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DialogPvntAntibodyExam
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The form and the disposing flag are both passed on, so this form's disposal steps are
        ' decided by DisposeForm.
        DialogPvntAntibodyExam.DisposeHelper.DisposeForm(Me, disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents cbbx_pet_kind As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_vacchk_edit_item As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_vacchk_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_vacchk_ryokin_name As System.Windows.Forms.Label
    Friend WithEvents tbx_vacchk_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_abt_edit_item As System.Windows.Forms.Button
    Friend WithEvents lbl_abt_cap As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_abt_ryokin_price As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_abt_ryokin_name As System.Windows.Forms.Label
    Friend WithEvents tbx_abt_ryokin_no As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents c1fg_abt As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1fg_vacchk As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents c1tab As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents c1fg_abt_result As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lbl_guide_line As System.Windows.Forms.Label
    Friend WithEvents lbl_abt_name As System.Windows.Forms.Label
    Friend WithEvents lbl_vacchk_cap As System.Windows.Forms.Label

    Private dataTable1 As New DataTable
    ''' <summary>
    ''' CellStyle resolves through the C1FlexGrid import above. These styles start as Nothing, so
    ''' code that reads one before it is assigned gets a NullReferenceException.
    ''' </summary>
    Private cellStyle1 As CellStyle = Nothing
    Private cellStyle2 As CellStyle = Nothing
    Private cellStyle3 As CellStyle = Nothing
    Private cellStyle4 As CellStyle = Nothing
    Private cellStyle5 As CellStyle = Nothing
    Private cellStyle6 As CellStyle = Nothing
    Private stateFlag As Boolean = False
    ''' <summary>
    ''' Like dataTable1, these tables are created by field initializers, which run before the
    ''' constructor body, so they exist, empty, as soon as the form is constructed.
    ''' </summary>
    Private dataTable2 As New DataTable
    Private dataTable3 As New DataTable
    Private dataTable4 As New DataTable

    ''' <summary>
    ''' Field initializers have already run when InitializeComponent is called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
