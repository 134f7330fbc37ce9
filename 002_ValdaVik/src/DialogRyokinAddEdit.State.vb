' Keeps the category table, ryokin table, category number and ryokin number passed to the
' constructor. The three-argument constructor forwards -1 as the ryokin number, and RyokinNo
' exposes that number read-only.
Partial Public Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

    Private rai_category As DataTable
    Private ryokin_category_no As Integer
    Private m_ryokin_no As Integer
    Private m_mode As Integer = 3
    Private m_loading As Boolean = False
    Private dt_work As DataTable = New DataTable()
    Private m_modified As Boolean = False

    ' Constructor
    Public Sub New(ByVal dt_category As DataTable, ByVal dt_ryokin As DataTable, ByVal category_no As Integer)
        ' Chains to the four-argument constructor so both forms run InitializeComponent before the
        ' fields are set.
        Me.New(dt_category, dt_ryokin, category_no, -1)
    End Sub

    Public Sub New(ByVal dt_category As DataTable, ByVal dt_ryokin As DataTable, ByVal category_no As Integer, ByVal ryokin_no As Integer)

        InitializeComponent()

        rai_category = dt_category
        Me.dt_ryokin = dt_ryokin
        ryokin_category_no = category_no
        m_ryokin_no = ryokin_no

    End Sub

    Public ReadOnly Property RyokinNo() As Integer
        Get
            ' Returns whatever m_ryokin_no currently holds, which starts as the constructor's
            ' ryokin_no.
            Return m_ryokin_no
        End Get
    End Property

End Class
