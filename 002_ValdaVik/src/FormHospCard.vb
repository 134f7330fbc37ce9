' Declares the controls and private state of a Windows Forms window as a Partial class, so these
' members merge with the class's other Partial declarations into one type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until some code assigns it, so any use of it must allow for that.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive this control's events, and assigning a
    ''' new object to the field moves those handlers to it; the same holds for every control field
    ''' below.
    ''' </summary>
    Friend WithEvents pnl_backside As System.Windows.Forms.Panel
    Friend WithEvents pnl_horizontal_back As System.Windows.Forms.Panel
    Friend WithEvents lbl_horizontal_back As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents pnl_vertical_back As System.Windows.Forms.Panel
    Friend WithEvents lbl_vertical_back As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents pnl_preview_back As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_print_backside As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbl_print_msg As System.Windows.Forms.Label
    Friend WithEvents pnl_brinedex_landscape As System.Windows.Forms.Panel
    Friend WithEvents pnl_brinedex_portrait As System.Windows.Forms.Panel

    ''' <summary>
    ''' The array and the table below both start as Nothing.
    ''' </summary>
    Private availableFontFamilies As System.Drawing.FontFamily()
    Private hospCardTable As DataTable
    ''' <summary>
    ''' Starts at zero until assigned.
    ''' </summary>
    Private currentStartIndex As Integer

    ''' <summary>
    ''' Each side keeps an image and a byte array in separate fields, so code that replaces one must
    ''' keep its partner in step.
    ''' </summary>
    Private frontPreviewImage As Image
    Private frontPrintBytes As Byte()
    Private backPreviewImage As Image
    Private backPrintBytes As Byte()
End Class
