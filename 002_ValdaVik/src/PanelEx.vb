''' <summary>
''' A Panel that, after base painting, draws a border in BorderColor and BorderWidth, but only when
''' BorderStyle is None. The setters do not invalidate the panel, so a new colour or width appears
''' at the next repaint. BorderWidth is a Single, and the rectangle's corner and size use CInt,
''' which rounds. For example, a width of 2 on a 200x100 panel draws at (1, 1) sized 198x98.
''' </summary>
Public Class PanelEx : Inherits Panel
    Private m_borderColor As Color = Color.Black
    Private m_borderWidth As Single = 1

    Public Property BorderColor() As Color
        Get
            Return m_borderColor
        End Get
        Set(ByVal value As Color)
            m_borderColor = value
        End Set
    End Property

    Public Property BorderWidth() As Single
        Get
            Return m_borderWidth
        End Get
        Set(ByVal value As Single)
            m_borderWidth = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        If Me.BorderStyle = BorderStyle.None Then
            Using p As New Pen(m_borderColor, m_borderWidth)
                e.Graphics.DrawRectangle(p, New Rectangle(New Point(CInt(m_borderWidth - 1), CInt(m_borderWidth - 1)), New Size(CInt(Me.Width - m_borderWidth), CInt(Me.Height - m_borderWidth))))
            End Using
        End If

    End Sub

    Protected Sub PanelEx1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Focus()
    End Sub
End Class
