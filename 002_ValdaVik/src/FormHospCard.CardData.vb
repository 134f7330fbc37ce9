' Saves a card print layout and drives the settings screen that edits it. Data reads each print
' option from the form's check boxes, numeric spinners, color panels and radio buttons. It joins
' them with text fragments from Language.get into one SQL command string for MySession.Clinic_ID.
' CreateData opens a connection, adds the front and back image bytes as binary parameters when
' they are present, and runs that string. The event handlers keep related options consistent, lay
' out the front preview for portrait or landscape, pick colors, and load or clear the front image,
' most of them ending with a preview refresh.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form

#Region "Member"
    ''' <summary>
    ''' Front image object. The clear handler disposes it and sets it back to Nothing.
    ''' </summary>
    Dim m_front_img As Image
    ''' <summary>
    ''' Bytes of the loaded front image. Nothing means there is no front image, and both CreateData
    ''' and Data branch on that.
    ''' </summary>
    Dim m_front_img_data As Byte()
    ''' <summary>
    ''' Bytes of the back image, with the same Nothing-means-absent rule as the front bytes. No
    ''' handler here sets or clears it.
    ''' </summary>
    Dim m_back_img_data As Byte()

#End Region

#Region "Controls"
    ''' <summary>
    ''' Radio button for the built-in design. It is declared WithEvents so its CheckedChanged
    ''' handler below is wired.
    ''' </summary>
    Friend WithEvents rbtn_design_promiclos As System.Windows.Forms.RadioButton
    Friend WithEvents pnl_design_promiclos As System.Windows.Forms.Panel

#End Region

#Region "Method"

    'データを保存する
    Private Sub CreateData()
        ' The Using block disposes the connection even if Open or ExecuteNonQuery throws.
        Using connection As SqlConnection = New SqlConnection(MySession.ConnectionString)
            Try
                connection.Open()

                ' The command gets its parameters before its text. Data only emits the image
                ' fragments that match the parameters added here.
                Dim command As SqlCommand = connection.CreateCommand

                ' A binary parameter is added only for an image that was actually loaded. Its size
                ' is the exact byte count, for example 2048 for a 2048-byte file.
                If (Not m_front_img_data Is Nothing) Then
                    command.Parameters.Add(Language.get("hno"), System.Data.SqlDbType.Binary, m_front_img_data.Length).Value = m_front_img_data
                End If

                If (Not m_back_img_data Is Nothing) Then
                    command.Parameters.Add(Language.get("hnp"), System.Data.SqlDbType.Binary, m_back_img_data.Length).Value = m_back_img_data
                End If

                ' The whole statement comes from Data. All option values are part of the SQL text
                ' itself, and only the two images travel as parameters.
                command.CommandText = Data()

                command.ExecuteNonQuery()
            Catch ex As Exception
                ' The exception is rethrown unchanged, so the caller sees the original failure
                ' after the connection has been closed.
                Throw
            Finally
                connection.Close()
            End Try
        End Using
    End Sub

    'データを整理する
    Private Function Data() As String
        ' A checked front-portrait radio button gives 1. Any other state gives 2.
        Dim print_df As Integer
        If (Me.rbtn_portrait_front.Checked) Then
            print_df = 1
        Else
            print_df = 2
        End If
        'カルテNO印字
        Dim no_val As Boolean = (Me.cbx_cust_no.Checked)
        ' NumericUpDown.Value is a Decimal, so this assignment converts it implicitly to Integer.
        ' VB rounds halves to even, so 12.5 becomes 12.
        Dim no_size_val As Integer = (Me.ud_cust_no_size.Value)
        ' Position values keep their fractions as Double. When they are concatenated into the SQL
        ' text with &, they are formatted with the current culture.
        Dim no_x_val As Double = (Me.ud_cust_no_x.Value)
        Dim no_y_val As Double = (Me.ud_cust_no_y.Value)
        ' ToArgb packs alpha and RGB into a signed Integer. An opaque red panel gives -65536, and
        ' that number is what gets stored.
        Dim no_color_val As Integer = (Me.pnl_color_cust_no.BackColor.ToArgb)
        'カルテ印字
        Dim karte_val As Boolean = (Me.cbx_karte_no.Checked)
        'オーナー印字
        Dim name_val As Boolean = (Me.cbx_cust_name.Checked)
        Dim name_size_val As Integer = (Me.ud_cust_name_size.Value)
        Dim name_x_val As Double = (Me.ud_cust_name_x.Value)
        Dim name_y_val As Double = (Me.ud_cust_name_y.Value)
        Dim name_width_val As Integer = (Me.ud_cust_name_width.Value)
        Dim name_color_val As Integer = (Me.pnl_color_cust_name.BackColor.ToArgb)
        'ペット名印字
        Dim pet_name_val As Boolean = (Me.cbx_pet_name.Checked)
        Dim pet_name_size_val As Integer = (Me.ud_pet_name_size.Value)
        Dim pet_name_x_val As Double = (Me.ud_pet_name_x.Value)
        Dim pet_name_y_val As Double = (Me.ud_pet_name_y.Value)
        Dim pet_name_width_val As Integer = (Me.ud_pet_name_width.Value)
        Dim pet_name_color_val As Integer = (Me.pnl_color_pet_name.BackColor.ToArgb)
        'ペット種印字
        Dim pet_kind_val As Boolean = (Me.cbx_pet_kind.Checked)
        Dim pet_kind_size_val As Integer = (Me.ud_pet_kind_size.Value)
        Dim pet_kind_x_val As Double = (Me.ud_pet_kind_x.Value)
        Dim pet_kind_y_val As Double = (Me.ud_pet_kind_y.Value)
        Dim pet_kind_width_val As Integer = (Me.ud_pet_kind_width.Value)
        Dim pet_kind_color_val As Integer = (Me.pnl_color_pet_kind.BackColor.ToArgb)
        'ロゴマーク印字
        Dim clinic_logo_val As Boolean = (Me.cbx_clinic_logo.Checked)
        Dim clinic_logo_size_val As Integer = (Me.ud_clinic_logo_size.Value)
        Dim clinic_logo_x_val As Double = (Me.ud_clinic_logo_x.Value)
        Dim clinic_logo_y_val As Double = (Me.ud_clinic_logo_y.Value)
        'ペット写真印字
        Dim face_val As Boolean = (Me.cbx_face.Checked)
        Dim face_size_val As Integer = (Me.ud_face_size.Value)
        Dim face_x_val As Double = (Me.ud_face_x.Value)
        Dim face_y_val As Double = (Me.ud_face_y.Value)
        '文字設定
        Dim front_model_val As Integer = 0
        ' A checked rbtn_design_promiclos gives 1, and any other design choice gives 0.
        If (Me.rbtn_design_promiclos.Checked) Then
            '基本デザインの場合
            front_model_val = 1
        Else
            front_model_val = 0
        End If
        Dim no_print_image_front_val As Boolean = (Me.cbx_not_print_img_front.Checked)
        ' Single quotes in the font name are doubled so the name can sit inside a quoted SQL
        ' string literal. For example, a name containing one ' ends up with two.
        Dim font_val As String = (Me.cbbx_font.Text).Replace("'", "''")
        ' The back orientation uses the same 1/2 coding as print_df: 1 when back portrait is
        ' checked, otherwise 2.
        Dim not_image_back_val = If(Me.rbtn_portrait_back.Checked, 1, 2)
        Dim sb As StringBuilder = New StringBuilder
        ' The opening fragment uses Append rather than AppendLine, so the clinic ID and the text
        ' on either side of it stay on one line. Every later fragment ends with a line break.
        sb.Append(Language.get("bgc") & MySession.Clinic_ID & Language.get("bgh"))
        sb.AppendLine(Language.get("hly") & print_df)
        ' Every Boolean option is written as one of two fixed fragments, "bhs" when checked and
        ' "bhr" when not, so the stored form depends only on those two strings.
        sb.AppendLine(Language.get("hlz") & (If(no_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hma") & no_size_val)
        sb.AppendLine(Language.get("hmb") & no_x_val)
        sb.AppendLine(Language.get("hmc") & no_y_val)
        sb.AppendLine(Language.get("hmd") & no_color_val)
        sb.AppendLine(Language.get("hme") & (If(karte_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hmf") & (If(name_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hmg") & name_size_val)
        sb.AppendLine(Language.get("hmh") & name_x_val)
        sb.AppendLine(Language.get("hmi") & name_y_val)
        sb.AppendLine(Language.get("hmj") & name_width_val)
        sb.AppendLine(Language.get("hmk") & name_color_val)
        sb.AppendLine(Language.get("hml") & (If(pet_name_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hmm") & pet_name_size_val)
        sb.AppendLine(Language.get("hmn") & pet_name_x_val)
        sb.AppendLine(Language.get("hmo") & pet_name_y_val)
        sb.AppendLine(Language.get("hmp") & pet_name_width_val)
        sb.AppendLine(Language.get("hmq") & pet_name_color_val)
        sb.AppendLine(Language.get("hmr") & (If(pet_kind_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hms") & pet_kind_size_val)
        sb.AppendLine(Language.get("hmt") & pet_kind_x_val)
        sb.AppendLine(Language.get("hmu") & pet_kind_y_val)
        sb.AppendLine(Language.get("hmv") & pet_kind_width_val)
        sb.AppendLine(Language.get("hmw") & pet_kind_color_val)
        sb.AppendLine(Language.get("hmx") & (If(clinic_logo_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hmy") & clinic_logo_size_val)
        sb.AppendLine(Language.get("hmz") & clinic_logo_x_val)
        sb.AppendLine(Language.get("hna") & clinic_logo_y_val)
        sb.AppendLine(Language.get("hnb") & (If(face_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hnc") & face_size_val)
        sb.AppendLine(Language.get("hnd") & face_x_val)
        sb.AppendLine(Language.get("hne") & face_y_val)
        ' The font name is the only value wrapped in an extra closing fragment after it, which
        ' matches its quote-escaping above.
        sb.AppendLine(Language.get("hnf") & font_val & Language.get("bcr"))
        sb.AppendLine(Language.get("hng") & front_model_val)
        sb.AppendLine(Language.get("hnh") & (If(no_print_image_front_val, Language.get("bhs"), Language.get("bhr"))))
        sb.AppendLine(Language.get("hni") & not_image_back_val)
        'スケールダウン
        sb.AppendLine(Language.get("hnj") & (If(Me.cbx_back_img_scale_down.Checked, Language.get("bhs"), Language.get("bhr"))))
        ' This uses the same null test as CreateData for the parameter list, so the text that
        ' refers to the front image changes together with whether its parameter exists.
        If (Not m_front_img_data Is Nothing) Then
            sb.AppendLine(Language.get("hnk"))
        Else
            sb.AppendLine(Language.get("hnl"))
        End If
        ' The back image follows the same rule as the front image, paired with the back-image
        ' parameter in CreateData.
        If (Not m_back_img_data Is Nothing) Then
            sb.AppendLine(Language.get("hnm"))
        Else
            sb.AppendLine(Language.get("hnn"))
        End If
        ' The closing fragment ends the statement, and the finished text is returned for
        ' CreateData to run.
        sb.AppendLine(Language.get("bcv"))
        Return sb.ToString
    End Function
#End Region

#Region "Event"

    Private Sub C1DockingTab1_SelectedIndexChanging(ByVal sender As Object, ByVal e As C1.Win.C1Command.SelectedIndexChangingEventArgs) Handles C1DockingTab1.SelectedIndexChanging
        ' Tab indexes start at 0, so this cancels every attempt to move to the second tab and
        ' keeps it unreachable.
        If (e.NewIndex = 1) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub rbtn_portrait_front_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_portrait_front.CheckedChanged
        '座標を設定
        Dim pnlPreview_Front_X As Integer = 110
        Dim pnlPreview_Front_Y As Integer = 10
        Dim pnlPreview_Front_Width As Integer = 222
        Dim pnlPreview_Front_Height As Integer = 364
        'プレビュー領域の大きさを変更
        Me.pnl_preview_front.Location = New Point(pnlPreview_Front_X, pnlPreview_Front_Y)
        Me.pnl_preview_front.Size = New Size(pnlPreview_Front_Width, pnlPreview_Front_Height)
        '表
        Me.lbl_vertical_front.Text = Language.get("hlx")
        ' The vertical ruler sits just left of the preview panel, and the horizontal ruler sits
        ' just below it. In portrait, its Top is 10 + 364 = 374.
        Me.pnl_vertical_front.Left = pnlPreview_Front_X - Me.pnl_vertical_front.Width
        Me.pnl_vertical_front.Top = pnlPreview_Front_Y
        Me.pnl_vertical_front.Height = pnlPreview_Front_Height
        Me.lbl_horizontal_front.Text = Language.get("hlw")
        Me.pnl_horizontal_front.Left = pnlPreview_Front_X
        Me.pnl_horizontal_front.Top = pnlPreview_Front_Y + pnlPreview_Front_Height
        Me.pnl_horizontal_front.Width = pnlPreview_Front_Width
        '枠を変更
        Me.lbl_border.Width = 216
        Me.lbl_border.Height = 344
        Me.pnl_preview_scaled.Width = 216
        Me.pnl_preview_scaled.Height = 344
        'デフォルトの場合、背景色を再設定
        If (Me.rbtn_design_promiclos.Checked) Then
            ' Only the built-in design resets its background. True is passed for portrait here,
            ' and the landscape handler passes False.
            Me.setBackColor(True)
        End If
        'プレビューを更新
        Call refreshPreview()
    End Sub

    Private Sub rbtn_landscape_front_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_landscape_front.CheckedChanged
        '座標を設定
        Dim pnlPreview_Front_X As Integer = 45
        Dim pnlPreview_Front_Y As Integer = 67
        Dim pnlPreview_Front_Width As Integer = 364
        Dim pnlPreview_Front_Height As Integer = 222
        'プレビュー領域の大きさを変更
        Me.pnl_preview_front.Location = New Point(pnlPreview_Front_X, pnlPreview_Front_Y)
        Me.pnl_preview_front.Size = New Size(pnlPreview_Front_Width, pnlPreview_Front_Height)
        '表
        Me.lbl_vertical_front.Text = Language.get("hlw")
        Me.pnl_vertical_front.Left = pnlPreview_Front_X - Me.pnl_vertical_front.Width
        Me.pnl_vertical_front.Top = pnlPreview_Front_Y
        Me.pnl_vertical_front.Height = pnlPreview_Front_Height
        Me.lbl_horizontal_front.Text = Language.get("hlx")
        Me.pnl_horizontal_front.Left = pnlPreview_Front_X
        Me.pnl_horizontal_front.Top = pnlPreview_Front_Y + pnlPreview_Front_Height
        Me.pnl_horizontal_front.Width = pnlPreview_Front_Width
        '枠を変更
        Me.lbl_border.Width = 344
        Me.lbl_border.Height = 216
        Me.pnl_preview_scaled.Width = 344
        Me.pnl_preview_scaled.Height = 216
        'デフォルトの場合、背景色を再設定
        If (Me.rbtn_design_promiclos.Checked) Then
            Me.setBackColor(False)
        End If
        'プレビューを更新
        Call refreshPreview()
    End Sub

    Private Sub pnl_color_cust_no_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnl_color_cust_no.Click, pnl_color_pet_kind.Click, pnl_color_pet_name.Click, pnl_color_cust_name.Click
        ' The four color panels share this handler. sender is passed as a Panel through implicit
        ' conversion.
        Me.setColor(sender)
    End Sub

    Private Sub setColor(ByVal parent As Panel)
        ' The dialog opens on the panel's current color. Cancelling leaves the color and the
        ' preview unchanged.
        Dim dialog = New ColorDialog()
        dialog.Color = parent.BackColor
        If (dialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            parent.BackColor = dialog.Color
            '入力が正常のため、プレビュー見間をを更新
            updatePreview()
        End If
    End Sub

    Private Sub cbx_pet_name_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_pet_name.CheckedChanged
        ' Turning off the pet name also turns off the pet kind, because the kind is printed only
        ' together with the name.
        If (Not Me.cbx_pet_name.Checked) Then
            If (Me.cbx_pet_kind.Checked) Then
                Me.cbx_pet_kind.Checked = False
            End If
        End If
    End Sub

    Private Sub cbx_pet_kind_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_pet_kind.CheckedChanged
        ' Turning on the pet kind forces the pet name on. Together with the handler above, this
        ' keeps the rule that the kind is never checked without the name.
        If (Me.cbx_pet_kind.Checked) Then
            If Not (Me.cbx_pet_name.Checked) Then
                Me.cbx_pet_name.Checked = True
            End If
        End If
    End Sub

    Private Sub rbtn_design_user_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_design_user.CheckedChanged
        ' Only the selected design's panel is enabled. Deselecting disables it without refreshing
        ' the preview.
        If (rbtn_design_user.Checked) Then
            Me.pnl_design_user.Enabled = True
            Me.lbl_print_msg.Text = Language.get("hlv")
            'プレビュー画面を更新
            refreshPreview()
        Else
            Me.pnl_design_user.Enabled = False
        End If
    End Sub

    Private Sub rbtn_design_promiclos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_design_promiclos.CheckedChanged
        If (rbtn_design_promiclos.Checked) Then
            Me.pnl_design_promiclos.Enabled = True
            Me.lbl_print_msg.Text = Language.get("hlu")
            'デフォルトの場合、背景色を再設定
            If (Me.rbtn_portrait_front.Checked) Then
                Me.setBackColor(True)
            Else
                Me.setBackColor(False)
            End If
            'プレビューを更新
            Call refreshPreview()
        Else
            Me.pnl_design_promiclos.Enabled = False
        End If
    End Sub

    Private Sub btn_load_img_front_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_load_img_front.Click
        Dim dog = New OpenFileDialog()
        dog.Filter = Language.get("fyw")
        dog.AddExtension = True
        dog.FileName = ""
        dog.Title = Language.get("hll")
        dog.DefaultExt = Language.get("hlm")
        dog.FilterIndex = 1
        If (dog.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim fileName = dog.FileName
            Dim ext = Path.GetExtension(fileName)
            ' The extension returned by Path.GetExtension includes its dot. It is compared,
            ' ignoring case, against five allowed values, and anything else, including a file with
            ' no extension, only shows a warning.
            If Not ext.Equals(Language.get("fyx"), StringComparison.CurrentCultureIgnoreCase) AndAlso
            Not ext.Equals(Language.get("fyy"), StringComparison.CurrentCultureIgnoreCase) AndAlso
            Not ext.Equals(Language.get("fyz"), StringComparison.CurrentCultureIgnoreCase) AndAlso
            Not ext.Equals(Language.get("fza"), StringComparison.CurrentCultureIgnoreCase) AndAlso
            Not ext.Equals(Language.get("fzh"), StringComparison.CurrentCultureIgnoreCase) Then
                MessageBox.Show(Language.get("hln"), Language.get("exz"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                '画像データを展示
                m_front_img_data = ImageUtil.GetImageDataBytes(fileName)
                'プレビューを再描画
                refreshPreview()
            End If
        End If
    End Sub

    Private Sub btn_clear_img_front_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear_img_front.Click
        ' Both preview panels lose their background image so the preview no longer shows the
        ' cleared front image.
        Me.pnl_preview_front.BackgroundImage = Nothing
        Me.pnl_preview_scaled.BackgroundImage = Nothing

        ' Once this field is cleared, the next save sends no front image parameter and Data writes
        ' the no-front-image fragment instead.
        If (Not m_front_img_data Is Nothing) Then
            m_front_img_data = Nothing
        End If

        If (Not Me.m_front_img Is Nothing) Then
            ' The image is disposed before its reference is dropped, so its resources are released
            ' at this point rather than left to the garbage collector.
            Me.m_front_img.Dispose()
            Me.m_front_img = Nothing
        End If
    End Sub
#End Region

End Class
