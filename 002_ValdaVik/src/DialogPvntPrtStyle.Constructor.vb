Partial Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    Private ReadOnly zz As System.Drawing.Point

    Public Sub New()
        InitializeComponent()
        zz = pnl_pos_preview.Location
    End Sub
End Class
