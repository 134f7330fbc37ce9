' Lays out a small and a large clinic logo preview and handles picking the user home image.
' SetLogoImage looks up a logo type for the combo box's selected item in clinic_data. For types 0,
' 1 and 2 it sizes and places pbx_logo with its labels first, then pbx_logo_L with its L labels.
' The change handlers copy the small preview's text, visibility and doubled size to the large one.
' The radio buttons switch between the default and user image controls, and the register button
' reads a chosen image into logo_bytes.
Imports W

Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Source of the logo type lookup; while it is Nothing, SetLogoImage changes no layout.
    ''' </summary>
    Private clinic_data As DataTable
    ''' <summary>
    ''' Holds only the file name, without its folder, of the last accepted image; a rejected or
    ''' cancelled pick leaves it unchanged.
    ''' </summary>
    Private logo_file_path As String
    ''' <summary>
    ''' Contents of the last accepted image, read from its full path and passed straight to the
    ''' byte-array SetLogoImage.
    ''' </summary>
    Private logo_bytes As Byte()
    Private logo_has_data As Boolean
    ''' <summary>
    ''' True from a press on pbx_home_img_user until the mouse is released there or the form starts
    ''' closing.
    ''' </summary>
    Private is_picbx_moving As Boolean
    ''' <summary>
    ''' Horizontal pointer position at the last press, in pbx_home_img_user's client coordinates as
    ''' MouseEventArgs reports them.
    ''' </summary>
    Private mouse_to_form_location As Integer

    ''' <summary>
    ''' Each font change builds on the font the label already has, so calling this again applies the
    ''' offsets again. The large preview reuses results of the small one, so the small steps must
    ''' run first. A type other than 0, 1 or 2, or a checked rbtn_logo_img, leaves the layout
    ''' untouched.
    ''' </summary>
    Private Sub SetLogoImage()
        If clinic_data IsNot Nothing Then
            ' The filter joins the S_語法 pieces, the column named by ap.獨_欄_機構_編號 and the selected
            ' item's text; SelectedItem must not be Nothing, or ToString throws.
            Dim logo_type_list_rows As DataRow() = clinic_data.Select((S_語法.字串_條件開頭 & ap.獨_欄_機構_編號) & S_語法.數值_條件相等 & cbbx_logo_text_type.SelectedItem.ToString() & ap.字串_單引_符號)
            ' No matching row gives type 0; otherwise only the first match counts, its
            ' ap.獨_欄_機構_名稱_標誌 cell converted by S_類型.數值_到_整數.
            Dim logo_type_num As Integer = If(logo_type_list_rows.Length = 0, 0, S_類型.數值_到_整數(logo_type_list_rows(0).Item(ap.獨_欄_機構_名稱_標誌)))
            If rbtn_logo_img.Checked = False Then
                Select Case logo_type_num
                    Case 0 '大
                        Me.cbx_logo_text_subtitle.Enabled = True

                        ' A size change raises pbx_logo_Resize, which makes pbx_logo_L twice as
                        ' big; the explicit 84 by 84 below agrees.
                        pbx_logo.Size = New Size(42, 42)
                        pbx_logo.SizeMode = PictureBoxSizeMode.StretchImage
                        ' Hiding pbx_logo also hides pbx_logo_L through pbx_logo_VisibleChanged,
                        ' so this type shows no picture in either preview.
                        pbx_logo.Visible = False
                        lbl_logo_subtitle.Location = New Point(5, pbx_logo.Location.Y + pbx_logo.Size.Height)
                        ' The text starts one pixel inside the picture box's right edge, on the
                        ' subtitle's row: with pbx_logo at x 5 that is x 46.
                        lbl_logo_text.Location = New Point(pbx_logo.Location.X + pbx_logo.Size.Width - 1, lbl_logo_subtitle.Location.Y)
                        ' A height of 24 becomes 22; labels under 23 keep their height.
                        If lbl_logo_text.Size.Height >= 23 Then '根據英文字數，再次校正Y軸
                            lbl_logo_text.Size = New Size(lbl_logo_text.Size.Width, lbl_logo_text.Size.Height - 2)
                        End If
                        If cbx_logo_text_subtitle.Checked = True Then
                            ' The width becomes the box width minus the label's x, then bands pick
                            ' the font increase: 18 gives +1, 25 gives +4, and over 30 no change.
                            lbl_logo_text.Size = New Size(pbx_logo.Size.Width - lbl_logo_text.Location.X, lbl_logo_text.Size.Height)
                            If lbl_logo_text.Size.Width < 17 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 0)
                            ElseIf lbl_logo_text.Size.Width < 19 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 1)
                            ElseIf lbl_logo_text.Size.Width < 20 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 2)
                            ElseIf lbl_logo_text.Size.Width < 22 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 3)
                            ElseIf lbl_logo_text.Size.Width < 26 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 4)
                            ElseIf lbl_logo_text.Size.Width <= 30 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 5)
                            End If
                        Else
                            ' Without a subtitle the text is centred on the box: pbx_logo at x 5
                            ' with a 30-wide label gives 5 + 21 - 15 = 11.
                            lbl_logo_text.Location = New Point(pbx_logo.Location.X + pbx_logo.Size.Width \ 2 - lbl_logo_text.Width \ 2, lbl_logo_text.Location.Y)
                        End If
                        pbx_logo_L.Size = New Size(84, 84)
                        pbx_logo_L.SizeMode = PictureBoxSizeMode.StretchImage
                        pbx_logo_L.Visible = False
                        lbl_logo_L_subtitle.Location = New Point(10, pbx_logo_L.Location.Y + pbx_logo_L.Size.Height)
                        lbl_logo_L_text.Location = New Point(pbx_logo_L.Location.X + pbx_logo_L.Size.Width - 1, lbl_logo_L_subtitle.Location.Y)
                        ' These shifts test the small label's font size, already changed above,
                        ' not lbl_logo_L_text's; sizes from 31 to 45 leave x alone.
                        If lbl_logo_text.Font.Size <= 30 Then '根據英文字數，再次校正X軸
                            lbl_logo_L_text.Location = New Point(lbl_logo_L_text.Location.X + 2, lbl_logo_L_text.Location.Y)
                        End If
                        If lbl_logo_text.Font.Size >= 46 Then
                            lbl_logo_L_text.Location = New Point(lbl_logo_L_text.Location.X - 2, lbl_logo_L_text.Location.Y)
                        End If
                        If cbx_logo_text_subtitle.Checked = True Then
                            ' These are the same steps as the small label, with bands about twice
                            ' as wide: 30 gives +2, 50 gives +4, and over 60 no change.
                            lbl_logo_L_text.Size = New Size(pbx_logo_L.Size.Width - lbl_logo_L_text.Location.X, lbl_logo_L_text.Size.Height)
                            If lbl_logo_L_text.Size.Width < 28 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 1)
                            ElseIf lbl_logo_L_text.Size.Width < 36 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 2)
                            ElseIf lbl_logo_L_text.Size.Width < 44 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 3)
                            ElseIf lbl_logo_L_text.Size.Width < 52 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 4)
                            ElseIf lbl_logo_L_text.Size.Width <= 60 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 5)
                            End If
                        Else
                            lbl_logo_L_text.Location = New Point(pbx_logo_L.Location.X + pbx_logo_L.Size.Width \ 2 - lbl_logo_L_text.Width \ 2, lbl_logo_L_text.Location.Y)
                        End If
                    Case 1 '中
                        Me.cbx_logo_text_subtitle.Enabled = True

                        pbx_logo.Size = New Size(42, 42)
                        pbx_logo.SizeMode = PictureBoxSizeMode.StretchImage
                        ' Showing pbx_logo also shows pbx_logo_L via pbx_logo_VisibleChanged.
                        pbx_logo.Visible = True
                        ' Unlike type 0, the subtitle lines up with the box's left edge instead of
                        ' a fixed x.
                        lbl_logo_subtitle.Location = New Point(pbx_logo.Location.X, pbx_logo.Location.Y + pbx_logo.Size.Height)
                        lbl_logo_text.Location = New Point(pbx_logo.Location.X + pbx_logo.Size.Width - 1, lbl_logo_subtitle.Location.Y)
                        ' This first pass runs whether or not a subtitle is shown: 14 gives +1, 16
                        ' no change, 25 gives -3. The subtitle pass below then adds its own offset
                        ' on top.
                        If lbl_logo_text.Size.Width < 15 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 1)
                        ElseIf lbl_logo_text.Size.Width < 17 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 0)
                        ElseIf lbl_logo_text.Size.Width < 19 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size - 1)
                        ElseIf lbl_logo_text.Size.Width < 20 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size - 2)
                        ElseIf lbl_logo_text.Size.Width < 22 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size - 2)
                        ElseIf lbl_logo_text.Size.Width < 26 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size - 3)
                        ElseIf lbl_logo_text.Size.Width <= 30 Then
                            lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size - 4)
                        End If
                        If cbx_logo_text_subtitle.Checked = True Then
                            lbl_logo_text.Size = New Size(pbx_logo.Size.Width - lbl_logo_text.Location.X, lbl_logo_text.Size.Height)
                            If lbl_logo_text.Size.Width < 17 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 0)
                            ElseIf lbl_logo_text.Size.Width < 19 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 1)
                            ElseIf lbl_logo_text.Size.Width < 20 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 2)
                            ElseIf lbl_logo_text.Size.Width < 22 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 3)
                            ElseIf lbl_logo_text.Size.Width < 26 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 4)
                            ElseIf lbl_logo_text.Size.Width <= 30 Then
                                lbl_logo_text.Font = New Font(lbl_logo_text.Font.FontFamily, lbl_logo_text.Font.Size + 5)
                            End If
                        Else
                            lbl_logo_text.Location = New Point(pbx_logo.Location.X + pbx_logo.Size.Width \ 2 - lbl_logo_text.Width \ 2, lbl_logo_text.Location.Y)
                        End If
                        pbx_logo_L.Size = New Size(84, 84)
                        pbx_logo_L.SizeMode = PictureBoxSizeMode.StretchImage
                        pbx_logo_L.Visible = True
                        lbl_logo_L_subtitle.Location = New Point(pbx_logo_L.Location.X, pbx_logo_L.Location.Y + pbx_logo_L.Size.Height)
                        ' The large text follows the large subtitle's right edge, not the picture
                        ' box's, so its x depends on the subtitle's width.
                        lbl_logo_L_text.Location = New Point(lbl_logo_L_subtitle.Location.X + lbl_logo_L_subtitle.Size.Width - 1, lbl_logo_L_subtitle.Location.Y)
                        ' Narrow large text grows and wide text shrinks: 20 gives +4, 40 no
                        ' change, 55 gives -4.
                        If lbl_logo_L_text.Size.Width < 28 Then
                            lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 4)
                        ElseIf lbl_logo_L_text.Size.Width < 36 Then
                            lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 2)
                        ElseIf lbl_logo_L_text.Size.Width < 44 Then
                            lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 0)
                        ElseIf lbl_logo_L_text.Size.Width < 52 Then
                            lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size - 4)
                        ElseIf lbl_logo_L_text.Size.Width <= 60 Then
                            lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size - 4)
                        End If
                        If cbx_logo_text_subtitle.Checked = True Then
                            lbl_logo_L_text.Size = New Size(pbx_logo_L.Size.Width - lbl_logo_L_text.Location.X, lbl_logo_L_text.Size.Height)
                            ' The subtitle pass for the large label: 30 gives +3, 58 gives +6.
                            If lbl_logo_L_text.Size.Width < 28 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 2)
                            ElseIf lbl_logo_L_text.Size.Width < 36 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 3)
                            ElseIf lbl_logo_L_text.Size.Width < 44 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 4)
                            ElseIf lbl_logo_L_text.Size.Width < 52 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 5)
                            ElseIf lbl_logo_L_text.Size.Width <= 60 Then
                                lbl_logo_L_text.Font = New Font(lbl_logo_L_text.Font.FontFamily, lbl_logo_L_text.Font.Size + 6)
                            End If
                        Else
                            lbl_logo_L_text.Location = New Point(pbx_logo_L.Location.X + pbx_logo_L.Size.Width \ 2 - lbl_logo_L_text.Width \ 2, lbl_logo_L_text.Location.Y)
                        End If
                    Case 2
                        ' The checkbox is cleared and locked, so a later switch to type 0 or 1
                        ' starts with the subtitle off.
                        Me.cbx_logo_text_subtitle.Checked = False
                        Me.cbx_logo_text_subtitle.Enabled = False

                        pbx_logo.Size = New Size(130, 18)
                        ' With AutoSize the box takes the image's size, so 130 by 18 holds only
                        ' until an image is shown; any resize still doubles into pbx_logo_L.
                        pbx_logo.SizeMode = PictureBoxSizeMode.AutoSize
                        pbx_logo.Visible = True
                        ' The text sits 2 pixels left of the picture, its bottom 46 pixels below
                        ' the picture's top: a 20-high label with pbx_logo at y 10 gets y 36.
                        lbl_logo_text.Location = New Point(pbx_logo.Location.X - 2, pbx_logo.Location.Y + 46 - lbl_logo_text.Height)
                        pbx_logo_L.Size = New Size(260, 36)
                        pbx_logo_L.SizeMode = PictureBoxSizeMode.AutoSize
                        pbx_logo_L.Visible = True
                        ' Same placement as the small text, with the offsets doubled to 4 and 92.
                        lbl_logo_L_text.Location = New Point(pbx_logo_L.Location.X - 4, pbx_logo_L.Location.Y + 92 - lbl_logo_L_text.Height)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' These mirror handlers copy only text and visibility to the large preview; its positions and
    ''' fonts come from SetLogoImage.
    ''' </summary>
    Private Sub lbl_logo_subtitle_TextChanged(sender As Object, e As System.EventArgs) Handles lbl_logo_subtitle.TextChanged
        lbl_logo_L_subtitle.Text = lbl_logo_subtitle.Text
    End Sub

    Private Sub lbl_logo_subtitle_VisibleChanged(sender As Object, e As System.EventArgs) Handles lbl_logo_subtitle.VisibleChanged
        lbl_logo_L_subtitle.Visible = lbl_logo_subtitle.Visible
    End Sub

    Private Sub lbl_logo_text_TextChanged(sender As Object, e As System.EventArgs) Handles lbl_logo_text.TextChanged
        lbl_logo_L_text.Text = lbl_logo_text.Text
    End Sub

    Private Sub pbx_logo_VisibleChanged(sender As Object, e As System.EventArgs) Handles pbx_logo.VisibleChanged
        pbx_logo_L.Visible = pbx_logo.Visible
    End Sub

    Private Sub pbx_logo_Resize(sender As Object, e As System.EventArgs) Handles pbx_logo.Resize
        ' The large picture is always twice the small one, so 130 by 18 becomes 260 by 36.
        pbx_logo_L.Size = New Size(pbx_logo.Width * 2, pbx_logo.Height * 2)
    End Sub

#Region " 經由預設影像 "

    ''' <summary>
    ''' On Enter, SuppressKeyPress also marks the event handled and stops the matching KeyPress
    ''' before ap.codeToBrowse is passed on; other keys are ignored.
    ''' </summary>
    Private Sub 鍵盤放開_文字方塊(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = True
            W.不發出聲音作業完成並顯示要顯示的訊息視窗(ap.codeToBrowse)
        End If
    End Sub

    ''' <summary>
    ''' This fires on both checking and unchecking, and Checked is never read, so either change
    ''' applies the default-image state.
    ''' </summary>
    Private Sub rbtn_home_img_default_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtn_img_default.CheckedChanged
        pbx_home_img_default.Visible = True
        pnl_home_img_user.Enabled = False
        lbl_img_info.Enabled = False
        btn_img_regist.Enabled = False
    End Sub

    Private Sub rbtn_home_img_user_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbtn_img_user.CheckedChanged
        pbx_home_img_default.Visible = False
        pnl_home_img_user.Enabled = True
        ' When logo_has_data is False, lbl_img_info keeps whatever Enabled state it already had.
        If logo_has_data = True Then
            lbl_img_info.Enabled = True
        End If
        btn_img_regist.Enabled = True
    End Sub

    Private Sub btn_logo_regist_01_Click(sender As System.Object, e As System.EventArgs) Handles btn_img_regist.Click
        Dim openFile As New OpenFileDialog
        ' There are four description|pattern pairs; a typed name can still bypass them, hence the
        ' extension check below.
        openFile.Filter = ap.代碼_JPG檔 & "|*.jpg|" & ap.代碼_BMP檔 & "|*.bmp|" & ap.代碼_GIF檔 & "|*.gif|" & ap.代碼_PNG檔 & "|*.png"
        ' With RestoreDirectory False, the process's current directory may follow the folder
        ' browsed to.
        openFile.RestoreDirectory = False
        openFile.Title = S_類型.字串_空白
        Dim fileName As String
        ' Cancelling the dialog changes nothing.
        If openFile.ShowDialog = DialogResult.OK Then
            ' Only the name part is used for the check and logo_file_path; the bytes come from the
            ' full path.
            fileName = System.IO.Path.GetFileName(openFile.FileName)
            ' This is a case-insensitive suffix match under the current culture; Or evaluates all
            ' four tests.
            If fileName.EndsWith(ap.代碼_JPG, StringComparison.CurrentCultureIgnoreCase) Or _
               fileName.EndsWith(ap.代碼_BMP, StringComparison.CurrentCultureIgnoreCase) Or _
               fileName.EndsWith(ap.代碼_GIF, StringComparison.CurrentCultureIgnoreCase) Or _
               fileName.EndsWith(ap.代碼_PNG, StringComparison.CurrentCultureIgnoreCase) Then
                logo_file_path = fileName
            Else
                ' A rejected file exits before reading, leaving logo_file_path and logo_bytes as
                ' they were.
                W.不發出聲音作業完成並顯示要顯示的訊息視窗(ap.代碼_錯誤_檔案, ap.警告, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            logo_bytes = W.GetImageDataBytes(openFile.FileName)
            ' The bytes go to the SetLogoImage overload that takes a byte array, not the
            ' parameterless layout method.
            SetLogoImage(logo_bytes)
        End If
    End Sub

    Private Sub lbp_logo_L_Paint(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub PictureBox1_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pbx_home_img_user.MouseDown
        is_picbx_moving = True
        mouse_to_form_location = e.X
    End Sub

    Private Sub PictureBox1_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pbx_home_img_user.MouseMove
        If is_picbx_moving = True Then
        End If
    End Sub

    ''' <summary>
    ''' This is also wired to FormClosing, so a press still held when the form closes is ended; the
    ''' EventArgs parameter accepts either event's arguments.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(sender As System.Object, e As System.EventArgs) Handles Me.FormClosing, pbx_home_img_user.MouseUp
        is_picbx_moving = False
    End Sub

#End Region

End Class
