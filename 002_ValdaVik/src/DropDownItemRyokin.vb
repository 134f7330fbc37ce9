' A borderless pop-up list that shows each non-empty category name as a clickable label and
' unrolls downward on a timer. Load sizes the form, builds the labels, and starts Timer1, which
' grows the height step by step until total_height is reached. Clicking a label stores a number
' taken from that entry's code in ret and closes the form. Losing activation also closes it,
' leaving ret unchanged.
Option Strict On
Option Explicit On
Imports System.Windows.Forms

Public Class DropDownItemRyokin
    Dim start_pos As Point
    Dim fix_width As Integer
    Dim total_height As Integer
    Dim open_speed As Integer
    Dim categories_no As New List(Of String)
    Dim categories_name As New List(Of String)
    ''' <summary>
    ''' Stays -1 unless lbl_Click sets it.
    ''' </summary>
    Public ret As Integer = -1
    Public is_new_today As Boolean = False '当日を新規設定する
    Public is_new_setday As Boolean = False '次場所を新規設定する

    ''' <summary>
    ''' CreateParams ORs this into the window class style so the pop-up gets a drop shadow.
    ''' </summary>
    Private Shared ReadOnly CS_DROPSHADOW As Integer = &H20000

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = (cp.ClassStyle Or CS_DROPSHADOW)
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Leaves both lists empty and fix_width at 0, so Load keeps the designer width and height.
    ''' </summary>
    Public Sub New(ByVal startpos As Point)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        start_pos = startpos
        total_height = 0

    End Sub

    Public Sub New(ByVal startpos As Point, ByVal width As Integer, ByVal subcategories_no As String(), ByVal subcategories_name As String())
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        start_pos = startpos
        ' The two arrays are paired by index, and Make_DropDownlabel reads names at every position
        ' of categories_no, so the names array must be at least as long.
        categories_no.AddRange(subcategories_no)
        categories_name.AddRange(subcategories_name)
        fix_width = width
        total_height = 0

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        For i As Integer = 0 To categories_name.Count - 1
            ' Each non-empty name adds 20, matching the label height; for example, names "A", ""
            ' and "B" give 40.
            If categories_name.Item(i) <> "" Then total_height += 20

        Next

        If total_height = 0 Then total_height = Me.Height

        If fix_width <> 0 Then Me.Width = fix_width
        ' Starts 5 pixels tall so that the timer can animate the opening.
        Me.Size = New Size(Me.Width, 5)
        Me.Location = start_pos

        Make_DropDownlabel()
        ' Adds 2 because every label sits 1 pixel in from the edge.
        total_height += 2

        Dim underline_label As New Label
        underline_label.Text = ""
        underline_label.BackColor = Color.Transparent
        underline_label.BorderStyle = BorderStyle.FixedSingle
        underline_label.Dock = DockStyle.Fill
        Me.Controls.Add(underline_label)
        ' Fills the form with a bordered, empty label behind the item labels, so it draws the
        ' frame.
        underline_label.SendToBack()

        Timer1.Interval = 10
        ' For a final height of 42, each step is 10, so the height goes 5, 15, 25, 35, 45 and
        ' stops slightly past the target.
        open_speed = total_height \ 4
        Timer1.Enabled = True
    End Sub

    Private Sub Make_DropDownlabel()
        Dim y_sum As Integer = 0

        For i As Integer = 0 To categories_no.Count - 1
            If categories_name.Item(i) <> "" Then
                Dim lbl As New Label()
                lbl.Width = fix_width - 1
                lbl.Height = 20
                lbl.Location = New Point(1, y_sum + 1)
                lbl.BackColor = Color.Transparent
                lbl.TextAlign = ContentAlignment.MiddleLeft
                lbl.Text = categories_name.Item(i)

                'クリック、マウスオーバーイベント追加
                lbl.Tag = categories_no.Item(i).Substring(categories_no.Item(i).Length - 1)
                ' The Tag holds only the last character of the code, so "102" gives "2", which
                ' lbl_Click turns into ret. An empty code makes Substring throw.
                AddHandler lbl.Click, AddressOf lbl_Click
                AddHandler lbl.MouseEnter, AddressOf lbl_MouseEnter
                AddHandler lbl.MouseLeave, AddressOf lbl_MouseLeave

                Me.Controls.Add(lbl)

                y_sum += 20
            End If
        Next
    End Sub

    Private Sub lbl_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ret = CInt(CType(sender, Control).Tag)
        ' Detaching first keeps Form_Deactivate from calling Close again while the form is
        ' closing.
        RemoveHandler Me.Deactivate, AddressOf Me.Form_Deactivate
        Me.Close()
        AddHandler Me.Deactivate, AddressOf Me.Form_Deactivate

    End Sub

    Private Sub lbl_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Me.BackColor
    End Sub

    Private Sub Form_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Close()    'Deactive状態になったら閉じる
    End Sub

    Private Sub lbl_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Me.BackColor
    End Sub

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Size.Height < total_height Then   'フォームが展開しきるまでループ
            Me.Size = New Size(Me.Width, Me.Height + open_speed)
            Me.Refresh()
        Else
            Timer1.Enabled = False              'すべて展開したらTimer要素を終了
        End If
    End Sub

End Class
