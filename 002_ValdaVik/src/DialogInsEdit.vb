''' <summary>
''' Edits the insurance-link settings held in a caller-supplied DataTable. The settings are copied
''' into the form on load and written back to every row when OK is pressed. The constructor fixes
''' the insurance type: one type hides the email section, and Load uses the type to choose the
''' captions. Load reads Rows(0) and wires the text-box handlers through InitCtrlAttribute before
''' filling the fields. The test button runs the executable at CMN.browser with the type, URL and
''' dialog centre as arguments, and blocks until that program exits.
''' </summary>
Public Class DialogInsEdit

    ''' <summary>
    ''' Insurance type chosen by the caller. It drives the captions, the email visibility and the
    ''' type argument passed to the launched program.
    ''' </summary>
    Dim pMode As FormIns.InsType
    ''' <summary>
    ''' Reference to the caller's table, so the edits made in btn_ok_Click are seen by the caller
    ''' without a copy back.
    ''' </summary>
    Dim pDT As DataTable
    ''' <summary>
    ''' Holds the launched process only while btn_test_web_Click runs, and is reset to Nothing
    ''' afterwards.
    ''' </summary>
    Private pP As Process = Nothing

    Public Sub New(ByVal ins_type As FormIns.InsType, ByVal dt_edit As DataTable)

        ' 設計者で必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        pMode = ins_type
        pDT = dt_edit
        ' The form shrinks by the email group's height so no blank gap remains. This runs only in
        ' the constructor, and pMode is not changed after it.
        If pMode = FormIns.InsType.IPet Then
            '犬、猫の場合、メール一切使わない
            pnl_email.Visible = False
            gbx_email.Visible = False
            Me.Height -= gbx_email.Height
        End If
    End Sub

    Private Sub DialogInsEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Only three types are handled. Any other value keeps the designer captions.
        Select Case pMode
            Case FormIns.InsType.Anicom
                Me.Text = "編集-ANICOM－"
                lbl_ins_corp.Text = "アニコム損保"
                lbl_web_info.Text = "アニコムのサイト E-gao（http://www.e-gao.net/pet/regist/regi_petdata.aspx）に登録しているURLを登録してください。"
            Case FormIns.InsType.IPet
                Me.Text = "編集-ペットメディカルサポート－"
                lbl_ins_corp.Text = "ペットメディカルサポート"
                lbl_web_info.Text = "ペットメディカルサポートのサイト（http://www.pms.gr.jp/user/doubutube.html）に登録しているURLを登録してください。"
            Case FormIns.InsType.PetAndFamily
                Me.Text = "編集-日新火災--"
                lbl_ins_corp.Text = "日新火災"
                lbl_web_info.Text = "日新火災のサイト（http://anshin.nisshinfire.biglobe.ne.jp/security/log_sub.php?m_no=861000）に登録しているURLを登録してください。"
        End Select

        ' Handlers are wired before the fields are filled, so the TextChanged handlers also run
        ' when the loaded text differs from the designer text.
        InitCtrlAttribute()

        '編集用DTから取得してフォームに割り当て
        Dim dr As DataRow = pDT.Rows(0)

        'ラジオ、CB
        If CBool(dr("is_use_insurance")) Then
            ' Setting either radio button raises its CheckedChanged handler, which enables or
            ' disables the insurance panel to match the stored flag.
            rbtn_use_ins.Checked = True
        Else
            rbtn_notuse_ins.Checked = True
        End If

        'TBX
        '共通
        tbx_clinic_code.Text = CStr(dr("code"))
        ' Unlike addr, subject, body and sig, the code, attending and url columns have no DBNull
        ' check. A null there makes CStr throw.
        tbx_clinic_attending.Text = CStr(dr("attending"))

        'WEB
        cbx_is_use_web.Checked = CBool(dr("is_use_web"))
        '(画面編集,起動は不要)
        tbx_url.Text = CStr(dr("url"))

        'Mail
        '(送信は不要、編集のみ)
        tbx_email_addr.Text = If(IsDBNull(dr("addr")), "", CStr(dr("addr")))
        tbx_email_subject.Text = If(IsDBNull(dr("subject")), "", CStr(dr("subject")))
        tbx_email_body.Text = If(IsDBNull(dr("body")), "", CStr(dr("body")))
        ' sig is saved as 1 or 0 and read back with CBool. A null value shows as unchecked.
        cbx_sig.Checked = If(IsDBNull(dr("sig")), False, CBool(dr("sig")))


    End Sub

#Region "登録、修正ダイアログ用フィールドの見栄え調整イベント"
    ''' <summary>
    ''' Adds the colour, select-all and key-press handlers to each text box, except that the body
    ''' box gets no KeyPress handler. ImeMode is Disable for code, URL and address, and Hiragana for
    ''' attending, subject and body. AddHandler stacks handlers, so calling this twice would run
    ''' each handler twice; Load calls it once.
    ''' </summary>
    Private Sub InitCtrlAttribute()
        '----テキストボックスの設定----
        '全てのテキストボックスのEnterイベントに処理を追加
        AddHandler tbx_clinic_code.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_code.Enter, AddressOf SelectText
        AddHandler tbx_clinic_code.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_code.KeyPress, AddressOf TextBox_KeyPress
        tbx_clinic_code.ImeMode = System.Windows.Forms.ImeMode.Disable
        AddHandler tbx_clinic_attending.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_clinic_attending.Enter, AddressOf SelectText
        AddHandler tbx_clinic_attending.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_clinic_attending.KeyPress, AddressOf TextBox_KeyPress
        AddHandler tbx_clinic_attending.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_clinic_attending.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        AddHandler tbx_url.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_url.Enter, AddressOf SelectText
        AddHandler tbx_url.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_url.KeyPress, AddressOf TextBox_KeyPress
        tbx_url.ImeMode = System.Windows.Forms.ImeMode.Disable
        AddHandler tbx_email_addr.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_email_addr.Enter, AddressOf SelectText
        AddHandler tbx_email_addr.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_email_addr.KeyPress, AddressOf TextBox_KeyPress
        tbx_email_addr.ImeMode = System.Windows.Forms.ImeMode.Disable

        AddHandler tbx_email_subject.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_email_subject.Enter, AddressOf SelectText
        AddHandler tbx_email_subject.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_email_subject.KeyPress, AddressOf TextBox_KeyPress
        AddHandler tbx_email_subject.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_email_subject.ImeMode = System.Windows.Forms.ImeMode.Hiragana

        '自由記入TBX
        AddHandler tbx_email_body.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_email_body.Enter, AddressOf SelectText
        AddHandler tbx_email_body.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_email_body.TextChanged, AddressOf TextBoxTextChangedCheck

        tbx_email_body.ImeMode = System.Windows.Forms.ImeMode.Hiragana
    End Sub
#End Region

#Region "確定ボタン押下時のイベント"
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        '未入力チェック
        Dim url As String = tbx_url.Text.Trim

        ' Only the URL is required, and only when web use is checked. Returning without setting
        ' DialogResult keeps the dialog open for correction.
        If cbx_is_use_web.Checked AndAlso url = "" Then
            MessageBox.Show(My.Resources.InfoMessage227, My.Resources.InfoMessage228, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        '編集後のデータを保存
        For Each dr As DataRow In pDT.Rows
            ' Checkbox and radio states are stored as the integers 1 or 0, not as booleans.
            dr("is_use_insurance") = If(rbtn_use_ins.Checked, 1, 0)
            dr("is_use_web") = If(cbx_is_use_web.Checked, 1, 0)
            ' The trimmed URL is saved, so "  abc " is stored as "abc".
            dr("url") = url
            dr("addr") = tbx_email_addr.Text
            dr("subject") = tbx_email_subject.Text
            dr("body") = tbx_email_body.Text
            dr("sig") = If(cbx_sig.Checked, 1, 0)
            dr("code") = tbx_clinic_code.Text
            dr("attending") = tbx_clinic_attending.Text
        Next

        'OK
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "キャンセルボタン押下時のイベント"
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

#Region "事務所情報の有無別表示変更"
    'アニコム保険を使用しない場合、ID、当番Drを無効にする
    Private Sub rbtn_use_ins_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_use_ins.CheckedChanged
        ' Each handler acts only when its own button becomes checked. The pair keeps the label and
        ' panel in step with whichever button is selected.
        If rbtn_use_ins.Checked = True Then
            lbl_ins_info.Visible = True
            pnl_ins_data.Enabled = True
        End If
    End Sub

    Private Sub rbtn_notuse_ins_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_notuse_ins.CheckedChanged
        If rbtn_notuse_ins.Checked = True Then
            lbl_ins_info.Visible = False
            pnl_ins_data.Enabled = False
        End If
    End Sub

#End Region

#Region "Webのフィールド有効無効"
    Private Sub cbx_is_use_web_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbx_is_use_web.CheckedChanged
        ' The URL panel follows the checkbox. This also runs when Load sets the checkbox from the
        ' row and the value changes.
        pnl_web.Enabled = cbx_is_use_web.Checked
    End Sub

    Private Sub cbx_is_use_web_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbx_is_use_web.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus like Tab. Handled stops the key from being processed further.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
#End Region

#Region "Enter→TAB"
    Private Sub rbtn_ins_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbtn_notuse_ins.KeyDown, rbtn_use_ins.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
#End Region

#Region "病院WebのURL起動"
    Private Sub btn_test_web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_test_web.Click
        Dim url As String = tbx_url.Text
        ' The check uses the untrimmed text, unlike btn_ok_Click, so text made only of spaces
        ' passes here.
        If url = "" Then
            MessageBox.Show(My.Resources.InfoMessage1143, My.Resources.InfoMessage1144, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The path is checked before starting the process, so a missing executable gives a message
        ' rather than an exception from Start.
        If IO.File.Exists(CMN.browser) = False Then
            'デフォルトブラウザ
            MessageBox.Show(My.Resources.FileNotFoundMessage7 & CMN.browser & My.Resources.FoundedErrorMessage2, My.Resources.Err704Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        '画面にログイン情報を作成
        Me.Cursor = Cursors.WaitCursor
        pP = New System.Diagnostics.Process
        pP.StartInfo.FileName = CMN.browser

        Dim app_arg As String = "--app="
        ' The type is sent as the enum's integer value, not its name.
        Dim pet_ins_type As String = CStr(CInt(pMode))
        ' Embedded double quotes become %22 so the URL cannot close its quoted argument early.
        Dim url_send As String = url.Replace("""", "%22")
        ' Integer division gives the dialog centre. For example, Left 100, Width 400, Top 50 and
        ' Height 300 give "300,200".
        Dim pos As String = CStr(Me.Left + Me.Width \ 2) & "," & CStr(Me.Top + Me.Height \ 2)
        ' Each of the four values is wrapped in quotes, giving for example "--app=" "<type>"
        ' "<url>" "300,200".
        pP.StartInfo.Arguments = """" & app_arg & """ """ & pet_ins_type & """ """ & url_send & """ """ & pos & """"

        pP.Start()
        ' WaitForExit blocks the UI thread until the launched program closes, so the dialog does
        ' not respond until then.
        pP.WaitForExit()

        Me.Cursor = Cursors.Default
        ' The process object is released and the field cleared once the program has exited.
        pP.Dispose()
        pP = Nothing


    End Sub
#End Region


End Class
