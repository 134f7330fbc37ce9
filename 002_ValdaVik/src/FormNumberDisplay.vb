' Form part holding display and UDP-send flags, off by default, plus designer setup.
Partial Public Class FormNumberDisplay

#Region "変数"

    ''' <summary>元データ-DB表示に使うか</summary>
    Private bi_use_nd As Boolean = False

    Private bi_UDP_send As Boolean = False
    Private bs_UDP_port_no As String = ""

#End Region

    ''' <summary>
    ''' Creates the designer-defined controls when the form is constructed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
