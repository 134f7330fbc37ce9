' Loads one clinic record and the list of logo types from the master database, shows them in this
' form for editing, and writes the edited values back. Load fills dt_clinic and dt_logo_text,
' fills the logo-type combo box, checks the registry for a clinic name and wires the input
' handlers. Shown then calls setClinic, which needs both tables and the combo items already in
' place, to copy row 0 into the controls and decode the stored logo and home image bytes. On OK,
' RegistClinicData captures the small-logo panel as an image and sends it in one parameterized
' update, adding the logo and home image bytes when those options are selected. The decoded logo
' image is disposed when the form closes.
Imports System.Data.SqlClient

Partial Public Class FormClinicData
    Inherits System.Windows.Forms.Form

#Region "データ取得用定数"
    ''' <summary>
    ''' dt_clinic holds the clinic master rows, of which setClinic reads only row 0; dt_logo_text
    ''' holds the logo-type rows that supply the combo box text and are searched by id in setClinic.
    ''' </summary>
    Private dt_clinic As DataTable
    Private dt_logo_text As DataTable
    ''' <summary>
    ''' Filled in setClinic from the logo_text column, or with an empty string when that column is
    ''' DBNull.
    ''' </summary>
    Private media_query As String
    ''' <summary>
    ''' Raw logo bytes from the logo column, or Nothing for DBNull; RegistClinicData sends them only
    ''' when the image logo option is checked and they are not Nothing.
    ''' </summary>
    Private blob_image() As Byte
    ''' <summary>
    ''' Image decoded from blob_image and shown in pbx_userlogo; this form owns it and disposes it
    ''' in FormClosing.
    ''' </summary>
    Private user_defined_logo As Image
    ''' <summary>
    ''' Home image bytes from the img column; btn_ok_Click refuses to go on while the user image
    ''' option is checked and this is Nothing.
    ''' </summary>
    Private user_home_img_blob() As Byte
    ''' <summary>
    ''' Starts False; only when True does RegistClinicData ask for confirmation and then call
    ''' updateDoraemon and BackUp_Home_img.
    ''' </summary>
    Private is_user_img_blob_changed As Boolean
#End Region
    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub FormClinicData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'クリニック情報の取得
        Call GetClinicData()
        'ロゴ設定パネルの位置合わせ
        pnl_logo_img_settings.Location = pnl_logo_text_settings.Location
        'ロゴ種別の取得
        dt_logo_text = New DataTable
        ' The adapter is built from the connection string, so Fill opens and closes its own
        ' connection.
        Using ad As New SqlDataAdapter(setQuery(Letters.master, MST_LOGO), ConString)
            ad.Fill(dt_logo_text)
        End Using
        'ロゴ種別コンボボックスの設定
        cbbx_logo_text_type.SelectedIndex = -1
        ' Items are added in table row order; setClinic later finds the selection by its text with
        ' IndexOf, not by position.
        For Each dr As DataRow In dt_logo_text.Rows
            cbbx_logo_text_type.Items.Add(dr.Item(Letters.clinic_name_type.ToString))
        Next
        ' Puts the user home image panel at the default picture box position so the two occupy the
        ' same spot.
        pnl_home_img_user.Location = pbx_home_img_default.Location

        ' When the registry lookup yields an empty clinic name, the trial warnings are shown and
        ' the clinic name box and logo register button are disabled, so neither can be changed in
        ' that state.
        Dim clinic_name = GetRegValue(Letters.SoftWareName, Letters.clinic_name, "")
        If clinic_name = "" Then
            lbl_warn_trial_clinic_name.Visible = True
            lbl_warn_trial_logo.Visible = True
            tbx_clinic_name.Enabled = False
            btn_logo_regist.Enabled = False
        End If

        'コントロールのイベント設定
        Call SetControlEvent()
    End Sub

    ''' <summary>
    ''' 入力コントロールのイベント設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlEvent()
        ' Each free-text box gets the same set: color change on Enter and Leave, select-all on
        ' focus, the Enter-key handler on KeyPress, ConvertToWide on Validated and Hiragana IME
        ' mode. Postcode, tel and fax instead take the numeric-and-hyphen KeyPress filter and get
        ' neither ConvertToWide nor an IME mode.
        AddHandler tbx_clinic_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_name.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_name.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_name.Validated, AddressOf ConvertToWide
        tbx_clinic_name.ImeMode = ImeMode.Hiragana
        AddHandler tbx_clinic_director.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_director.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_director.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_director.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_director.Validated, AddressOf ConvertToWide
        tbx_clinic_director.ImeMode = ImeMode.Hiragana
        AddHandler tbx_clinic_job_title.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_job_title.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_job_title.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_job_title.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_job_title.Validated, AddressOf ConvertToWide
        tbx_clinic_job_title.ImeMode = ImeMode.Hiragana
        AddHandler tbx_clinic_nickname.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_nickname.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_nickname.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_nickname.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_nickname.Validated, AddressOf ConvertToWide
        tbx_clinic_nickname.ImeMode = ImeMode.Hiragana
        AddHandler tbx_clinic_postcode.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_postcode.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_postcode.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_postcode.KeyPress, AddressOf InputControlNumericAndHyphon
        AddHandler tbx_clinic_addr.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_addr.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_addr.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_addr.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_addr.Validated, AddressOf ConvertToWide
        tbx_clinic_addr.ImeMode = ImeMode.Hiragana
        AddHandler tbx_clinic_tel.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_tel.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_tel.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_tel.KeyPress, AddressOf InputControlNumericAndHyphon
        AddHandler tbx_clinic_fax.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_fax.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_fax.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_fax.KeyPress, AddressOf InputControlNumericAndHyphon
        AddHandler tbx_clinic_contact_info.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_contact_info.GotFocus, AddressOf SelectAllText
        AddHandler tbx_clinic_contact_info.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_contact_info.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_clinic_contact_info.Validated, AddressOf ConvertToWide
        tbx_clinic_contact_info.ImeMode = ImeMode.Hiragana
        AddHandler tbx_bank_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_bank_name.GotFocus, AddressOf SelectAllText
        AddHandler tbx_bank_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_bank_name.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_bank_name.Validated, AddressOf ConvertToWide
        tbx_bank_name.ImeMode = ImeMode.Hiragana
        AddHandler tbx_bank_account_no.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_bank_account_no.GotFocus, AddressOf SelectAllText
        AddHandler tbx_bank_account_no.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_bank_account_no.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_bank_account_no.Validated, AddressOf ConvertToWide
        tbx_bank_account_no.ImeMode = ImeMode.Hiragana
        AddHandler tbx_bank_account_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_bank_account_name.GotFocus, AddressOf SelectAllText
        AddHandler tbx_bank_account_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_bank_account_name.KeyPress, AddressOf InputControlEnterKey
        AddHandler tbx_bank_account_name.Validated, AddressOf ConvertToWide
        tbx_bank_account_name.ImeMode = ImeMode.Hiragana
        ' The combo box only gets the color change, and the size spinner's KeyDown goes to the
        ' same handler the text boxes use for KeyPress.
        AddHandler cbbx_logo_text_type.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler cbbx_logo_text_type.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_logo_text_subtitle.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_logo_text_subtitle.GotFocus, AddressOf SelectAllText
        AddHandler tbx_logo_text_subtitle.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_logo_text_subtitle.KeyPress, AddressOf InputControlEnterKey
        AddHandler updown_logo_text_size.KeyDown, AddressOf InputControlEnterKey
    End Sub

    ''' <summary>
    ''' Runs after Load, so setClinic can rely on dt_clinic, dt_logo_text and the combo items
    ''' already being filled.
    ''' </summary>
    Private Sub FormClinicData_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'クリニックデータのセット
        Call setClinic()

    End Sub
    ''' <summary>
    ''' Frees the decoded logo when the form closes; resetting the field to Nothing keeps a later
    ''' close from disposing it twice.
    ''' </summary>
    Private Sub FormClinicData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If user_defined_logo IsNot Nothing Then
            user_defined_logo.Dispose()
            user_defined_logo = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: the user home image must exist when its option is chosen, then a
    ''' confirmation whose default button is Cancel. Only a successful RegistClinicData sets
    ''' DialogResult to OK, which closes a modally shown form, so on failure the form stays open for
    ''' correction.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If rbtn_img_user.Checked Then
            If user_home_img_blob Is Nothing Then '未選択の場合画像を選択のメッセージを返す
                MessageBox.Show(MessageList.tbx_regist_msg.Item(MessageNameList.SELECT_IMG), MessageTitle.ASK, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
        If MessageBox.Show(MessageList.tbx_regist_msg.Item(MessageNameList.SET_CLINIC_INFO), MessageTitle.ASK, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then
            If RegistClinicData() Then
                Me.DialogResult = DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets Cancel before closing so the caller can tell the form was dismissed without saving.
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
#Region "function"
    ''' <summary>
    ''' クリニックデータの取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetClinicData()
        'クリニック情報取得
        dt_clinic = New DataTable
        ' With no row a message is shown but Load goes on; setClinic then exits at once and the
        ' controls keep their designer values.
        Using ad = New SqlDataAdapter(setQuery(Letters.master, MST_CLINIC), ConString)
            ad.Fill(dt_clinic)
            If dt_clinic.Rows.Count = 0 Then
                MessageBox.Show(MessageList.Item(MessageNameList.NO_CLINIC_INFO), Letters.NODATA, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Using
    End Sub

    Private Sub setClinic()
        If dt_clinic.Rows.Count = 0 Then
            Exit Sub
        End If

        ' Only the first row is used, even if the table holds more.
        Dim r As DataRow = dt_clinic.Rows(0)
        'クリニック情報の設定
        Dim rString As String
        '郵便番号
        rString = commas(r.Item(Letters.postcode))
        ' The postcode is split only when it is exactly seven characters, e.g. "1234567" becomes
        ' "123", Letters.hyphen, "4567"; any other length, or a value equal to Letters.postcode,
        ' gives an empty box.
        If rString.Length <> 7 OrElse rString = Letters.postcode Then
            rString = ""
        Else
            rString = rString.Substring(0, 3) & Letters.hyphen & rString.Substring(3)
        End If

        tbx_clinic_name.Text = commas(r.Item(Letters.clinic_name))
        If tbx_clinic_name.Text = "" Then
            lbl_logo_text.Text = tbx_clinic_name.Text
            lbl_logo_L_text.Text = tbx_clinic_name.Text
        End If
        tbx_clinic_director.Text = commas(r.Item(Letters.clinic_director))
        tbx_clinic_job_title.Text = commas(r.Item(Letters.clinic_job_title))
        tbx_clinic_nickname.Text = commas(r.Item(Letters.clinic_nickname))
        tbx_clinic_postcode.Text = rString
        tbx_clinic_addr.Text = commas(r.Item(Letters.clinic_addr))
        tbx_clinic_tel.Text = commas(r.Item(Letters.clinic_tel))
        tbx_clinic_fax.Text = commas(r.Item(Letters.clinic_fax))
        tbx_clinic_contact_info.Text = commas(r.Item(Letters.clinic_contact_info))
        tbx_bank_name.Text = commas(r.Item(Letters.bank_name))
        tbx_bank_account_no.Text = commas(r.Item(Letters.bank_account_no))
        tbx_bank_account_name.Text = commas(r.Item(Letters.bank_account_name))
        'ロゴデータの設定
        Dim logo_type As Integer = 1
        'タイプが未設定の場合は１をセット
        If IsDBNull(r.Item(Letters.logo_type)) Then
            logo_type = 1
        Else
            ' A stored logo_type must match a clinic_name_id row in dt_logo_text, because the
            ' lookup below takes element 0 of the Select result and throws when nothing matches.
            logo_type = CInt(r.Item(Letters.logo_type))
        End If
        Dim wstring As String = CStr(dt_logo_text.Select(queryWhere(Letters.clinic_name_id, logo_type.ToString))(0).Item(Letters.clinic_name_type))
        ' IndexOf returns -1 when the type text is not among the combo items, which leaves nothing
        ' selected.
        Dim selected_index = cbbx_logo_text_type.Items.IndexOf(wstring)
        cbbx_logo_text_type.SelectedIndex = selected_index
        '種別（可変　画像：1 , 種別テキスト：0）
        If CBool(r.Item(Letters.logo_variable)) Then
            rbtn_logo_img.Checked = True
        Else
            rbtn_logo_text.Checked = True
        End If
        '任意ロゴテキスト
        If IsDBNull(r.Item(Letters.logo_text)) Then
            media_query = ""
        Else
            media_query = CStr(r.Item(Letters.logo_text))
        End If

        '任意ロゴ
        If IsDBNull(r.Item(Letters.logo)) Then
            blob_image = Nothing
        Else
            blob_image = CType(r.Item(Letters.logo), Byte())
        End If
        ' ImageConverter decodes the bytes into an Image; if they are not a readable image, the
        ' error text is shown, the field and picture box are cleared, and loading continues.
        If blob_image IsNot Nothing Then
            Try
                Dim imgcnv As New ImageConverter
                user_defined_logo = CType(imgcnv.ConvertFrom(blob_image), Image)
                pbx_userlogo.Image = user_defined_logo
            Catch ex As Exception
                MessageBox.Show(MessageList.tbx_error_msg.Item(MessageNameList.FILE_OPEN_ERROR) + vbNewLine + ex.ToString, MessageTitle.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                user_defined_logo = Nothing
                pbx_userlogo.Image = Nothing
            End Try
        End If
        'ロゴテキストタイトルサイズの設定
        updown_logo_text_size.Value = CDec(r.Item(Letters.h1_font_size))
        ' The label font is rebuilt from the spinner value, keeping the current family and style;
        ' setting Value above throws if the stored size lies outside the spinner's Minimum and
        ' Maximum.
        Dim current_font = lbl_logo_text.Font
        lbl_logo_text.Font = New Font(current_font.FontFamily, CSng(updown_logo_text_size.Value), current_font.Style)
        'ロゴサブタイトルの設定
        cbx_logo_text_subtitle.Checked = CBool(r.Item(Letters.display_subtitle))
        ' The subtitle text goes both to the edit box and to the preview label.
        tbx_logo_text_subtitle.Text = commas(r.Item(Letters.h2_text))
        lbl_logo_subtitle.Text = commas(r.Item(Letters.h2_text))
        cbx_logo_text_bold.Checked = CBool(r.Item(Letters.h1_bold))
        '小型ロゴの設定は、コンボボックスのクリック時に変化するため、あらかじめイベントを発生させる
        Call ComboBoxSelectedIndexChanged(cbbx_logo_text_type, Nothing)
        'ホームで用いるイメージ
        If IsDBNull(r.Item(Letters.img)) Then
            user_home_img_blob = Nothing
        Else
            user_home_img_blob = CType(r.Item(Letters.img), Byte())
        End If
        'ホーム表示をセット
        Call setHomeImage(user_home_img_blob)
        ' The home image bytes reach setHomeImage before either radio button is checked.
        If CBool(r.Item(Letters.use_custom_home)) Then
            rbtn_img_user.Checked = True
        Else
            rbtn_img_default.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the update command ran without an exception. Answering No to the copy
    ''' prompt leaves by Exit Function with the return value still False, so btn_ok_Click keeps the
    ''' form open.
    ''' </summary>
    Private Function RegistClinicData() As Boolean
        Dim execute_result As Boolean = False
        ' The two L labels are hidden before pnl_logo_l is captured and are not shown again in
        ' this method.
        lbl_logo_L_text.Hide()
        lbl_logo_L_subtitle.Hide()
        Using cn As New SqlConnection(ConString)
            Dim cm As SqlCommand = cn.CreateCommand()
            ' Open sits outside the Try, so a failure to connect is not caught by this method's
            ' handler.
            cn.Open()
            Try
                '小型ロゴをイメージとして登録
                Dim logo_cvt = New ImageConverter
                ' The captured panel is converted to image bytes by ImageConverter, and the
                ' parameter size is set to their exact length.
                Dim logo_img As Byte() = DirectCast(logo_cvt.ConvertTo(CaptureControl(pnl_logo_l), GetType(Byte())), Byte())
                cm.Parameters.Add(Letters.logo_img_clinic, SqlDbType.Binary, logo_img.Length).Value = logo_img
                'ロゴタイトル設定タイプにてイメージの選択時のみ更新
                If rbtn_logo_img.Checked Then
                    ' The logo and img parameters are added only in these cases, so the set of
                    ' parameters varies with the chosen options; the command text from
                    ' GetUpdateClinicQuery is assigned after they are added.
                    If blob_image IsNot Nothing Then
                        cm.Parameters.Add(Letters.logo, SqlDbType.Binary, blob_image.Length).Value = blob_image
                    End If
                End If
                'ホーム画像はユーザー定義の選択時のみ更新
                If rbtn_img_user.Checked Then
                    If user_home_img_blob IsNot Nothing Then
                        If is_user_img_blob_changed Then
                            'is_user_img_blob_changedはユーザー定義の変更があった場合のみTrueとする
                            If MessageBox.Show(MessageList.tbx_regist_msg.Item(MessageNameList.COPY_DEFAULT_HOME_IMG), MessageTitle.ASK, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                                ' Both calls run before the update command, so they have already
                                ' taken effect even if the update then fails.
                                Call updateDoraemon()
                                Call BackUp_Home_img()
                            Else
                                cn.Close()
                                Exit Function
                            End If
                        End If
                        'ユーザー定義がある場合
                        cm.Parameters.Add(Letters.img, SqlDbType.Binary, user_home_img_blob.Length).Value = user_home_img_blob

                    End If
                End If
                cm.CommandText = GetUpdateClinicQuery()
                cm.ExecuteNonQuery()
                execute_result = True
            Catch ex As Exception
                ' Any failure in capture, conversion or the update is reported by message only and
                ' becomes a False result.
                execute_result = False
                MessageBox.Show(ex.Message)
            End Try
            cn.Close()
        End Using
        Return execute_result
    End Function

#End Region

End Class
