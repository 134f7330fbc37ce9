''' <summary>
''' A Label that paints its own rectangular border, in BorderColor and BorderWidth, only when
''' BorderStyle is None. With any other BorderStyle it paints as a plain Label. Setting either
''' property calls Refresh, so the change shows at once. The rectangle starts at (BorderWidth-1,
''' BorderWidth-1), and its size is the control size minus BorderWidth. For example, a width of 2 on
''' a 100x30 label gives a rectangle at (1, 1) sized 98x28. The defaults are black and 1, which
''' gives a rectangle at (0, 0) sized one pixel less than the control.
''' </summary>
Public Class LabelEx
    Inherits Label

    Private m_borderColor As Color = Color.Black
    Private m_borderWidth As Integer = 1

    Public Sub New()
        MyBase.New()
    End Sub


    ''' <summary>
    ''' ボーダーの色
    ''' </summary>
    ''' <remarks>ボーダーの色を取得または設定します。</remarks>
    Public Property BorderColor() As Color
        Get
            Return m_borderColor
        End Get
        Set(ByVal value As Color)
            m_borderColor = value
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' ボーダーの幅
    ''' </summary>
    ''' <remarks>ボーダーの幅を取得または設定します。</remarks>
    Public Property BorderWidth() As Integer
        Get
            Return m_borderWidth
        End Get
        Set(ByVal value As Integer)
            m_borderWidth = value
            Me.Refresh()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        If Me.BorderStyle = BorderStyle.None Then
            MyBase.OnPaint(e)
            Dim p As New Pen(m_borderColor, m_borderWidth)
            Try
                e.Graphics.DrawRectangle(p, New Rectangle(New Point((m_borderWidth - 1), (m_borderWidth - 1)), _
                                        New Size((Me.Width - m_borderWidth), (Me.Height - m_borderWidth))))
            Finally
                If Not p Is Nothing Then p.Dispose()
            End Try
        Else
            MyBase.OnPaint(e)
        End If
    End Sub

End Class
