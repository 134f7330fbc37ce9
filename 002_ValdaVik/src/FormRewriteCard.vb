' Partial Windows Forms window whose controls are WithEvents fields, so assigning each control
' also wires any Handles-clause event handlers. The constructor creates those controls. The other
' fields hold per-instance state: two strings copied from Common64, two DataTables, a selected
' item number and a new-or-edit flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormRewriteCard
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed here, then the base form's Dispose is called.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), and only
            ' when the designer created a container.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Placed in Finally so the base form is still disposed even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnl_co As System.Windows.Forms.Panel
    Friend WithEvents btn_delete_co As System.Windows.Forms.Button
    Friend WithEvents btn_edit_co As System.Windows.Forms.Button
    Friend WithEvents btn_add_co As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_cleaning As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_edit_oldchar As System.Windows.Forms.Button
    Friend WithEvents tbx_oldchar As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_print_type_info As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelEx1 As ValdaVik.LabelEx
    Friend WithEvents btn_devmgmt As System.Windows.Forms.Button
    Friend WithEvents lbl_info As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

    ''' <summary>
    ''' Read once when the instance is created, so later changes to Common64 do not reach this form.
    ''' </summary>
    Private ReadOnly sqlstr As String = Common64.sql_str
    Private ReadOnly sqlstr7 As String = Common64.sql_str7
    Private dataLocCd As String = ""
    ''' <summary>
    ''' Created with the form, so this field is never Nothing.
    ''' </summary>
    Private datatbl_rewrite As New DataTable
    Private datatbl_coedit As New DataTable
    '選択された証明項目
    Friend cerMstSelectedNo As Short
    '新規作成か編集か
    Private flgNewCer As Boolean = False
    '新規証明を作成するさいの名前
    Private cer_name_for_add_new As String = ""

    ''' <summary>
    ''' Until InitializeComponent runs, every control field is Nothing and no handlers are attached.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
    End Sub

End Class
