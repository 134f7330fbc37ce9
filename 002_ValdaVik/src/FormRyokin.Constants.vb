' FormRyokin: captions, messages, column names and SQL fragments of its spec update (the Japanese-named ones are hidden text, W.ap); SQL keywords

Partial Public Class FormRyokin
    ''' <summary>
    ''' Each property here is Shared and ReadOnly and returns a literal, so every read gives the
    ''' same text, and editing one value changes every caller that builds captions or SQL from it.
    ''' </summary>
    Private Shared ReadOnly Property CAPTION_COMMA As String
        Get
            Return "、"
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_CONFIRM As String
        Get
            Return "確認"
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_DEP As String
        Get
            ' This full-width apostrophe and the plain quote on the next property are the two
            ' characters named in MSG_QUOTE_SUFFIX.
            Return "’"
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_TYPE_SET As String
        Get
            Return "'"
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_TYPE_WORD As String
        Get
            Return " の "
        End Get
    End Property
    Private Shared ReadOnly Property CAPTION_UPDATE As String
        Get
            Return "料金マスタの更新"
        End Get
    End Property
    Private Shared ReadOnly Property CATEGORY_ID_FORMAT As String
        Get
            ' As a .NET custom numeric format, "0" prints at least one digit and no decimals,
            ' rounding as it goes: 3.6 formats as "4" and 0 as "0".
            Return "0"
        End Get
    End Property
    Private Shared ReadOnly Property CATEGORY_KEY_METHOD As String
        Get
            Return "Substring"
        End Get
    End Property
    Private Shared ReadOnly Property CHECK_MITEKI_NO As String
        Get
            ' This starts with ON, so it must come right after a join of TBL_SPEC and
            ' TBL_SPEC_DETAIL. For example, SQL_SELECT_MITEKI & "TBL_SPEC" & INNER_JOIN &
            ' "TBL_SPEC_DETAIL" & this gives "SELECT * FROM TBL_SPEC INNER JOIN TBL_SPEC_DETAIL ON
            ' ... WHERE TBL_SPEC.IS_FIXED = 0". The leading space keeps the table name apart.
            Return " ON TBL_SPEC.SPEC_NO = TBL_SPEC_DETAIL.SPEC_NO WHERE TBL_SPEC.IS_FIXED = 0"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_ID As String
        Get
            ' CLM_SPEC_CATEGORYNO holds the same text, and so do CLM_CATEGORY_TANKA and
            ' CLM_SPEC_TANKA, but each is a separate property, so renaming one does not rename the
            ' other.
            Return "CATEGORY_ID"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_NAME As String
        Get
            Return "CATEGORY_NAME"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_CATEGORY_TANKA As String
        Get
            Return "TANKA"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SL_USERNAME As String
        Get
            Return "SIYOSYO_NICKNAME"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_COLOR As String
        Get
            Return "COLOR"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_SIZE As String
        Get
            Return "SIZE"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPDTL_TANI As String
        Get
            Return "TANI"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_BAIRITU As String
        Get
            Return "BAIRITU"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CATEGORYNO As String
        Get
            Return "CATEGORY_ID"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_FILE As String
        Get
            Return "CHK_FILE"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_RYOKIN As String
        Get
            Return "CHK_RYOKIN"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_SITURYO As String
        Get
            Return "CHK_SITURYO"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_CHK_TANKA As String
        Get
            Return "CHK_TANKA"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ID As String
        Get
            Return "SPEC_ID"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ITEM As String
        Get
            Return "SPEC_ITEM"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_JG_WARIAI As String
        Get
            Return "WP_WARIAI"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_JG_WARIKI As String
        Get
            Return "WP_WARIKI"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_NAIYO As String
        Get
            Return "NAIYO"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_SITURYO As String
        Get
            Return "SITURYO"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_TANKA As String
        Get
            Return "TANKA"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_WP_TANKA_TYU As String
        Get
            Return "WP_TANKA"
        End Get
    End Property
    Private Shared ReadOnly Property CLM_SPEC_ZERO As String
        Get
            Return "CHK_ZERO"
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_AND_SPDTL_ITEM As String
        Get
            ' The leading " AND " lets this follow another condition. No quote follows the equals
            ' sign, so the value appended must be a bare number.
            Return " AND SPEC_ITEM_NO = "
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_SPEC_ITEM As String
        Get
            ' These filter prefixes end in "= " with no quote: FILTER_SP_KEY & 3 gives
            ' "CATEGORY_ID = 3".
            Return "SPEC_ITEM = "
        End Get
    End Property
    Private Shared ReadOnly Property FILTER_SP_KEY As String
        Get
            Return "CATEGORY_ID = "
        End Get
    End Property
    Private Shared ReadOnly Property GRID_COL_SEPARATOR As String
        Get
            Return " "
        End Get
    End Property
    Private Shared ReadOnly Property MSG_LENGTH_SUFFIX As String
        Get
            ' Both suffixes begin with a space and are meant to follow an item name in the message
            ' text.
            Return " の文字数が上限を超えています。"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_QUOTE_SUFFIX As String
        Get
            Return " に「'」が含まれています。「’」に置き換えて更新しますか？"
        End Get
    End Property
    Private Shared ReadOnly Property MSG_UPDATE_CONFIRM As String
        Get
            Return "料金マスタを更新します。よろしいですか？"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_CATEGORY_ID As String
        Get
            ' Unlike the other SET_ values, this one has no leading comma, so it must be the first
            ' assignment after SQL_SET.
            Return "CATEGORY_ID = "
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_CATEGORY_NAME As String
        Get
            ' Values ending in a quote open a string literal, and the caller must close it. For
            ' example, SQL_UPDATE & "T" & SQL_SET & SET_SPEC_CATEGORY_ID & 2 & SET_SPEC_NAIYO &
            ' "abc" & "'" gives "UPDATE T SET CATEGORY_ID = 2, NAIYO = 'abc'".
            Return ", CATEGORY_NAME = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_ITEM_NO As String
        Get
            ' No quote here, so the item number is appended as a bare number, like the category
            ' id.
            Return ", SPEC_ITEM_NO = "
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_NAIYO As String
        Get
            Return ", NAIYO = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_SITURYO As String
        Get
            Return ", SITURYO = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_TANI As String
        Get
            Return ", TANI = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_TANKA As String
        Get
            Return ", TANKA = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WARIAI As String
        Get
            Return ", WP_WARIAI = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WARIKI As String
        Get
            Return ", WP_WARIKI = '"
        End Get
    End Property
    Private Shared ReadOnly Property SET_SPEC_WP_TANKA As String
        Get
            Return ", WP_TANKA = '"
        End Get
    End Property
    Private Shared ReadOnly Property SQL_SELECT_MITEKI As String
        Get
            ' The trailing space separates the keyword from the table name appended next.
            Return "SELECT * FROM "
        End Get
    End Property
    Private Shared ReadOnly Property SQL_WHERE_SPEC_ID As String
        Get
            ' The leading space lets this follow a table name directly, and a bare id value
            ' follows the equals sign.
            Return " WHERE SPEC_ID = "
        End Get
    End Property
    Private Shared ReadOnly Property UNKNOWN_ITEM As String
        Get
            Return "（不明な項目）"
        End Get
    End Property
    Private Shared ReadOnly Property UPDATE_ERR_11 As String
        Get
            ' This text ends in a space so that what is appended after it stays apart.
            Return "カテゴリ "
        End Get
    End Property
    Private Shared ReadOnly Property 大スペック As String
        Get
            ' These three pass through the matching W.ap values and read them again on every
            ' access; they hold no copy of their own.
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
            ' INNER_JOIN, SQL_SET and SQL_SPACE carry spaces on both sides or alone, and
            ' SQL_UPDATE carries a trailing space, so callers can join fragments with & and add no
            ' spacing of their own.
            Return " INNER JOIN "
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

