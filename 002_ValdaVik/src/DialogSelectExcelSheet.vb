''' <summary>
''' Dialog listing the given sheet names in a combo box with the first preselected, closing with OK
''' or Cancel for the caller to read.
''' </summary>
Public Class DialogSelectExcelSheet
    Private sheetnames As List(Of String)
    Public Sub New(ByVal sheetnames As List(Of String))
        InitializeComponent()
        Me.sheetnames = sheetnames
    End Sub

    Private Sub DialogSelectExcelSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim bmp As Bitmap = New Bitmap(pbx_icon.Width, pbx_icon.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' Draws the system Information icon onto a bitmap sized to the picture box.
        g.DrawIcon(SystemIcons.Information, 0, 0)
        g.Dispose()
        pbx_icon.Image = bmp

        Me.cbbx_sheetname.Items.AddRange(sheetnames.ToArray)
        ' An empty sheet list makes this throw, since index 0 would not exist.
        Me.cbbx_sheetname.SelectedIndex = 0
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
