' Lays out and prints the front and back of a hospital card on this form, keeping an on-screen
' preview in step with the print settings. SetControl reads the check boxes, up-down values, font
' box and colour panels and sizes and places each preview label and picture box. SetPreviewFront
' and SetBackImagePreview turn the stored image bytes (_frontCardImage, _backCardImage) into
' bitmaps stretched to the preview panels and keep them in _frontImage and _backImage. The print
' handlers read the same controls and those cached bitmaps. They fill a freshly loaded C1Report
' and hand it to FormPrint.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Imports C1.C1Excel
Imports C1.C1Report
Imports C1.C1Preview
Imports C1.Win.C1FlexGrid
Imports AppCommon

Partial Public Class FormHospCard
    Inherits Form

#Region "レイアウト"
    ''' <summary>
    ''' Event forwarder, so one handler can be wired to every layout control and always rebuild the
    ''' whole preview.
    ''' </summary>
    Private Sub SetControlText(sender As Object, e As EventArgs)
        Call SetControl()
    End Sub

    ''' <summary>
    ''' Rebuilds every preview element from the current control values. Each unchecked item is only
    ''' hidden, so its last size and position stay on the control.
    ''' </summary>
    Private Sub SetControl()
        Dim goukei As Integer

        '各項目ごとに設定
        If cbx_cust_no.Checked = True Then
            ' The label text depends on both the customer-number and karte-number check boxes.
            ' When _cardMode is 6, a separate pair of message keys is used.
            If cbx_karte_no.Checked = True Then
                '表示する
                If _cardMode = 6 Then
                    lbl_cust_karte_no.Text = GetMsg(MsgStr.HOSPLBL_COMMENT)
                Else
                    lbl_cust_karte_no.Text = GetMsg(MsgStr.HOSPLBL_NAMECARD)
                End If
            Else
                If _cardMode = 6 Then
                    lbl_cust_karte_no.Text = GetMsg(MsgStr.HOSPLBL_MONITOR)
                Else
                    lbl_cust_karte_no.Text = GetMsg(MsgStr.HOSPLBL_OTHER)
                End If
            End If
            lbl_cust_karte_no.Font = New Font(cbbx_font.Text, SizeConvert(ud_cust_no_size.Value))
            ' The preview adds 4 to each X/Y value before PointConvert. The printed report uses
            ' the raw up-down value.
            lbl_cust_karte_no.Left = PointConvert(ud_cust_no_x.Value + 4)
            lbl_cust_karte_no.Top = PointConvert(ud_cust_no_y.Value + 4)
            lbl_cust_karte_no.ForeColor = pnl_color_cust_no.BackColor
            lbl_cust_karte_no.Visible = True
        Else
            lbl_cust_karte_no.Visible = False
        End If
        If cbx_cust_name.Checked = True Then
            lbl_cust_name.Font = New Font(cbbx_font.Text, SizeConvert(ud_cust_name_size.Value))
            lbl_cust_name.Left = PointConvert(ud_cust_name_x.Value + 4)
            lbl_cust_name.Top = PointConvert(ud_cust_name_y.Value + 4)
            ' The width from the up-down is applied first and then replaced by the measured text
            ' width plus one. The preview label therefore ends up as wide as its text, not as the
            ' configured width.
            lbl_cust_name.Width = PointConvert(ud_cust_name_width.Value + 4)
            goukei = CInt(TextWidth(lbl_cust_name)) + 1
            lbl_cust_name.Width = goukei
            lbl_cust_name.ForeColor = pnl_color_cust_name.BackColor
            lbl_cust_name.Visible = True
        Else
            lbl_cust_name.Visible = False
        End If
        If cbx_pet_name.Checked = True Then
            lbl_pet_name.Font = New Font(cbbx_font.Text, SizeConvert(ud_pet_name_size.Value))
            lbl_pet_name.Left = PointConvert(ud_pet_name_x.Value + 4)
            lbl_pet_name.Top = PointConvert(ud_pet_name_y.Value + 4)
            lbl_pet_name.Width = PointConvert(ud_pet_name_width.Value + 4)
            goukei = CInt(TextWidth(lbl_pet_name)) + 1
            lbl_pet_name.Width = goukei
            lbl_pet_name.ForeColor = pnl_color_pet_name.BackColor
            lbl_pet_name.Visible = True
        Else
            lbl_pet_name.Visible = False
        End If
        If cbx_pet_kind.Checked = True Then
            lbl_pet_kind.Font = New Font(cbbx_font.Text, SizeConvert(ud_pet_kind_size.Value))
            lbl_pet_kind.Left = PointConvert(ud_pet_kind_x.Value + 4)
            lbl_pet_kind.Top = PointConvert(ud_pet_kind_y.Value + 4)
            lbl_pet_kind.Width = PointConvert(ud_pet_kind_width.Value + 4)
            goukei = CInt(TextWidth(lbl_pet_kind)) + 1
            lbl_pet_kind.Width = goukei
            lbl_pet_kind.ForeColor = pnl_color_pet_kind.BackColor
            lbl_pet_kind.Visible = True
        Else
            lbl_pet_kind.Visible = False
        End If
        If cbx_clinic_logo.Checked = True Then
            ' The logo's base size is 280×48 with an 18-point font, scaled by the percentage
            ' up-down. For example, 50 gives 140×24 and a font of 9 before SizeConvert and
            ' PointConvert.
            Dim fsize As Single = SizeConvert(18 * ud_clinic_logo_size.Value / 100)
            Dim width As Single = PointConvert(280 * ud_clinic_logo_size.Value / 100)
            Dim height As Single = PointConvert(48 * ud_clinic_logo_size.Value / 100)
            lbl_clinic_logo.Font = New Font(DEFAULT_FONT_COMMENT, fsize)
            lbl_clinic_logo.Width = width
            lbl_clinic_logo.Height = height
            lbl_clinic_logo.Left = PointConvert(ud_clinic_logo_x.Value + 4)
            lbl_clinic_logo.Top = PointConvert(ud_clinic_logo_y.Value + 4)
            ' The bitmap matches the label's integer size after PointConvert, so the drawn mark
            ' fills the label exactly.
            Dim bmp As New Bitmap(lbl_clinic_logo.Width, lbl_clinic_logo.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.SmoothingMode = SmoothingMode.AntiAlias

                '画像を縮小して描画する
                g.DrawImage(GetMark(), -5, 0, bmp.Width + 10, bmp.Height)
                ' The mark is drawn 5 pixels past each side, so its left and right edges are
                ' cropped. The second mark is squeezed into a one-pixel strip along the bottom
                ' row.
                g.DrawImage(GetNonOpacityMark(), -5, bmp.Height - 1, bmp.Width + 10, 1)
                g.Dispose()
                lbl_clinic_logo.Image = bmp
            End Using
            lbl_clinic_logo.Visible = True
        Else
            lbl_clinic_logo.Visible = False
        End If

        If cbx_face.Checked = True Then
            ' The face picture box has a base size of 110×74 scaled by percent. For example, 200
            ' gives 220×148 before PointConvert.
            pbx_face.Width = PointConvert(110 * ud_face_size.Value / 100)
            pbx_face.Height = PointConvert(74 * ud_face_size.Value / 100)
            pbx_face.Left = PointConvert(ud_face_x.Value + 4)
            pbx_face.Top = PointConvert(ud_face_y.Value + 4)
            pbx_face.Visible = True
        Else
            pbx_face.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Converts a pixel width to twips by multiplying by 15, since 1440 twips per inch over 96
    ''' pixels per inch gives 15. For example, a 40-pixel text becomes 600 twips.
    ''' </summary>
    Private Function GetTextWidthTwips(ByVal lbl As Label) As Single
        Return TextWidth(lbl) * 15.0F
    End Function

    ''' <summary>
    ''' Same conversion as the overload above, but it measures an arbitrary string in a given font
    ''' instead of a label's own text and font.
    ''' </summary>
    Private Function GetTextWidthTwips(ByVal str As String, ByVal fnt As Font) As Single
        Return TextWidth(str, fnt) * 15.0F
    End Function
#End Region

#Region "表面プレビュー"
    '表面プレビュー
    Private Sub rbtn_design_brinedex_CheckedChanged(sender As Object, e As EventArgs)
        ' Any change of the design radio button redraws the front background.
        Call SetPreviewFront()
    End Sub

    ''' <summary>
    ''' Shows the front background in exactly one of two panels: the scaled-down one or the full
    ''' one, chosen by cbx_back_img_scale_down.
    ''' </summary>
    Private Sub SetPreviewFront()
        ' Both panels are cleared first, so switching between them never leaves a stale image in
        ' the panel that is not chosen.
        pnl_preview_scaled.BackgroundImage = Nothing
        pnl_preview_front.BackgroundImage = Nothing

        ' A preset design reuses the background image of the portrait or landscape sample panel
        ' directly. No copy is made and _frontImage is left untouched.
        If rbtn_design_brinedex.Checked Then
            Dim img As Image
            If rbtn_portrait_front.Checked Then
                img = pnl_brinedex_portrait.BackgroundImage
            Else
                img = pnl_brinedex_landscape.BackgroundImage
            End If
            If cbx_back_img_scale_down.Checked Then
                pnl_preview_scaled.BackgroundImage = img
            Else
                pnl_preview_front.BackgroundImage = img
            End If
            Return
        End If

        ' If no user image bytes are stored, both panels stay empty after the clearing above.
        If _frontCardImage IsNot Nothing Then
            Dim cb As ImageConverter = New ImageConverter()
            Dim bmp As Bitmap
            If cbx_back_img_scale_down.Checked Then
                ' The target bitmap takes the size of whichever panel will show it, so the source
                ' is stretched to that panel and its aspect ratio is not kept.
                bmp = New Bitmap(pnl_preview_scaled.Width, pnl_preview_scaled.Height)
            Else
                bmp = New Bitmap(pnl_preview_front.Width, pnl_preview_front.Height)
            End If

            Dim g As Graphics = Graphics.FromImage(bmp)
            ' ImageConverter turns the stored byte array back into an Image. It is disposed once
            ' drawn, since only the resized copy is kept.
            Dim src As Image = CType(cb.ConvertFrom(_frontCardImage), Image)
            g.DrawImage(src, 0, 0, bmp.Width, bmp.Height)
            g.Dispose()
            src.Dispose()

            ' The previous _frontImage is disposed before replacement, because it may still be
            ' referenced as a panel background. The front print handler later uses _frontImage as
            ' the report picture.
            If _frontImage IsNot Nothing Then _frontImage.Dispose()
            _frontImage = CType(bmp.Clone(), Image)
            bmp.Dispose()
            If cbx_back_img_scale_down.Checked Then
                pnl_preview_scaled.BackgroundImage = _frontImage
            Else
                pnl_preview_front.BackgroundImage = _frontImage
            End If
        End If
    End Sub
#End Region

#Region "裏面プレビュー"
    ''' <summary>
    ''' Landscape back layout: the preview panel is 344 wide and 218 high at (45,72). The vertical
    ''' ruler panel sits just left of it and the horizontal one just below it.
    ''' </summary>
    Private Sub rbtn_landscape_back_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_landscape_back.CheckedChanged
        '横向き
        Dim leftfix As Integer = 45
        Dim topfix As Integer = 72
        Dim realsize As Integer = 344
        Dim realsize_vertical As Integer = 218

        ' Locking the panel brackets the group of size and position changes. UnLockPanel must run
        ' at the end to match it.
        LockPanel(pnl_backside)

        pnl_preview_back.Location = New Point(leftfix, topfix)
        pnl_preview_back.Size = New Size(realsize, realsize_vertical)

        lbl_vertical_back.Text = GetMsg(MsgStr.HOSPVER_COMMENT)
        ' The ruler is placed by its own width so that its right edge touches the preview's left
        ' edge. For example, a ruler 20 wide gives Left = 25.
        pnl_vertical_back.Left = leftfix - pnl_vertical_back.Width
        pnl_vertical_back.Top = topfix
        pnl_vertical_back.Height = realsize_vertical

        lbl_horizontal_back.Text = GetMsg(MsgStr.HOSPHOR_NAMECARD)
        pnl_horizontal_back.Left = leftfix
        pnl_horizontal_back.Top = topfix + realsize_vertical
        pnl_horizontal_back.Width = realsize

        ' The preview panel has just changed size, so the back image is rebuilt from its bytes to
        ' fit the new size.
        Call SetBackImagePreview()

        UnLockPanel(pnl_backside)

    End Sub
    ''' <summary>
    ''' Portrait back layout: the same 344/218 sizes are swapped to 218 wide and 344 high at
    ''' (110,35). The two ruler captions are swapped with them.
    ''' </summary>
    Private Sub rbtn_portrait_back_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_portrait_back.CheckedChanged
        '縦向き
        Dim leftfix As Integer = 110
        Dim topfix As Integer = 35

        Dim realsize_vertical As Integer = 218
        Dim realsize As Integer = 344

        LockPanel(pnl_backside)

        pnl_preview_back.Location = New Point(leftfix, topfix)
        pnl_preview_back.Size = New Size(realsize_vertical, realsize)

        lbl_vertical_back.Text = GetMsg(MsgStr.HOSPHOR_NAMECARD)
        pnl_vertical_back.Left = leftfix - pnl_vertical_back.Width
        pnl_vertical_back.Top = topfix
        pnl_vertical_back.Height = realsize

        lbl_horizontal_back.Text = GetMsg(MsgStr.HOSPVER_COMMENT)
        pnl_horizontal_back.Left = leftfix
        pnl_horizontal_back.Top = topfix + realsize
        pnl_horizontal_back.Width = realsize_vertical

        Call SetBackImagePreview()

        UnLockPanel(pnl_backside)
    End Sub
    ''' <summary>
    ''' Lets the user pick a back-side image file. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btn_load_img_back_Click(sender As Object, e As EventArgs) Handles btn_load_img_back.Click
        Dim ofd As OpenFileDialog = New OpenFileDialog()

        '[ファイルの種類]に表示されるフィルタを設定する
        ofd.Filter = GetMsg(MsgStr.CMNPREVIEW_FILEFILTER)
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        ofd.RestoreDirectory = True
        'はじめに「ファイル名」で表示される文字列を指定する
        ofd.FileName = ""
        'ダイアログのタイトルを指定する
        ofd.Title = GetMsg(MsgStr.HOSPSELECT_IMGFILE)
        'はじめに表示されるフォルダを指定する
        ofd.InitialDirectory = GetMsg(MsgStr.HOSPSELECT_IMGDIR)
        '[ファイルの種類]ボックスに表示するファイルの種類を設定する
        ofd.FilterIndex = 1

        'ダイアログを表示する
        If ofd.ShowDialog() = DialogResult.OK Then
            'OKボタンがクリックされたとき、選択されたファイルを読み込む
            Dim picFile As String = Path.GetFullPath(ofd.FileName)
            ' The extension is compared, ignoring case, with the five accepted image types. Any
            ' other extension shows a warning and returns without touching the stored image.
            Dim wfiletype As String = Path.GetExtension(picFile)
            If Not wfiletype.Equals(FILETYPE_JPG, StringComparison.CurrentCultureIgnoreCase) AndAlso _
               Not wfiletype.Equals(FILETYPE_GIF, StringComparison.CurrentCultureIgnoreCase) AndAlso _
               Not wfiletype.Equals(FILETYPE_PNG, StringComparison.CurrentCultureIgnoreCase) AndAlso _
               Not wfiletype.Equals(FILETYPE_BMP, StringComparison.CurrentCultureIgnoreCase) AndAlso _
               Not wfiletype.Equals(FILETYPE_TIFF, StringComparison.CurrentCultureIgnoreCase) Then
                MessageBox.Show(GetMsg(MsgStr.HOSPERR_IMAGETYPE), GetMsg(MsgStr.APPLICATION_TITLE), _
                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' Only the raw file bytes are kept. The displayed bitmap is always rebuilt from them
            ' by SetBackImagePreview.
            _backCardImage = CommonFunc.GetImageDataBytes(picFile)
            Call SetBackImagePreview()
        End If
    End Sub

    ''' <summary>
    ''' Clears the back image at every level: the panel background, the stored bytes and the cached
    ''' bitmap. After this, printing the back passes Nothing as the layout picture.
    ''' </summary>
    Private Sub btn_clear_img_back_Click(sender As Object, e As EventArgs) Handles btn_clear_img_back.Click
        pnl_preview_back.BackgroundImage = Nothing
        If (_backCardImage IsNot Nothing) Then
            _backCardImage = Nothing
        End If
        ' The cached bitmap is disposed only after the panel has let go of it above.
        If (_backImage IsNot Nothing) Then
            _backImage.Dispose()
            _backImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds _backImage by stretching the stored bytes to the current size of pnl_preview_back.
    ''' With no bytes stored, the panel is just left empty.
    ''' </summary>
    Private Sub SetBackImagePreview()
        pnl_preview_back.BackgroundImage = Nothing
        If _backCardImage IsNot Nothing Then
            Dim cb As ImageConverter = New ImageConverter()
            Dim bmp As Bitmap = New Bitmap(pnl_preview_back.Width, pnl_preview_back.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            Dim src As Image = CType(cb.ConvertFrom(_backCardImage), Image)
            g.DrawImage(src, 0, 0, bmp.Width, bmp.Height)
            g.Dispose()
            src.Dispose()
            ' The old cached bitmap is disposed before it is replaced, so repeated orientation
            ' changes or loads do not pile up bitmaps.
            If _backImage IsNot Nothing Then _backImage.Dispose()
            _backImage = CType(bmp.Clone(), Image)
            bmp.Dispose()
            pnl_preview_back.BackgroundImage = _backImage
        End If
    End Sub

#End Region


#Region "印刷"
    ''' <summary>
    ''' Prints the front. It loads the report template, applies every check box, font, colour,
    ''' position and size to the matching named field, sets the background, then shows FormPrint
    ''' modally.
    ''' </summary>
    Private Sub btn_print_front_Click(sender As Object, e As EventArgs) Handles btn_print_front.Click
        Dim FPathName As String = Path.GetFullPath(Path.Combine(AppDefine.REPORT_DIR, GetMsg(MsgStr.HOSPREPFILE_FRONT)))

        '雛形ファイルが無ければ終了
        If File.Exists(FPathName) = False Then
            ' With no template file, the full path is shown in the message and focus goes back to
            ' this form before exiting.
            MessageBox.Show(GetMsg(MsgStr.CMNERR_REPORTLAYOUT) & FPathName & GetMsg(MsgStr.CMNERR_REPORT_NOFILE), GetMsg(MsgStr.CMNERROR), _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Activate()
            Exit Sub
        End If

        Dim c1Report As New C1Report
        AddHandler c1Report.ReportError, AddressOf C1Report_Error
        ' The second argument picks the named report definition inside the template file.
        c1Report.Load(FPathName, GetMsg(MsgStr.HOSPREPFILEFRONT_LAYOUT))

        Dim scaleLogo As Decimal

        Dim objSectionDetail As Section = c1Report.Sections.Detail
        ''文字を設定
        '顧客No
        If cbx_cust_no.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Visible = True
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Font = New Font(cbbx_font.Text, SizeConvert(ud_cust_no_size.Value))
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Value = lbl_cust_karte_no.Text
            ' 56.7 is twips per millimetre (1440 twips per inch divided by 25.4), so the up-down
            ' values are taken as millimetres. For example, 10 mm gives 567 twips.
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Left = 56.7 * ud_cust_no_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Top = 56.7 * ud_cust_no_y.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Width = Me.GetTextWidthTwips(lbl_cust_karte_no.Text, lbl_cust_karte_no.Font)
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Height = Me.GetTextWidthTwips(lbl_cust_karte_no)
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).ForeColor = pnl_color_cust_no.BackColor
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNO)).Visible = False
        End If
        '顧客名
        If cbx_cust_name.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Visible = True
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Font = New Font(cbbx_font.Text, SizeConvert(ud_cust_name_size.Value))
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Value = lbl_cust_name.Text
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Left = 56.7 * ud_cust_name_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Top = 56.7 * ud_cust_name_y.Value
            ' The printed customer name uses the configured width in millimetres, unlike the
            ' preview label, which is sized to its text.
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Width = 56.7 * ud_cust_name_width.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Height = Me.GetTextWidthTwips(lbl_cust_name)
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).ForeColor = pnl_color_cust_name.BackColor
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_CUSTNAME)).Visible = False
        End If

        'ペット名
        If cbx_pet_name.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Visible = True
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Font = New Font(cbbx_font.Text, SizeConvert(ud_pet_name_size.Value))
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Value = lbl_pet_name.Text
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Left = 56.7 * ud_pet_name_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Top = 56.7 * ud_pet_name_y.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Width = 56.7 * ud_pet_name_width.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Height = Me.GetTextWidthTwips(lbl_pet_name)
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).ForeColor = pnl_color_pet_name.BackColor
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETNAME)).Visible = False
        End If

        '種類
        If cbx_pet_kind.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Visible = True
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Font = New Font(cbbx_font.Text, SizeConvert(ud_pet_kind_size.Value))
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Value = lbl_pet_kind.Text
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Left = 56.7 * ud_pet_kind_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Top = 56.7 * ud_pet_kind_y.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Width = 56.7 * ud_pet_kind_width.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Height = Me.GetTextWidthTwips(lbl_pet_kind)
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).ForeColor = pnl_color_pet_kind.BackColor
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_PETKIND)).Visible = False
        End If

        '画像
        If cbx_clinic_logo.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Visible = True
            ' The logo scale is a fraction of the template's own size. For example, 150 gives 1.5.
            scaleLogo = ud_clinic_logo_size.Value / 100

            ' The field size is multiplied in place. Scaling never compounds because a fresh
            ' C1Report is loaded on every click, so it always starts from the template's size.
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Width *= scaleLogo
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Height *= scaleLogo
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Left = 56.7 * ud_clinic_logo_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Top = 56.7 * ud_clinic_logo_y.Value

            ' The logo field takes the same mark image that the preview draws.
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Picture = GetClinicLogo()
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_LOGO)).Visible = False
        End If

        If cbx_face.Checked Then
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Visible = True
            Dim scaleFace As Decimal = ud_face_size.Value / 100

            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Width *= scaleFace
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Height *= scaleFace
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Left = 56.7 * ud_face_x.Value
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Top = 56.7 * ud_face_y.Value

            ' The face field prints the picture box's current image, whatever it holds at the
            ' time.
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Picture = pbx_face.Image
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_FACE)).Visible = False
        End If

        '背景
        If rbtn_design_user.Checked Then
            '生成時の背景画像
            If cbx_not_print_img_front.Checked Then
                ' Only a user design can print a background. Even then, the background field is
                ' hidden when the do-not-print box is checked.
                objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_BACKGROUND)).Visible = False
            Else
                If cbx_back_img_scale_down.Checked Then
                    'リサイズした画像
                    c1Report.Layout.Picture = _frontImage
                Else
                    'オリジナル画像
                    c1Report.Layout.Picture = _frontImage
                End If
            End If
        Else
            objSectionDetail.Fields(GetMsg(MsgStr.HOSPPREFRO_BACKGROUND)).Visible = False
        End If

        objSectionDetail = Nothing

        Dim layoutFILEPATH As String
        ' The front orientation radio picks which layout path is passed to FormPrint along with
        ' the filled report.
        If rbtn_portrait_front.Checked Then
            layoutFILEPATH = AppDefine.HOSPCARD_PORT
        Else
            layoutFILEPATH = AppDefine.HOSPCARD_LAND
        End If

        ' ShowDialog blocks until the print form closes, so both the form and the report are
        ' disposed only after printing or preview has finished.
        Dim fpreview As FormPrint = New FormPrint(layoutFILEPATH, c1Report)
        fpreview.StartPosition = FormStartPosition.CenterParent
        fpreview.ShowDialog(Me)
        fpreview.Dispose()
        c1Report.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The handler has no body, so report errors raised through this event lead to no action here.
    ''' </summary>
    Private Sub C1Report_Error(ByVal sender As Object, ByVal e As C1.C1Report.ReportEventArgs)
    End Sub

    'ロゴ画像の処理
    Public Shared Function GetClinicLogo() As Image
        ' Shared accessor for the logo used by the front print handler. It returns the same image
        ' source as the preview.
        Return GetMark()
    End Function


    ''' <summary>
    ''' Prints the back side. It loads the back layout definition, uses the cached _backImage as the
    ''' page picture, and picks the layout path from the back orientation radio.
    ''' </summary>
    Private Sub btn_print_backside_Click(sender As Object, e As EventArgs) Handles btn_print_backside.Click
        Dim FPathName As String = Path.GetFullPath(Path.Combine(AppDefine.REPORT_DIR, GetMsg(MsgStr.HOSPREPFILE_FRONT)))

        '雛形ファイルが無ければ終了
        If File.Exists(FPathName) = False Then
            MessageBox.Show(GetMsg(MsgStr.CMNERR_REPORTLAYOUT) & FPathName & GetMsg(MsgStr.CMNERR_REPORT_NOFILE), GetMsg(MsgStr.CMNERROR), _
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Activate()
            Exit Sub
        End If

        Dim c1Report As New C1Report
        AddHandler c1Report.ReportError, AddressOf C1Report_Error
        c1Report.Load(FPathName, GetMsg(MsgStr.HOSPREPFILE_BACKLAYOUT))
        ' _backImage holds the last bitmap sized to the preview panel. It is Nothing if no image
        ' was loaded or if it was cleared.
        c1Report.Layout.Picture = _backImage

        Dim layoutFILEPATH As String
        If rbtn_portrait_back.Checked Then
            layoutFILEPATH = AppDefine.HOSPCARD_PORT
        Else
            layoutFILEPATH = AppDefine.HOSPCARD_LAND
        End If

        Dim fpreview As FormPrint = New FormPrint(layoutFILEPATH, c1Report)
        fpreview.StartPosition = FormStartPosition.CenterParent
        fpreview.ShowDialog(Me)
        fpreview.Dispose()
        c1Report.Dispose()
        Me.Cursor = Cursors.Default

    End Sub


#End Region
End Class
