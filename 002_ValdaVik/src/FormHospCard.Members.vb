' FormHospCard: the members its pieces call: fonts and image types, the card designs and images, the defaults,
' the messages and the preview's sizes.
Imports System.Data.SqlClient
Imports System.Drawing.Text

Partial Public Class FormHospCard

#Region "定数"
    ''' <summary>ロゴのフォント</summary>
    Private Shared ReadOnly DEFAULT_FONT_COMMENT As String = FONT_NAME_DEFAULT

    ''' <summary>読み込める画像の拡張子</summary>
    Private Const FILETYPE_JPG As String = ".jpg"
    ''' <summary>
    ''' Together with the JPG constant above, these are the extensions the back-image loader
    ''' accepts. It compares each one with the chosen file's extension, ignoring case, so a name
    ''' ending in ".PNG" also passes.
    ''' </summary>
    Private Const FILETYPE_GIF As String = ".gif"
    Private Const FILETYPE_PNG As String = ".png"
    Private Const FILETYPE_BMP As String = ".bmp"
    Private Const FILETYPE_TIFF As String = ".tif"

    ''' <summary>プレビューの縮尺 (カード 85.6mm を 344 ピクセルで表示)</summary>
    Private Const PREVIEW_PIXEL_PER_MM As Single = 344.0F / 85.6F
#End Region

#Region "変数"
    ''' <summary>診察券のデザイン (既定値の行)</summary>
    Private dtd As New DataTable
    ''' <summary>システムの既定値 (バックアップ)</summary>
    Private dtb As DataTable
    ''' <summary>裏面の画像</summary>
    Private m_back_img As Image
    ''' <summary>カードの種類</summary>
    Private _cardMode As Integer
    ''' <summary>診察券作成の既定値</summary>
    Private ReadOnly cl_ConfData As New ConfData
    ''' <summary>カルテ番号</summary>
    Private ReadOnly tb_karte_no As New TextBox

    ''' <summary>
    ''' Holds the default hospital number. The form creates one instance and never replaces it,
    ''' because the field is ReadOnly.
    ''' </summary>
    Private Class ConfData
        Friend DefaultHospNo As String
    End Class

    ''' <summary>表面の画像データ (m_front_img_data)</summary>
    Private Property bufFront As Byte()
        Get
            Return m_front_img_data
        End Get
        Set(value As Byte())
            m_front_img_data = value
        End Set
    End Property

    ''' <summary>
    ''' Second name for the same backing field as bufFront. Setting either property changes the
    ''' bytes that SetPreviewFront decodes when it redraws the front.
    ''' </summary>
    Private Property _frontCardImage As Byte()
        Get
            Return m_front_img_data
        End Get
        Set(value As Byte())
            m_front_img_data = value
        End Set
    End Property

    ''' <summary>表面の画像 (m_front_img)</summary>
    Private Property frontimg As Image
        Get
            Return m_front_img
        End Get
        Set(value As Image)
            m_front_img = value
        End Set
    End Property

    ''' <summary>
    ''' Shares m_front_img with frontimg. SetPreviewFront disposes the old image before it assigns a
    ''' new clone, so any other reference to the old image must not be used after a redraw.
    ''' </summary>
    Private Property _frontImage As Image
        Get
            Return m_front_img
        End Get
        Set(value As Image)
            m_front_img = value
        End Set
    End Property

    ''' <summary>裏面の画像データ (m_back_img_data)</summary>
    Private Property bufBack As Byte()
        Get
            Return m_back_img_data
        End Get
        Set(value As Byte())
            m_back_img_data = value
        End Set
    End Property

    ''' <summary>
    ''' Shares m_back_img_data with bufBack. The load button fills it with the file's bytes, and the
    ''' clear button sets it to Nothing.
    ''' </summary>
    Private Property _backCardImage As Byte()
        Get
            Return m_back_img_data
        End Get
        Set(value As Byte())
            m_back_img_data = value
        End Set
    End Property

    ''' <summary>裏面の画像 (m_back_img)</summary>
    Private Property backimg As Image
        Get
            Return m_back_img
        End Get
        Set(value As Image)
            m_back_img = value
        End Set
    End Property

    ''' <summary>
    ''' Shares m_back_img with backimg. It holds the preview-sized bitmap that the back print uses
    ''' as its picture.
    ''' </summary>
    Private Property _backImage As Image
        Get
            Return m_back_img
        End Get
        Set(value As Image)
            m_back_img = value
        End Set
    End Property

    ''' <summary>
    ''' Reads AutoConfig again on every access rather than caching the value.
    ''' </summary>
    Private ReadOnly Property strConnection As String
        Get
            Return AutoConfig.ConnectionString
        End Get
    End Property
#End Region

#Region "メッセージ"
    ''' <summary>
    ''' メッセージをキーで取得する
    ''' </summary>
    Private Shared Function GetMsg(key As String) As String
        ' Maps each key to fixed text. Any key not listed falls through to Case Else and yields
        ' Nothing.
        Select Case key
            Case MsgStr.APPLICATION_TITLE : Return "診察券設定"
            Case MsgStr.CMNERROR : Return "エラー"
            ' These two entries are halves of one message. The print buttons insert the template
            ' path between them, so the trailing and leading spaces keep the path apart from the
            ' words.
            Case MsgStr.CMNERR_REPORTLAYOUT : Return "帳票のレイアウトファイル "
            Case MsgStr.CMNERR_REPORT_NOFILE : Return " が見つかりません。"
            ' The text before the bar is the label shown in the dialog. The text after it is the
            ' semicolon-separated pattern list.
            Case MsgStr.CMNPREVIEW_FILEFILTER : Return "画像ファイル (*.jpg;*.bmp;*.gif;*.png)|*.jpg;*.jpeg;*.bmp;*.gif;*.png"
            Case MsgStr.HOSPERR_IMAGETYPE : Return "画像ファイル (jpg, bmp, gif, png) を選んでください。"
            ' These are the ruler labels. The back orientation handlers swap which axis shows
            ' 85.6mm and which shows 54mm.
            Case MsgStr.HOSPHOR_NAMECARD : Return "85.6mm"
            Case MsgStr.HOSPVER_COMMENT : Return "54mm"
            ' Sample numbers for the preview. SetControl picks one of these four by the chart
            ' checkbox and by whether _cardMode is 6.
            Case MsgStr.HOSPLBL_COMMENT : Return "お客様番号 000001 カルテ番号 000001"
            Case MsgStr.HOSPLBL_NAMECARD : Return "000001 - 000001"
            Case MsgStr.HOSPLBL_MONITOR : Return "お客様番号 000001"
            Case MsgStr.HOSPLBL_OTHER : Return "000001"
            ' Field names in the report template. The print code looks each field up by one of
            ' these names.
            Case MsgStr.HOSPPREFRO_BACKGROUND : Return "Background"
            Case MsgStr.HOSPPREFRO_CUSTNAME : Return "CustName"
            Case MsgStr.HOSPPREFRO_CUSTNO : Return "CustNo"
            Case MsgStr.HOSPPREFRO_FACE : Return "Face"
            Case MsgStr.HOSPPREFRO_LOGO : Return "Logo"
            Case MsgStr.HOSPPREFRO_PETKIND : Return "PetKind"
            Case MsgStr.HOSPPREFRO_PETNAME : Return "PetName"
            ' Both front and back printing load this single file. The two layout names select the
            ' report inside it.
            Case MsgStr.HOSPREPFILE_FRONT : Return "HospCard.xml"
            Case MsgStr.HOSPREPFILEFRONT_LAYOUT : Return "HospCardFront"
            Case MsgStr.HOSPREPFILE_BACKLAYOUT : Return "HospCardBack"
            Case MsgStr.HOSPSELECT_IMGDIR : Return ""
            Case MsgStr.HOSPSELECT_IMGFILE : Return "画像ファイルの選択"
            Case Else : Return Nothing
        End Select
    End Function
#End Region

#Region "データベース"
    Private Shared Sub SetDTMst(da As SqlDataAdapter, dt As DataTable)
        da.Fill(dt)
    End Sub

    ''' <summary>
    ''' DataTable.Load reads the reader through to its end, so the reader cannot be read again
    ''' afterwards.
    ''' </summary>
    Private Shared Function GetDefaultDataTable(reader As SqlDataReader) As DataTable
        Dim dt As New DataTable
        dt.Load(reader)
        Return dt
    End Function

    ''' <summary>
    ''' 既定値を画面にセットして登録する
    ''' </summary>
    Private Sub SetDefaultData()
        ' The screen is reset to the defaults first, so CreateData then stores the defaults rather
        ' than the user's edits.
        SetDefault(rbtn_portrait_front.Checked)
        CreateData()
    End Sub

    ''' <summary>
    ''' 画面の設定を既定値に上書き保存する
    ''' </summary>
    Private Sub SaveDefaultData()
        ' Unlike SetDefaultData, this stores the current screen values unchanged.
        CreateData()
    End Sub

    ''' <summary>
    ''' Checking State first lets callers open or close repeatedly. Calling Open on a connection
    ''' that is already open throws InvalidOperationException.
    ''' </summary>
    Private Shared Sub ConOpen(con As SqlConnection)
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
    End Sub

    Private Shared Sub ConClose(con As SqlConnection)
        If con.State <> ConnectionState.Closed Then
            con.Close()
        End If
    End Sub

    Private Shared Function GetQueryString(sb As System.Text.StringBuilder) As String
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' パラメータの値 (空なら既定値、既定値も無ければ DBNull)
    ''' </summary>
    Private Shared Function GetVal(value As Object, Optional defaultValue As Object = Nothing) As Object
        ' OrElse short-circuits, so CStr never runs on Nothing or DBNull. For example,
        ' GetVal(Nothing, 0) returns 0, while GetVal(Nothing) returns DBNull.Value.
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = "" Then
            Return If(defaultValue, DBNull.Value)
        End If
        Return value
    End Function

    Private Shared Function GetColor(value As Object) As Color
        ' The value is read as a packed ARGB integer. For example, -1 is 0xFFFFFFFF, which is
        ' opaque white.
        Return Color.FromArgb(CInt(value))
    End Function

    Private Shared Function GetFontNames() As List(Of String)
        Dim names As New List(Of String)
        ' The collection is disposed once the names have been copied. The returned list holds only
        ' strings.
        Using fonts As New InstalledFontCollection
            For Each family As FontFamily In fonts.Families
                names.Add(family.Name)
            Next
        End Using
        Return names
    End Function
#End Region

#Region "プレビュー"
    ''' <summary>
    ''' mm をプレビューのピクセルに換算する
    ''' </summary>
    Private Shared Function PointConvert(mm As Decimal) As Integer
        ' The scale is about 4.0187 pixels per millimetre. For example, 10 mm gives 40.19, which
        ' CInt rounds to 40, and 85.6 mm gives 344.
        Return CInt(mm * PREVIEW_PIXEL_PER_MM)
    End Function

    ''' <summary>
    ''' 文字の大きさ (pt) をプレビューの大きさに換算する
    ''' </summary>
    Private Shared Function SizeConvert(pt As Decimal) As Single
        ' Multiplies by pixels per millimetre and by 25.4/96 millimetres per pixel. For example,
        ' 12 gives about 12.76, which is passed on as a Font size.
        Return CSng(pt) * PREVIEW_PIXEL_PER_MM * 25.4F / 96.0F
    End Function

    Private Shared Function TextWidth(lbl As Label) As Single
        ' Measures the label's current text in its current font. The result is in pixels.
        Return TextWidth(lbl.Text, lbl.Font)
    End Function

    Private Shared Function TextWidth(str As String, fnt As Font) As Single
        Return TextRenderer.MeasureText(str, fnt).Width
    End Function

    ''' <summary>
    ''' 医院のロゴ
    ''' </summary>
    Private Shared Function GetMark() As Image
        ' When GetInformationification returns Nothing, a 1-by-1 bitmap is used instead, so
        ' DrawImage in SetControl always receives an image.
        Return If(GetInformationification(), New Bitmap(1, 1))
    End Function

    Private Shared Function GetNonOpacityMark() As Image
        ' Returns the same mark as GetMark. SetControl draws it a second time over the logo's
        ' bottom pixel row.
        Return GetMark()
    End Function

    Private Shared Sub LockPanel(pnl As Panel)
        ' Must be paired with UnLockPanel. ResumeLayout then applies the location and size changes
        ' made in between.
        pnl.SuspendLayout()
    End Sub

    Private Shared Sub UnLockPanel(pnl As Panel)
        pnl.ResumeLayout()
    End Sub

    Private Sub font_prv_w(sender As Object, e As EventArgs)
        ' Redraws only the text, logo and face items, not the background.
        updatePreview()
    End Sub

    Private Sub backside_prv_w(sender As Object, e As EventArgs)
        ' Handler wrapper so an event can trigger the back redraw.
        backside_prv()
    End Sub

    ''' <summary>
    ''' 裏面プレビュー
    ''' </summary>
    Private Sub backside_prv()
        ' Rebuilds the back preview from the stored bytes at the panel's current size.
        SetBackImagePreview()
    End Sub

    ''' <summary>
    ''' 表面の項目の表示を更新する
    ''' </summary>
    Private Sub updatePreview()
        ' Does not rebuild the front background. refreshPreview does both.
        SetControl()
    End Sub

    ''' <summary>
    ''' 表面の画像と項目の表示を更新する
    ''' </summary>
    Private Sub refreshPreview()
        ' The background is drawn before the items are positioned over it.
        SetPreviewFront()
        SetControl()
    End Sub

    ''' <summary>
    ''' 縦向きの表面レイアウト
    ''' </summary>
    Private Sub lblWideOpened()
        If rbtn_portrait_front.Checked Then
            ' Applies the portrait layout directly, because CheckedChanged does not fire when the
            ' button is already checked.
            rbtn_portrait_front_CheckedChanged(rbtn_portrait_front, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' 横向きの表面レイアウト
    ''' </summary>
    Private Sub lblWideClosed()
        If rbtn_landscape_front.Checked Then
            ' Same as above, for the landscape layout.
            rbtn_landscape_front_CheckedChanged(rbtn_landscape_front, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' 既定デザインの背景 (縦・横)
    ''' </summary>
    Private Sub setBackColor(portrait As Boolean)
        ' Takes the stock background from a hidden panel. Unlike SetPreviewFront, this sets only
        ' pnl_preview_front and never the scaled panel.
        pnl_preview_front.BackgroundImage = If(portrait, pnl_brinedex_portrait.BackgroundImage, pnl_brinedex_landscape.BackgroundImage)
    End Sub
#End Region

End Class
