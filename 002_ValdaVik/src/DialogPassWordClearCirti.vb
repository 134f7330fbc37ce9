''' <summary>
''' A modal dialog offers three choices: clear the password, keep it, or cancel. Each button stores
''' its choice in ret and closes the form. This ShowDialog returns that stored choice.
''' </summary>
Public Class DialogPassWordClearCirti

    Public Enum Result
        ClearPw
        RemainPw
        Cancel
    End Enum

    ''' <summary>
    ''' Starts as Cancel, so closing the window without pressing a button reports Cancel.
    ''' </summary>
    Public ret As Result = Result.Cancel

    Private Sub DialogPassWordClearCirti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A PictureBox displays an Image rather than an Icon, so the system Information icon is
        ' drawn into a bitmap sized to the box.
        Dim bm As New Bitmap(Me.pbx_icon.Width, Me.pbx_icon.Height)
        Dim gr As Graphics = Graphics.FromImage(bm)
        gr.DrawIcon(System.Drawing.SystemIcons.Information, 0, 0)
        gr.Dispose()
        Me.pbx_icon.Image = bm
    End Sub

    Public Overloads Function ShowDialog() As Result
        ' Blocks until a button handler or the window close ends the modal loop, so ret is final
        ' when it is returned.
        MyBase.ShowDialog()
        Return ret
    End Function

    Private Sub btn_clear_pw_click(sender As Object, e As EventArgs) Handles btn_clear_pw.Click
        ret = Result.ClearPw
        Me.Close()
    End Sub

    Private Sub btn_remain_pw_Click(sender As Object, e As EventArgs) Handles btn_remain_pw.Click
        ret = Result.RemainPw
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ret = Result.Cancel
        Me.Close()
    End Sub
End Class
