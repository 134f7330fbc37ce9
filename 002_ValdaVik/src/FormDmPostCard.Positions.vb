' Loads, edits, previews and saves the DM postcard layout: the postpaid mark choice, three on/off
' flags, and x,y offsets for four printed blocks. LoadSettings fills the controls from the first
' row of getDataTable and getDataTableP while isModified is True, so the change handlers it
' triggers skip the preview, and clears the flag at the end. After that, a control change calls
' RefreshPreview when isModified is False. The postpaid mark lives in two fields: m_metafile for
' vector images and postpaidMark for the Bitmap shown in pbx_postpaid. On OK, UpdateData writes
' the setting row and the position row in one transaction, using SQL text from CreateSettingSql
' and CreatePositionSql.
Imports System.Text
Imports System.Drawing.Drawing2D
Imports W

Partial Public Class FormDmPostCard
    Inherits System.Windows.Forms.Form

#Region "初期処理"

    ''' <summary>
    ''' データロード
    ''' </summary>
    Private Sub LoadSettings()

        ' マウス移動抑止
        isModified = True

        '----- 設定データ -----

        ' 後納
        Select Case CInt(getDataTable.Rows(0)(ap.ibd))

            ' The mark code is shared with CreateSettingSql: -1 means postpaid printing is off, 0
            ' means the registered image, and 1 to 4 mean metafiles(0) to metafiles(3). Because of
            ' this, metafiles must hold at least four images.
            Case -1
                ' Clearing both image fields makes the later assignment to pbx_postpaid show no
                ' image.
                cbx_postpaid.Checked = False
                m_metafile = Nothing
                postpaidMark = Nothing

            Case 0
                rbtn_postpaid_org.Checked = True
                cbx_postpaid.Checked = True
                btn_postpaid_regist.Enabled = True
                ' With no registered bytes, code 0 still selects the original option but shows no
                ' mark, and registration stays enabled so one can be added.
                If settingImage Is Nothing Then
                    m_metafile = Nothing
                    postpaidMark = Nothing

                Else
                    ' ImageConverter turns the stored bytes into a Metafile when settingText ends
                    ' with ap.fzh(), which is rasterized below. Otherwise it turns them into a
                    ' Bitmap that is used as is, and m_metafile is cleared so the rasterizing step
                    ' is skipped.
                    Dim cv As New ImageConverter()
                    'Metafileの生成
                    If settingText.EndsWith(ap.fzh(), StringComparison.CurrentCultureIgnoreCase) Then
                        m_metafile = CType(cv.ConvertFrom(settingImage), Imaging.Metafile)
                    Else
                        m_metafile = Nothing
                        postpaidMark = CType(cv.ConvertFrom(settingImage), Bitmap)
                    End If
                End If

            Case 1
                rbtn_postpaid_1.Checked = True
                cbx_postpaid.Checked = True
                ' Codes 1 to 4 take an entry from metafiles and disable registration, because
                ' UpdateData stores settingImage only while the original option is selected.
                m_metafile = metafiles(0)
                btn_postpaid_regist.Enabled = False

            Case 2
                rbtn_postpaid_2.Checked = True
                cbx_postpaid.Checked = True
                m_metafile = metafiles(1)
                btn_postpaid_regist.Enabled = False

            Case 3
                rbtn_postpaid_3.Checked = True
                cbx_postpaid.Checked = True
                m_metafile = metafiles(2)
                btn_postpaid_regist.Enabled = False

            Case 4
                rbtn_postpaid_4.Checked = True
                cbx_postpaid.Checked = True
                m_metafile = metafiles(3)
                btn_postpaid_regist.Enabled = False

        End Select

        '後納
        If m_metafile IsNot Nothing Then
            '描画用領域
            postpaidMark = New Bitmap(m_metafile.Width, m_metafile.Height)
            'Graphicsオブジェクトの作成
            Dim g As Graphics = Graphics.FromImage(postpaidMark)

            ' The bitmap has the metafile's own size, e.g. a 300×150 metafile gives a 300×150
            ' bitmap, so the picture box shows a raster copy drawn with bicubic interpolation.
            Try
                '補間方法として高品質双三次補間を指定する
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                '画像を描画する
                g.DrawImage(m_metafile, 0, 0, postpaidMark.Width, postpaidMark.Height)
                g.Dispose()
            Finally
                If g IsNot Nothing Then
                    g.Dispose()
                End If
            End Try
        End If

        ' cbx_postpaid was checked inside the Select Case, before the mark was built, so its
        ' handler may have shown an earlier postpaidMark; this assignment brings the picture box
        ' up to date.
        pbx_postpaid.Image = postpaidMark
        pbx_postpaid.Refresh()

        ' The flags are read with CBool, so any nonzero value counts as checked; CreateSettingSql
        ' writes them back as 1 or 0.
        cbx_postcode_cap.Checked = CBool(getDataTable.Rows(0)(ap.ibe))
        cbx_line_divide.Checked = CBool(getDataTable.Rows(0)(ap.ibf))
        cbx_clinic.Checked = CBool(getDataTable.Rows(0)(ap.ibg))

        Dim data_row As DataRow = getDataTableP.Rows(0)

        ' Each position column holds an "x,y" pair, e.g. "12,34" splits into "12" and "34" for X
        ' and Y. Text without a comma leaves one element, so axy(1) throws
        ' IndexOutOfRangeException, and a number outside the control's Minimum–Maximum makes the
        ' Value setter throw ArgumentOutOfRangeException.
        Dim axy As String() = CStr(data_row(ap.ibh)).Split(","c)
        updown_postcode_x.Value = axy(0)
        updown_postcode_y.Value = axy(1)

        axy = CStr(data_row(ap.ibi)).Split(","c)
        updown_addr_x.Value = axy(0)
        updown_addr_y.Value = axy(1)

        axy = CStr(data_row(ap.ibj)).Split(","c)
        updown_dm_x.Value = axy(0)
        updown_dm_y.Value = axy(1)

        axy = CStr(data_row(ap.ibk)).Split(","c)
        updown_clinic_x.Value = axy(0)
        updown_clinic_y.Value = axy(1)

        ' マウス操作有効
        isModified = False
    End Sub

#End Region

#Region "ボタン制御"

    ''' <summary>
    ''' ボタン制御（ＯＫ）
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ok.Click
        ' The confirmation defaults to the second button, so pressing Enter answers No; any answer
        ' but Yes leaves the form open with nothing saved.
        If MessageBox.Show(ap.ibc, ap.bck, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) _
                                            <> Windows.Forms.DialogResult.Yes Then Return

        ' DialogResult is set only after the transaction commits, which closes the modal form; on
        ' failure the form stays open for another attempt.
        If UpdateData() Then

            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' ボタン制御（閉じる）
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_cancel.Click
        ' No database write happens on this path.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

#End Region

#Region "印刷"

    ''' <summary>Rabioボタン(後納項目の選択)</summary>
    Private Sub rbtn_postpaid_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbtn_postpaid_org.CheckedChanged, rbtn_postpaid_4.CheckedChanged, rbtn_postpaid_3.CheckedChanged, rbtn_postpaid_2.CheckedChanged, rbtn_postpaid_1.CheckedChanged
        ' One handler serves all five postpaid radio buttons, and the sender's Name picks the
        ' image. It does not test rbtn.Checked, so it also runs for the button that is being
        ' unchecked.
        Dim rbtn As RadioButton = CType(sender, RadioButton)
        Select Case rbtn.Name
            Case rbtn_postpaid_1.Name
                m_metafile = metafiles(0)
                btn_postpaid_regist.Enabled = False

            Case rbtn_postpaid_2.Name
                m_metafile = metafiles(1)
                btn_postpaid_regist.Enabled = False

            Case rbtn_postpaid_3.Name
                m_metafile = metafiles(2)
                btn_postpaid_regist.Enabled = False

            Case rbtn_postpaid_4.Name
                m_metafile = metafiles(3)
                btn_postpaid_regist.Enabled = False

            Case rbtn_postpaid_org.Name
                btn_postpaid_regist.Enabled = True
                ' This follows the same conversion rule as Case 0 in LoadSettings: the registered
                ' bytes become a Metafile or a Bitmap depending on how settingText ends.
                If settingImage Is Nothing Then
                    m_metafile = Nothing
                    postpaidMark = Nothing

                Else
                    Dim cv As New ImageConverter()
                    'Metafileの作成
                    If settingText.EndsWith(ap.fzh(), StringComparison.CurrentCultureIgnoreCase) Then
                        m_metafile = CType(cv.ConvertFrom(settingImage), Imaging.Metafile)
                    Else
                        postpaidMark = CType(cv.ConvertFrom(settingImage), Bitmap)
                        m_metafile = Nothing
                    End If
                End If
        End Select

        If m_metafile IsNot Nothing Then
            '描画用領域
            If postpaidMark IsNot Nothing Then
                ' The previous Bitmap is disposed before the new rasterized copy replaces it.
                postpaidMark.Dispose()
            End If
            postpaidMark = New Bitmap(m_metafile.Width, m_metafile.Height)
            'Graphicsオブジェクトの作成
            Dim g As Graphics = Graphics.FromImage(postpaidMark)

            '補間方法として高品質双三次補間を指定する
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            '画像を描画する
            g.DrawImage(m_metafile, 0, 0, postpaidMark.Width, postpaidMark.Height)
            g.Dispose()
        End If

        pbx_postpaid.Image = postpaidMark
        pbx_postpaid.Refresh()

        ' Every handler follows the same pattern: it calls RefreshPreview() only while isModified is
        ' False, and it sets isModified to True first.
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If

    End Sub

    ''' <summary>set radio button checked.</summary>
    ''' <param name="index">rabio button index.</param>
    Private Sub SetPostpaidRadio(ByVal index As Integer)
        ' Uses the same codes as LoadSettings and CreateSettingSql. -1 only unchecks the checkbox
        ' and leaves the radio buttons as they are, 0 to 4 check the matching button and so raise
        ' rbtn_postpaid_CheckedChanged, and any other value only enables the checkbox.
        If index = -1 Then

            cbx_postpaid.Checked = False
        Else
            cbx_postpaid.Enabled = True
            Select Case index
                Case 0
                    rbtn_postpaid_org.Checked = True

                Case 1
                    rbtn_postpaid_1.Checked = True

                Case 2
                    rbtn_postpaid_2.Checked = True

                Case 3
                    rbtn_postpaid_3.Checked = True

                Case 4
                    rbtn_postpaid_4.Checked = True
            End Select
        End If
    End Sub

    ''' <summary>後納有効の切り替え</summary>
    Private Sub cbx_postpaid_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_postpaid.CheckedChanged

        ' gbx_postpaid follows the checkbox, so the options are locked while postpaid is off.
        ' postpaidMark is kept, so checking the box again shows the mark without rebuilding it.
        If cbx_postpaid.Checked Then

            gbx_postpaid.Enabled = True

            pbx_postpaid.Image = postpaidMark
        Else
            gbx_postpaid.Enabled = False

            pbx_postpaid.Image = Nothing
        End If

        ' If no radio button is selected yet, checking rbtn_postpaid_1 raises its own
        ' CheckedChanged, and that handler calls RefreshPreview(). Only the other branch calls
        ' RefreshPreview() directly.
        If Not (rbtn_postpaid_1.Checked OrElse rbtn_postpaid_2.Checked OrElse rbtn_postpaid_3.Checked OrElse
                rbtn_postpaid_4.Checked OrElse rbtn_postpaid_org.Checked) Then
            rbtn_postpaid_1.Checked = True
        Else
            If Not isModified Then
                isModified = True
                RefreshPreview()
            End If
        End If

    End Sub

    Private Sub cbx_line_divide_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_line_divide.CheckedChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub cbx_clinic_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_clinic.CheckedChanged

        ' pnl_clinic is enabled only while cbx_clinic is checked.
        pnl_clinic.Enabled = cbx_clinic.Checked

        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    ''' <summary>
    ''' Each position spinner has its own handler with the same guarded call, so editing any x or y
    ''' value redraws the preview unless isModified is already True.
    ''' </summary>
    Private Sub updown_postcode_y_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_postcode_y.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub updown_postcode_x_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_postcode_x.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub updown_addr_y_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_addr_y.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub updown_addr_x_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_addr_x.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub updown_dm_y_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_dm_y.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    Private Sub updown_dm_x_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_dm_x.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub


    Private Sub updown_clinic_y_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_clinic_y.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub


    Private Sub updown_clinic_x_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles updown_clinic_x.ValueChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub


    ''' <summary>
    ''' 後納紋様登録
    ''' </summary>
    Private Sub btn_postpaid_regist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_postpaid_regist.Click
        Dim ofd As New OpenFileDialog

        ofd.Filter = ap.fyw
        ' RestoreDirectory puts the current directory back after the dialog closes.
        ofd.RestoreDirectory = True
        ofd.FileName = ""

        ' Cancelling leaves settingText, settingImage and the preview unchanged.
        If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return

        ' Only the file name, without its folder, is kept in settingText and saved by
        ' CreateSettingSql; the image itself travels as bytes in settingImage.
        Dim fn As String = IO.Path.GetFileName(ofd.FileName)
        ' Only the listed extensions are accepted. settingText is set before the file is read, and the
        ' Metafile test depends on it.
        If fn.EndsWith(ap.fyx(), StringComparison.CurrentCultureIgnoreCase) OrElse fn.EndsWith(ap.fyy(), StringComparison.CurrentCultureIgnoreCase) OrElse
            fn.EndsWith(ap.fyz(), StringComparison.CurrentCultureIgnoreCase) OrElse fn.EndsWith(ap.fza(), StringComparison.CurrentCultureIgnoreCase) OrElse
            fn.EndsWith(ap.fzh(), StringComparison.CurrentCultureIgnoreCase) Then
            settingText = fn
        Else
            ' Any other extension is rejected before bytes are read, so the current registration
            ' stays in place.
            ap.Show(ap.hln, ap.exz, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' If GetImageDataBytes returns Nothing, the block below is skipped, so m_metafile and
        ' postpaidMark keep their earlier images while settingText already names the new file.
        Dim img = Global.W.CommonModule.GetImageDataBytes(ofd.FileName)
        settingImage = img

        If settingImage IsNot Nothing Then
            Dim cv As New ImageConverter()
            If settingText.EndsWith(ap.fzh(), StringComparison.CurrentCultureIgnoreCase) Then
                'Metafileの生成
                m_metafile = CType(cv.ConvertFrom(settingImage), Imaging.Metafile)

                '描画用領域
                Dim nbm As New Bitmap(m_metafile.Width, m_metafile.Height)
                'Graphicsオブジェクトの生成
                Dim g As Graphics = Graphics.FromImage(nbm)

                Try
                    g.InterpolationMode = InterpolationMode.HighQualityBicubic
                    g.DrawImage(m_metafile, 0, 0, nbm.Width, nbm.Height)
                    g.Dispose()
                Finally
                    If g IsNot Nothing Then
                        g.Dispose()
                    End If
                End Try
                postpaidMark = nbm
            Else
                postpaidMark = CType(cv.ConvertFrom(settingImage), Bitmap)
            End If
        End If

        pbx_postpaid.Image = postpaidMark
        pbx_postpaid.Refresh()

        ' This call to RefreshPreview() does not check isModified, so it runs even while other
        ' updates are suppressed.
        RefreshPreview()

    End Sub

    Private Sub cbx_postcode_cap_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbx_postcode_cap.CheckedChanged
        If Not isModified Then
            isModified = True
            RefreshPreview()
        End If
    End Sub

    ''' <summary>
    ''' フォーカス時に入力値を全選択
    ''' </summary>
    Private Sub UpDown_SelectAll(ByVal sender As Object, ByVal e As EventArgs)
        Dim ud As NumericUpDown = CType(sender, NumericUpDown)
        ' Selecting from 0 to the text length highlights the whole value, so typing replaces it
        ' instead of inserting into it.
        ud.Select(0, ud.Text.Length)
    End Sub

    ''' <summary>
    ''' Enterイベント
    ''' </summary>
    Private Sub UpDown_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        ' Enter is marked handled so the control does not act on it, and the key string from
        ' ap.ciz() is sent to the active application through SendKeys instead.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send(ap.ciz())
        End If
    End Sub

    ''' <summary>
    ''' データ更新
    ''' </summary>
    ''' <returns>True:成功、False:失敗</returns>
    Private Function UpdateData() As Boolean

        Dim blnResult As Boolean = False

        ' One connection and one command run both statements, so the setting update and the
        ' position update commit together or roll back together.
        Using sqlConnection1 As New SqlClient.SqlConnection(ClsConst.CONN_STR_1)
            Dim sqlCmd As SqlClient.SqlCommand = sqlConnection1.CreateCommand()

            sqlConnection1.Open()

            sqlCmd.Transaction = sqlConnection1.BeginTransaction()
            ' The image parameter is added only for the original option with bytes present, the
            ' same condition under which CreateSettingSql adds the image column, so the SQL text
            ' and the parameter stay matched. The parameter also stays on the command while the
            ' position statement runs.
            Try
                ' 設定データ
                If rbtn_postpaid_org.Checked AndAlso settingImage IsNot Nothing Then sqlCmd.Parameters.Add(ap.ibb, SqlDbType.Binary, settingImage.Length).Value = settingImage
                sqlCmd.CommandText = CreateSettingSql()
                If sqlCmd.CommandText <> "" Then
                    sqlCmd.ExecuteNonQuery()
                End If

                ' 位置データ
                sqlCmd.CommandText = CreatePositionSql()
                If sqlCmd.CommandText <> "" Then
                    sqlCmd.ExecuteNonQuery()
                End If

                sqlCmd.Transaction.Commit()
                blnResult = True
            Catch ex As Exception
                ' An exception in either statement rolls back both, its message goes to ap.Show,
                ' and the function returns False.
                sqlCmd.Transaction.Rollback()
                ap.Show(ex.Message)
                blnResult = False
            End Try

            sqlConnection1.Close()
        End Using

        Return blnResult
    End Function

    ''' <summary>
    ''' データ更新（設定データ）
    ''' </summary>
    Private Function CreateSettingSql() As String

        Dim stb As New StringBuilder

        ' Example: with the checkbox on and rbtn_postpaid_3 selected, this gives 3, which
        ' LoadSettings maps back to metafiles(2). With the checkbox on and no radio button
        ' selected, the value stays -1.
        Dim postPaid As Integer = -1
        If cbx_postpaid.Checked Then
            If rbtn_postpaid_org.Checked Then
                postPaid = 0
            ElseIf rbtn_postpaid_1.Checked Then
                postPaid = 1
            ElseIf rbtn_postpaid_2.Checked Then
                postPaid = 2
            ElseIf rbtn_postpaid_3.Checked Then
                postPaid = 3
            ElseIf rbtn_postpaid_4.Checked Then
                postPaid = 4
            End If
        Else
            postPaid = -1
        End If

        '設定データ
        stb.Append(ap.Concat(ap.bgc, ClsConst.MST_PRT_SETTING, ap.dwy))
        stb.Append(ap.Concat(ap.iav, CStr(postPaid)))

        If rbtn_postpaid_org.Checked AndAlso settingImage IsNot Nothing Then
            ' Single quotes in the file name are doubled before it goes into the SQL text, e.g.
            ' a'b.png becomes a''b.png.
            stb.Append(ap.Concat(ap.iaw, settingText.Replace("'", "''"), ap.bcr()))
            stb.Append(ap.iax())
        End If

        ' Each flag is stored as 1 or 0, which LoadSettings reads back with CBool.
        stb.Append(ap.Concat(ap.iay, CStr(If(cbx_line_divide.Checked, 1, 0))))
        stb.Append(ap.Concat(ap.iaz, CStr(If(cbx_clinic.Checked, 1, 0))))
        stb.Append(ap.Concat(ap.iba, CStr(If(cbx_postcode_cap.Checked, 1, 0))))

        stb.Append(ap.bcv())

        Return stb.ToString()

    End Function

    ''' <summary>
    ''' データ更新（位置データ）
    ''' </summary>
    Private Function CreatePositionSql() As String

        Dim stb As New StringBuilder

        stb.Append(ap.Concat(ap.bgc, ClsConst.MST_PRT_POS, ap.dwy))
        ' Each pair is written as x, then the ap.dys text, then y. The Decimal values are turned
        ' into text by &, which follows the current culture's number format.
        stb.Append(ap.iar & updown_postcode_x.Value & ap.dys & updown_postcode_y.Value & ap.bcr)
        stb.Append(ap.ias & updown_addr_x.Value & ap.dys & updown_addr_y.Value & ap.bcr)
        stb.Append(ap.iat & updown_dm_x.Value & ap.dys & updown_dm_y.Value & ap.bcr)
        stb.Append(ap.iau & updown_clinic_x.Value & ap.dys & updown_clinic_y.Value & ap.bcr)
        stb.Append(ap.bcv())

        Return stb.ToString()
    End Function

    ''' <summary>印刷ボタン押下時、設定画面を表示する</summary>
    Private Sub btn_print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_print.Click
        Global.W.CommonModule.EraseNotice()

        ' _vsrPreview is passed to the print-settings dialog, which is shown modally over this form.
        Using frm As New DialogDmPrtSetting(_vsrPreview)
            ' Using disposes the dialog once ShowDialog returns.
            frm.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Report_ReportError(ByVal sender As Object, ByVal e As C1.C1Report.ReportEventArgs)
    End Sub

#End Region

End Class
