' Holds the program's shared settings: file and help paths, database table and view names, SQL
' fragments, registry and paper-size names, UI colours, and the security and connection strings.
' Almost every value is copied once from settings types such as SystemName, SystemValue and
' PrintRegistry when the class is first touched, so an exception in any shared initializer, such
' as reading the security file's length, makes the whole class fail with
' TypeInitializationException. The security texts are produced by the native getStr3 entry point
' from securityKey, securityFileSize and a mode number. CONN_STR_1 and CONN_STR_2 are built from
' mode 3 on first read and then cached. Paths based on the program folder need SetProgPath to be
' assigned before PATH_PROG or PATH_PROG_SUB is read.
Imports ValdaVik
' ******************************************************
'
'                   定数登録クラス
'
' ******************************************************

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Global.W
Partial Class ClsConst

#Region "プロパティパラメータ"

    ''' <summary>
    ''' Joins the running application's folder and SystemValue.FilePath by plain concatenation, with
    ''' no separator inserted. Shared initializers run in textual order, so PATH_SYS is set before
    ''' the next line uses it; if the two lines were swapped, PATH_SYS would still be Nothing and
    ''' PATH_SYS_CONFIG would hold only FileName.SystemConfig.
    ''' </summary>
    Friend Shared ReadOnly PATH_SYS As String = My.Application.Info.DirectoryPath & SystemValue.FilePath
    Friend Shared ReadOnly PATH_SYS_CONFIG As String = PATH_SYS & FileName.SystemConfig
    ''' <summary>
    ''' Both names take the same SystemValue.EnableConnection value, so CONN_STR_1 and CONN_STR_2
    ''' are built from identical inputs.
    ''' </summary>
    Friend Shared ReadOnly CONN_NAME_1 As String = SystemValue.EnableConnection
    Friend Shared ReadOnly CONN_NAME_2 As String = SystemValue.EnableConnection

    ''' <summary>
    ''' Connection string caches; Nothing means the string has not been built yet, and the CONN_STR
    ''' properties fill these on first read.
    ''' </summary>
    Private Shared connStr1 As String = Nothing
    Private Shared connStr2 As String = Nothing

#End Region

    ''' <summary>
    ''' Table and master names, copied once at type initialization and ReadOnly after that. The
    ''' Public ones are visible to other assemblies, while the Friend ones (TBL_HIS_ACCNT,
    ''' MST_VACCINATION_HIS) are visible only within this assembly.
    ''' </summary>
    Public Shared ReadOnly MST_SYSTEM As String = SystemName.MasterSystem
    Public Shared ReadOnly TBL_CUSTDATA As String = SystemName.TableCustomerData
    Public Shared ReadOnly TBL_PETDATA As String = SystemName.TablePetData
    Public Shared ReadOnly TBL_SPEC As String = SystemName.TableSpecification
    Public Shared ReadOnly TBL_SPEC_DETAIL As String = SystemName.TableSpecificationDetail
    Public Shared ReadOnly TBL_SPEC_LOCK As String = SystemName.TableSpecificationLock
    Public Shared ReadOnly TBL_CALLHISTORY As String = SystemName.TableCallHistory
    Public Shared ReadOnly TBL_FRIEND As String = SystemName.TableFriend
    Friend Shared ReadOnly TBL_HIS_ACCNT As String = SystemName.TableHistoryAccount
    Public Shared ReadOnly MST_PRT_SETTING As String = SystemName.MasterPrintSetting
    Public Shared ReadOnly MST_PRT_POS As String = SystemName.MasterPrintPos
    Public Shared ReadOnly MST_CLINIC As String = SystemName.MasterClinic
    Public Shared ReadOnly MST_VET As String = SystemName.MasterVeterinarian
    Public Shared ReadOnly MST_STAFF As String = SystemName.MasterStaff
    Public Shared ReadOnly MST_LOGO As String = SystemName.MasterLogoMark
    Public Shared ReadOnly MST_DM_USERDEF As String = SystemName.MasterDmUserDefine
    Public Shared ReadOnly MST_CUSTTYPE As String = SystemName.MasterCustomerType
    Public Shared ReadOnly MST_NEXT_REASON As String = SystemName.MasterNextReason
    Public Shared ReadOnly MST_PVNT_VACCINE As String = SystemName.MasterPrevantVaccine
    Friend Shared ReadOnly MST_VACCINATION_HIS As String = SystemName.MasterVaccinationHistory
    Public Shared ReadOnly MST_PVNT_FILARIA As String = SystemName.MasterPrevantFilaria
    Public Shared ReadOnly MST_PVNT_NOMI As String = SystemName.MasterPrevantNomi
    Public Shared ReadOnly MST_PVNT_HEALTH_CENTER As String = SystemName.MasterPrevantHealthCenter
    Public Shared ReadOnly MST_PVNT_PRT_FILA_KENSA_CO As String = SystemName.MasterPrevantPrintFilaKensa
    Public Shared ReadOnly MST_PVNT_PRT_FILA_MONTH As String = SystemName.MasterPrevantPrintFilaMonth
    Public Shared ReadOnly MST_PVNT_PRT_NEKO_KENSA_CO As String = SystemName.MasterPrevantPrintNekoKensa
    Public Shared ReadOnly MST_PVNT_POSTPONE_REASON As String = SystemName.MasterPrevantPostponeReason
    Public Shared ReadOnly MST_PVNT_PRODUCT_MANUFACTURER As String = SystemName.MasterPrevantProductManufacturer
    Public Shared ReadOnly MST_PVNT_PRODUCT_NAME As String = SystemName.MasterPrevantProductName
    Public Shared ReadOnly MST_RYOKIN As String = SystemName.MasterRyokin
    Public Shared ReadOnly TMP_RYOKIN As String = SystemName.TableTempRyokin
    Public Shared ReadOnly MST_RYOKIN_CATEGORY As String = SystemName.MasterRyokinCategory
    Public Shared ReadOnly TMP_RYOKIN_CATEGORY As String = SystemName.TableTempRyokinCategory

    Public Shared ReadOnly MST_SPECSET As String = SystemName.MasterSpecset
    Public Shared ReadOnly MST_SPECSET_DETAIL As String = SystemName.MasterSpecsetDetail
    Public Shared ReadOnly MST_DIAG_CAT_GENERAL As String = SystemName.MasterDiagCatGeneral
    Public Shared ReadOnly MST_DIAG_NAME_GENERAL As String = SystemName.MasterDiagNameGeneral
    Public Shared ReadOnly MST_DIAG_CAT_ANICOM As String = SystemName.MasterDiagCatAnicom
    Public Shared ReadOnly MST_DIAG_NAME_ANICOM As String = SystemName.MasterDiagNameAnicom
    Public Shared ReadOnly MST_CREDITCARD As String = SystemName.MasterCreditCard
    Public Shared ReadOnly MST_SPEC_ACCNT_SETTING As String = SystemName.MasterSpecAccountSetting
    Public Shared ReadOnly MST_SPEC_ACCNT_PRT_SPEC_CO As String = SystemName.MasterSpecAccountPrtSpecDetectCo
    Public Shared ReadOnly MST_SPEC_ACCNT_PRT_PROVISO As String = SystemName.MasterSpecAccountPrtProviso

    Public Shared ReadOnly MST_PW As String = SystemName.MasterPW
    Public Shared ReadOnly MST_GENERAL As String = SystemName.MasterGeneral
    Public Shared ReadOnly MST_PET_KIND As String = SystemName.MasterPetKind
    Public Shared ReadOnly MST_PET_BREED As String = SystemName.MasterPetBreed
    Public Shared ReadOnly MST_PET_HAIR_COLOR As String = SystemName.MasterPetHairColor
    Public Shared ReadOnly MST_PET_CHARACTER As String = SystemName.MasterPetCharacter
    Public Shared ReadOnly MST_PET_BUILD As String = SystemName.MasterPetBuild
    Public Shared ReadOnly MST_PET_DIETARY As String = SystemName.MasterPetDietary
    Public Shared ReadOnly MST_PET_FEEDLOT As String = SystemName.MasterPetFeedlot
    Public Shared ReadOnly MST_PET_LIKEFOOD As String = SystemName.MasterPetLikeFood
    Public Shared ReadOnly MST_TABOO As String = SystemName.MasterTaboo

    Public Shared ReadOnly MST_BLOOD_EXAM_ITEM As String = SystemName.MasterBloodExamItem
    Public Shared ReadOnly MST_BLOOD_EXAM_ITEM_MASTER As String = SystemName.MasterBloodExamItemMaster
    Public Shared ReadOnly TMP_BLOOD_EXAM_ITEM As String = SystemName.TableTempBloodExamItem
    Public Shared ReadOnly MST_BLOOD_EXAM_FORMAT As String = SystemName.MasterBloodExamFormat
    Public Shared ReadOnly MST_BLOOD_EXAM_NAME As String = SystemName.MasterBloodExamName
    Public Shared ReadOnly MST_BLOOD_EXAM_GENERAL As String = SystemName.MasterBloodExamGeneral
    Public Shared ReadOnly MST_BLOOD_EXAM_USER As String = SystemName.MasterBloodExamUser
    Public Shared ReadOnly MST_BLOOD_EXAM_EVAL As String = SystemName.MasterBloodExamEval
    Public Shared ReadOnly MST_BLOOD_EXAM_FINDING As String = SystemName.MasterBloodExamFinding
    Public Shared ReadOnly MST_DM_COMMENT As String = SystemName.MasterDmComment
    Public Shared ReadOnly MST_DM_TEST As String = SystemName.MasterDmTest

    Public Shared ReadOnly MST_INS As String = SystemName.MasterInsurance
    Public Shared ReadOnly MST_INS_PLAN As String = SystemName.MasterInsuranceProduct
    Public Shared ReadOnly MST_IMG_CATEGORY As String = SystemName.MasterImageCategory
    Public Shared ReadOnly MST_IMG_LARGE_GRP As String = SystemName.MasterImageLargeGroup
    Public Shared ReadOnly MST_IMG_SMALL_GRP As String = SystemName.MasterImageSmallGroup
    Public Shared ReadOnly MST_IMG_OTHER_GRP As String = SystemName.MasterImageOtherGroup
    Public Shared ReadOnly MST_MOVIE As String = SystemName.MasterMovie
    Public Shared ReadOnly MST_RESERVE_LABEL As String = SystemName.MasterReserveLabel

    Public Shared ReadOnly MST_USER_FLAG As String = SystemName.MasterUserFlag
    Public Shared ReadOnly MST_DEAD_LOST As String = SystemName.MasterDeadLost
    Public Shared ReadOnly MST_SYS_COORDINATE As String = SystemName.MasterSysCoordinate
    Public Shared ReadOnly MST_INPUT As String = SystemName.MasterInput
    Public Shared ReadOnly MST_ND As String = SystemName.MasterND

    ''' <summary>
    ''' View names, all Friend, taken from ViewName in the same way the table names are taken from
    ''' SystemName.
    ''' </summary>
    Friend Shared ReadOnly VIEW_CUSTOMER As String = ViewName.ViewCustomer
    Friend Shared ReadOnly VIEW_CUSTOMER_BASIC As String = ViewName.ViewCustomerBasic
    Friend Shared ReadOnly VIEW_CUST_ACCNT_DETAIL As String = ViewName.ViewCustomerAccountsDetail
    Friend Shared ReadOnly VIEW_PET As String = ViewName.ViewPet
    Friend Shared ReadOnly VIEW_SLIP_INFO As String = ViewName.ViewSlipInfo
    Friend Shared ReadOnly VIEW_RESERVE_INFO As String = ViewName.ViewReserveInfo
    Friend Shared ReadOnly VIEW_PET_INS As String = ViewName.ViewPetInsurance
    Friend Shared ReadOnly VIEW_CALLHISTORY_PET As String = ViewName.ViewCallHistoryPet
    Friend Shared ReadOnly VIEW_SPEC_SLIP As String = ViewName.ViewSpecSlip
    Friend Shared ReadOnly VIEW_PVNT_FILARIA As String = ViewName.ViewPrevantFilaria
    Friend Shared ReadOnly VIEW_PVNT_NOMI As String = ViewName.ViewPrevantNomi
    Friend Shared ReadOnly VIEW_PRODUCTS_MASTER As String = ViewName.ViewProductsMaster
    Friend Shared ReadOnly VIEW_PVNT_VACCINE As String = ViewName.ViewPrevantVaccine
    Friend Shared ReadOnly VIEW_HIS_CUST_ACCNT As String = ViewName.ViewHistoryCustomerAccount
    Friend Shared ReadOnly VIEW_HIS_SLIP As String = ViewName.ViewHistorySlip
    Friend Shared ReadOnly VIEW_VACCINATION_HIS As String = ViewName.ViewVaccinationHistory
    Friend Shared ReadOnly VIEW_PVNT_PRT_KENSA_CO As String = ViewName.ViewPvntPrtKensaCo
    Friend Shared ReadOnly VIEW_COPY_DATAS As String = ViewName.ViewCopyDatas
    Friend Shared ReadOnly VIEW_BLOOD_EXAM_MASTER As String = ViewName.ViewBloodExamMaster
    Friend Shared ReadOnly VIEW_BLOOD_EXAM_NAME As String = ViewName.ViewBloodExamName
    Friend Shared ReadOnly VIEW_BLOOD_EXAM_GENERAL As String = ViewName.ViewBloodExamGeneral
    Friend Shared ReadOnly VIEW_DEAD_LOST As String = ViewName.ViewDeadLost
    Friend Shared ReadOnly VIEW_RYOKIN_CATEGORY As String = ViewName.ViewRyokinCategory
    Friend Shared ReadOnly VIEW_DM_TEST As String = ViewName.ViewDmTest
    Friend Shared ReadOnly VIEW_HIS_DOC As String = ViewName.ViewHistoryDoc
    Friend Shared ReadOnly VIEW_SLIP As String = ViewName.ViewSlip
    Friend Shared ReadOnly VIEW_HIS_WEB_ORDER_DETAIL As String = ViewName.ViewHistoryWebOrderDetail

    ''' <summary>
    ''' These are Const, so their text is compiled into each caller. The spaces are built in so that
    ''' plain concatenation works: UPDATE_ &amp; table &amp; _SET &amp; "x = 1" gives "UPDATE table
    ''' SET x = 1", and SELECT_ &amp; MST_STAFF gives "SELECT * FROM " followed by the staff master
    ''' name. No quoting or escaping is added.
    ''' </summary>
    Public Const SELECT_ As String = "SELECT * FROM "
    Public Const UPDATE_ As String = "UPDATE "
    Public Const _SET As String = " SET "

#Region "レジストリキー"

    ''' <summary>
    ''' Registry path and value names for the temporary-table update markers.
    ''' </summary>
    Public Shared ReadOnly REG_PATH As String = SystemRegistry.RegistryPath
    Public Shared ReadOnly REG_NAME_RYOKIN_TEMP_UPDATE As String = SystemRegistry.RyokinTempUpdate
    Public Shared ReadOnly REG_NAME_BLOOD_EXAM_TEMP_UPDATE As String = SystemRegistry.BloodExamTempUpdate
    ''' <summary>
    ''' Built after REG_PATH by textual initializer order; the two parts are concatenated with no
    ''' separator added, so any separator must come from the values themselves.
    ''' </summary>
    Public Shared ReadOnly REG_KEYNAME_ROOT As String = REG_PATH & SystemRegistry.PrinterSettingRegistryKey

    ''' <summary>
    ''' Value names for the stored printer settings: printer, paper, orientation, paper source and
    ''' colour.
    ''' </summary>
    Public Shared ReadOnly REG_NAME_PRINTERNAME As String = PrintRegistry.PrinterName
    Public Shared ReadOnly REG_NAME_PAPERNAME As String = PrintRegistry.PaperName
    Public Shared ReadOnly REG_NAME_LANDSCAPE As String = PrintRegistry.Landscape
    Public Shared ReadOnly REG_NAME_SOURCENAME As String = PrintRegistry.SourceName
    Public Shared ReadOnly REG_NAME_COLOR As String = PrintRegistry.Color

    Public Shared ReadOnly REG_NAME_ND_LOADMEM As String = PrintRegistry.NDLoadMemory

    ''' <summary>
    ''' Value names under which port numbers for connected devices are kept.
    ''' </summary>
    Public Shared ReadOnly REG_NAME_PORT_ND1 As String = PortNoRegistry.portND1
    Public Shared ReadOnly REG_NAME_PORT_ND2 As String = PortNoRegistry.portND2
    Public Shared ReadOnly REG_NAME_PORT_CASHDRAWER As String = PortNoRegistry.portCashDrawer
    Public Shared ReadOnly REG_NAME_PORT_CUSTDISP As String = PortNoRegistry.portCustDisp
    Public Shared ReadOnly REG_NAME_PORT_REWRITE As String = PortNoRegistry.portRewrite

#End Region

#Region "用紙サイズ"

    ''' <summary>
    ''' Paper size names, each read once from PaperRegistry.
    ''' </summary>
    Public Shared ReadOnly A4PORT As String = PaperRegistry.A4Port
    Public Shared ReadOnly A4LAND As String = PaperRegistry.A4Land
    Public Shared ReadOnly B5PORT As String = PaperRegistry.B5Port
    Public Shared ReadOnly B6LAND As String = PaperRegistry.B6Land
    Public Shared ReadOnly POSTCARD As String = PaperRegistry.Postcard
    Public Shared ReadOnly HOSPCARD_PORT As String = PaperRegistry.HospCardPort
    Public Shared ReadOnly HOSPCARD_LAND As String = PaperRegistry.HospCardLand

#End Region

#Region "セキュリティキー情報"

    ''' <summary>
    ''' Starts as "" and changes only through SetProgPath; until then PATH_PROG returns "".
    ''' </summary>
    Private Shared progPath As String = ""
    ''' <summary>
    ''' Computed once at type initialization from SystemValue.SecurityData; each SecurityText
    ''' property wraps a copy of it in a new StringBuilder for getStr3.
    ''' </summary>
    Private Shared ReadOnly securityKey As String = getStr3(SystemValue.SecurityData)
    ''' <summary>
    ''' Read once at type initialization. A missing file throws FileNotFoundException, and a length
    ''' above 2,147,483,647 throws OverflowException in GetFileLength; either one surfaces as
    ''' TypeInitializationException on any later use of ClsConst.
    ''' </summary>
    Private Shared ReadOnly securityFileSize As Integer = GetFileLength(SystemValue.SecurityData)

#End Region

#Region "    色の定義    "

    ''' <summary>
    ''' FromArgb with three arguments gives fully opaque colours. Each numbered family runs from
    ''' lightest (1) to darkest (4), for example colorB1 (223,240,248) down to colorB4 (85,139,165).
    ''' </summary>
    Public Shared ReadOnly colorB1 As Color = Color.FromArgb(223, 240, 248)
    Public Shared ReadOnly colorB2 As Color = Color.FromArgb(179, 213, 230)
    Public Shared ReadOnly colorB3 As Color = Color.FromArgb(132, 180, 203)
    Public Shared ReadOnly colorB4 As Color = Color.FromArgb(85, 139, 165)

    Public Shared ReadOnly colorP1 As Color = Color.FromArgb(226, 229, 249)
    Public Shared ReadOnly colorP2 As Color = Color.FromArgb(187, 192, 234)
    Public Shared ReadOnly colorP3 As Color = Color.FromArgb(144, 151, 211)
    Public Shared ReadOnly colorP4 As Color = Color.FromArgb(100, 109, 178)

    Public Shared ReadOnly colorG1 As Color = Color.FromArgb(223, 249, 234)
    Public Shared ReadOnly colorG2 As Color = Color.FromArgb(181, 235, 205)
    Public Shared ReadOnly colorG3 As Color = Color.FromArgb(136, 214, 170)
    Public Shared ReadOnly colorG4 As Color = Color.FromArgb(91, 184, 132)

    ''' <summary>
    ''' Single opaque colours; colorO is mid grey (128,128,128) and colorH is pure yellow
    ''' (255,255,0).
    ''' </summary>
    Public Shared ReadOnly colorW As Color = Color.FromArgb(18, 198, 222)
    Public Shared ReadOnly colorS As Color = Color.FromArgb(255, 192, 0)
    Public Shared ReadOnly colorU As Color = Color.FromArgb(146, 208, 80)
    Public Shared ReadOnly colorE As Color = Color.FromArgb(216, 228, 188)
    Public Shared ReadOnly colorO As Color = Color.FromArgb(128, 128, 128)

    Public Shared ReadOnly colorH As Color = Color.FromArgb(255, 255, 0)

    Public Shared ReadOnly colorGridSelect As Color = Color.FromArgb(255, 230, 255)

    ''' <summary>
    ''' Each button colour set holds exactly four entries, and the sets come in normal and on-mouse
    ''' pairs per button kind. The first on-mouse entry for both home and change buttons equals
    ''' colorB1 (223,240,248).
    ''' </summary>
    Public Shared ReadOnly colorsHomeBtnNormal As Color() = _
        New Color() {Color.FromArgb(247, 228, 155), Color.FromArgb(232, 182, 62), Color.FromArgb(226, 165, 37), Color.FromArgb(228, 171, 46)}

    Public Shared ReadOnly colorsHomeBtnOnMouse As Color() = _
        New Color() {Color.FromArgb(223, 240, 248), Color.FromArgb(246, 191, 67), Color.FromArgb(245, 186, 57), Color.FromArgb(246, 191, 67)}
    Public Shared ReadOnly colorsChgBtnNormal As Color() = _
        New Color() {Color.FromArgb(213, 233, 242), Color.FromArgb(147, 192, 216), Color.FromArgb(126, 178, 207), Color.FromArgb(137, 185, 212)}
    Public Shared ReadOnly colorsChgBtnOnMouse As Color() = _
        New Color() {Color.FromArgb(223, 240, 248), Color.FromArgb(198, 223, 236), Color.FromArgb(171, 209, 219), Color.FromArgb(171, 209, 219)}

    ''' <summary>
    ''' Selected-state counterparts of the change-button sets, also four entries each, in green
    ''' shades.
    ''' </summary>
    Public Shared ReadOnly colorsChgBtnNormalSelect As Color() = _
        New Color() {Color.FromArgb(178, 225, 200), Color.FromArgb(88, 173, 123), Color.FromArgb(60, 154, 97), Color.FromArgb(85, 171, 121)}
    Public Shared ReadOnly colorsChgBtnOnMouseSelect As Color() = _
        New Color() {Color.FromArgb(196, 231, 212), Color.FromArgb(115, 188, 147), Color.FromArgb(88, 171, 123), Color.FromArgb(113, 186, 145)}

    ''' <summary>
    ''' Opaque pair; colorChgBtnSelVR is plain white (255,255,255).
    ''' </summary>
    Public Shared ReadOnly colorChgBtnSelVL As Color = Color.FromArgb(255, 228, 101)
    Public Shared ReadOnly colorChgBtnSelVR As Color = Color.FromArgb(255, 255, 255)

    Public Shared ReadOnly colorWarn As Color = Color.FromArgb(255, 192, 68)

#End Region

    '2012/09/05 (水) PCK6_BLD_EXAM_FRMT
    Public Shared ReadOnly PCK6_BLD_EXAM_FRMT As String = GeneralSpec.PCK6_BLD_EXAM_FRMT

    '----------------------------------------------------
    '私用
    '----------------------------------------------------
    Friend Shared ReadOnly PRIVATE_USE As String = SystemValue.OBJK

    ''' <summary>
    ''' Native stdcall entry point in Peaks.Link64.dll. StringBuilder arguments are marshalled as
    ''' writable character buffers, so the native side can fill buffer. The Integer it returns is
    ''' ignored by the SecurityText properties. The DLL is loaded on first call, so a missing file
    ''' shows up only then.
    ''' </summary>
    <DllImport("Peaks.Link64.dll", EntryPoint:="getStr3", CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function getStr3(ByVal buffer As StringBuilder, ByVal source As StringBuilder, ByVal length As Integer, ByVal mode As Integer) As Integer
    End Function

    ''' <summary>
    ''' Built on first read from CONN_NAME_1 and SecurityText3, then cached in connStr1. If
    ''' GetConnectionString returns Nothing, the cache stays empty and the next read calls it again.
    ''' </summary>
    Friend Shared ReadOnly Property CONN_STR_1 As String
        Get
            If connStr1 Is Nothing Then
                connStr1 = Peaks.Common64.Connection.GetConnectionString(CONN_NAME_1, SecurityText3)
            End If
            Return connStr1
        End Get
    End Property

    ''' <summary>
    ''' Same lazy pattern as CONN_STR_1, using connStr2. Because both connection names are equal,
    ''' both caches end up holding the result of the same inputs.
    ''' </summary>
    Friend Shared ReadOnly Property CONN_STR_2 As String
        Get
            If connStr2 Is Nothing Then
                connStr2 = Peaks.Common64.Connection.GetConnectionString(CONN_NAME_2, SecurityText3)
            End If
            Return connStr2
        End Get
    End Property

    ''' <summary>
    ''' Returns whatever SetProgPath last stored, or "" before any assignment.
    ''' </summary>
    Public Shared ReadOnly Property PATH_PROG As String
        Get
            Return progPath
        End Get
    End Property

    ''' <summary>
    ''' Write-only on purpose of use at startup: the value is stored exactly as given, with no
    ''' checks, and it must be set before PATH_PROG_SUB is read for that path to point under the
    ''' program folder.
    ''' </summary>
    Public Shared WriteOnly Property SetProgPath As String
        Set(ByVal value As String)
            progPath = value
        End Set
    End Property

    Public Shared ReadOnly Property PATH_HELP_DIR As String
        Get
            ' Path.GetFullPath resolves a relative HelpDirectory against the process's current
            ' directory on every read, so changing the current directory changes the result.
            Return Path.GetFullPath(SystemValue.HelpDirectory)
        End Get
    End Property

    Friend Shared ReadOnly Property PATH_PROG_SUB As String
        Get
            ' Concatenates first and then normalizes. With progPath set to C:\App and a sub path
            ' of \Sub, the result is C:\App\Sub. While progPath is still "", the sub path alone is
            ' resolved against the current directory.
            Return Path.GetFullPath(PATH_PROG & SystemValue.ProgSubPath)
        End Get
    End Property

    Friend Shared ReadOnly Property SecurityText2 As String
        Get
            ' The three SecurityText properties differ only in the mode argument (2, 3 or 4). Each
            ' read starts from a new empty buffer, passes a copy of securityKey and
            ' securityFileSize, and returns whatever the native call left in the buffer. Nothing
            ' is cached, so every read calls native code again.
            Dim b As New StringBuilder()
            getStr3(b, New StringBuilder(securityKey), securityFileSize, 2)
            Return b.ToString()
        End Get
    End Property

    Friend Shared ReadOnly Property SecurityText3 As String
        Get
            ' Mode 3 result; this is the text CONN_STR_1 and CONN_STR_2 pass to
            ' GetConnectionString.
            Dim b As New StringBuilder()
            getStr3(b, New StringBuilder(securityKey), securityFileSize, 3)
            Return b.ToString()
        End Get
    End Property

    Private Shared Function GetFileLength(ByVal b As String) As Integer
        ' FileInfo.Length is a Long; CInt throws OverflowException for sizes above
        ' Integer.MaxValue. A relative path is resolved against the current directory.
        Return CInt(New FileInfo(b).Length)
    End Function

    Friend Shared ReadOnly Property SecurityText4 As String
        Get
            Dim b As New StringBuilder()
            ' Mode 4 variant of the same native call.
            getStr3(b, New StringBuilder(securityKey), securityFileSize, 4)
            Return b.ToString()
        End Get
    End Property

    ''' <summary>
    ''' Valid products are 0 through 5, and None is -1 for no product. Lite is an alias with the
    ''' same value as Light, so ProductType.Lite = ProductType.Light is True, and a stored 0 cannot
    ''' tell the two names apart.
    ''' </summary>
    Friend Enum ProductType As Integer
        Light = 0
        Standard = 1
        Network = 2
        Professional = 3
        Enterprise = 4
        Trial = 5
        None = -1
        Lite = Light
    End Enum

End Class


End Namespace
