-- Database "Clinic" (ValdaVik: W.ad.W and W.ad.bal, SystemValue.EnableConnection).
-- The tables FormMain's start reads and writes, with the columns the code names in plain text.
-- Columns that only hidden strings (W.ap) name are not known and are left out.

-- システムマスタ (W.W.GetProductType, DialogEtcOption)
CREATE TABLE MST_SYSTEM (
    flg_product bit,
    product_code1 nvarchar(200) COLLATE NOCASE,
    product_code2 nvarchar(200) COLLATE NOCASE,
    etc_option nvarchar(4000) COLLATE NOCASE
);

-- 予約ラベルマスタ (DialogReserveLabel)
CREATE TABLE MST_RESERVE_LABEL (
    kubun int,
    no int,
    name nvarchar(50) COLLATE NOCASE,
    cl_no int,
    sort_no int
);

-- 検査値計測項目マスタ, 検査項目, 検査フォーマット (FormKensaFormat)
CREATE TABLE MST_BLOOD_EXAM_NAME (
    KENSA_KEY int,
    CRC_KEY int,
    KENSA_NAME nvarchar(100) COLLATE NOCASE
);

CREATE TABLE MST_BLOOD_EXAM_ITEM (
    ITEM_KEY int,
    KENSA_KEY int
);

CREATE TABLE MST_BLOOD_EXAM_FORMAT (
    CRC_KEY int,
    ITEM_KEY int,
    INTERNAL_FORMAT_NUM int
);

-- 検査項目マスタ (DialogKensaItemSelect)
CREATE TABLE MST_BLOOD_EXAM_ITEM_MASTER (
    kana_name nvarchar(100) COLLATE NOCASE
);

-- パスワードマスタ (W.W.GetConvPw, FormGeneralPw)
CREATE TABLE MST_PW (
    code nvarchar(50) COLLATE NOCASE,
    comment nvarchar(200) COLLATE NOCASE,
    admin nvarchar(200) COLLATE NOCASE,
    lock_menu_pw nvarchar(200) COLLATE NOCASE
);

-- 番号表示マスタ (FormRewriteCard)
CREATE TABLE MST_ND (
    GOKI_ID nvarchar(10) COLLATE NOCASE,
    ZG_CHANGETEIIN int
);
