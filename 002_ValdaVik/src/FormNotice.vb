Imports System.Runtime.InteropServices

Public Class FormNotice

    Private Declare Function SetWindowRgn Lib "user32" (ByVal hWnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Integer) As Integer
    Private Declare Function CreateRoundRectRgn Lib "gdi32" (ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer, ByVal x3 As Integer, ByVal y3 As Integer) As Integer

    Private ReadOnly fadeInTime As Integer = 150
    Private ReadOnly fadeOutTime As Integer = 150
    Private dispTime As Integer = 250
    Private fadingIn As Boolean = True
    Private message As String = ""

    Public Sub New(msg As String, centerpos As Point)
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        Me.message = msg
        'Sets StartPosition to Manual to prevent the StartPosition property of the Form from overriding the Location property.
        Me.StartPosition = FormStartPosition.Manual
        'Sets the location for the form to be centered at the position specified in a call to New.
        Me.Location = New Point(centerpos.X - CInt(Me.Width / 2), centerpos.Y - CInt(Me.Height / 2))

    End Sub

    Public Sub New(msg As String, centerpos As Point, time_fadein As Integer, time_fadeout As Integer, time_disp As Integer)
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        Me.message = msg
        'Sets StartPosition to Manual to prevent the StartPosition property of the Form from overriding the Location property.
        Me.StartPosition = FormStartPosition.Manual
        'Sets the location for the form to be centered at the position specified in a call to New.
        Me.Location = New Point(centerpos.X - CInt(Me.Width / 2), centerpos.Y - CInt(Me.Height / 2))

        Me.fadeInTime = time_fadein
        Me.fadeOutTime = time_fadeout
        Me.dispTime = time_disp
    End Sub

    Private Sub FormNotice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The rounded region uses the size at load time, so a later resize is not re-clipped.
        SetWindowRgn(Me.Handle, CreateRoundRectRgn(0, 0, Me.Width, Me.Height, 16, 16), -1)
        SetWindowRgn(Me.lbl_message.Handle, CreateRoundRectRgn(0, 0, Me.lbl_message.Width, Me.lbl_message.Height, 10, 10), -1)
        Me.lbl_message.Text = Me.message
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.Timer1.Enabled = True
        ' Starting fully transparent keeps the window from showing at full strength before the
        ' first fade step.
        Me.Opacity = 0.0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Select Case Me.fadingIn
            Case True
                ' Each tick adds Interval/fadeInTime to the opacity; with 50 and 150 that is a
                ' third per tick, so full opacity takes about three ticks, plus one more tick
                ' before fading in ends.
                Dim stepIn As Double = (Me.Timer1.Interval) / Me.fadeInTime
                If Me.Opacity = 1.0 Then
                    Me.fadingIn = False
                ElseIf ((Me.Opacity + stepIn) > 1.0) Then
                    Me.Opacity = 1.0
                Else
                    Me.Opacity += stepIn
                End If
                Return
            Case False
        End Select
        Dim stepOut As Double = (Me.Timer1.Interval) / Me.fadeOutTime
        If Me.dispTime <= 0 Then
            If Me.Opacity = 0.0 Then
                Me.Timer1.Enabled = False
                Me.Close()
            ElseIf ((Me.Opacity - stepOut) < 0.0) Then
                Me.Opacity = 0.0
            Else
                Me.Opacity -= stepOut
            End If
        Else
            ' The display time counts down by one interval per tick, so 250 gives five 50 ms ticks
            ' before fading out starts.
            dispTime -= Me.Timer1.Interval
        End If
    End Sub

    Private Shared ReadOnly CS_DROPSHADOW As Integer = &H20000
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' This class style gives the borderless window a drop shadow.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

End Class
