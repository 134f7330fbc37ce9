<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormImgCategory
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_category As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_large_grp As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_small_grp As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents c1fg_other_grp As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btn_large_grp_delete As System.Windows.Forms.Button
    Friend WithEvents btn_large_grp_edit As System.Windows.Forms.Button
    Friend WithEvents btn_large_grp_add As System.Windows.Forms.Button
    Friend WithEvents btn_small_grp_delete As System.Windows.Forms.Button
    Friend WithEvents btn_small_grp_edit As System.Windows.Forms.Button
    Friend WithEvents btn_small_grp_add As System.Windows.Forms.Button
    Friend WithEvents btn_other_grp_delete As System.Windows.Forms.Button
    Friend WithEvents btn_other_grp_add As System.Windows.Forms.Button
    Friend WithEvents btn_other_grp_edit As System.Windows.Forms.Button
    Friend WithEvents btn_category_delete As System.Windows.Forms.Button
    Friend WithEvents btn_category_edit As System.Windows.Forms.Button
    Friend WithEvents btn_category_add As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

    ' category
    Private dt_ctg As New Data.DataTable
    ''' <summary>
    ''' One table per grid level. Field initializers run before the constructor body, so all four
    ''' tables already exist when InitializeComponent runs. The save builders write
    ''' MST_IMG_CATEGORY, MST_IMG_LARGE_GRP, MST_IMG_SMALL_GRP and MST_IMG_OTHER_GRP from dt_ctg and
    ''' these three in full, so a row removed from them is not written.
    ''' </summary>
    Private dt_large_grp As New Data.DataTable
    Private dt_small_grp As New Data.DataTable
    Private dt_other_grp As New Data.DataTable
    Private _initialized As Boolean = False

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent creates it, so no code may touch
    ''' a grid or button before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base form disposes the child controls it contains.
        MyBase.Dispose(disposing)
    End Sub
End Class
