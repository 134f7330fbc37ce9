' FormRyokin: captions, messages, column names and SQL fragments of its spec update (hidden table W.ap); SQL keywords

Partial Public Class FormRyokin
    Private Shared ReadOnly Property CAPTION_COMMA As String
        Get
            Return Global.W.ap.CAPTION_COMMA
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_CONFIRM As String
        Get
            Return Global.W.ap.CAPTION_CONFIRM
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_DEP As String
        Get
            Return Global.W.ap.CAPTION_DEP
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_TYPE_SET As String
        Get
            Return Global.W.ap.CAPTION_TYPE_SET
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_TYPE_WORD As String
        Get
            Return Global.W.ap.CAPTION_TYPE_WORD
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_UPDATE As String
        Get
            Return Global.W.ap.CAPTION_UPDATE
        End Get
    End Property
    Private Shared ReadOnly Property CATEGORY_ID_FORMAT As String
        Get
            Return Global.W.ap.CATEGORY_ID_FORMAT
        End Get
    End Property
    Private Shared ReadOnly Property CATEGORY_KEY_METHOD As String
        Get
            Return Global.W.ap.CATEGORY_KEY_METHOD
        End Get
    End Property
    Private Shared ReadOnly Property CHECK_MITEKI_NO As String
        Get
            Return Global.W.ap.CHECK_MITEKI_NO
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_ID As String
        Get
            Return Global.W.ap.CLM_CATEGORY_ID
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_NAME As String
        Get
            Return Global.W.ap.CLM_CATEGORY_NAME
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_TANKA As String
        Get
            Return Global.W.ap.CLM_CATEGORY_TANKA
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SL_USERNAME As String
        Get
            Return Global.W.ap.CLM_SL_USERNAME
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_COLOR As String
        Get
            Return Global.W.ap.CLM_SPDTL_COLOR
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_SIZE As String
        Get
            Return Global.W.ap.CLM_SPDTL_SIZE
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_TANI As String
        Get
            Return Global.W.ap.CLM_SPDTL_TANI
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_BAIRITU As String
        Get
            Return Global.W.ap.CLM_SPEC_BAIRITU
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CATEGORYNO As String
        Get
            Return Global.W.ap.CLM_SPEC_CATEGORYNO
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_FILE As String
        Get
            Return Global.W.ap.CLM_SPEC_CHK_FILE
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_RYOKIN As String
        Get
            Return Global.W.ap.CLM_SPEC_CHK_RYOKIN
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_SITURYO As String
        Get
            Return Global.W.ap.CLM_SPEC_CHK_SITURYO
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_TANKA As String
        Get
            Return Global.W.ap.CLM_SPEC_CHK_TANKA
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ID As String
        Get
            Return Global.W.ap.CLM_SPEC_ID
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ITEM As String
        Get
            Return Global.W.ap.CLM_SPEC_ITEM
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_JG_WARIAI As String
        Get
            Return Global.W.ap.CLM_SPEC_JG_WARIAI
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_JG_WARIKI As String
        Get
            Return Global.W.ap.CLM_SPEC_JG_WARIKI
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_NAIYO As String
        Get
            Return Global.W.ap.CLM_SPEC_NAIYO
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_SITURYO As String
        Get
            Return Global.W.ap.CLM_SPEC_SITURYO
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_TANKA As String
        Get
            Return Global.W.ap.CLM_SPEC_TANKA
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_WP_TANKA_TYU As String
        Get
            Return Global.W.ap.CLM_SPEC_WP_TANKA_TYU
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ZERO As String
        Get
            Return Global.W.ap.CLM_SPEC_ZERO
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_AND_SPDTL_ITEM As String
        Get
            Return Global.W.ap.FILTER_AND_SPDTL_ITEM
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_SPEC_ITEM As String
        Get
            Return Global.W.ap.FILTER_SPEC_ITEM
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_SP_KEY As String
        Get
            Return Global.W.ap.FILTER_SP_KEY
        End Get
    End Property
    Private Shared ReadOnly Property GRID_COL_SEPARATOR As String
        Get
            Return Global.W.ap.GRID_COL_SEPARATOR
        End Get
    End Property
    Private Shared ReadOnly Property MSG_LENGTH_SUFFIX As String
        Get
            Return Global.W.ap.MSG_LENGTH_SUFFIX
        End Get
    End Property
    Private Shared ReadOnly Property MSG_QUOTE_SUFFIX As String
        Get
            Return Global.W.ap.MSG_QUOTE_SUFFIX
        End Get
    End Property
    Private Shared ReadOnly Property MSG_UPDATE_CONFIRM As String
        Get
            Return Global.W.ap.MSG_UPDATE_CONFIRM
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_CATEGORY_ID As String
        Get
            Return Global.W.ap.SET_SPEC_CATEGORY_ID
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_CATEGORY_NAME As String
        Get
            Return Global.W.ap.SET_SPEC_CATEGORY_NAME
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_ITEM_NO As String
        Get
            Return Global.W.ap.SET_SPEC_ITEM_NO
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_NAIYO As String
        Get
            Return Global.W.ap.SET_SPEC_NAIYO
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_SITURYO As String
        Get
            Return Global.W.ap.SET_SPEC_SITURYO
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_TANI As String
        Get
            Return Global.W.ap.SET_SPEC_TANI
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_TANKA As String
        Get
            Return Global.W.ap.SET_SPEC_TANKA
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WARIAI As String
        Get
            Return Global.W.ap.SET_SPEC_WARIAI
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WARIKI As String
        Get
            Return Global.W.ap.SET_SPEC_WARIKI
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WP_TANKA As String
        Get
            Return Global.W.ap.SET_SPEC_WP_TANKA
        End Get
    End Property
    Private Shared ReadOnly Property SQL_SELECT_MITEKI As String
        Get
            Return Global.W.ap.SQL_SELECT_MITEKI
        End Get
    End Property
    Private Shared ReadOnly Property SQL_WHERE_SPEC_ID As String
        Get
            Return Global.W.ap.SQL_WHERE_SPEC_ID
        End Get
    End Property
    Private Shared ReadOnly Property UNKNOWN_ITEM As String
        Get
            Return Global.W.ap.UNKNOWN_ITEM
        End Get
    End Property
    Private Shared ReadOnly Property UPDATE_ERR_11 As String
        Get
            Return Global.W.ap.UPDATE_ERR_11
        End Get
    End Property
    Private Shared ReadOnly Property 大スペック As String
        Get
            Return Global.W.ap.大スペック
        End Get
    End Property
    Private Shared ReadOnly Property 第２スペック As String
        Get
            Return Global.W.ap.第２スペック
        End Get
    End Property
    Private Shared ReadOnly Property 非表示スペック As String
        Get
            Return Global.W.ap.非表示スペック
        End Get
    End Property
    Private Shared ReadOnly Property INNER_JOIN As String
        Get
            Return Global.W.ap.INNER_JOIN
        End Get
    End Property
    Private Shared ReadOnly Property SQL_UPDATE As String
        Get
            Return "UPDATE "
        End Get
    End Property
    Private Shared ReadOnly Property SQL_SET As String
        Get
            Return " SET "
        End Get
    End Property
    Private Shared ReadOnly Property SQL_SPACE As String
        Get
            Return " "
        End Get
    End Property
End Class

