' Edits the free-form settings text stored in the etc_option column of the system master and,
' after saving it, creates folders that the text asks for. Load fetches the system master row
' through SP_MST_SYSTEM_SELECT into dt_system and shows etc_option in tbx_ini; every later step
' reads tbx_ini.Text, not the table. On OK the text is checked first, then saved with
' SP_MST_SYSTEM_UPDATE, and the two folder routines run only after a successful save. Three
' near-identical readers each cut one bracketed section out of the text, and the check and folder
' routines scan those lines for a format key and a parameter key.
Imports System.Data.SqlClient


Public Class DialogEtcOption

    ''' <summary>
    ''' Section headers are found with a case-sensitive IndexOf on the whole text, brackets
    ''' included; the closing bracket keeps "[IP_FORMAT]" from matching inside "[IP_FORMAT_CHECK]".
    ''' </summary>
    Private Const INI_SECTION_IP_FORMAT_CHECK As String = "[IP_FORMAT_CHECK]"
    Private Const INI_SECTION_IP_FORMAT As String = "[IP_FORMAT]"

    ''' <summary>
    ''' Filled once on load; only its first row is read, and only to seed the text box.
    ''' </summary>
    Private dt_system As New DataTable

    Private Sub DialogEtcOption_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        '■処理概容：システムマスタ取得処理
        Using dad As New SqlDataAdapter("EXEC [SP_MST_SYSTEM_SELECT] " & MST_SYSTEM, DB_CONNECTION)

            '取得値をデータテーブルへ格納
            dad.Fill(dt_system)

        End Using

        '各項目にフォーカス取得
        AddHandler tbx_ini.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_ini.Enter, AddressOf Control_Enter
        AddHandler tbx_ini.Leave, AddressOf ChangeControlBackColor_Leave

        ''Systemマスターの内容で画面表示
        Dim dr_system As DataRow = dt_system.Rows(0)
        Dim str_ini As String
        ' A NULL column shows as an empty text box, so saving without edits stores an empty string
        ' rather than NULL.
        If IsDBNull(dr_system("etc_option")) Then
            str_ini = ""
        Else
            str_ini = dr_system("etc_option")
        End If
        tbx_ini.Text = str_ini

    End Sub

#Region "ボタン処理"
    ''' <summary>
    ''' Order matters: validation runs before the confirmation prompt, and the folder routines run
    ''' only when the update reports True, so a failed save leaves the disk untouched and the dialog
    ''' open.
    ''' </summary>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'EXCEL解析処理
        If CheckexcelformatIsAble() Then
            '確認ダイアログ表示
            If MessageBox.Show(MsgOpMst.MST0301, MsgTitle.CONFIRM, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                'Systemマスタ更新
                If Update_Mst_system() Then
                    'Settingファイル
                    WritelInitialExcelConfig()
                    'Settingファイル（EXCEL解析処理）
                    WritelInitialExcelJyudo()
                    ' Setting DialogResult closes the modal dialog; if the check fails or the user
                    ' cancels the prompt, nothing is set and the dialog stays open for further
                    ' edits.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closes without saving; no folders are created.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub
#End Region

#Region "Systemマスタ更新処理"
    ''' <summary>
    ''' Returns True only when ExecuteNonQuery completes without an exception.
    ''' </summary>
    Private Function Update_Mst_system() As Boolean

        Update_Mst_system = False

        Using cn As New SqlConnection(DB_CONNECTION)
            Dim cmd As SqlCommand = cn.CreateCommand()

            ' Open runs before the Try, so only failures of the command itself are reported by the
            ' Catch below.
            cn.Open()

            Try
                ' Single quotes are doubled so the text stays inside the N'...' literal, and null
                ' characters are removed; for example, a'b is sent as N'a''b'.
                cmd.CommandText = String.Format("EXEC SP_MST_SYSTEM_UPDATE {0},N'{1}'",
                                                MST_SYSTEM,
                                                tbx_ini.Text.Replace("'", "''").Replace(vbNullChar, ""))
                cmd.ExecuteNonQuery()
                Update_Mst_system = True

            Catch ex As Exception

                ' Any failure shows the error and returns False, so no folders are made and the
                ' dialog stays open.
                MessageBox.Show("Systemマスタの更新でエラーが発生しました。" + ex.Message, "Systemマスタ更新", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Update_Mst_system = False

            End Try

            cn.Close()
        End Using

    End Function
#End Region

#Region "EXEL解析処理：設定ファイル作成"
    ''' <summary>
    ''' Scans the [IP_FORMAT] section and, when a matching format is named, makes sure the folder
    ''' given by the parameter line exists.
    ''' </summary>
    Private Sub WritelInitialExcelConfig()
        Dim strIPFormatData As String = GetIPFormatData()
        If strIPFormatData <> "" Then
            Dim arrIPFormatData() As String = Split(strIPFormatData, vbCrLf)
            Dim hasKEYWORD As Boolean = False
            Dim PARAM As String = ""
            Try
                ' A line containing the format key is treated as a format line even if it also
                ' contains the parameter key. hasKEYWORD, once True, is reset only by a later
                ' format line without '='. PARAM keeps the value of the last parameter line.
                For Each arr_line In arrIPFormatData
                    Dim IndexOfFormat As Integer = arr_line.IndexOf(INI_EXEL_IP_FORMAT, StringComparison.OrdinalIgnoreCase)
                    Dim IndexOfParam As Integer = arr_line.IndexOf(INI_EXEL_IP_FORMAT_PARAM, StringComparison.OrdinalIgnoreCase)
                    If Not IndexOfFormat = -1 Then
                        Dim IndexOfEquality As Integer = arr_line.IndexOf(VB_EQUALITY)
                        If Not IndexOfEquality = -1 Then
                            Dim strValue As String = arr_line.Substring(IndexOfEquality + 1).Trim
                            If strValue = INI_EXCEL_IP_FORMAT_bemfrightpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfrightpick_hem OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick_hem Then
                                hasKEYWORD = True
                            End If
                        Else
                            hasKEYWORD = False
                        End If
                    ElseIf Not IndexOfParam = -1 Then
                        Dim IndexOfEquality As Integer = arr_line.IndexOf(VB_EQUALITY)
                        If Not IndexOfEquality = -1 Then
                            Dim strreturn As String = arr_line.Substring(IndexOfEquality + 1).Trim
                            PARAM = strreturn
                        Else
                            PARAM = ""
                        End If
                    End If
                Next
                ' Only this path is skipped when PARAM begins with INI_VAL_BLANK. Otherwise, as in
                ' the check, surrounding quotes are stripped.
                If hasKEYWORD AndAlso Not PARAM.StartsWith(INI_VAL_BLANK) Then
                    ' Removes every leading and trailing double quote, so "C:\x" becomes C:\x.
                    PARAM = PARAM.TrimStart(""""c).TrimEnd(""""c)
                    If PARAM = "" Then
                        '未設定の場合：アプリケーション実行ファイルのドライブ下へ初期値
                        PARAM = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + SET_PARAM_IPFORMAT_DEFAULT_PATH
                    End If
                    '環境変数チェック
                    If PARAM.StartsWith(CONST_PC) Then
                        '環境変数置換
                        Dim env As String = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location)
                        ' Replace swaps every occurrence of CONST_PC, not only the leading one,
                        ' for the drive root of the executable.
                        PARAM = PARAM.Replace(CONST_PC, env)
                    End If
                    If Not System.IO.Directory.Exists(PARAM) Then
                        ' CreateDirectory also creates any missing parent folders.
                        System.IO.Directory.CreateDirectory(PARAM)
                    End If
                End If
            Catch ex As Exception

            End Try

        End If

    End Sub
#End Region

#Region "設定取得：IPFormat有り OR 無し"
    ''' <summary>
    ''' IPFormat設定の内容を返す
    ''' 無ければ""
    ''' </summary>
    ''' <returns></returns>
    Private Function GetIPFormatData() As String
        ' Takes everything after the first "[IP_FORMAT]", splits it on CRLF, trims each line,
        ' drops blank lines and appends CRLF to each kept line. Example:
        ' "[IP_FORMAT]\r\nA=1\r\n\r\n[X]" yields "A=1\r\n". Text on the header's own line after
        ' the bracket becomes the first element.
        Dim defaultvalue As String = ""
        Dim appName As String = INI_SECTION_IP_FORMAT
        Dim ipstr As String = tbx_ini.Text

        Dim paramStartIndex As Integer = ipstr.IndexOf(appName)
        If Not paramStartIndex = -1 Then
            Dim arrIPconfig() As String = Split(ipstr.Substring(paramStartIndex + appName.Length), vbCrLf)
            For Each ip_line In arrIPconfig
                ip_line = ip_line.Trim
                ' A later section header or a comment line ends the section; otherwise lines are
                ' collected until the end of the text.
                If ip_line.StartsWith(INI_TAG_TITLE_COMMENT) OrElse ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '行頭が[;]の場合は以降を結果へ含めず
                    Exit For
                ElseIf Not ip_line = "" AndAlso Not ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '結果へセット
                    defaultvalue += ip_line + vbCrLf
                End If
            Next
        Else
            ' Returning an empty string makes callers skip all work; the same happens when the
            ' section exists but holds no lines.
            defaultvalue = ""
        End If
        Return defaultvalue
    End Function
#End Region

#Region "EXEL解析処理：フォルダ作成"
    ''' <summary>
    ''' Creates a fixed folder under the executable's drive root when the section located by
    ''' EXCEL_FORMAT_JYUDO_PARAM names one of the four formats; no parameter line is read here.
    ''' </summary>
    Private Sub WritelInitialExcelJyudo()
        Dim ExcelString As String = GetExcelFormatJuyodo()
        If Not ExcelString = "" Then
            Dim arr_ExcelString() As String = Split(ExcelString, vbCrLf)
            Dim hasKEYWORD As Boolean = False
            Try
                ' Unlike the other scans, this loop stops at the first format line whose value
                ' matches, or at the first format line without '='. The result is True only if a
                ' matching format line comes before any format line that lacks '='.
                For Each arr_line In arr_ExcelString
                    If Not arr_line.IndexOf(INI_EXEL_IP_FORMAT, StringComparison.OrdinalIgnoreCase) = -1 Then
                        Dim IndexOfEquality As Integer = arr_line.IndexOf(VB_EQUALITY)
                        If Not IndexOfEquality = -1 Then
                            Dim strValue As String = arr_line.Substring(IndexOfEquality + 1).Trim
                            If strValue = INI_EXCEL_IP_FORMAT_bemfrightpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfrightpick_hem OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick_hem Then
                                hasKEYWORD = True
                                Exit For
                            End If
                        Else
                            hasKEYWORD = False
                            Exit For
                        End If
                    Else
                        hasKEYWORD = False
                    End If
                Next
                If hasKEYWORD Then
                    ' Example: with the executable on D:\, the folder is D:\ followed by
                    ' EXCEL_FORMAT_JYUDO_FOLDER.
                    Dim JYUDOFolder As String = System.IO.Path.GetPathRoot(System.Reflection.Assembly.GetExecutingAssembly().Location) + EXCEL_FORMAT_JYUDO_FOLDER

                    'フォルダが存在しない場合、作成
                    If Not System.IO.Directory.Exists(JYUDOFolder) Then
                        System.IO.Directory.CreateDirectory(JYUDOFolder)
                    End If
                End If
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Same extraction as GetIPFormatData, but it starts after the first occurrence of
    ''' EXCEL_FORMAT_JYUDO_PARAM in the text.
    ''' </summary>
    Private Function GetExcelFormatJuyodo() As String
        Dim defaultValue As String = ""
        Dim appName As String = EXCEL_FORMAT_JYUDO_PARAM
        Dim ipstr As String = tbx_ini.Text

        Dim paramStartIndex As Integer = ipstr.IndexOf(appName)
        If Not paramStartIndex = -1 Then
            Dim arrIPconfig() As String = Split(ipstr.Substring(paramStartIndex + appName.Length), vbCrLf)
            For Each ip_line In arrIPconfig
                ip_line = ip_line.Trim
                If ip_line.StartsWith(INI_TAG_TITLE_COMMENT) OrElse ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '行頭が[;]の場合は以降を結果へ含めず
                    Exit For
                ElseIf Not ip_line = "" AndAlso Not ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '結果へセット
                    defaultValue += ip_line + vbCrLf
                End If
            Next
        Else
            defaultValue = ""
        End If
        Return defaultValue
    End Function

#End Region

#Region "EXEL解析処理Check"
    ''' <summary>
    ''' Returns False only when a format line in [IP_FORMAT_CHECK] names one of the four formats and
    ''' the last parameter line is missing, has no '=', or is empty after quote stripping. Example:
    ''' PARAM="" becomes empty and blocks the save. INI_VAL_BLANK gets no special treatment here.
    ''' </summary>
    Private Function CheckexcelformatIsAble() As Boolean
        CheckexcelformatIsAble = True
        Dim ExcelString As String = GetIPFormatCheckData()
        If Not ExcelString = "" Then
            Dim arr_ExcelString() As String = Split(ExcelString, vbCrLf)
            Dim hasKEYWORD As Boolean = False
            Dim strJYUDOFORMAT_PARAM As String = ""
            Try
                For Each arr_line In arr_ExcelString
                    Dim IndexOfFormat As Integer = arr_line.IndexOf(INI_EXEL_IP_FORMAT, StringComparison.OrdinalIgnoreCase)
                    Dim IndexOfParam As Integer = arr_line.IndexOf(INI_EXEL_IP_FORMAT_PARAM, StringComparison.OrdinalIgnoreCase)
                    ' As in the folder routine, the format key is checked first, and a later
                    ' format line with another value does not clear an earlier match.
                    If Not IndexOfFormat = -1 Then
                        Dim IndexOfEquality As Integer = arr_line.IndexOf(VB_EQUALITY)
                        If Not IndexOfEquality = -1 Then
                            Dim strValue As String = arr_line.Substring(IndexOfEquality + 1).Trim
                            If strValue = INI_EXCEL_IP_FORMAT_bemfrightpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfrightpick_hem OrElse
                               strValue = INI_EXCEL_IP_FORMAT_bemfleftpick_hem Then
                                hasKEYWORD = True
                            End If
                        Else
                            hasKEYWORD = False
                        End If
                    ElseIf Not IndexOfParam = -1 Then
                        Dim IndexOfEquality As Integer = arr_line.IndexOf(VB_EQUALITY)
                        If Not IndexOfEquality = -1 Then
                            Dim strreturn As String = arr_line.Substring(IndexOfEquality + 1).Trim
                            strJYUDOFORMAT_PARAM = strreturn
                            'パラメータが「"」で囲まれている場合は"を除去
                            strJYUDOFORMAT_PARAM = strJYUDOFORMAT_PARAM.TrimStart(""""c).TrimEnd(""""c)
                        Else
                            strJYUDOFORMAT_PARAM = ""
                        End If
                    End If
                Next
                If hasKEYWORD Then
                    If strJYUDOFORMAT_PARAM = "" Then
                        MessageBox.Show("EXCEL解析処理のパラメータが設定されていません。", "EXCEL解析処理", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CheckexcelformatIsAble = False
                    Else
                        CheckexcelformatIsAble = True
                    End If
                Else
                    CheckexcelformatIsAble = True
                End If
            Catch ex As Exception

                ' The function value is still the initial True here, so the save continues after
                ' this message.
                MessageBox.Show("設定内容の確認でエラーが発生しました。" + ex.Message, "EXCEL解析処理", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try
        Else
            CheckexcelformatIsAble = True
        End If
    End Function

    ''' <summary>
    ''' Same extraction as GetIPFormatData, applied to the "[IP_FORMAT_CHECK]" section; a missing
    ''' header returns an empty string, which makes the check pass.
    ''' </summary>
    Private Function GetIPFormatCheckData() As String
        Dim defaultValue As String = ""
        Dim appName As String = INI_SECTION_IP_FORMAT_CHECK
        Dim ipstr As String = tbx_ini.Text

        Dim paramStartIndex As Integer = ipstr.IndexOf(appName)
        If Not paramStartIndex = -1 Then
            Dim arrIPconfig() As String = Split(ipstr.Substring(paramStartIndex + appName.Length), vbCrLf)
            For Each ip_line In arrIPconfig
                ip_line = ip_line.Trim
                If ip_line.StartsWith(INI_TAG_TITLE_COMMENT) OrElse ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '行頭が[;]の場合は以降を結果へ含めず
                    Exit For
                ElseIf Not ip_line = "" AndAlso Not ip_line.StartsWith(INI_TAG_TITLE_SECTION_BEGIN) Then
                    '結果へセット
                    defaultValue += ip_line + vbCrLf
                End If
            Next
        Else
            defaultValue = ""
        End If
        Return defaultValue
    End Function

#End Region

End Class
