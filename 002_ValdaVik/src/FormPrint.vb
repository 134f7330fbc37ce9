<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        DisposeHelper.Run(Me, disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"
    ''' <summary>
    ''' A list, so one instance of this form can hold several C1Report documents at once.
    ''' </summary>
    Private _list_print_doc As List(Of C1.C1Report.C1Report)
    Private _report_name As String
    Private _sql_report_name As String
    Private _doctype As String
    Private _must_print As Boolean
    Private _filename As String
    Private _show_cmd_print As Boolean
    Private _active_cache As Boolean
    Private _copies As Integer
    Private _location As Point
    ''' <summary>
    ''' A Form reference kept apart from this form instance itself.
    ''' </summary>
    Private _form As Form

    Private print_type As PrintType
    Private _m_mode As PrintMode

    ''' <summary>
    ''' Width is larger than height, so a page sized from these two constants is wider than it is
    ''' tall; the units are not stated here.
    ''' </summary>
    Private Const PAPER_WIDTH As Integer = 297
    Private Const PAPER_HEIGHT As Integer = 210

#End Region 'Variables
End Class
