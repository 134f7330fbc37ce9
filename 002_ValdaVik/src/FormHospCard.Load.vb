' Loads the stored hospital card layout into the settings dialog and saves it back when the user
' confirms. On load, ReadDefaultSetting first makes sure the master holds every layout item.
' ReadDefault then reads the default row into dtd and copies each value into the radio buttons,
' checkboxes, numeric boxes, colour panels and font list. Only after that does it attach the
' preview handlers, so filling the controls does not trigger a preview. A separate admin-database
' query then fills dtb. OK asks for confirmation, saves through SaveDefaultData and closes with
' OK, while Cancel closes with no save.
Imports System.Data.SqlClient

Partial Public Class FormHospCard
    Inherits System.Windows.Forms.Form

#Region "刻印とカスタマーサイン 背面 イベント"

    ''' <summary>
    ''' フォームオープン前処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormHospCard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'デフォルト設定を読み込み
        Call ReadDefault()

        ' Runs against the admin database rather than the main one, using the system master ID and
        ' the default value. Any exception is caught and dropped, so dtb keeps whatever it held
        ' before and the form still finishes loading.
        Using cnAdmin As New SqlConnection(AutoConfig.AdminConnectionString)
            Try
                cnAdmin.Open()
                Dim cmdAdmin As New SqlCommand(String.Format(My.Resources.SQLShopProperty, AutoConfig.MST_SYSTEM, CommonConst.MST_COM_VAL_DEFAULT), cnAdmin)
                'バックアップ
                dtb = GetDefaultDataTable(cmdAdmin.ExecuteReader())

            Catch ex As Exception
            Finally
                cnAdmin.Close()
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' フォームオープン後
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormHospCard_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' デフォルト情報読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadDefault()

        ' Hides the docking tab strip, so the user cannot switch pages by clicking tab headers.
        C1DockingTab1.ShowTabs = False

        'デフォルト設定を取得する
        ReadDefaultSetting()

        ' Empties the shared table first, so a repeated read does not add rows after earlier ones
        ' and Rows(0) stays the freshly loaded record.
        dtd.Clear()

        Dim dr As DataRow

        ' Reads the hospital card master for the default value into dtd through SetDTMst.
        Using da As New SqlDataAdapter(String.Format(My.Resources.SQLMstBackup, AutoConfig.MST_ID_HOSP_CARD, CommonConst.MST_COM_VAL_DEFAULT), AutoConfig.ConnectionString)
            'データセット設定
            Call SetDTMst(da, dtd)
        End Using

        ' With no stored row, SetDefaultData runs and the same query is issued again. The code
        ' then relies on that second read having returned a row.
        If dtd.Rows.Count = 0 Then
            'バックアップ設定を取得する
            SetDefaultData()

            Using da As New SqlDataAdapter(String.Format(My.Resources.SQLMstBackup, AutoConfig.MST_ID_HOSP_CARD, CommonConst.MST_COM_VAL_DEFAULT), AutoConfig.ConnectionString)
                'データセット設定
                Call SetDTMst(da, dtd)
            End Using
        End If

        ' Every setting below comes from this single row, one column per item named by the
        ' WordConstHospCard constants.
        dr = dtd.Rows(0)

        '基本
        '印刷媒体
        If CInt(dr(WordConstHospCard.ITEM_MEDIA)) = 1 Then
            'A4縦
            rbtn_portrait_front.Checked = True
        Else
            'A4横
            rbtn_landscape_front.Checked = True
        End If

        ' Each position item has a checkbox for whether the item is printed. CBool accepts the
        ' stored bit or number, where any nonzero value means checked.
        cbx_cust_no.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_1)) 'お客様番号の位置

        ud_cust_no_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_1_SIZE)) 'お客様番号のサイズ
        ud_cust_no_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_1_X)) 'お客様番号のX座標
        ud_cust_no_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_1_Y)) 'お客様番号のY座標
        ' GetColor turns the stored column value into the Color shown as the panel background.
        pnl_color_cust_no.BackColor = GetColor(dr(WordConstHospCard.ITEM_DESIGN_POS_1_COLOR)) 'お客様番号の色

        cbx_karte_no.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_2)) 'カルテ番号の位置
        cbx_cust_name.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_3)) 'お客様名の位置

        ud_cust_name_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_3_SIZE)) 'お客様名のサイズ
        ud_cust_name_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_3_X)) 'お客様名のX座標
        ud_cust_name_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_3_Y)) 'お客様名のY座標
        ud_cust_name_width.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_3_WIDTH)) 'お客様名の改行幅
        pnl_color_cust_name.BackColor = GetColor(dr(WordConstHospCard.ITEM_DESIGN_POS_3_COLOR)) 'お客様名の色

        cbx_pet_name.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_4)) 'ペット名の位置
        ud_pet_name_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_4_SIZE)) 'ペット名のサイズ
        ud_pet_name_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_4_X)) 'ペット名のX座標
        ud_pet_name_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_4_Y)) 'ペット名のY座標
        ud_pet_name_width.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_4_WIDTH)) 'ペット名の改行幅
        pnl_color_pet_name.BackColor = GetColor(dr(WordConstHospCard.ITEM_DESIGN_POS_4_COLOR)) 'ペット名の色

        cbx_pet_kind.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_5)) 'ペット種類の位置
        ud_pet_kind_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_5_SIZE)) 'ペット種類のサイズ
        ud_pet_kind_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_5_X)) 'ペット種類のX座標
        ud_pet_kind_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_5_Y)) 'ペット種類のY座標
        ud_pet_kind_width.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_5_WIDTH)) 'ペット種類の改行幅
        pnl_color_pet_kind.BackColor = GetColor(dr(WordConstHospCard.ITEM_DESIGN_POS_5_COLOR)) 'ペット種類の色

        ' The logo and label items store size and coordinates only, with no wrap width or colour.
        cbx_clinic_logo.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_6)) 'Brinedexロゴの位置
        ud_clinic_logo_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_6_SIZE)) 'Brinedexロゴのサイズ
        ud_clinic_logo_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_6_X)) 'Brinedexロゴの X座標
        ud_clinic_logo_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_6_Y)) 'Brinedexロゴの Y座標

        cbx_face.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_POS_7)) 'ラベルの配置
        ud_face_size.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_7_SIZE)) 'ラベルのサイズ
        ud_face_x.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_7_X)) 'ラベルのX座標
        ud_face_y.Value = CDec(dr(WordConstHospCard.ITEM_DESIGN_POS_7_Y)) 'ラベルのY座標
        'デザインタイプ（0:ユーザー, 1:プロミクロス）
        Select Case CInt(dr(WordConstHospCard.ITEM_DESIGN_TYPE))
            ' The no-print-image flag is read only for design type 0. Type 1 selects the other
            ' design. Any other value falls back to the user design and leaves that checkbox as it
            ' was.
            Case 0
                rbtn_design_user.Checked = True
                cbx_not_print_img_front.Checked = CBool(dr(WordConstHospCard.ITEM_DESIGN_NO_PRINT_IMG))
            Case 1
                rbtn_design_brinedex.Checked = True
            Case Else
                rbtn_design_user.Checked = True
        End Select

        'フォント設定
        cbbx_font.Items.AddRange(GetFontNames.ToArray)
        ' Matches the stored font name against the installed font names. If it is missing, for
        ' example a font that was uninstalled, the combo box's own font name is appended and
        ' selected instead. With 50 fonts listed, Add returns index 50.
        Dim idxfont1 As Integer = cbbx_font.Items.IndexOf(dr(WordConstHospCard.ITEM_FONT))
        If (idxfont1 = -1) Then
            idxfont1 = cbbx_font.Items.Add(cbbx_font.Font.Name)
        End If
        cbbx_font.SelectedIndex = idxfont1

        ' This item is one of those that GetDefaultSetting inserts when missing, so the column is
        ' expected to exist even in older data.
        cbx_back_img_scale_down.Checked = CBool(dr(WordConstHospCard.ITEM_SCALE_DOWN))

        '印刷媒体
        If TypeOf dr.Item(WordConstHospCard.ITEM_MEDIA_BACK) Is DBNull Then
            rbtn_landscape_back.Checked = True
        Else
            If CInt(dr(WordConstHospCard.ITEM_MEDIA_BACK)) = 1 Then
                'A4縦
                rbtn_portrait_back.Checked = True
            Else
                'A4横
                rbtn_landscape_back.Checked = True
            End If
        End If

        ' A NULL image column leaves the buffer as Nothing and skips conversion. Otherwise
        ' ImageConverter turns the stored bytes into an Image for the preview, and the raw bytes
        ' stay in bufBack.
        bufBack = If(TypeOf dr.Item(WordConstHospCard.ITEM_BACK_IMG) Is DBNull, Nothing, CType(dr.Item(WordConstHospCard.ITEM_BACK_IMG), Byte()))
        If Not bufBack Is Nothing Then
            Dim ic As New ImageConverter
            backimg = CType(ic.ConvertFrom(bufBack), Image)
        End If

        bufFront = If(TypeOf dr.Item(WordConstHospCard.ITEM_FRONT_IMG) Is DBNull, Nothing, CType(dr.Item(WordConstHospCard.ITEM_FRONT_IMG), Byte()))
        If Not bufFront Is Nothing Then
            Dim ic As New ImageConverter
            frontimg = CType(ic.ConvertFrom(bufFront), Image)
        End If

        ' Handlers are attached only here, after every control has its loaded value, so the
        ' assignments above fire no preview events. The preview routines then run once to draw the
        ' initial state.
        font_prv()
        lblWideOpened()
        lblWideClosed()
        backside_prv()

    End Sub


    ''' <summary>
    ''' フォントプレビュー
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub font_prv()

        ' Every position, size, coordinate and width control of the front layout routes to the
        ' same font_prv_w handler, so any edit redraws the whole front preview.
        AddHandler cbx_cust_no.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_cust_no_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_cust_no_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_cust_no_y.ValueChanged, AddressOf font_prv_w

        AddHandler cbx_karte_no.CheckedChanged, AddressOf font_prv_w

        AddHandler cbx_cust_name.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_cust_name_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_cust_name_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_cust_name_y.ValueChanged, AddressOf font_prv_w
        AddHandler ud_cust_name_width.ValueChanged, AddressOf font_prv_w

        AddHandler cbx_pet_name.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_pet_name_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_name_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_name_y.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_name_width.ValueChanged, AddressOf font_prv_w

        AddHandler cbx_pet_kind.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_pet_kind_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_kind_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_kind_y.ValueChanged, AddressOf font_prv_w
        AddHandler ud_pet_kind_width.ValueChanged, AddressOf font_prv_w

        AddHandler cbx_clinic_logo.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_clinic_logo_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_clinic_logo_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_clinic_logo_y.ValueChanged, AddressOf font_prv_w

        AddHandler cbx_face.CheckedChanged, AddressOf font_prv_w
        AddHandler ud_face_size.ValueChanged, AddressOf font_prv_w
        AddHandler ud_face_x.ValueChanged, AddressOf font_prv_w
        AddHandler ud_face_y.ValueChanged, AddressOf font_prv_w

        'フォント設定
        AddHandler cbbx_font.SelectedIndexChanged, AddressOf font_prv_w

        ' The scale-down option changes the back image, so it drives the back-side preview rather
        ' than the front one.
        AddHandler cbx_back_img_scale_down.CheckedChanged, AddressOf backside_prv_w

    End Sub


    ''' <summary>
    ''' OKボタンクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        'デフォルトに上書き保存しますか？
        If MessageUtility.ShowMessageBox(WordConst.msg_overwrite_default, WordConst.Question, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            ' If saving fails, the error is shown and the method returns early. DialogResult is
            ' then left unset and the dialog stays open so the user can retry or cancel.
            Try
                SaveDefaultData()
            Catch ex As Exception
                MessageBox.Show(MessageUtility.GetErrorMessage(ex), GetMsg(MsgStr.CMNERROR), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
            'ダイアログを閉じる
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' DialogResult is set before Close, so a caller using ShowDialog receives OK.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' フォーム画面を閉じる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        'ダイアログを閉じる
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' Nothing is written to the database on cancel. Edits exist only in the controls and are
        ' discarded with the form.
        Me.Close()
    End Sub
#End Region

#Region "データベース取得処理"

    ''' <summary>
    ''' デフォルト設定を読み込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadDefaultSetting()
        ' The Open call sits outside the Try, so a connection failure propagates to the caller,
        ' and any error raised inside GetDefaultSetting is passed on to the caller as well.
        Using cn As New SqlConnection(AutoConfig.AdminConnectionString)
            ' The command is created on this open connection and handed to GetDefaultSetting,
            ' which reuses it for every statement.
            cn.Open()
            Dim cmd As SqlCommand = cn.CreateCommand()
            Try
                GetDefaultSetting(cmd)
            Catch ex As Exception
                Throw
            Finally
                cn.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' デフォルト設定を取得する
    ''' </summary>
    ''' <param name="cmd"></param>
    ''' <remarks></remarks>
    Private Shared Sub GetDefaultSetting(ByVal cmd As SqlCommand)
        ' Works on the caller's command and connection, changing CommandText for each step. Any
        ' failure is rethrown as a new Exception carrying only the formatted message, so the
        ' original exception type is not kept.
        Try
            ' Runs the system-master statement for the hospital setting ID and default value, and
            ' discards any rows it returns.
            cmd.CommandText = String.Format(My.Resources.SQLMstSystem, AutoConfig.MST_ID_HOSP_SETTING, CommonConst.MST_COM_VAL_DEFAULT)
            cmd.ExecuteNonQuery()

            '登録済み項目の一覧を取得
            Dim itemList As New List(Of String)
            ' Lists item names across all values of the hospital card master, not just the
            ' default, so an item stored under any value counts as present.
            cmd.CommandText = String.Format(My.Resources.SQLMstItemNames, AutoConfig.MST_ID_HOSP_CARD, CommonConst.MST_COM_VAL_ALL)
            Using reader As SqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    Dim itemName As String = reader(WordConstHospCard.COL_ITEM).ToString()
                    ' The same item name appears once per stored value, so duplicates are skipped
                    ' and each name is kept once.
                    If Not itemList.Contains(itemName) Then
                        itemList.Add(itemName)
                    End If
                End While
                ' The reader must be closed before the same command runs the inserts below,
                ' because a connection cannot run another command while a reader is open on it.
                reader.Close()
            End Using

            '不足している項目を追加
            If Not itemList.Contains(WordConstHospCard.ITEM_SCALE_DOWN) Then
                ' Inserts the scale-down item with its preset value when it is missing. The back
                ' and front image items below follow the same rule, so the columns that
                ' ReadDefault reads are present after this runs.
                cmd.CommandText = String.Format(My.Resources.SQLInsertMstItem, AutoConfig.MST_ID_HOSP_CARD, WordConstHospCard.VAL_SCALE_DOWN)
                cmd.ExecuteNonQuery()
            End If
            If Not itemList.Contains(WordConstHospCard.ITEM_BACK_IMG) Then
                cmd.CommandText = String.Format(My.Resources.SQLInsertMstItem, AutoConfig.MST_ID_HOSP_CARD, WordConstHospCard.VAL_BACK_IMG)
                cmd.ExecuteNonQuery()
            End If
            If Not itemList.Contains(WordConstHospCard.ITEM_FRONT_IMG) Then
                cmd.CommandText = String.Format(My.Resources.SQLInsertMstItem, AutoConfig.MST_ID_HOSP_CARD, WordConstHospCard.VAL_FRONT_IMG)
                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            Throw New Exception(MessageUtility.GetErrorMessage(ex))
        End Try
    End Sub

#End Region

End Class
