''' <summary>
''' Shows a list of items that slides open downward from a given point. The constructor stores the
''' position, the width and the parallel id and name arrays. Load shrinks the form to a thin strip
''' at that point and adds one label per item, with a bordered label filling the form behind them.
''' Timer1 then grows the height every 10 ms until the whole list shows. Clicking an item puts its
''' id in ret and closes the form, while losing activation closes it and leaves ret at -1.
''' </summary>
Public Class DropDownItemKensa
    Private start_pos As System.Drawing.Point
    Private img_h As Integer
    Private img_w As Integer
    Private img_top As Integer

#Region "コントロールテンプレートから流用"

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Adds the window-class drop shadow to whatever class styles the base form already
            ' sets.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW ' & ・・・、他のスタイルを追加
            Return cp
        End Get
    End Property
    Private Shared ReadOnly CS_DROPSHADOW As Integer = &H20000

#End Region

    Public Sub New(ByVal startpos As Point)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        start_pos = startpos
    End Sub

    Public Sub New(ByVal startpos As Point, ByVal width As Integer, ByVal item_ids As String(), ByVal item_names As String())
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        start_pos = startpos
        item_ids_.AddRange(item_ids)
        item_names_.AddRange(item_names)
        img_w = width
        ' Each row is INDIVIDUAL_HEIGHT tall, so three ids give a target height of 60.
        img_h = item_ids.Length * INDIVIDUAL_HEIGHT
    End Sub

    Private Sub DropDownItemKensa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A zero target height means the position-only constructor was used, so the designer
        ' height becomes the target.
        If img_h = 0 Then img_h = Me.Height
        ' A width of zero keeps the designer width.
        If img_w <> 0 Then Me.Width = img_w
        Me.Size = New System.Drawing.Size(Me.Width, DEFAULT_HEIGHT)
        Me.Location = start_pos
        InitializeOperation()
        ' The extra 2 pixels leave room for the one-pixel border above and below the rows, which
        ' start at y = 1.
        img_h += 2
        Dim fade As New System.Windows.Forms.Label
        fade.Text = ""
        fade.BackColor = System.Drawing.Color.Transparent
        fade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        fade.Dock = DockStyle.Fill
        Me.Controls.Add(fade)
        fade.SendToBack()

        Timer1.Interval = 10
        ' For three items the target is 62 and the step is 62 \ 4 = 15, so the height goes 5, 20,
        ' 35, 50, 65 and then the timer stops.
        step_ = img_h \ INSIDE_STEP
        Timer1.Enabled = True
    End Sub

    Private step_ As Integer
    Private Const INSIDE_STEP As Integer = 4
    Private Const DEFAULT_HEIGHT As Integer = 5

    ''' <summary>
    ''' These lists are paired by index, so item_names_ needs at least as many entries as item_ids_.
    ''' </summary>
    Dim item_ids_ As New List(Of String)
    Dim item_names_ As New List(Of String)

    Private Sub InitializeOperation()
        For i As Integer = 0 To item_ids_.Count - 1
            Dim lbl As New Label
            lbl.Width = img_w - 1
            lbl.Height = INDIVIDUAL_HEIGHT
            lbl.Location = New Point(1, (i * INDIVIDUAL_HEIGHT) + 1)
            lbl.BackColor = System.Drawing.Color.Transparent
            lbl.TextAlign = ContentAlignment.MiddleLeft
            lbl.Text = item_names_(i)
            lbl.Tag = item_ids_(i)
            AddHandler lbl.Click, AddressOf clicked
            AddHandler lbl.MouseEnter, AddressOf EnteredLabel
            AddHandler lbl.MouseLeave, AddressOf LeftLabel
            Me.Controls.Add(lbl)
        Next
    End Sub
    Private Const INDIVIDUAL_HEIGHT As Integer = 20

    Public ret As Integer = -1
    Public is_new_today As Boolean = False
    Public is_new_setday As Boolean = False
    Private Sub clicked(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The Tag holds the id string; CInt throws if that string is not numeric.
        ret = CInt(CType(sender, Control).Tag)
        ' Detaching Deactivate around Close keeps deactivation during closing from calling Close a
        ' second time.
        RemoveHandler Me.Deactivate, AddressOf Me_Deactivate
        Me.Close()
        AddHandler Me.Deactivate, AddressOf Me_Deactivate
    End Sub

    Private Sub EnteredLabel(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Me.BackColor
    End Sub
    Private Sub LeftLabel(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).BackColor = Me.BackColor

    End Sub

    Private Sub Me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Me.Height < img_h Then
            Me.Size = New System.Drawing.Size(Me.Width, Me.Height + step_)
            Me.Refresh()
        Else
            Timer1.Enabled = False
        End If
    End Sub

End Class
