' Holds the clinic master settings form's logo handling: it previews a text or image logo as the
' user edits, and builds one query string that replaces the clinic row. Text edits, checkboxes and
' the size spinner update preview labels and fonts. The type combo redraws both preview picture
' boxes from a metafile whose file name comes from `_dt`. The image button loads a file, rescales
' it and keeps its bytes in `_byt_logo` and its extension in `_logo_type`. `getClinicDataQuery`
' later reads the radio buttons, the labels and these fields, so it reflects whatever state the
' handlers last left.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

#Region "FormClinicData.vb"

#Region "変数"
    ''' <summary>
    ''' Logo type rows searched with `Select`; their WIDTH, HEIGHT and LOGO_IMG columns drive both
    ''' the saved size and the preview file.
    ''' </summary>
    Private _dt As DataTable
    ''' <summary>
    ''' Rescaled copy of the uploaded logo that `pbx_userlogo` displays; it is replaced and the old
    ''' one disposed on each successful upload.
    ''' </summary>
    Private _logobm As Image
    ''' <summary>
    ''' Encoded bytes of `_logobm` after rescaling, not the raw file bytes; when Nothing, the
    ''' image-logo fragments are left out of the query.
    ''' </summary>
    Private _byt_logo() As Byte
    ''' <summary>
    ''' Extension of the chosen file, compared with `SLASH1` plus a format name; a TIFF upload
    ''' stores the PNG form here instead.
    ''' </summary>
    Private _logo_type As String
#End Region

#Region "Printwindow関数(自画面印刷用)"
#End Region

#Region "データの取得"
    ''' <summary>
    ''' 入力した全てのデータを収集する
    ''' </summary>
    ''' <returns>入力した全てのデータ</returns>
    ''' <remarks></remarks>
    Private Function getClinicDataQuery() As String

        ' Fragments are appended in a fixed order, so a new column must go in the same sequence
        ' the resource fragments expect.
        Dim sb As New StringBuilder

        ' The delete fragment comes first, so the clinic row is removed before the values that
        ' follow are written.
        sb.Append(My.Resources.Getdata_MST_Clinic_delete & MST_CLINIC & My.Resources.Getdata_MST_Clinic_delete_End)

        'クリニック名
        sb.Append(My.Resources.Getdata_MST_Clinic_Name & tbx_clinic_name.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        'クリニック院長
        sb.Append(My.Resources.Getdata_MST_Clinic_Director & tbx_clinic_director.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '役職
        sb.Append(My.Resources.Getdata_MST_Clinic_JobTitle & tbx_clinic_job_title.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '院長のニックネーム
        sb.Append(My.Resources.Getdata_MST_Clinic_Nickname & tbx_clinic_nickname.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '郵便番号
        sb.Append(My.Resources.Getdata_MST_Clinic_PostalCode & tbx_clinic_postcode.Text.Replace(My.Resources.POSTCODE_SEPARATOR, "").Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        'クリニック所在地
        sb.Append(My.Resources.Getdata_MST_Clinic_Address & tbx_clinic_addr.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '電話番号
        sb.Append(My.Resources.Getdata_MST_Clinic_TelNo & tbx_clinic_tel.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        'FAX番号
        sb.Append(My.Resources.Getdata_MST_Clinic_FaxNo & tbx_clinic_fax.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '振込銀行名
        sb.Append(My.Resources.Getdata_MST_Clinic_BankName & tbx_bank_name.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '口座No
        sb.Append(My.Resources.Getdata_MST_Clinic_AccountNo & tbx_bank_account_no.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '口座名義
        sb.Append(My.Resources.Getdata_MST_Clinic_AccountName & tbx_bank_account_name.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

        '連絡先
        sb.Append(My.Resources.Getdata_MST_Clinic_ContactInfo & tbx_clinic_contact_info.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)


        ' Only one logo branch is written: the text settings plus a default image, or the image
        ' type plus optional image data.
        If rbtn_logo_text.Checked Then 'テキストロゴの場合

            '定型+副題のタイプ
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Teikei)

            '文字のサイズ
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Title_Size & lbl_logo_text_size.Text)

            'タイトルの太字設定
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Title_Bold & If(cbx_logo_text_bold.Checked, My.Resources.Value_Flg_On, My.Resources.Value_Flg_Off))

            '副題を使うかの設定
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Subtitle_Flg & If(cbx_logo_text_subtitle.Checked, My.Resources.Value_Flg_On, My.Resources.Value_Flg_Off))

            '副題
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Subtitle & tbx_logo_text_subtitle.Text.Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)

            ' Index 0 stands for the default type, which uses the fixed initial width and height
            ' instead of a row from `_dt`.
            If cbbx_logo_text_type.SelectedIndex <> 0 Then
                ' The first row whose type matches the selected value supplies the size; e.g. a
                ' row with WIDTH 200 and HEIGHT 60 appends 200 and 60.
                Dim dr As DataRow = _dt.Select(My.Resources.Getdata_TYPE_MST_Clinic & CStr(cbbx_logo_text_type.SelectedValue).Replace(My.Resources.SQL_QUOTE, My.Resources.SQL_QUOTE_ESC) & My.Resources.SQL_QUOTE)(0)

                Dim width As Integer = CInt(dr(My.Resources.WIDTH))
                Dim height As Integer = CInt(dr(My.Resources.HEIGHT))

                '横幅
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Width & width)

                '高さ
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Height & height)

            Else
                'デフォルトのタイプに設定する　テキストロゴ
                '横幅の設定
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Width_Init)
                '高さ
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Height_Init)
            End If

            'ロゴ＿画像
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Img_Init)
        Else

            'タイプ
            sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Type_Img)
            ' Without an uploaded image, only the type fragment is written, and the image type and
            ' image fragments are skipped.
            If Not _byt_logo Is Nothing Then

                ' Only the fixed image fragment is appended here; the bytes in `_byt_logo` are not
                ' placed in the query text.
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Img_Type & _logo_type & My.Resources.SQL_QUOTE)
                'ロゴ＿画像 
                sb.Append(My.Resources.Getdata_MST_Clinic_Logo_Img)
            End If

        End If

        'ユーザーロゴ
        If rbtn_img_user.Checked Then
            'タイプ
            sb.Append(My.Resources.Getdata_MST_Clinic_User_Img)
            'ユーザーーロゴ＿画像
            sb.Append(My.Resources.Getdata_MST_Clinic_User_Logo_Img)
        Else
            'ユーザーロゴリセット
            sb.Append(My.Resources.Getdata_MST_Clinic_User_Img_Rs)
        End If


        ' The closing fragment is appended last, after every optional part, so the string ends the
        ' same way on every path.
        sb.Append(My.Resources.DB_END)
        getClinicDataQuery = sb.ToString

    End Function

#End Region


    ''' <summary>
    ''' Both the normal and the large preview label show the clinic name as the text-logo title.
    ''' </summary>
    Private Sub tbx_clinic_name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbx_clinic_name.TextChanged
        lbl_logo_text.Text = tbx_clinic_name.Text  'ロゴ（テキスト型）のラベルに反映
        lbl_logo_L_text.Text = tbx_clinic_name.Text  'ロゴ（テキスト型）のラベルに反映
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, so work is done only for the button
    ''' that becomes checked.
    ''' </summary>
    Private Sub rbtn_logo_text_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_logo_text.CheckedChanged
        If rbtn_logo_text.Checked Then
            lbl_logo_text.Visible = True
            lbl_logo_subtitle.Visible = cbx_logo_text_subtitle.Checked
            pbx_userlogo.Visible = False
            pbx_logo.Visible = True
            ' Calling the type handler directly redraws the text-logo previews for the current
            ' combo choice.
            cbbx_logo_text_type_SelectedIndexChanged(cbbx_logo_text_type, Nothing)
            pnl_logo_text_settings.Visible = True
            pnl_logo_img_settings.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hides every text-logo preview and settings panel and shows the uploaded image, the mirror of
    ''' the text-logo handler.
    ''' </summary>
    Private Sub rbtn_logo_img_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_logo_img.CheckedChanged
        If rbtn_logo_img.Checked Then
            lbl_logo_text.Visible = False
            lbl_logo_subtitle.Visible = False
            pbx_userlogo.Visible = True
            pbx_logo.Visible = False
            pnl_logo_text_settings.Visible = False
            pnl_logo_img_settings.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' The subtitle labels show only when the subtitle box and text-logo mode are both on; every
    ''' other combination hides them.
    ''' </summary>
    Private Sub cbx_logo_text_subtitle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_logo_text_subtitle.CheckedChanged
        If cbx_logo_text_subtitle.Checked Then
            If rbtn_logo_text.Checked Then
                lbl_logo_subtitle.Visible = True
                lbl_logo_L_subtitle.Visible = True
            Else
                lbl_logo_subtitle.Visible = False
                lbl_logo_L_subtitle.Visible = False
            End If
        Else
            lbl_logo_subtitle.Visible = False
            lbl_logo_L_subtitle.Visible = False
        End If
        MakeLabe()
    End Sub

    ''' <summary>
    ''' The size label text is what `getClinicDataQuery` saves, so it must follow the spinner value.
    ''' </summary>
    Private Sub updown_logo_text_size_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles updown_logo_text_size.ValueChanged

        Dim si As Integer = CInt(updown_logo_text_size.Value)

        lbl_logo_text_size.Text = CStr(si)

        '文字サイズの設定
        Dim f As Font = lbl_logo_text.Font
        lbl_logo_text.Font = New Font(f.Name, si, f.Style)  'テキストの種類、サイズ、スタイルをもとのフォントに反映

        '文字サイズの設定
        Dim f_l As Font = lbl_logo_L_text.Font
        ' The large preview uses double the size, e.g. a spinner value of 12 gives the large label
        ' a 24-point font.
        lbl_logo_L_text.Font = New Font(f_l.Name, si * 2, f_l.Style)  'テキストの種類、サイズ、スタイルをもとのフォントに反映
        MakeLabe()
    End Sub

    ''' <summary>
    ''' A new Font is built because fonts cannot be changed in place; this keeps the name and size
    ''' and sets either Bold or Regular only.
    ''' </summary>
    Private Sub cbx_logo_text_bold_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_logo_text_bold.CheckedChanged

        Dim f As Font = lbl_logo_text.Font
        lbl_logo_text.Font = New Font(f.Name, f.Size, If(cbx_logo_text_bold.Checked, FontStyle.Bold, FontStyle.Regular))  'テキストの種類、サイズ、スタイルをもとのフォントに反映

        Dim f_l As Font = lbl_logo_L_text.Font
        lbl_logo_L_text.Font = New Font(f_l.Name, f_l.Size, If(cbx_logo_text_bold.Checked, FontStyle.Bold, FontStyle.Regular))  'テキストの種類、サイズ、スタイルをもとのフォントに反映

    End Sub

    Private Sub tbx_logo_text_subtitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbx_logo_text_subtitle.TextChanged
        lbl_logo_subtitle.Text = tbx_logo_text_subtitle.Text  'ロゴ（サブタイトル）のラベルに反映
    End Sub

    ''' <summary>
    ''' Multiselect is on, but only `FileName`, the first chosen file, is used.
    ''' </summary>
    Private Sub btn_logo_regist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_logo_regist.Click
        Dim openLogoimg As New OpenFileDialog
        openLogoimg.Title = insert_img_title
        openLogoimg.Multiselect = True
        openLogoimg.FileName = ""

        If openLogoimg.ShowDialog() = DialogResult.OK Then

            '拡張子を取得する
            Dim img_type As String = Path.GetExtension(openLogoimg.FileName)
            ' The extension test ignores case, so ".PNG" and ".png" both pass; any other type
            ' shows a warning and leaves the current logo unchanged.
            If img_type.Equals(My.Resources.SLASH1 & My.Resources.JPG, StringComparison.CurrentCultureIgnoreCase) _
                OrElse img_type.Equals(My.Resources.SLASH1 & My.Resources.JPEG, StringComparison.CurrentCultureIgnoreCase) _
                OrElse img_type.Equals(My.Resources.SLASH1 & My.Resources.BMP, StringComparison.CurrentCultureIgnoreCase) _
                OrElse img_type.Equals(My.Resources.SLASH1 & My.Resources.GIF, StringComparison.CurrentCultureIgnoreCase) _
                OrElse img_type.Equals(My.Resources.SLASH1 & My.Resources.PNG, StringComparison.CurrentCultureIgnoreCase) _
                OrElse img_type.Equals(My.Resources.SLASH1 & My.Resources.TIFF, StringComparison.CurrentCultureIgnoreCase) Then
                _logo_type = img_type
            Else
                MessageBox.Show(My.Resources.MSG_LOGO_DATA_TYPE_RULES, altert, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If


            ' TIFF files go through `GetDecodeLogo`, and the stored type is then changed to PNG;
            ' other types are read by `GetImageDataBytes`.
            If _logo_type.Equals(My.Resources.SLASH1 & My.Resources.TIFF, StringComparison.CurrentCultureIgnoreCase) Then

                _byt_logo = GetDecodeLogo(openLogoimg.FileName)
                _logo_type = My.Resources.SLASH1 & My.Resources.PNG
            Else
                _byt_logo = GetImageDataBytes(openLogoimg.FileName)
            End If

            ' If the loader returns Nothing, the preview is not touched, but `_byt_logo` is now
            ' Nothing, so no image fragment is saved.
            If Not _byt_logo Is Nothing Then

                Dim ic As ImageConverter
                ic = New ImageConverter()
                ''ロゴ画像を読み込む読み込めないとエラーになる
                Dim mybmp1 As New Bitmap(PictureBox1.Width, PictureBox1.Height)
                Dim g As Graphics

                g = Graphics.FromImage(mybmp1)
                Using src As Image = CType(ic.ConvertFrom(_byt_logo), Image)
                    g.DrawImage(src, 0, 0, mybmp1.Width, mybmp1.Height)
                End Using
                g.Dispose()

                ' The old image is disposed only after the picture box points at the new one, so
                ' the box never shows a disposed image.
                Dim oldbm As Image = _logobm
                _logobm = CType(mybmp1.Clone(), Image)
                mybmp1.Dispose()

                pbx_userlogo.Image = _logobm
                If oldbm IsNot Nothing Then oldbm.Dispose()

                ' Converting the rescaled bitmap means the stored bytes match the preview rather
                ' than the original file.
                _byt_logo = ic.ConvertTo(_logobm, GetType(Byte()))


            End If

        End If

    End Sub


    ''' <summary>
    ''' Also called directly when text-logo mode turns on, with Nothing as the event arguments.
    ''' </summary>
    Private Sub cbbx_logo_text_type_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbbx_logo_text_type.SelectedIndexChanged

        Dim drs As DataRow() = _dt.Select(My.Resources.Getdata_TYPE_MST_Clinic & CStr(cbbx_logo_text_type.SelectedValue) & My.Resources.SQL_QUOTE)

        ' A missing row and a row whose HEIGHT is 0 both give 0.
        Dim type As Integer = If(drs.Length = 0, 0, CInt(drs(0)(My.Resources.HEIGHT)))

        MakeLabe()

        ' `MakeLabe` has already run, so for the default type the labels are refreshed while the
        ' picture boxes keep their last images.
        If type = 0 Then
            Return
        End If


        ' The metafile path is the exe folder, then the LOGO resource, then the LOGO_IMG file name
        ' from the matched row.
        Dim img_path As String = EXE_PATH & My.Resources.LOGO & CStr(drs(0)(My.Resources.LOGO_IMG))

        ' A missing file clears both previews instead of leaving the image from the previous type.
        If Not File.Exists(img_path) Then
            pbx_logo.Image = Nothing
            pbx_logo_L.Image = Nothing
            Return
        End If

        'ロゴ画像を読み込む読み込めないとエラーになる
        Dim mf As System.Drawing.Imaging.Metafile = CreateMetafile(img_path)
        If mf Is Nothing Then
            Return
        End If

        '受け入れ幅/高さに合わせた、実画像を描画する
        Dim mybmp1 As New Bitmap(mf.Width, mf.Height)
        ' Each bitmap has the metafile's size, but the metafile is drawn at the picture box size,
        ' so any extra area stays blank.
        Dim mybmp2 As Bitmap

        Using g As Graphics = Graphics.FromImage(mybmp1)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            ' High-quality bicubic interpolation smooths the scaling into the picture box size.
            g.DrawImage(mf, 0, 0, pbx_logo.Width, pbx_logo.Height)
            g.Dispose()

            'ロゴの設定がある項目はそこに反映
            Dim old1 As Image = pbx_logo.Image
            ' Same swap-then-dispose order as the upload handler, so the box never points at a
            ' disposed bitmap.
            pbx_logo.Image = mybmp1
            If old1 IsNot Nothing Then old1.Dispose()
            pbx_logo.Refresh()
        End Using


        '受け入れ幅/高さに合わせた、実画像を描画する
        mybmp2 = New Bitmap(mf.Width, mf.Height)

        Using g As Graphics = Graphics.FromImage(mybmp2)
            g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(mf, 0, 0, pbx_logo_L.Width, pbx_logo_L.Height)
            g.Dispose()

            'ロゴの設定がある項目はそこに反映
            Dim old2 As Image = pbx_logo_L.Image
            pbx_logo_L.Image = mybmp2
            If old2 IsNot Nothing Then old2.Dispose()
            pbx_logo_L.Refresh()
        End Using
        ' The metafile is disposed only after both bitmaps have been drawn from it.
        mf.Dispose()

    End Sub

    ''' <summary>
    ''' Renders the control as it is drawn on screen, writes it as PNG to the file named by
    ''' `CAPTURE_FILE`, overwriting that file, and returns the bitmap, which the caller must
    ''' dispose.
    ''' </summary>
    Private Function CaptureControlImage(ByVal ctl As Control) As Bitmap
        Dim img As New Bitmap(ctl.Width, ctl.Height)
        ctl.DrawToBitmap(img, New Rectangle(0, 0, ctl.Width, ctl.Height))
        img.Save(My.Resources.CAPTURE_FILE, System.Drawing.Imaging.ImageFormat.Png)
        Return img
    End Function

    ''' <summary>
    ''' Public entry that passes straight through to the private capture routine, so callers outside
    ''' the form also get the file written.
    ''' </summary>
    Public Function CaptureControl(ByVal ctrl As Control) As Bitmap
        Return CaptureControlImage(ctrl)
    End Function


#End Region


End Class
