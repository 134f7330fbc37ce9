' Sets up the form's data holders: three DataTables, two C1Report objects and a metafile list are
' created as fields, then handed to the form's other members before InitializeComponent runs.
' Disposal goes through DisposeHelper.DisposeForm.
Imports System.Drawing.Imaging
Imports C1.C1Excel
Imports C1.C1Excel.XLStyle
Imports C1.C1Report
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Preview
Imports ValdaVik.PublicClass

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDmPostCard
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passes both the form and the disposing flag on, so the helper decides what is released
        ' in each case.
        DisposeHelper.DisposeForm(Me, disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Private m_table1 As New DataTable
    Private m_table2 As New DataTable
    Private m_table3 As New DataTable

    Private m_report1 As New C1.C1Report.C1Report
    Private m_report2 As New C1.C1Report.C1Report
    Private m_image As Image = Nothing
    Private m_metafile As Metafile = Nothing
    Private m_bitmap As Bitmap = Nothing
    Private m_metafiles As New List(Of Metafile)
    Private m_imageBytes As Byte() = Nothing
    Private m_previousText As String = ""
    Private m_text As String
    Private m_flag As Boolean = False

    ''' <summary>
    ''' Field initializers run before this body, so each assignment below hands on an object that
    ''' already exists, never Nothing.
    ''' </summary>
    Public Sub New()
        ' The tables, reports and lists of the other pieces are these same objects.
        getDataTable = m_table1
        getDataTableP = m_table2
        dmDataTable = m_table3
        _vsrLayout = m_report1
        _vsrPreview = m_report2
        metafiles = m_metafiles
        InitializeComponent()
    End Sub

End Class
