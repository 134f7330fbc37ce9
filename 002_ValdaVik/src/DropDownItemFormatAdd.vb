' A popup menu that opens at a given point, grows downward in timer steps until it reaches its
' designed height, and stores the Tag of the clicked item label in ret before closing. If it
' closes because it lost focus, ret stays -1.
Imports System.Windows.Forms
Imports System.Drawing
Public Class DropDownItemFormatAdd

    Private Shared ReadOnly CS_DROPSHADOW As Int32 = &H20000

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim pv_CP As CreateParams = MyBase.CreateParams
            ' Adds the drop-shadow window class style before the handle is created.
            pv_CP.ClassStyle = pv_CP.ClassStyle Or CS_DROPSHADOW
            Return pv_CP
        End Get
    End Property
    Private flag As Point
    Dim ht As Integer
    Dim wd As Integer
    Dim Startwd As Integer
    Public ret As Integer = -1 'self.tagに対する押されたitemのタグの値
    Public Sub New(ByVal startpos As Point)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        flag = startpos  'ドロップダウンする座標をあらかじめセット
    End Sub

    Private Sub DropDownItemFormatAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' wd keeps the designed height before Load shrinks the form to 5 pixels, and becomes the
        ' timer's target height.
        If wd = 0 Then wd = Me.Height
        If Startwd <> 0 Then Me.Width = Startwd
        Me.Size = New Size(Me.Width, 5)
        Me.Location = flag

        AddHandler lbl_item2.Click, AddressOf get_ret
        AddHandler lbl_item2.MouseEnter, AddressOf color_change
        AddHandler lbl_item2.MouseLeave, AddressOf color_adjust
        AddHandler lbl_item1.Click, AddressOf get_ret
        AddHandler lbl_item1.MouseEnter, AddressOf color_change
        AddHandler lbl_item1.MouseLeave, AddressOf color_adjust

        wd += 2

        ' This docked, transparent, bordered label sits behind the item labels and draws a
        ' one-pixel frame around the whole popup.
        Dim con As New Label
        con.Text = ""
        con.BackColor = Color.Transparent
        con.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        con.Dock = DockStyle.Fill
        Me.Controls.Add(con)
        con.SendToBack()

        Timer1.Interval = 10
        ' The growth step is a quarter of the target. A designed height of 98 gives wd 100 and ht
        ' 25, so the height goes 5, 30, 55, 80, 105.
        ht = wd \ 4
        Timer1.Enabled = True

    End Sub
    Private Sub get_ret(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Tag must convert to Integer, or CType throws.
        ret = CType(CType(sender, Control).Tag, Integer)
        ' Detaching Deactivate stops a close caused by a click from also running background_close.
        RemoveHandler Me.Deactivate, AddressOf background_close
        Me.Close()
        AddHandler Me.Deactivate, AddressOf background_close
    End Sub
    Private Sub color_change(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Color.LightBlue
    End Sub
    Private Sub background_close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub
    Private Sub color_adjust(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Me.BackColor
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Height < wd Then
            Me.Size = New Size(Me.Width, Me.Height + ht)
            Me.Refresh()
        Else
            Timer1.Enabled = False
        End If
    End Sub
End Class
