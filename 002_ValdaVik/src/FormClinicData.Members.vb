' FormClinicData: the members its pieces call: the texts and messages, the connection, the
' shared tables, the queries and the home image.
Partial Class FormClinicData

    ''' <summary>
    ''' Each property returns a fixed literal, so these names cannot change at run time; any table
    ''' column or key built from them must match the literal exactly.
    ''' </summary>
    Private NotInheritable Class Letters
        Friend Shared ReadOnly Property master() As String
            Get
                ' 表名の前に付けるスキーマ (setQuery: SELECT * FROM dbo.MST_LOGO)
                Return "dbo."
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_name_type() As String
            Get
                Return "clinic_name_type"
            End Get
        End Property
        Friend Shared ReadOnly Property SoftWareName() As String
            Get
                Return "System"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_name() As String
            Get
                Return "clinic_name"
            End Get
        End Property
        Friend Shared ReadOnly Property NODATA() As String
            Get
                Return "データなし"
            End Get
        End Property
        Friend Shared ReadOnly Property postcode() As String
            Get
                Return "postcode"
            End Get
        End Property
        Friend Shared ReadOnly Property hyphen() As String
            Get
                Return "-"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_director() As String
            Get
                Return "clinic_director"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_job_title() As String
            Get
                Return "clinic_job_title"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_nickname() As String
            Get
                Return "clinic_nickname"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_addr() As String
            Get
                Return "clinic_addr"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_tel() As String
            Get
                Return "clinic_tel"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_fax() As String
            Get
                Return "clinic_fax"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_contact_info() As String
            Get
                Return "clinic_contact_info"
            End Get
        End Property
        Friend Shared ReadOnly Property bank_name() As String
            Get
                Return "bank_name"
            End Get
        End Property
        Friend Shared ReadOnly Property bank_account_no() As String
            Get
                Return "bank_account_no"
            End Get
        End Property
        Friend Shared ReadOnly Property bank_account_name() As String
            Get
                Return "bank_account_name"
            End Get
        End Property
        Friend Shared ReadOnly Property logo_type() As String
            Get
                Return "logo_type"
            End Get
        End Property
        Friend Shared ReadOnly Property clinic_name_id() As String
            Get
                Return "clinic_name_id"
            End Get
        End Property
        Friend Shared ReadOnly Property logo_variable() As String
            Get
                Return "logo_variable"
            End Get
        End Property
        Friend Shared ReadOnly Property logo_text() As String
            Get
                Return "logo_text"
            End Get
        End Property
        Friend Shared ReadOnly Property logo() As String
            Get
                Return "logo"
            End Get
        End Property
        Friend Shared ReadOnly Property h1_font_size() As String
            Get
                Return "h1_font_size"
            End Get
        End Property
        Friend Shared ReadOnly Property display_subtitle() As String
            Get
                Return "display_subtitle"
            End Get
        End Property
        Friend Shared ReadOnly Property h2_text() As String
            Get
                Return "h2_text"
            End Get
        End Property
        Friend Shared ReadOnly Property h1_bold() As String
            Get
                Return "h1_bold"
            End Get
        End Property
        Friend Shared ReadOnly Property img() As String
            Get
                Return "img"
            End Get
        End Property
        Friend Shared ReadOnly Property use_custom_home() As String
            Get
                Return "use_custom_home"
            End Get
        End Property
        Friend Shared ReadOnly Property logo_img_clinic() As String
            Get
                Return "logo_img_clinic"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' ASK and WARNING are fixed caption texts, and WARNING returns the same text as altert below.
    ''' </summary>
    Private NotInheritable Class MessageTitle
        Friend Shared ReadOnly Property ASK() As String
            Get
                Return "確認"
            End Get
        End Property
        Friend Shared ReadOnly Property WARNING() As String
            Get
                Return "警告"
            End Get
        End Property
    End Class

    Private NotInheritable Class S_語法
        Friend Shared ReadOnly Property 字串_條件開頭() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' The result opens a quoted literal but does not close it, so the caller must append the
        ''' value and a closing quote; for a value 5 the pieces join as " = '5'".
        ''' </summary>
        Friend Shared ReadOnly Property 數值_條件相等() As String
            Get
                Return " = '"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' btn_logo_regist_Click uses this text as the caption of the message box that rejects an
    ''' unsupported image extension.
    ''' </summary>
    Private Shared ReadOnly Property altert() As String
        Get
            Return "警告"
        End Get
    End Property

    ''' <summary>
    ''' btn_logo_regist_Click sets this as the title of the file dialog it opens.
    ''' </summary>
    Private Shared ReadOnly Property insert_img_title() As String
        Get
            Return "ロゴ画像の選択"
        End Get
    End Property

    Private Shared ReadOnly Property ConString() As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' The trailing backslash lets callers append names directly;
    ''' cbbx_logo_text_type_SelectedIndexChanged builds EXE_PATH &amp; LOGO &amp; the LOGO_IMG file
    ''' name this way.
    ''' </summary>
    Private Shared ReadOnly Property EXE_PATH() As String
        Get
            Return Application.StartupPath & "\"
        End Get
    End Property

    ''' <summary>
    ''' The values are 0 to 4 in declaration order; MessageList.Item has no Case of its own for
    ''' COPY_DEFAULT_HOME_IMG.
    ''' </summary>
    Private Enum MessageNameList
        NO_CLINIC_INFO
        SELECT_IMG
        SET_CLINIC_INFO
        FILE_OPEN_ERROR
        COPY_DEFAULT_HOME_IMG
    End Enum

    ''' <summary>
    ''' メッセージ一覧: 各メッセージの文言
    ''' </summary>
    Private NotInheritable Class MessageList
        ''' <summary>
        ''' Item is Shared, so the text it returns is the same whichever of these two instances it
        ''' is reached through.
        ''' </summary>
        Friend Shared ReadOnly tbx_regist_msg As New MessageList()
        Friend Shared ReadOnly tbx_error_msg As New MessageList()
        ''' <summary>
        ''' Only the first four names have their own Case; COPY_DEFAULT_HOME_IMG, and any integer
        ''' cast to the enum outside 0 to 3, falls through to Case Else.
        ''' </summary>
        Friend Shared Function Item(ByVal name As MessageNameList) As String
            Select Case name
                Case MessageNameList.NO_CLINIC_INFO
                    Return "医院情報が登録されていません。"
                Case MessageNameList.SELECT_IMG
                    Return "画像を選択してください。"
                Case MessageNameList.SET_CLINIC_INFO
                    Return "医院情報を登録してもよろしいですか？"
                Case MessageNameList.FILE_OPEN_ERROR
                    Return "画像ファイルを開けませんでした。"
                Case Else
                    Return "ホーム画像を変更します。よろしいですか？"
            End Select
        End Function
    End Class

    Private NotInheritable Class S_類型
        Friend Shared ReadOnly Property 字串_空白() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' CInt rounds half to even, so 2.5 gives 2 and 3.5 gives 4; a DBNull or a non-numeric
        ''' string throws InvalidCastException.
        ''' </summary>
        Friend Shared Function 數值_到_整數(ByVal value As Object) As Integer
            Return CInt(value)
        End Function
    End Class

    ''' <summary>
    ''' Inheriting Helpers gives this class the same shared helpers and adds none of its own.
    ''' </summary>
    Private NotInheritable Class FormDisposer
        Inherits Helpers
    End Class

    Partial Friend Class Helpers
        ''' <summary>
        ''' DirectCast throws InvalidCastException when the target does not implement IDisposable,
        ''' and Nothing passes the cast and then fails on the Dispose call.
        ''' </summary>
        Friend Shared Sub DisposeObject(ByVal target As Object)
            DirectCast(target, IDisposable).Dispose()
        End Sub
        ''' <summary>
        ''' The cast throws unless form is a FormClinicData, and the call reaches
        ''' Form.Dispose(Boolean) through DisposeFormBase.
        ''' </summary>
        Friend Shared Sub DisposeBase(ByVal form As Object, ByVal disposing As Boolean)
            DirectCast(form, FormClinicData).DisposeFormBase(disposing)
        End Sub
        Friend Shared Function CaptureWidth(ByVal source As Control) As Integer
            Return source.Width
        End Function
        Friend Shared Function CaptureHeight(ByVal source As Control) As Integer
            Return source.Height
        End Function
        Friend Shared Function CaptureGraphics(ByVal bmp As Bitmap) As Graphics
            Return Graphics.FromImage(bmp)
        End Function
        ''' <summary>
        ''' Each handle from GetHdc must go back through ReleaseCaptureHdc before the same Graphics
        ''' is drawn on or disposed.
        ''' </summary>
        Friend Shared Function CaptureHdc(ByVal g As Graphics) As IntPtr
            Return g.GetHdc()
        End Function
        Friend Shared Function CaptureHandle(ByVal source As Control) As IntPtr
            Return source.Handle
        End Function
        Friend Shared Sub ReleaseCaptureHdc(ByVal g As Graphics, ByVal hdc As IntPtr)
            g.ReleaseHdc(hdc)
        End Sub
        Friend Shared Sub DisposeCaptureGraphics(ByVal g As Graphics)
            g.Dispose()
        End Sub
    End Class

    Private Sub DisposeFormBase(ByVal disposing As Boolean)
        ' MyBase makes this a non-virtual call to the inherited Form implementation, so any
        ' Dispose override in FormClinicData is not entered again from here.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' 各部品は同じ表を別々の名前で呼ぶ: クリニック情報の表を用意し、ロゴ種別の表を共有する
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' dt_clinic is created before base OnLoad raises Load, so Load handlers find an empty
        ' table rather than Nothing.
        dt_clinic = New DataTable
        MyBase.OnLoad(e)
        ' These assignments run after the Load handlers, and since a DataTable is a reference
        ' type, _dt and clinic_data then name the same table object as dt_logo_text.
        _dt = dt_logo_text
        clinic_data = dt_logo_text
    End Sub

    ''' <summary>
    ''' 全件取得SQL
    ''' </summary>
    Private Shared Function setQuery(ByVal master As String, ByVal table As String) As String
        ' The three parts are joined with no separator and nothing is escaped, so master must
        ' already end with its dot, as Letters.master does.
        Return Global.W.CommonModule.SQL_SELECT_ALL & master & table
    End Function

    ''' <summary>
    ''' 等値条件 (列 = '値')
    ''' </summary>
    Private Shared Function queryWhere(ByVal column As String, ByVal value As String) As String
        ' Single quotes are doubled before the value is wrapped, so a value a'b yields column =
        ' 'a''b'; a value of Nothing throws on Replace.
        Return column & " = '" & value.Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' DBの値を文字列にする (NULLは空文字)
    ''' </summary>
    Private Shared Function commas(ByVal value As Object) As String
        ' Both Nothing and DBNull map to the empty string, so callers cannot tell them apart from
        ' a stored empty text.
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

    Private Function GetUpdateClinicQuery() As String
        ' The returned text starts by deleting the clinic record and is only built here, not
        ' executed.
        Return getClinicDataQuery()
    End Function

    ''' <summary>
    ''' This method has no Handles clause, so it forwards to the type handler only when attached to
    ''' an event or called directly.
    ''' </summary>
    Private Sub ComboBoxSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        cbbx_logo_text_type_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The subtitle, text-size and logo-type handlers each call this after changing the preview, so
    ''' it runs on every such change.
    ''' </summary>
    Private Sub MakeLabe()
        SetLogoImage()
    End Sub

    ''' <summary>
    ''' ホーム画像 (ユーザー定義) の表示
    ''' </summary>
    Private Sub setHomeImage(ByVal blob As Byte())
        ' Nothing clears the picture and the flag together, so logo_has_data always reflects
        ' whether a picture was set here.
        If blob Is Nothing Then
            pbx_home_img_user.Image = Nothing
            logo_has_data = False
        Else
            pbx_home_img_user.Image = CType(New ImageConverter().ConvertFrom(blob), Image)
            logo_has_data = True
        End If
        ' The label is enabled only when both hold; with data loaded but another radio button
        ' checked, it stays disabled.
        lbl_img_info.Enabled = logo_has_data AndAlso rbtn_img_user.Checked
    End Sub

    ''' <summary>
    ''' 選んだホーム画像を登録待ちにして表示する
    ''' </summary>
    Private Sub SetLogoImage(ByVal bytes As Byte())
        ' The changed flag is set even when bytes is Nothing, so clearing the image also counts as
        ' a pending change.
        user_home_img_blob = bytes
        is_user_img_blob_changed = True
        setHomeImage(bytes)
    End Sub

    ''' <summary>
    ''' 既定のホーム画像を退避する (PATH_SYS の home.png を home.png.bak へ)
    ''' </summary>
    Private Sub BackUp_Home_img()
        Dim path As String = Global.W.ClsConst.PATH_SYS & "home.png"
        ' With no home.png nothing is copied, and an existing home.png.bak is overwritten because
        ' the overwrite argument is True.
        If System.IO.File.Exists(path) Then
            System.IO.File.Copy(path, path & ".bak", True)
        End If
    End Sub

    ''' <summary>
    ''' ユーザー定義のホーム画像を PATH_SYS の home.png に書き出す
    ''' </summary>
    Private Sub updateDoraemon()
        ' With no user image nothing is written and any existing home.png stays; otherwise
        ' WriteAllBytes replaces it, and CreateDirectory does nothing when the folder already
        ' exists.
        If user_home_img_blob IsNot Nothing Then
            System.IO.Directory.CreateDirectory(Global.W.ClsConst.PATH_SYS)
            System.IO.File.WriteAllBytes(Global.W.ClsConst.PATH_SYS & "home.png", user_home_img_blob)
        End If
    End Sub

End Class
