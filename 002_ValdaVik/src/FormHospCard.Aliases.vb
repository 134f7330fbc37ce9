' FormHospCard: the column names and texts, the message keys, the hidden table W.ap (Language), the connection,
' tables, report folders and W.CommonModule's helpers under the names its pieces use.
Partial Public Class FormHospCard

    ' WordConstHospCard: 診察券マスタの列名と追加する列の定義
    Private NotInheritable Class WordConstHospCard
        Friend Shared ReadOnly Property COL_ITEM As String
            Get
                ' This value is upper case and spelled as the COLUMN_NAME field of SQL Server's
                ' INFORMATION_SCHEMA.COLUMNS view, unlike the lower-case card column names that
                ' follow.
                Return "COLUMN_NAME"
            End Get
        End Property
        ''' <summary>
        ''' back_img, front_img and back_img_scale_down each have a matching VAL_ definition below
        ''' whose first word is this same name. Renaming one without the other makes the two
        ''' disagree.
        ''' </summary>
        Friend Shared ReadOnly Property ITEM_BACK_IMG As String
            Get
                Return "back_img"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_NO_PRINT_IMG As String
            Get
                Return "no_print_img_front"
            End Get
        End Property
        ''' <summary>
        ''' The pos_ names follow one pattern: a base name for the item plus a _color, _size,
        ''' _width, _x or _y suffix. For example, "pos_cust_no" &amp; "_x" = "pos_cust_no_x". Not
        ''' every item has every suffix: cust_no has no _width.
        ''' </summary>
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1 As String
            Get
                Return "pos_cust_no"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_COLOR As String
            Get
                Return "pos_cust_no_color"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_SIZE As String
            Get
                Return "pos_cust_no_size"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_X As String
            Get
                Return "pos_cust_no_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_Y As String
            Get
                Return "pos_cust_no_y"
            End Get
        End Property
        ''' <summary>
        ''' pos_karte_no stands alone with no suffixed names, just as Data() writes only a checked
        ''' flag for the karte number, with no size, position or colour.
        ''' </summary>
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_2 As String
            Get
                Return "pos_karte_no"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3 As String
            Get
                Return "pos_cust_name"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_COLOR As String
            Get
                Return "pos_cust_name_color"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_SIZE As String
            Get
                Return "pos_cust_name_size"
            End Get
        End Property
        ''' <summary>
        ''' Only items 3, 4 and 5 have a _width name; Data() likewise reads a width only for the
        ''' customer name, pet name and pet kind.
        ''' </summary>
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_WIDTH As String
            Get
                Return "pos_cust_name_width"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_X As String
            Get
                Return "pos_cust_name_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_Y As String
            Get
                Return "pos_cust_name_y"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4 As String
            Get
                Return "pos_pet_name"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_COLOR As String
            Get
                Return "pos_pet_name_color"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_SIZE As String
            Get
                Return "pos_pet_name_size"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_WIDTH As String
            Get
                Return "pos_pet_name_width"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_X As String
            Get
                Return "pos_pet_name_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_Y As String
            Get
                Return "pos_pet_name_y"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5 As String
            Get
                Return "pos_pet_kind"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_COLOR As String
            Get
                Return "pos_pet_kind_color"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_SIZE As String
            Get
                Return "pos_pet_kind_size"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_WIDTH As String
            Get
                Return "pos_pet_kind_width"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_X As String
            Get
                Return "pos_pet_kind_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_Y As String
            Get
                Return "pos_pet_kind_y"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6 As String
            Get
                Return "pos_clinic_logo"
            End Get
        End Property
        ''' <summary>
        ''' Items 6 and 7 have only _size, _x and _y and no _color, matching Data(), which reads no
        ''' colour for the logo or the face.
        ''' </summary>
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_SIZE As String
            Get
                Return "pos_clinic_logo_size"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_X As String
            Get
                Return "pos_clinic_logo_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_Y As String
            Get
                Return "pos_clinic_logo_y"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7 As String
            Get
                Return "pos_face"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_SIZE As String
            Get
                Return "pos_face_size"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_X As String
            Get
                Return "pos_face_x"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_Y As String
            Get
                Return "pos_face_y"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_DESIGN_TYPE As String
            Get
                Return "design_type"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_FONT As String
            Get
                Return "font_name"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_FRONT_IMG As String
            Get
                Return "front_img"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_MEDIA As String
            Get
                Return "print_media"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_MEDIA_BACK As String
            Get
                Return "print_media_back"
            End Get
        End Property
        Friend Shared ReadOnly Property ITEM_SCALE_DOWN As String
            Get
                Return "back_img_scale_down"
            End Get
        End Property
        ''' <summary>
        ''' Each VAL_ string is a complete column definition: the column name, then its SQL Server
        ''' type and nullability. Because this column allows NULL, rows that already exist when it
        ''' is added hold NULL in it.
        ''' </summary>
        Friend Shared ReadOnly Property VAL_BACK_IMG As String
            Get
                Return "back_img varbinary(max) NULL"
            End Get
        End Property
        Friend Shared ReadOnly Property VAL_FRONT_IMG As String
            Get
                Return "front_img varbinary(max) NULL"
            End Get
        End Property
        ''' <summary>
        ''' NOT NULL needs the DEFAULT 0 when the column is added to a table that already has rows.
        ''' SQL Server fills each existing row with 0, that is false, instead of rejecting the
        ''' change.
        ''' </summary>
        Friend Shared ReadOnly Property VAL_SCALE_DOWN As String
            Get
                Return "back_img_scale_down bit NOT NULL DEFAULT 0"
            End Get
        End Property
    End Class

    ' WordConst: メッセージ
    Private NotInheritable Class WordConst
        ''' <summary>
        ''' The confirmation text and Question, its caption, are literal strings here rather than
        ''' resource lookups.
        ''' </summary>
        Friend Shared ReadOnly Property msg_overwrite_default As String
            Get
                Return "現在の診察券の設定を既定値で上書きしてもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property Question As String
            Get
                Return "確認"
            End Get
        End Property
    End Class

    ' MsgStr: メッセージのキー (GetMsg が文言を返す)
    Private NotInheritable Class MsgStr
        ''' <summary>
        ''' Every value is spelled exactly as its constant name, so MsgStr.CMNERROR and the literal
        ''' "CMNERROR" name the same key. Keeping that match for any new key preserves the pattern.
        ''' </summary>
        Friend Const APPLICATION_TITLE As String = "APPLICATION_TITLE"
        Friend Const CMNERROR As String = "CMNERROR"
        Friend Const CMNERR_REPORTLAYOUT As String = "CMNERR_REPORTLAYOUT"
        Friend Const CMNERR_REPORT_NOFILE As String = "CMNERR_REPORT_NOFILE"
        Friend Const CMNPREVIEW_FILEFILTER As String = "CMNPREVIEW_FILEFILTER"
        Friend Const HOSPERR_IMAGETYPE As String = "HOSPERR_IMAGETYPE"
        Friend Const HOSPHOR_NAMECARD As String = "HOSPHOR_NAMECARD"
        Friend Const HOSPLBL_COMMENT As String = "HOSPLBL_COMMENT"
        Friend Const HOSPLBL_MONITOR As String = "HOSPLBL_MONITOR"
        Friend Const HOSPLBL_NAMECARD As String = "HOSPLBL_NAMECARD"
        Friend Const HOSPLBL_OTHER As String = "HOSPLBL_OTHER"
        Friend Const HOSPPREFRO_BACKGROUND As String = "HOSPPREFRO_BACKGROUND"
        Friend Const HOSPPREFRO_CUSTNAME As String = "HOSPPREFRO_CUSTNAME"
        Friend Const HOSPPREFRO_CUSTNO As String = "HOSPPREFRO_CUSTNO"
        Friend Const HOSPPREFRO_FACE As String = "HOSPPREFRO_FACE"
        Friend Const HOSPPREFRO_LOGO As String = "HOSPPREFRO_LOGO"
        Friend Const HOSPPREFRO_PETKIND As String = "HOSPPREFRO_PETKIND"
        Friend Const HOSPPREFRO_PETNAME As String = "HOSPPREFRO_PETNAME"
        Friend Const HOSPREPFILEFRONT_LAYOUT As String = "HOSPREPFILEFRONT_LAYOUT"
        Friend Const HOSPREPFILE_BACKLAYOUT As String = "HOSPREPFILE_BACKLAYOUT"
        Friend Const HOSPREPFILE_FRONT As String = "HOSPREPFILE_FRONT"
        Friend Const HOSPSELECT_IMGDIR As String = "HOSPSELECT_IMGDIR"
        Friend Const HOSPSELECT_IMGFILE As String = "HOSPSELECT_IMGFILE"
        Friend Const HOSPVER_COMMENT As String = "HOSPVER_COMMENT"
    End Class

    ' Language: 文字列リソース (W.ap) をキーで引く
    Private NotInheritable Class Language
        ''' <summary>
        ''' [get] is bracketed because Get is a Visual Basic keyword. ResourceManager.GetString
        ''' returns Nothing when no resource has the key. When the culture passed is Nothing, the
        ''' lookup uses the current UI culture and falls back through parent cultures to the neutral
        ''' resources.
        ''' </summary>
        Friend Shared Function [get](key As String) As String
            Return Global.W.ap.ResourceManager.GetString(key, Global.W.ap.Culture)
        End Function
    End Class

    ' AutoConfig: 接続文字列とテーブル名 (W.ad) の別名
    Private NotInheritable Class AutoConfig
        ''' <summary>
        ''' This property and MySession.ConnectionString both return CONN_STR_1;
        ''' AdminConnectionString is the only member here that reads CONN_STR_2.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property AdminConnectionString As String
            Get
                Return Global.W.ClsConst.CONN_STR_2
            End Get
        End Property
        Friend Shared ReadOnly Property MST_SYSTEM As String
            Get
                Return Global.W.ClsConst.MST_SYSTEM
            End Get
        End Property
        ''' <summary>診察券のデザイン</summary>
        Friend Const MST_ID_HOSP_CARD As String = "MST_ID_HOSP_CARD"
        ''' <summary>診察券の設定</summary>
        Friend Const MST_ID_HOSP_SETTING As String = "MST_ID_HOSP_SETTING"
    End Class

    ' AppDefine: 帳票のフォルダと用紙名 (W.ad) の別名
    Private NotInheritable Class AppDefine
        ''' <summary>帳票の雛形ファイルのフォルダ</summary>
        Friend Shared ReadOnly Property REPORT_DIR As String
            Get
                ' Same folder as FormFriend's FORMS_PATH: both read W.ClsConst.PATH_SYS.
                Return Global.W.ClsConst.PATH_SYS
            End Get
        End Property
        ''' <summary>
        ''' These getters re-read W.ClsConst on every access and hold no value of their own.
        ''' </summary>
        Friend Shared ReadOnly Property HOSPCARD_PORT As String
            Get
                Return Global.W.ClsConst.HOSPCARD_PORT
            End Get
        End Property
        Friend Shared ReadOnly Property HOSPCARD_LAND As String
            Get
                Return Global.W.ClsConst.HOSPCARD_LAND
            End Get
        End Property
    End Class

    ' MySession: 接続文字列 (W.ad) と診察券のテーブル名の別名
    Private NotInheritable Class MySession
        ''' <summary>
        ''' This returns the same CONN_STR_1 as AutoConfig.ConnectionString, so CreateData opens its
        ''' connection with the same string as any AutoConfig user.
        ''' </summary>
        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        ''' <summary>診察券のデザインを保存するテーブル</summary>
        Friend Shared ReadOnly Property Clinic_ID As String
            Get
                ' Despite its name, this returns the constant MST_ID_HOSP_CARD, whose value is the
                ' text "MST_ID_HOSP_CARD". Data() writes it straight into the statement text, so
                ' the statement always names that fixed table.
                Return AutoConfig.MST_ID_HOSP_CARD
            End Get
        End Property
    End Class

    ' MessageUtility: メッセージ表示
    Private NotInheritable Class MessageUtility
        ''' <summary>
        ''' This is a direct pass-through. The result is the DialogResult of the button the user
        ''' clicks, so callers compare it against the buttons they requested, such as Yes or No for
        ''' MessageBoxButtons.YesNo.
        ''' </summary>
        Friend Shared Function ShowMessageBox(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function

        Friend Shared Function GetErrorMessage(ex As Exception) As String
            ' Only the outer exception's Message is returned; inner exceptions and the stack trace
            ' are left out. A Nothing argument raises a NullReferenceException here.
            Return ex.Message
        End Function
    End Class

    ' CommonFunc, ImageUtil: 共通処理 (W.CommonModule) の別名
    Private NotInheritable Class CommonFunc
        Inherits Global.W.CommonModule
    End Class

    ''' <summary>
    ''' Like CommonFunc, this class adds no members and only gives W.CommonModule another name. A
    ''' shared member reached through it, such as ImageUtil.GetImageDataBytes in the card code, is
    ''' CommonModule's own.
    ''' </summary>
    Private NotInheritable Class ImageUtil
        Inherits Global.W.CommonModule
    End Class

End Class
