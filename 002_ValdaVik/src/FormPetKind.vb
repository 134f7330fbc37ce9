' Declares a form with five grids (kind, breed, build, hair colour, character), their add, edit
' and delete buttons, and one in-memory table per grid. The constructor builds the controls, and
' Dispose releases the designer's component container when the form is disposed explicitly.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports ValdaVik.ModuleMaintenance
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormPetKind
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clause on them binds when a
    ''' control is assigned to the field and unbinds when the field is replaced or set to Nothing.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents c1fg_kind As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_breed As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_breed_delete As System.Windows.Forms.Button
    Friend WithEvents btn_breed_edit As System.Windows.Forms.Button
    Friend WithEvents btn_breed_add As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnl_build As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_delete_build As System.Windows.Forms.Button
    Friend WithEvents btn_edit_build As System.Windows.Forms.Button
    Friend WithEvents btn_add_build As System.Windows.Forms.Button
    Friend WithEvents c1fg_build As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnl_haircolor As System.Windows.Forms.Panel
    Friend WithEvents gbx_haircolor As System.Windows.Forms.GroupBox
    Friend WithEvents btn_haircolor_delete As System.Windows.Forms.Button
    Friend WithEvents c1fg_haircolor As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_haircolor_edit As System.Windows.Forms.Button
    Friend WithEvents btn_haircolor_add As System.Windows.Forms.Button
    Friend WithEvents pnl_character As System.Windows.Forms.Panel
    Friend WithEvents gbx_character As System.Windows.Forms.GroupBox
    Friend WithEvents btn_delete_character As System.Windows.Forms.Button
    Friend WithEvents btn_edit_character As System.Windows.Forms.Button
    Friend WithEvents c1fg_character As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_add_character As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

    ''' <summary>
    ''' Each table is created empty with the form, so code can use it before any data is loaded
    ''' without a null check.
    ''' </summary>
    Dim _TableKind As DataTable = New DataTable
    Dim _TableBreed As DataTable = New DataTable
    Dim _TableBuild As DataTable = New DataTable
    Dim _TableHaircolor As DataTable = New DataTable
    Dim _TableCharacter As DataTable = New DataTable
    Dim _FirstFlg As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' form's own resources are still released.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not during
            ' finalization. When components is Nothing, the call is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
