' Declares the controls and instance fields of a Windows Forms form, plus two Win32 imports:
' PrintWindow renders a window into a device context and BitBlt copies pixel blocks between device
' contexts. The constructor builds the controls, and disposal is handed to a shared helper.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The form and the disposing flag are both passed, so the helper can tell explicit
        ' disposal from finalization.
        FormDisposer.DisposeForm(Me, disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnl_home_img_user As System.Windows.Forms.Panel
    Friend WithEvents lbl_img_info As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl_warn_trial_clinic_name As System.Windows.Forms.Label
    Friend WithEvents lbl_warn_trial_logo As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    <DllImport("User32.dll", EntryPoint:="PrintWindow")> _
Private Shared Function PrintWindow(ByVal p0 As IntPtr, _
    ByVal p1 As IntPtr, ByVal p2 As Integer) As Boolean
    End Function


    ''' <summary>
    ''' Win32 order: destination DC, x, y, width, height, source DC, source x, source y, raster
    ''' operation.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="BitBlt")> Private Shared Function BitBlt(ByVal p0 As IntPtr, _
    ByVal p1 As Integer, _
    ByVal p2 As Integer, _
    ByVal p3 As Integer, _
    ByVal p4 As Integer, _
    ByVal p5 As IntPtr, _
    ByVal p6 As Integer, _
    ByVal p7 As Integer, _
    ByVal p8 As Integer) As Boolean

    End Function

    ''' <summary>
    ''' Raster operation for BitBlt's last argument, copying source pixels unchanged.
    ''' </summary>
    Private Shared ReadOnly SRCCOPY As Integer = &HCC0020

    Dim SCDB_table As DataTable = Nothing '取得したデータをメモリに格納

    ''' <summary>
    ''' Created empty at construction, unlike SCDB_table, which stays Nothing until data is loaded.
    ''' </summary>
    Dim RegGrid As DataTable = New DataTable

    Dim InputImage As Image = Nothing
    Dim ImageStream As Byte() = Nothing

    Dim BindingSource As String

    Dim InputImageL As Image = Nothing
    Dim ImageStreamL As Byte() = Nothing

    Dim IsButtonAction As Boolean = False

    Dim load_start_from_curtain As Boolean = False '初回起動フラグ

    Dim mstintcounter As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls declared above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
