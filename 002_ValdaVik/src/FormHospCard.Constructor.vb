Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports C1.Win.C1Command
Imports System.Drawing.Printing
Imports C1.C1Excel

Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created empty at construction, so the table is not Nothing even before any patient details
    ''' are added.
    ''' </summary>
    Private aev As DataTable = New DataTable ' Дополнительная информация по пациенту
    Private aew As Integer = 5 ' Количество колонок в таблицах с результатами 6-08 и аптеки.

    ''' <summary>
    ''' Avatar fields start as Nothing; readers must handle that until they are assigned.
    ''' </summary>
    Private aex As Image = Nothing 'Дефолтный аватар
    Private aey As Byte() = Nothing 'Дефолтный аватар array
    Private aez As System.Drawing.Image = Nothing
    Private afa As Byte() = Nothing

    Public Sub New()
        InitializeComponent()
        rbtn_design_promiclos = rbtn_design_brinedex
        pnl_design_promiclos = pnl_design_brinedex
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

End Class
