-- Database "Clinic" (ValdaVik: W.ad.W and W.ad.bal, SystemValue.EnableConnection).
-- The tables FormMain's start reads and writes, with the columns the code names in plain text.
-- Columns that only hidden strings (W.ap) name are not known and are left out.

-- システムマスタ (W.W.GetProductType, DialogEtcOption)
CREATE TABLE MST_SYSTEM (
    flg_product bit,
    product_code1 nvarchar(200) COLLATE NOCASE,
    product_code2 nvarchar(200) COLLATE NOCASE,
    etc_option nvarchar(4000) COLLATE NOCASE,
    com_val nvarchar(50) COLLATE NOCASE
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
    KENSA_KEY int,
    ITEM_CODE int,
    DISPLAY_NO int,
    ITEM_SEQ int,
    KENSA_ITEM_NAME nvarchar(40) COLLATE NOCASE,
    KENSA_SUB_ITEM_NAME nvarchar(40) COLLATE NOCASE,
    UNIT nvarchar(10) COLLATE NOCASE,
    DISPLAY_DIGIT nvarchar(2) COLLATE NOCASE,
    DOG_PLAIN_MIN nvarchar(6) COLLATE NOCASE,
    DOG_PLAIN_MAX nvarchar(6) COLLATE NOCASE,
    DOG_ACID_MIN nvarchar(6) COLLATE NOCASE,
    DOG_ACID_MAX nvarchar(6) COLLATE NOCASE,
    DOG_GLUC_MIN nvarchar(6) COLLATE NOCASE,
    DOG_GLUC_MAX nvarchar(6) COLLATE NOCASE,
    CAT_PLAIN_MIN nvarchar(6) COLLATE NOCASE,
    CAT_PLAIN_MAX nvarchar(6) COLLATE NOCASE,
    CAT_ACID_MIN nvarchar(6) COLLATE NOCASE,
    CAT_ACID_MAX nvarchar(6) COLLATE NOCASE,
    CAT_GLUC_MIN nvarchar(6) COLLATE NOCASE,
    CAT_GLUC_MAX nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER1_MIN nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER1_MAX nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER2_MIN nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER2_MAX nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER3_MIN nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER3_MAX nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER4_MIN nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER4_MAX nvarchar(6) COLLATE NOCASE,
    TYPICAL_USER2 nvarchar(20) COLLATE NOCASE,
    TYPICAL_USER3 nvarchar(20) COLLATE NOCASE,
    TYPICAL_USER4 nvarchar(20) COLLATE NOCASE,
    EVAL_HIGH nvarchar(10) COLLATE NOCASE,
    EVAL_NRML nvarchar(10) COLLATE NOCASE,
    EVAL_LOW nvarchar(10) COLLATE NOCASE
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

-- パスワードマスタ (W.W.GetConvPw, FormGeneralPw; admin / lock_menu_pw are the administrator's and the staff's
-- passwords, the six lock codes 0 none, 1 administrator and staff, 2 administrator: DialogGeneralPwLockMenu)
CREATE TABLE MST_PW (
    code nvarchar(50) COLLATE NOCASE,
    comment nvarchar(200) COLLATE NOCASE,
    admin nvarchar(200) COLLATE NOCASE,
    lock_menu_pw nvarchar(200) COLLATE NOCASE,
    update_date datetime,
    csvtoriconv int NOT NULL DEFAULT 0,
    nyukinprint int NOT NULL DEFAULT 0,
    salesprint int NOT NULL DEFAULT 0,
    analyzing int NOT NULL DEFAULT 0,
    shireprint int NOT NULL DEFAULT 0,
    syukkinprint int NOT NULL DEFAULT 0
);

-- 獣医師・職員マスタ (FormVetStaff, DialogStaffAddEdit)
CREATE TABLE MST_VET (
    vet_id INTEGER PRIMARY KEY,
    vet_name_eng nvarchar(10) COLLATE NOCASE,
    vet_name_kana nvarchar(50) COLLATE NOCASE,
    vet_owner_name nvarchar(50) COLLATE NOCASE,
    seq int
);

CREATE TABLE MST_STAFF (
    staff_id INTEGER PRIMARY KEY,
    staff_name_kana nvarchar(50) COLLATE NOCASE,
    staff_tel_no nvarchar(50) COLLATE NOCASE,
    sort int
);

-- ユーザーフラグ (FormUserFlag)
CREATE TABLE MST_USER_FLAG (
    is_use1 bit,
    is_use2 bit,
    name1 nvarchar(20) COLLATE NOCASE,
    name2 nvarchar(20) COLLATE NOCASE
);

-- ユーザー所属グループ (FormEkartePrescription)
CREATE TABLE MST_USER_GROUP (
    group_id nvarchar(50) COLLATE NOCASE
);

-- 番号表示マスタ (FormRewriteCard)
CREATE TABLE MST_ND (
    GOKI_ID nvarchar(10) COLLATE NOCASE,
    ZG_CHANGETEIIN int
);

-- 医院情報マスタ (FormClinicData, W.M.GetClinicData)
CREATE TABLE MST_CLINIC (
    id int,
    clinic_name nvarchar(100) COLLATE NOCASE,
    clinic_director nvarchar(50) COLLATE NOCASE,
    clinic_job_title nvarchar(50) COLLATE NOCASE,
    clinic_nickname nvarchar(50) COLLATE NOCASE,
    postcode nvarchar(10) COLLATE NOCASE,
    clinic_addr nvarchar(200) COLLATE NOCASE,
    clinic_tel nvarchar(20) COLLATE NOCASE,
    clinic_fax nvarchar(20) COLLATE NOCASE,
    bank_name nvarchar(100) COLLATE NOCASE,
    bank_account_no nvarchar(50) COLLATE NOCASE,
    bank_account_name nvarchar(100) COLLATE NOCASE,
    clinic_contact_info nvarchar(400) COLLATE NOCASE,
    logo_variable bit,
    h1_font_size int,
    h1_bold bit,
    display_subtitle bit,
    h2_text nvarchar(100) COLLATE NOCASE,
    logo_width int,
    logo_height int,
    logo varbinary(max),
    logo_img_type nvarchar(10) COLLATE NOCASE,
    use_custom_home bit,
    img varbinary(max),
    tax_rate nvarchar(10) COLLATE NOCASE,
    inp_tax_frc int,
    shouhi_addition int,
    shouhi_hasu_cls int,
    shouhi_kasanhou int,
    kagen_housiki int,
    master_tax_type int,
    genpon_kazei int,
    extra_cls int
);

-- ロゴマスタ (FormClinicData)
CREATE TABLE MST_LOGO (
    clinic_name_id int,
    width int,
    height int,
    logo_img nvarchar(260) COLLATE NOCASE
);

-- 死亡・紛失表示マスタ (DialogEtcDeadDisp)
CREATE TABLE MST_DEAD_LOST (
    dead nvarchar(20) COLLATE NOCASE,
    lost nvarchar(20) COLLATE NOCASE,
    adopt nvarchar(20) COLLATE NOCASE
);

-- 汎用マスタ (DialogEtcEra, DialogReserveDates; FormCustNumbering reads the first row's CUST_NO_AUTO and writes
-- the row whose HASHI is 1)
CREATE TABLE MST_GENERAL (
    INTEGER_NO nvarchar(50) COLLATE NOCASE,
    SYS_INT int,
    NAME nvarchar(100) COLLATE NOCASE,
    FLAG int,
    NUM_1 nvarchar(50) COLLATE NOCASE,
    HASHI int,
    CUST_NO_AUTO bit
);

-- 検査年齢区分 (DialogKensaAgeType)
CREATE TABLE MST_BLOOD_EXAM_GENERAL (
    YEARS_PUPPY_KITTY int,
    YEARS_GERIATRIC int
);

-- 検査担当者マスタ (DialogKensaUser)
CREATE TABLE MST_BLOOD_EXAM_USER (
    no int,
    name1 nvarchar(50) COLLATE NOCASE,
    kind1 nvarchar(50) COLLATE NOCASE,
    is_use bit
);

-- 検査評価・所見マスタ (FormBloodEval)
CREATE TABLE MST_BLOOD_EXAM_EVAL (
    LINENUM int
);

CREATE TABLE MST_BLOOD_EXAM_FINDING (
    LINENUM int
);

-- ワクチンマスタ (DialogPvntVaccine, DialogPvntVaccineAddEdit)
CREATE TABLE MST_PVNT_VACCINE (
    vaccine_id INTEGER PRIMARY KEY,
    vaccine_name nvarchar(100) COLLATE NOCASE,
    period int,
    use_flg bit,
    period_unit nvarchar(10) COLLATE NOCASE,
    remarks nvarchar(400) COLLATE NOCASE,
    vactype int,
    sort_no int,
    ryokin_no bigint
);

-- 予防の印刷様式・印字位置 (DialogPvntPrtStyle)
CREATE TABLE MST_PRT_SETTING (
    vac_style nvarchar(10) COLLATE NOCASE,
    filaria_style nvarchar(10) COLLATE NOCASE,
    fila_kensa_style nvarchar(10) COLLATE NOCASE,
    kyoken_style nvarchar(10) COLLATE NOCASE,
    neko_kensa_style nvarchar(10) COLLATE NOCASE,
    kyoken_postpone_style nvarchar(10) COLLATE NOCASE,
    jissi_type_0 bit NOT NULL DEFAULT 0,
    jissi_hosoku_0 nvarchar(400) COLLATE NOCASE NOT NULL DEFAULT '',
    jissi_type_1 nvarchar(100) COLLATE NOCASE NOT NULL DEFAULT '',
    jissi_hosoku_1 bit NOT NULL DEFAULT 0,
    jissi_yobi_1 nvarchar(400) COLLATE NOCASE NOT NULL DEFAULT '',
    jissi_type_2 bit NOT NULL DEFAULT 0,
    jissi_yobi_2 nvarchar(400) COLLATE NOCASE NOT NULL DEFAULT ''
);

CREATE TABLE MST_PRT_POS (
    sLocations nvarchar(4000) COLLATE NOCASE
);

-- 毛色マスタ (DialogPetHairColorAddEdit)
CREATE TABLE MST_PET_HAIR_COLOR (
    SNO int,
    pet_kind_id int,
    name nvarchar(50) COLLATE NOCASE,
    disp_order int
);

-- 食種・飼料・好物マスタ (FormPetCommon)
CREATE TABLE MST_PET_DIETARY (
    cmn_data_id INTEGER PRIMARY KEY,
    cmn_dietary nvarchar(50) COLLATE NOCASE,
    cmn_disp_order int
);

CREATE TABLE MST_PET_FEEDLOT (
    cmn_data_id INTEGER PRIMARY KEY,
    cmn_feedlot nvarchar(50) COLLATE NOCASE,
    cmn_disp_order int
);

CREATE TABLE MST_PET_LIKEFOOD (
    cmn_data_id INTEGER PRIMARY KEY,
    cmn_likefood nvarchar(50) COLLATE NOCASE,
    cmn_disp_order int
);

-- 保険会社・保険プラン (DialogIns, DialogInsEdit, DialogInsPlan)
CREATE TABLE MST_INS (
    code nvarchar(20) COLLATE NOCASE,
    attending nvarchar(50) COLLATE NOCASE,
    url nvarchar(400) COLLATE NOCASE,
    addr nvarchar(200) COLLATE NOCASE,
    subject nvarchar(200) COLLATE NOCASE,
    body nvarchar(4000) COLLATE NOCASE,
    sig bit,
    is_use_insurance bit,
    is_use_web bit
);

CREATE TABLE MST_INS_PLAN (
    Ins_No int,
    Ins_Plan_Name nvarchar(100) COLLATE NOCASE,
    Limit_Visit int,
    Limit_Hosp int,
    Limit_Op int,
    Limit_Day int,
    Limit_Total int,
    Reimbu_Rate int,
    Mutual_Type int
);

-- 会計設定 (DialogSpecEtcCreditCard, DialogSpecEtcLog, DialogSpecEtcPoint, W.M.GetTaxType, W.W の列追加)
CREATE TABLE MST_SPEC_ACCNT_SETTING (
    id int,
    tax_type int,
    use_creditcard_info bit,
    PE_MULTI_USE_FLG bit,
    point_use bit,
    spec_accnt_new1 int NOT NULL DEFAULT 0,
    spec_accnt_new2 int NOT NULL DEFAULT 0
);

-- クレジットカードマスタ (DialogSpecEtcCreditCard)
CREATE TABLE MST_CREDITCARD (
    credit_card_id INTEGER PRIMARY KEY,
    credit_card_name nvarchar(50) COLLATE NOCASE,
    is_visible bit,
    seq int
);

-- 明細書の発行元 (DialogSpecPrtSpecCo)
CREATE TABLE MST_SPEC_ACCNT_PRT_SPEC_CO (
    nspecco_no INTEGER PRIMARY KEY,
    spec_co_name nvarchar(100) COLLATE NOCASE,
    bizr_no nvarchar(20) COLLATE NOCASE,
    disp_no int
);

-- 診断名の分類・診断名 (DialogSpecDiagList)
CREATE TABLE MST_DIAG_CAT_GENERAL (
    category_no int,
    category_name nvarchar(100) COLLATE NOCASE,
    sort_no int
);

CREATE TABLE MST_DIAG_NAME_GENERAL (
    code INTEGER PRIMARY KEY,
    category_no int,
    disp_name nvarchar(200) COLLATE NOCASE,
    sort_no int
);

CREATE TABLE MST_DIAG_CAT_ANICOM (
    category_no int,
    category_name nvarchar(100) COLLATE NOCASE,
    sort_no int,
    anicom_category_no int
);

CREATE TABLE MST_DIAG_NAME_ANICOM (
    code INTEGER PRIMARY KEY,
    category_no int,
    disp_name nvarchar(200) COLLATE NOCASE,
    sort_no int
);

-- 関係者 (FormFriend)
CREATE TABLE TBL_FRIEND (
    no INTEGER PRIMARY KEY,
    name1 nvarchar(100) COLLATE NOCASE,
    addr nvarchar(200) COLLATE NOCASE,
    yakuwari nvarchar(100) COLLATE NOCASE,
    jika1 nvarchar(20) COLLATE NOCASE,
    jika2 nvarchar(20) COLLATE NOCASE,
    rev nvarchar(100) COLLATE NOCASE,
    email1 nvarchar(200) COLLATE NOCASE,
    email2 nvarchar(200) COLLATE NOCASE,
    team nvarchar(100) COLLATE NOCASE,
    tel nvarchar(20) COLLATE NOCASE,
    tel_naisen nvarchar(20) COLLATE NOCASE
);

-- 明細書ロック (DialogRyokinUpdateCheck)
CREATE TABLE TBL_SPEC_LOCK (
    SIYOSYO_NICKNAME nvarchar(50) COLLATE NOCASE
);

-- 狂犬病予防 製品名マスタ (DialogPvntKyokenProductName)
CREATE TABLE PvntKyoken_ProductName (
    ID_ProductName INTEGER PRIMARY KEY,
    ProductName nvarchar(100) COLLATE NOCASE,
    Seq int
);

-- 抗体検査コメント (DialogPvntPrtAntibodyTestCo)
CREATE TABLE MST_PVNT_PRT_ABT_CO (
    blocking_abt INTEGER PRIMARY KEY,
    abt_lang_code nvarchar(100) COLLATE NOCASE,
    abotype nvarchar(100) COLLATE NOCASE,
    abt_nr int
);

-- 診察券の既定値と設定 (FormHospCard: AutoConfig.MST_ID_HOSP_CARD / MST_ID_HOSP_SETTING, com_val of SQLMstBackup)
CREATE TABLE MST_ID_HOSP_CARD (
    com_val nvarchar(50) COLLATE NOCASE
);
CREATE TABLE MST_ID_HOSP_SETTING (
    com_val nvarchar(50) COLLATE NOCASE
);

-- 動画マスタ (FormMoviePath; the column as EvviZo's GetMoviePath reads it)
CREATE TABLE MST_MOVIE (
    MOVIE_PATH nvarchar(260) COLLATE NOCASE
);

-- DMコメントマスタ (FormDmComment; EvviZo reads it by ID)
CREATE TABLE MST_DM_COMMENT (
    ID int
);

-- 動物種類マスタ (DialogKensaUser lists its kinds; EvviZo orders it by SNO)
CREATE TABLE MST_PET_KIND (
    SNO int
);

-- ストアドプロシージャ (the stand-in keeps each as a row name, params, body; DialogEtcOption:
-- EXEC [SP_MST_SYSTEM_SELECT] <table>, EXEC SP_MST_SYSTEM_UPDATE <table>,N'<etc_option>')
CREATE TABLE IF NOT EXISTS _procedures (
    name nvarchar(128) COLLATE NOCASE,
    params nvarchar(400) COLLATE NOCASE,
    body nvarchar(4000) COLLATE NOCASE
);
INSERT INTO _procedures (name, params, body) VALUES ('SP_MST_SYSTEM_SELECT', '@table', 'SELECT * FROM MST_SYSTEM');
INSERT INTO _procedures (name, params, body) VALUES ('SP_MST_SYSTEM_UPDATE', '@table, @etc_option', 'UPDATE MST_SYSTEM SET etc_option = @etc_option');

-- 狂犬病の連絡票コメント (DialogPvntKyokenCo) は MST_PRT_SETTING の1行に持つ; 動画の保存先 (FormMoviePath) も1行
INSERT INTO MST_PRT_SETTING (vac_style) VALUES (NULL);
INSERT INTO MST_MOVIE (MOVIE_PATH) VALUES (NULL);

-- セット料金 (FormSetRyokin, DialogSetRyokinAddEdit) と、その明細が結ぶ料金マスタ・料金分類の列
CREATE TABLE MST_SPECSET (
    SET_ID int,
    SET_NAME nvarchar(100) COLLATE NOCASE
);

CREATE TABLE MST_SPECSET_DETAIL (
    SET_ID int,
    PRCCLSS_ID int,
    PRCITM_ID int,
    UNITPRICE int
);

CREATE TABLE MST_RYOKIN (
    RYOSTA_ID int,
    ryokin_no int,
    ryokin_name nvarchar(100) COLLATE NOCASE,
    RYOSTA_DATE datetime,
    RYOFIN_DATE datetime,
    TYPE int
);

CREATE TABLE MST_RYOKIN_CATEGORY (
    TYPE_ID int,
    CATEGORY_NAME nvarchar(100) COLLATE NOCASE
);

-- 猫の検査の一般名と検査項目 (DialogPvntNekoKensaCo): 行は印字順 seq で決まる
CREATE TABLE MST_PVNT_PRT_NEKO_KENSA_CO (
    seq int,
    general_name nvarchar(100) COLLATE NOCASE,
    kensa_item_name nvarchar(400) COLLATE NOCASE
);

-- 予防のマスタ: 動物種類の名前と使用 (DialogPvntVaccine, DialogPvntFilaria の種類の一覧)、フィラリア
-- (DialogPvntFilaria)、フィラリアの推奨月 (DialogPvntFilaMonth: 1行)、狂犬病の保健所 (DialogPvntKyoken)

CREATE TABLE MST_PVNT_FILARIA (
    fila_id INTEGER PRIMARY KEY,
    fila_name nvarchar(100) COLLATE NOCASE,
    pet_kind nvarchar(50) COLLATE NOCASE,
    no_visit_flg bit NOT NULL DEFAULT 0,
    inject_flg bit NOT NULL DEFAULT 0,
    nextday_type int NOT NULL DEFAULT 0,
    intervals int NOT NULL DEFAULT -1,
    disp_order int,
    visit_months decimal(9,1),
    ryokin_no bigint
);

CREATE TABLE MST_PVNT_PRT_FILA_MONTH (
    month_01 bit NOT NULL DEFAULT 0, month_02 bit NOT NULL DEFAULT 0, month_03 bit NOT NULL DEFAULT 0,
    month_04 bit NOT NULL DEFAULT 0, month_05 bit NOT NULL DEFAULT 0, month_06 bit NOT NULL DEFAULT 0,
    month_07 bit NOT NULL DEFAULT 0, month_08 bit NOT NULL DEFAULT 0, month_09 bit NOT NULL DEFAULT 0,
    month_10 bit NOT NULL DEFAULT 0, month_11 bit NOT NULL DEFAULT 0, month_12 bit NOT NULL DEFAULT 0
);
INSERT INTO MST_PVNT_PRT_FILA_MONTH (month_01) VALUES (0);

CREATE TABLE MST_PVNT_HEALTH_CENTER (
    hc_id INTEGER PRIMARY KEY,
    hc_name nvarchar(100) COLLATE NOCASE,
    update_date datetime,
    hc_seq int,
    hc_ryaku nvarchar(20) COLLATE NOCASE
);
-- 画像カテゴリ・DMコメント・検査フォーマット・検査項目の選択・明細書の印刷設定の画面が読み書きする表と列
-- 画像カテゴリと大・中分類、その他 (FormImgCategory, DialogImgLargeGrpAddEdit, DialogImgSmallGrpAddEdit)
CREATE TABLE MST_IMG_CATEGORY (
    img_category_id int,
    img_category nvarchar(50) COLLATE NOCASE,
    disp_order int,
    delete_flag int DEFAULT 0
);

CREATE TABLE MST_IMG_LARGE_GRP (
    img_large_grp_id int,
    img_category_id int,
    img_large_grp nvarchar(50) COLLATE NOCASE,
    disp_order int,
    delete_flag int DEFAULT 0
);

CREATE TABLE MST_IMG_SMALL_GRP (
    img_small_grp_id int,
    img_large_grp_id int,
    img_small_grp nvarchar(50) COLLATE NOCASE,
    disp_order int,
    delete_flag int DEFAULT 0
);

CREATE TABLE MST_IMG_OTHER_GRP (
    img_other_grp_id int,
    img_small_grp_id int,
    img_other_grp nvarchar(50) COLLATE NOCASE,
    disp_order int,
    delete_flag int DEFAULT 0
);

-- DMコメントの種別・タイトル・見出し・本文 (FormDmComment, DialogDmCoAddEdit)
ALTER TABLE MST_DM_COMMENT ADD TYPE nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_DM_COMMENT ADD TITLE nvarchar(100) COLLATE NOCASE;
ALTER TABLE MST_DM_COMMENT ADD TEXT_HEADER nvarchar(400) COLLATE NOCASE;
ALTER TABLE MST_DM_COMMENT ADD TEXT_COMMENT nvarchar(2000) COLLATE NOCASE;

-- 検査フォーマットの行と、検査名マスタのフォーマット名・表示 (FormKensaFormat)
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD ROW_NUM_IN_FORMAT int;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD ROW_NUM_IN_LOCAL_FORMAT int;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD IS_LOCAL_FORMAT int DEFAULT 0;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD LOCAL_FORMAT_NAME nvarchar(40) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD KENSA_TXT_DATA_NAME nvarchar(40) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD DSP_DIGIT nvarchar(2) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD MAX_DIGIT nvarchar(2) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD DISPLAY_ORDER int;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD NORMAL_MIN_VAL int;
ALTER TABLE MST_BLOOD_EXAM_FORMAT ADD NORMAL_MAX_VAL nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_NAME ADD LOCAL_FORMAT_NAME nvarchar(40) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_NAME ADD IS_LOCAL_FORMAT int DEFAULT 0;
ALTER TABLE MST_BLOOD_EXAM_NAME ADD DSP_SEQ int;
ALTER TABLE MST_BLOOD_EXAM_NAME ADD PCK6_BLD_EXAM_NAME nvarchar(40) COLLATE NOCASE;

-- 検査項目マスタのコード・名称・単位・分類 (DialogKensaItemSelect)
ALTER TABLE MST_BLOOD_EXAM_ITEM_MASTER ADD kensa_code int;
ALTER TABLE MST_BLOOD_EXAM_ITEM_MASTER ADD name nvarchar(100) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_ITEM_MASTER ADD unit nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_BLOOD_EXAM_ITEM_MASTER ADD category nvarchar(20) COLLATE NOCASE;

-- 明細書の印刷様式と印字位置 (DialogSpecPrtStyle)
ALTER TABLE MST_PRT_SETTING ADD spec_title nvarchar(50) COLLATE NOCASE;
ALTER TABLE MST_PRT_SETTING ADD spec_format int;
ALTER TABLE MST_PRT_SETTING ADD spec_carryover bit;
ALTER TABLE MST_PRT_SETTING ADD spec_deposit nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_PRT_SETTING ADD spec_unpaid nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_PRT_POS ADD spec_pos_a4 nvarchar(20) COLLATE NOCASE;
ALTER TABLE MST_PRT_POS ADD spec_pos_b5b6 nvarchar(20) COLLATE NOCASE;
-- 入力項目 (FormInput, DialogInputAddEdit): 受診区分・入院区分・ケージ番号をタブ区切りで持つ1行
CREATE TABLE MST_INPUT (
    input_kind nvarchar(20) COLLATE NOCASE,
    visit_type_name nvarchar(4000) COLLATE NOCASE,
    hosp_type_name nvarchar(4000) COLLATE NOCASE,
    cage_no nvarchar(4000) COLLATE NOCASE
);
INSERT INTO MST_INPUT (input_kind, visit_type_name, hosp_type_name, cage_no) VALUES ('GLOBAL', '', '', '');

-- 禁則文字 (FormTaboo, DialogTabooAddEdit): 数字のセット番号は利用者の登録、それ以外は固定
CREATE TABLE MST_TABOO (
    set_code nvarchar(10) COLLATE NOCASE,
    name_char nvarchar(200) COLLATE NOCASE
);

-- ペットの種類・品種・毛色・性格・体型 (FormPetKind, DialogPet{Breed,Character,Build}AddEdit): 品種・毛色・性格は
-- 通し番号 SNO、種類 pet_kind_id、名称 name、種類内の表示順 disp_order の同じ列を持つ
ALTER TABLE MST_PET_KIND ADD pet_kind_id int, use_flag bit, pet_kind_name nvarchar(50) COLLATE NOCASE;

CREATE TABLE MST_PET_BREED (
    SNO int,
    pet_kind_id int,
    name nvarchar(50) COLLATE NOCASE,
    disp_order int
);

CREATE TABLE MST_PET_CHARACTER (
    SNO int,
    pet_kind_id int,
    name nvarchar(50) COLLATE NOCASE,
    disp_order int
);

CREATE TABLE MST_PET_BUILD (
    pet_kind_id int,
    build_no int,
    build_name nvarchar(50) COLLATE NOCASE,
    disp_order int
);

-- 医院情報のロゴ種別 (FormClinicData): 医院の文字ロゴの種別と文字、ロゴ種別マスタの種別名
ALTER TABLE MST_CLINIC ADD logo_type int, logo_text nvarchar(100) COLLATE NOCASE;
ALTER TABLE MST_LOGO ADD clinic_name_type nvarchar(50) COLLATE NOCASE;

-- 周辺機器の設定 (FormCashDrawer): 機器コード f_marbnum ごとの使用フラグ f_marval と備考 (ポート番号) f_note;
-- 画面が codename 列を足す
CREATE TABLE TBL_MASTER (
    f_marbnum int,
    f_marval nvarchar(10) COLLATE NOCASE,
    f_note nvarchar(50) COLLATE NOCASE
);

CREATE TABLE TBL_SETTING (
    f_marbnum int,
    f_marval nvarchar(10) COLLATE NOCASE,
    f_note nvarchar(50) COLLATE NOCASE
);

CREATE TABLE TBL_PRINTER (
    f_marbnum int,
    f_marval nvarchar(10) COLLATE NOCASE,
    f_note nvarchar(50) COLLATE NOCASE
);
-- キャッシュドロアの行 (機器コード 4): 画面は codename 列を足した後に3列の INSERT をするので、行は初めからある
INSERT INTO TBL_MASTER (f_marbnum, f_marval, f_note) VALUES (4, '0', '');
-- 電子カルテのマスタ (DialogEkarteInquiryTpl 定型文; DialogEkartePrescriptionFile が書き出す処方単位・処方分類)
CREATE TABLE MST_INQUIRY_TPL (
    ID int IDENTITY(1,1) PRIMARY KEY,
    INQUIRY_TITLE nvarchar(100) COLLATE NOCASE,
    INIT_TEXT nvarchar(2000) COLLATE NOCASE,
    INQUIRY_NO int
);

CREATE TABLE processing_med_type (
    bunrui_code nvarchar(10) COLLATE NOCASE,
    bunrui_name nvarchar(100) COLLATE NOCASE
);

CREATE TABLE processing_grp (
    bunrui_code nvarchar(10) COLLATE NOCASE,
    bunrui_name nvarchar(100) COLLATE NOCASE
);
