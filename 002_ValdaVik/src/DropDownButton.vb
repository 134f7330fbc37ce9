''' <summary>
''' A Button that, after normal painting, draws a vertical line in the system dark control colour at
''' x = LinePosX from the top edge to the bottom edge. The line is drawn only when LinePosX is not
''' -1 (the default, meaning no line) and is less than the button width. Setting LinePosX does not
''' repaint the button by itself.
''' </summary>
Public Class DropDownButton
    Inherits System.Windows.Forms.Button

    Private m_linePosX As Integer = -1

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        Dim p As New Pen(SystemColors.ControlDark)
        Try
            If Me.Width > LinePosX And m_linePosX <> -1 Then
                e.Graphics.DrawLine(p, LinePosX, 0, LinePosX, Me.Height - 1)
            End If
        Finally
            If Not p Is Nothing Then p.Dispose()
        End Try

    End Sub

    Public Property LinePosX() As Integer
        Get
            Return m_linePosX
        End Get
        Set(ByVal value As Integer)
            m_linePosX = value
        End Set
    End Property

End Class
