Partial Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    Private ReadOnly pos_preview_origin As System.Drawing.Point

    Public Sub New()
        InitializeComponent()
        ' Read after InitializeComponent, since that call creates and places pnl_pos_preview.
        pos_preview_origin = pnl_pos_preview.Location
    End Sub
End Class
