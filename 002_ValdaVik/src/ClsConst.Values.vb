' ******************************************************
'
'                   定数登録クラスの設定値
'
'   ClsConst (W.ad) が読み込むテーブル名・ビュー名・
'   システム値・レジストリ名・用紙名
'
' ******************************************************

''' <summary>
''' テーブル名
''' </summary>
Friend NotInheritable Class SystemName
    ''' <summary>
    ''' Every table name is a plain Const fixed at compile time; the values fall into three groups
    ''' by prefix, MST_, TBL_ and TMP_.
    ''' </summary>
    Friend Const MasterSystem As String = "MST_SYSTEM"
    Friend Const TableCustomerData As String = "TBL_CUSTDATA"
    Friend Const TablePetData As String = "TBL_PETDATA"
    ''' <summary>
    ''' TBL_SPEC, TBL_SPEC_DETAIL and TBL_SPEC_LOCK share the TBL_SPEC stem, so a match on that
    ''' prefix would catch all three.
    ''' </summary>
    Friend Const TableSpecification As String = "TBL_SPEC"
    Friend Const TableSpecificationDetail As String = "TBL_SPEC_DETAIL"
    Friend Const TableSpecificationLock As String = "TBL_SPEC_LOCK"
    Friend Const TableCallHistory As String = "TBL_CALLHISTORY"
    Friend Const TableFriend As String = "TBL_FRIEND"
    Friend Const TableHistoryAccount As String = "TBL_HIS_ACCNT"
    ''' <summary>
    ''' Defs.MST_PRT_SETTING and Defs.MST_PRT_POS read W.ClsConst, not these constants, so editing
    ''' the text here does not change what Defs returns.
    ''' </summary>
    Friend Const MasterPrintSetting As String = "MST_PRT_SETTING"
    Friend Const MasterPrintPos As String = "MST_PRT_POS"
    Friend Const MasterClinic As String = "MST_CLINIC"
    Friend Const MasterVeterinarian As String = "MST_VET"
    Friend Const MasterStaff As String = "MST_STAFF"
    Friend Const MasterLogoMark As String = "MST_LOGO"
    Friend Const MasterDmUserDefine As String = "MST_DM_USERDEF"
    Friend Const MasterCustomerType As String = "MST_CUSTTYPE"
    Friend Const MasterNextReason As String = "MST_NEXT_REASON"
    ''' <summary>
    ''' Members spelled Prevant map to values spelled PVNT; search by the value when looking for the
    ''' table in SQL text.
    ''' </summary>
    Friend Const MasterPrevantVaccine As String = "MST_PVNT_VACCINE"
    Friend Const MasterVaccinationHistory As String = "MST_VACCINATION_HIS"
    Friend Const MasterPrevantFilaria As String = "MST_PVNT_FILARIA"
    Friend Const MasterPrevantNomi As String = "MST_PVNT_NOMI"
    Friend Const MasterPrevantHealthCenter As String = "MST_PVNT_HEALTH_CENTER"
    ''' <summary>
    ''' The values of this and MasterPrevantPrintNekoKensa end in _CO, which the member names leave
    ''' out.
    ''' </summary>
    Friend Const MasterPrevantPrintFilaKensa As String = "MST_PVNT_PRT_FILA_KENSA_CO"
    Friend Const MasterPrevantPrintFilaMonth As String = "MST_PVNT_PRT_FILA_MONTH"
    Friend Const MasterPrevantPrintNekoKensa As String = "MST_PVNT_PRT_NEKO_KENSA_CO"
    Friend Const MasterRyokin As String = "MST_RYOKIN"
    ''' <summary>
    ''' TMP_RYOKIN and TMP_RYOKIN_CATEGORY match MST_RYOKIN and MST_RYOKIN_CATEGORY except for the
    ''' prefix, so renaming one table of a pair means renaming its partner too.
    ''' </summary>
    Friend Const TableTempRyokin As String = "TMP_RYOKIN"
    Friend Const MasterRyokinCategory As String = "MST_RYOKIN_CATEGORY"
    Friend Const TableTempRyokinCategory As String = "TMP_RYOKIN_CATEGORY"
    Friend Const MasterSpecset As String = "MST_SPECSET"
    Friend Const MasterSpecsetDetail As String = "MST_SPECSET_DETAIL"
    ''' <summary>
    ''' The DIAG_CAT and DIAG_NAME tables come in two parallel sets with matching suffixes; a new
    ''' set needs both a CAT and a NAME entry.
    ''' </summary>
    Friend Const MasterDiagCatGeneral As String = "MST_DIAG_CAT_GENERAL"
    Friend Const MasterDiagNameGeneral As String = "MST_DIAG_NAME_GENERAL"
    Friend Const MasterDiagCatAnicom As String = "MST_DIAG_CAT_ANICOM"
    Friend Const MasterDiagNameAnicom As String = "MST_DIAG_NAME_ANICOM"
    ''' <summary>
    ''' ConstTable.MST_CREDITCARD and ConstTable.MST_SPEC_ACCNT_SETTING forward to W.ClsConst, not
    ''' to these constants.
    ''' </summary>
    Friend Const MasterCreditCard As String = "MST_CREDITCARD"
    Friend Const MasterSpecAccountSetting As String = "MST_SPEC_ACCNT_SETTING"
    ''' <summary>
    ''' The member name says Detect, but the value is MST_SPEC_ACCNT_PRT_SPEC_CO; SQL uses the
    ''' value.
    ''' </summary>
    Friend Const MasterSpecAccountPrtSpecDetectCo As String = "MST_SPEC_ACCNT_PRT_SPEC_CO"
    Friend Const MasterSpecAccountPrtProviso As String = "MST_SPEC_ACCNT_PRT_PROVISO"
    Friend Const MasterPW As String = "MST_PW"
    Friend Const MasterGeneral As String = "MST_GENERAL"
    Friend Const MasterPetKind As String = "MST_PET_KIND"
    Friend Const MasterPetBreed As String = "MST_PET_BREED"
    Friend Const MasterPetHairColor As String = "MST_PET_HAIR_COLOR"
    Friend Const MasterPetCharacter As String = "MST_PET_CHARACTER"
    Friend Const MasterPetBuild As String = "MST_PET_BUILD"
    Friend Const MasterPetDietary As String = "MST_PET_DIETARY"
    Friend Const MasterPetFeedlot As String = "MST_PET_FEEDLOT"
    Friend Const MasterPetLikeFood As String = "MST_PET_LIKEFOOD"
    Friend Const MasterTaboo As String = "MST_TABOO"
    ''' <summary>
    ''' MST_BLOOD_EXAM_ITEM and MST_BLOOD_EXAM_ITEM_MASTER differ only by suffix, and
    ''' CommonConst.MST_BLOOD_EXAM_ITEM repeats the first as its own literal, so a rename has to
    ''' touch both.
    ''' </summary>
    Friend Const MasterBloodExamItem As String = "MST_BLOOD_EXAM_ITEM"
    Friend Const MasterBloodExamItemMaster As String = "MST_BLOOD_EXAM_ITEM_MASTER"
    ''' <summary>
    ''' TMP_BLOOD_EXAM_ITEM mirrors MST_BLOOD_EXAM_ITEM except for the prefix.
    ''' </summary>
    Friend Const TableTempBloodExamItem As String = "TMP_BLOOD_EXAM_ITEM"
    Friend Const MasterBloodExamFormat As String = "MST_BLOOD_EXAM_FORMAT"
    Friend Const MasterBloodExamName As String = "MST_BLOOD_EXAM_NAME"
    Friend Const MasterBloodExamGeneral As String = "MST_BLOOD_EXAM_GENERAL"
    Friend Const MasterBloodExamUser As String = "MST_BLOOD_EXAM_USER"
    Friend Const MasterBloodExamEval As String = "MST_BLOOD_EXAM_EVAL"
    Friend Const MasterBloodExamFinding As String = "MST_BLOOD_EXAM_FINDING"
    Friend Const MasterDmComment As String = "MST_DM_COMMENT"
    Friend Const MasterDmTest As String = "MST_DM_TEST"
    Friend Const MasterInsurance As String = "MST_INS"
    ''' <summary>
    ''' The member says Product, but the value ends in PLAN.
    ''' </summary>
    Friend Const MasterInsuranceProduct As String = "MST_INS_PLAN"
    Friend Const MasterImageCategory As String = "MST_IMG_CATEGORY"
    Friend Const MasterImageLargeGroup As String = "MST_IMG_LARGE_GRP"
    Friend Const MasterImageSmallGroup As String = "MST_IMG_SMALL_GRP"
    Friend Const MasterImageOtherGroup As String = "MST_IMG_OTHER_GRP"
    Friend Const MasterMovie As String = "MST_MOVIE"
    Friend Const MasterReserveLabel As String = "MST_RESERVE_LABEL"
    Friend Const MasterUserFlag As String = "MST_USER_FLAG"
    Friend Const MasterDeadLost As String = "MST_DEAD_LOST"
    Friend Const MasterSysCoordinate As String = "MST_SYS_COORDINATE"
    Friend Const MasterInput As String = "MST_INPUT"
    Friend Const MasterND As String = "MST_ND"
    Friend Const MasterPrevantPostponeReason As String = "MST_PVNT_POSTPONE_REASON"
    Friend Const MasterPrevantProductManufacturer As String = "MST_PVNT_PRODUCT_MANUFACTURER"
    Friend Const MasterPrevantProductName As String = "MST_PVNT_PRODUCT_NAME"
End Class

''' <summary>
''' ビュー名
''' </summary>
Friend NotInheritable Class ViewName
    ''' <summary>
    ''' Every view name carries the VIEW_ prefix, which keeps it apart from a table with the same
    ''' stem, such as VIEW_RYOKIN_CATEGORY beside MST_RYOKIN_CATEGORY.
    ''' </summary>
    Friend Const ViewCustomer As String = "VIEW_CUSTOMER"
    Friend Const ViewCustomerBasic As String = "VIEW_CUSTOMER_BASIC"
    Friend Const ViewCustomerAccountsDetail As String = "VIEW_CUST_ACCNT_DETAIL"
    Friend Const ViewPet As String = "VIEW_PET"
    Friend Const ViewSlipInfo As String = "VIEW_SLIP_INFO"
    Friend Const ViewReserveInfo As String = "VIEW_RESERVE_INFO"
    Friend Const ViewPetInsurance As String = "VIEW_PET_INS"
    Friend Const ViewCallHistoryPet As String = "VIEW_CALLHISTORY_PET"
    Friend Const ViewSpecSlip As String = "VIEW_SPEC_SLIP"
    ''' <summary>
    ''' VIEW_PVNT_FILARIA and VIEW_PVNT_NOMI share their stems with MST_PVNT_FILARIA and
    ''' MST_PVNT_NOMI.
    ''' </summary>
    Friend Const ViewPrevantFilaria As String = "VIEW_PVNT_FILARIA"
    Friend Const ViewPrevantNomi As String = "VIEW_PVNT_NOMI"
    Friend Const ViewProductsMaster As String = "VIEW_PRODUCTS_MASTER"
    Friend Const ViewPrevantVaccine As String = "VIEW_PVNT_VACCINE"
    Friend Const ViewHistoryCustomerAccount As String = "VIEW_HIS_CUST_ACCNT"
    Friend Const ViewHistorySlip As String = "VIEW_HIS_SLIP"
    ''' <summary>
    ''' VIEW_VACCINATION_HIS and MST_VACCINATION_HIS differ only in the prefix.
    ''' </summary>
    Friend Const ViewVaccinationHistory As String = "VIEW_VACCINATION_HIS"
    ''' <summary>
    ''' Unlike the two MST_PVNT_PRT_*_KENSA_CO tables, this view name has no FILA or NEKO part.
    ''' </summary>
    Friend Const ViewPvntPrtKensaCo As String = "VIEW_PVNT_PRT_KENSA_CO"
    Friend Const ViewCopyDatas As String = "VIEW_COPY_DATAS"
    Friend Const ViewBloodExamMaster As String = "VIEW_BLOOD_EXAM_MASTER"
    Friend Const ViewBloodExamName As String = "VIEW_BLOOD_EXAM_NAME"
    Friend Const ViewBloodExamGeneral As String = "VIEW_BLOOD_EXAM_GENERAL"
    Friend Const ViewDeadLost As String = "VIEW_DEAD_LOST"
    Friend Const ViewRyokinCategory As String = "VIEW_RYOKIN_CATEGORY"
    Friend Const ViewDmTest As String = "VIEW_DM_TEST"
    Friend Const ViewHistoryDoc As String = "VIEW_HIS_DOC"
    ''' <summary>
    ''' VIEW_SLIP, VIEW_SLIP_INFO, VIEW_SPEC_SLIP and VIEW_HIS_SLIP are four separate names, so a
    ''' search for SLIP finds all of them.
    ''' </summary>
    Friend Const ViewSlip As String = "VIEW_SLIP"
    Friend Const ViewHistoryWebOrderDetail As String = "VIEW_HIS_WEB_ORDER_DETAIL"
End Class

''' <summary>
''' システム値
''' </summary>
Friend NotInheritable Class SystemValue
    ''' <summary>接続先データベース名 (Peaks.Common64.Connection.GetConnectionString に渡す)</summary>
    Friend Const EnableConnection As String = "Clinic"
    ''' <summary>プログラムフォルダに続けるシステムフォルダ (区切り文字を含む)</summary>
    Friend Const FilePath As String = "\System\"
    ''' <summary>セキュリティデータファイル (プログラムフォルダ)</summary>
    Friend Shared ReadOnly SecurityData As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Security.dat")
    ''' <summary>
    ''' This value has a trailing separator only, unlike FilePath, which also has a leading one, so
    ''' the folder before it must end with a separator: "C:\App\" &amp; HelpDirectory gives
    ''' "C:\App\Help\".
    ''' </summary>
    Friend Const HelpDirectory As String = "Help\"
    ''' <summary>
    ''' Same form as HelpDirectory, with no leading separator and one trailing separator.
    ''' </summary>
    Friend Const ProgSubPath As String = "Sub\"
    Friend Const OBJK As String = "OBJK"
End Class

''' <summary>
''' ファイル名
''' </summary>
Friend NotInheritable Class FileName
    ''' <summary>
    ''' This is a file name only, with no folder part; a full path needs it joined to a folder.
    ''' </summary>
    Friend Const SystemConfig As String = "SystemConfig.xml"
End Class

''' <summary>
''' システムのレジストリ
''' </summary>
Friend NotInheritable Class SystemRegistry
    ''' <summary>
    ''' This is a full key path that starts with the hive name, not a subkey relative to
    ''' Registry.CurrentUser.
    ''' </summary>
    Friend Const RegistryPath As String = "HKEY_CURRENT_USER\Software\Clinic"
    ''' <summary>
    ''' These are value names with no separator, unlike PrinterSettingRegistryKey below.
    ''' </summary>
    Friend Const RyokinTempUpdate As String = "RyokinTempUpdate"
    Friend Const BloodExamTempUpdate As String = "BloodExamTempUpdate"
    ''' <summary>
    ''' This starts with a separator, so RegistryPath &amp; PrinterSettingRegistryKey gives
    ''' HKEY_CURRENT_USER\Software\Clinic\PrinterSetting with nothing added between.
    ''' </summary>
    Friend Const PrinterSettingRegistryKey As String = "\PrinterSetting"
End Class

''' <summary>
''' 印刷設定のレジストリ値名
''' </summary>
Friend NotInheritable Class PrintRegistry
    ''' <summary>
    ''' Each value here equals its member name, so the identifier is also the exact text to look
    ''' for.
    ''' </summary>
    Friend Const PrinterName As String = "PrinterName"
    Friend Const PaperName As String = "PaperName"
    Friend Const Landscape As String = "Landscape"
    Friend Const SourceName As String = "SourceName"
    Friend Const Color As String = "Color"
    Friend Const NDLoadMemory As String = "NDLoadMemory"
End Class

''' <summary>
''' ポート番号のレジストリ値名
''' </summary>
Friend NotInheritable Class PortNoRegistry
    ''' <summary>
    ''' The values start with a capital P while the member names start lower case; the value is the
    ''' name that matters.
    ''' </summary>
    Friend Const portND1 As String = "PortND1"
    Friend Const portND2 As String = "PortND2"
    Friend Const portCashDrawer As String = "PortCashDrawer"
    Friend Const portCustDisp As String = "PortCustDisp"
    Friend Const portRewrite As String = "PortRewrite"
End Class

''' <summary>
''' 用紙名
''' </summary>
Friend NotInheritable Class PaperRegistry
    ''' <summary>
    ''' Only A4 and HospCard come in both Port and Land forms; B5 has only Port and B6 only Land.
    ''' </summary>
    Friend Const A4Port As String = "A4Port"
    Friend Const A4Land As String = "A4Land"
    Friend Const B5Port As String = "B5Port"
    Friend Const B6Land As String = "B6Land"
    ''' <summary>
    ''' The member Postcard holds PostCard with a capital C, so any case-sensitive comparison must
    ''' use that spelling.
    ''' </summary>
    Friend Const Postcard As String = "PostCard"
    Friend Const HospCardPort As String = "HospCardPort"
    Friend Const HospCardLand As String = "HospCardLand"
End Class

''' <summary>
''' 汎用仕様
''' </summary>
Friend NotInheritable Class GeneralSpec
    ''' <summary>PCK6 の検査結果書式名 (予約語)</summary>
    Friend Const PCK6_BLD_EXAM_FRMT As String = "PCK6"
End Class
