Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        ''' <summary>
        ''' Every property in this module follows one pattern: the getter looks up a resource entry
        ''' whose key is the property's own name, using the module's ResourceManager and
        ''' resourceCulture. Nothing is cached in a field, so each read performs a fresh lookup. If
        ''' resourceCulture is Nothing, ResourceManager uses the current UI culture. A key missing
        ''' from the specific culture falls back through parent cultures to the neutral resources.
        ''' </summary>
        Friend ReadOnly Property GRID_COLOR_STYLE_WHITE() As String
            Get
                ' The key literal must match the resource entry name exactly, and ResourceManager
                ' compares keys case-sensitively unless its IgnoreCase flag is set. If no culture
                ' in the fallback chain has the key, GetString returns Nothing rather than
                ' throwing. If the entry exists but is not a string, GetString throws
                ' InvalidOperationException.
                Return ResourceManager.GetString("GRID_COLOR_STYLE_WHITE", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key literal and the property name are independent texts. Renaming the property in
        ''' code leaves the lookup on the old key, and renaming only the literal makes the getter
        ''' miss the entry and return Nothing.
        ''' </summary>
        Friend ReadOnly Property GRID_COLOR_STYLE_G1() As String
            Get
                ' If this entry is missing, VB string concatenation treats the Nothing as empty
                ' text and carries on silently. Calling an instance member such as Length on the
                ' result throws NullReferenceException instead.
                Return ResourceManager.GetString("GRID_COLOR_STYLE_G1", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The getter returns the stored text unchanged. It does not trim, split or check it
        ''' against any registry layout, so the exact characters in the resource entry reach the
        ''' caller.
        ''' </summary>
        Friend ReadOnly Property GRID_REG_KEY_EKARTE_PRESCRIPTION() As String
            Get
                Return ResourceManager.GetString("GRID_REG_KEY_EKARTE_PRESCRIPTION", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A satellite resource for the active culture can override this text like any other entry.
        ''' Values used as registry names therefore follow resourceCulture unless the neutral
        ''' resources alone define them.
        ''' </summary>
        Friend ReadOnly Property REG_SECTION_GRID() As String
            Get
                Return ResourceManager.GetString("REG_SECTION_GRID", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key is looked up as written. No suffix is appended or derived here, so the caller
        ''' receives only what the entry holds.
        ''' </summary>
        Friend ReadOnly Property SUFFIX_COL_ORDER() As String
            Get
                Return ResourceManager.GetString("SUFFIX_COL_ORDER", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key keeps the spelling SYMBOL_DC_SEMICORON. A lookup under any differently spelled
        ''' key is a separate entry and misses this one.
        ''' </summary>
        Friend ReadOnly Property SYMBOL_DC_SEMICORON() As String
            Get
                Return ResourceManager.GetString("SYMBOL_DC_SEMICORON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_SUFFIX_TRASH_BOX() As String
            Get
                ' This entry and NOTICE_SUFFIX_TRASH_BOX_ACKEAR below are distinct keys. Editing
                ' one in the resource file does not change the other.
                Return ResourceManager.GetString("NOTICE_SUFFIX_TRASH_BOX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_SUFFIX_TRASH_BOX_ACKEAR() As String
            Get
                ' The key keeps the spelling ACKEAR as written. Correcting it here without also
                ' renaming the resource entry would make the getter return Nothing.
                Return ResourceManager.GetString("NOTICE_SUFFIX_TRASH_BOX_ACKEAR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_PS_NO() As String
            Get
                ' Grid header texts are read one key at a time. No property here returns a
                ' collection of headers, so their order is decided wherever they are combined.
                Return ResourceManager.GetString("INI_GRID_HEADER_PS_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_ORIGINAL_NAME() As String
            Get
                Return ResourceManager.GetString("INI_GRID_HEADER_ORIGINAL_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_TUBO_LH_CD() As String
            Get
                Return ResourceManager.GetString("INI_GRID_HEADER_TUBO_LH_CD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_KIHON_LH_CD() As String
            Get
                Return ResourceManager.GetString("INI_GRID_HEADER_KIHON_LH_CD", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' This CAPTION key and INI_GRID_HEADER_ORIGINAL_NAME above read separate entries. Changing
        ''' the header text does not change the caption text.
        ''' </summary>
        Friend ReadOnly Property INI_GRID_CAPTION_ORIGINAL_NAME() As String
            Get
                Return ResourceManager.GetString("INI_GRID_CAPTION_ORIGINAL_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_IMPORT_DATE() As String
            Get
                Return ResourceManager.GetString("INI_GRID_HEADER_IMPORT_DATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_GRID_HEADER_RESIDENTIAL_HISTORY_START_DATE() As String
            Get
                Return ResourceManager.GetString("INI_GRID_HEADER_RESIDENTIAL_HISTORY_START_DATE", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The prefix is returned as stored. Any joining with a number or other text happens
        ''' outside this getter.
        ''' </summary>
        Friend ReadOnly Property PS_NO_HEADER_PREFIX() As String
            Get
                Return ResourceManager.GetString("PS_NO_HEADER_PREFIX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_SYMBOL_ASC() As String
            Get
                ' SORT_SYMBOL_ASC and SORT_SYMBOL_DESC are two independent entries. Nothing here
                ' checks that they differ, so equal texts in the resource file would give both
                ' directions the same symbol.
                Return ResourceManager.GetString("SORT_SYMBOL_ASC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_SYMBOL_DESC() As String
            Get
                Return ResourceManager.GetString("SORT_SYMBOL_DESC", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Like every string getter here, this returns the resource text for the active culture.
        ''' The question text therefore changes with resourceCulture or the UI culture when a
        ''' translated resource exists.
        ''' </summary>
        Friend ReadOnly Property INI_Q_DISCARD_DATA_AND_EXIT() As String
            Get
                Return ResourceManager.GetString("INI_Q_DISCARD_DATA_AND_EXIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_NOTICE() As String
            Get
                Return ResourceManager.GetString("INI_NOTICE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_PS_NO() As String
            Get
                Return ResourceManager.GetString("SORT_PS_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_PS_NO() As String
            Get
                Return ResourceManager.GetString("INI_PS_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_ADDED() As String
            Get
                Return ResourceManager.GetString("NOTICE_ADDED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_P_CHOICE_ITEM_P_ASTERISK() As String
            Get
                ' Note the key spelling CHOICE. The next property uses CHOISE, and the two read
                ' different entries.
                Return ResourceManager.GetString("INI_P_CHOICE_ITEM_P_ASTERISK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_P_CHOISE_ITEM() As String
            Get
                ' The key is spelled CHOISE, unlike INI_P_CHOICE_ITEM_P_ASTERISK above. Correcting
                ' the spelling on one side only would point this getter at a missing entry and
                ' yield Nothing.
                Return ResourceManager.GetString("INI_P_CHOISE_ITEM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILTER_PS_NO() As String
            Get
                Return ResourceManager.GetString("FILTER_PS_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_TUBO_L_CD() As String
            Get
                Return ResourceManager.GetString("INI_TUBO_L_CD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILTER_PT_ID() As String
            Get
                Return ResourceManager.GetString("FILTER_PT_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENC_SINGLE() As String
            Get
                ' The property type is String, so whatever the entry holds comes back as text. No
                ' encoding object is built or validated in this getter.
                Return ResourceManager.GetString("ENC_SINGLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_ORIGINAL_NAME() As String
            Get
                Return ResourceManager.GetString("INI_ORIGINAL_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_PT_ORIGINAL_NAME() As String
            Get
                Return ResourceManager.GetString("INI_PT_ORIGINAL_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FILTER_RP_NO() As String
            Get
                Return ResourceManager.GetString("FILTER_RP_NO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_IMPORT_DATE() As String
            Get
                Return ResourceManager.GetString("INI_IMPORT_DATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_DRUG_IMPORT_DATE() As String
            Get
                Return ResourceManager.GetString("INI_DRUG_IMPORT_DATE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_EDITED() As String
            Get
                Return ResourceManager.GetString("NOTICE_EDITED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_NO_CHANGED() As String
            Get
                Return ResourceManager.GetString("NOTICE_NO_CHANGED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_IS_INSTRUCTION() As String
            Get
                Return ResourceManager.GetString("INI_IS_INSTRUCTION", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The returned text keeps any leading or trailing spaces stored in the entry, since
        ''' GetString does not trim.
        ''' </summary>
        Friend ReadOnly Property NOTICE_PRE_NAME_SPACE() As String
            Get
                Return ResourceManager.GetString("NOTICE_PRE_NAME_SPACE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_NO_NEED_TO_DELETE() As String
            Get
                Return ResourceManager.GetString("NOTICE_NO_NEED_TO_DELETE", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' This INI_ entry and NOTICE_NO_NEED_TO_DELETE above are separate keys even where their
        ''' texts read alike. Each is edited independently.
        ''' </summary>
        Friend ReadOnly Property INI_NOTICE_PRE_DELETED() As String
            Get
                Return ResourceManager.GetString("INI_NOTICE_PRE_DELETED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_DELETE_C() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETE_C", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The confirmation wording comes entirely from the resource entry. This getter adds no
        ''' punctuation or line break of its own.
        ''' </summary>
        Friend ReadOnly Property INI_DELETE_REALLY() As String
            Get
                Return ResourceManager.GetString("INI_DELETE_REALLY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_DELETED() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETED", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' INI_ENABLE_CHK and ENABLE_CHK below are different keys. Removing the INI_ prefix from
        ''' either changes which entry is read.
        ''' </summary>
        Friend ReadOnly Property INI_ENABLE_CHK() As String
            Get
                Return ResourceManager.GetString("INI_ENABLE_CHK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ENABLE_CHK() As String
            Get
                Return ResourceManager.GetString("ENABLE_CHK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_SORT_NO() As String
            Get
                Return ResourceManager.GetString("INI_SORT_NO", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' SQL text is stored as a resource string and returned exactly as stored. No parameters
        ''' are bound and no values are substituted in this getter, so any merging of values into
        ''' the text takes place in the caller.
        ''' </summary>
        Friend ReadOnly Property SQL_SELECT_FROM() As String
            Get
                ' Because the lookup honours resourceCulture, a culture-specific resource file
                ' could supply a different SQL fragment than the neutral one. Keep SQL entries in
                ' the neutral resources only if they must not vary by culture.
                Return ResourceManager.GetString("SQL_SELECT_FROM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_WHERE_EKART_SEND_STATUS() As String
            Get
                ' The key says EKART without a trailing E, unlike
                ' GRID_REG_KEY_EKARTE_PRESCRIPTION. The spelling must match the entry as written.
                Return ResourceManager.GetString("SQL_WHERE_EKART_SEND_STATUS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_IRYO12_DET_LIST() As String
            Get
                Return ResourceManager.GetString("SQL_IRYO12_DET_LIST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_IRYO12_DRUG_LIST() As String
            Get
                Return ResourceManager.GetString("SQL_IRYO12_DRUG_LIST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SELECT_GROUP_ID() As String
            Get
                Return ResourceManager.GetString("SQL_SELECT_GROUP_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GROUP_ID() As String
            Get
                Return ResourceManager.GetString("GROUP_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SELECT_MED_REGISTRATION_DATA() As String
            Get
                ' This entry and SQL_SELECT_MED_REGISTRATION_DATA_SUFFIX below are read
                ' separately. Nothing here joins them, so their order and any separator between
                ' them are set by whoever concatenates the two.
                Return ResourceManager.GetString("SQL_SELECT_MED_REGISTRATION_DATA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SELECT_MED_REGISTRATION_DATA_SUFFIX() As String
            Get
                Return ResourceManager.GetString("SQL_SELECT_MED_REGISTRATION_DATA_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NOTICE_FAILED_GET_USER_GROUP() As String
            Get
                Return ResourceManager.GetString("NOTICE_FAILED_GET_USER_GROUP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_ERROR() As String
            Get
                ' The error text is a plain string. Any formatting placeholders it may contain are
                ' not filled here, and String.Format is applied only if a caller does so.
                Return ResourceManager.GetString("INI_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_PS_NO_ASC() As String
            Get
                ' Each sort direction for each column has its own key. The four column groups
                ' (PS_NO, DRUG_NAME, GROUP, CATEGORY) each come in an ASC and a DESC variant,
                ' giving eight entries.
                Return ResourceManager.GetString("SORT_PS_NO_ASC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_PS_NO_DESC() As String
            Get
                Return ResourceManager.GetString("SORT_PS_NO_DESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_DRUG_NAME_ASC() As String
            Get
                Return ResourceManager.GetString("SORT_DRUG_NAME_ASC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_DRUG_NAME_DESC() As String
            Get
                Return ResourceManager.GetString("SORT_DRUG_NAME_DESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_GROUP_ASC() As String
            Get
                Return ResourceManager.GetString("SORT_GROUP_ASC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_GROUP_DESC() As String
            Get
                Return ResourceManager.GetString("SORT_GROUP_DESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_CATEGORY_ASC() As String
            Get
                Return ResourceManager.GetString("SORT_CATEGORY_ASC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SORT_CATEGORY_DESC() As String
            Get
                Return ResourceManager.GetString("SORT_CATEGORY_DESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_CM_CODE() As String
            Get
                Return ResourceManager.GetString("INI_CM_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_PT_NAME() As String
            Get
                Return ResourceManager.GetString("INI_PT_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_PT_ID() As String
            Get
                Return ResourceManager.GetString("INI_PT_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_CMEDICALLIST_KIHON_LH_CD() As String
            Get
                Return ResourceManager.GetString("INI_CMEDICALLIST_KIHON_LH_CD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_REP_CLASS_CODE() As String
            Get
                Return ResourceManager.GetString("INI_REP_CLASS_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_FILEPATH() As String
            Get
                Return ResourceManager.GetString("INI_FILEPATH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DOUBLE_QUOTE() As String
            Get
                ' The quote character comes from the resource entry rather than a literal in code.
                ' An empty or missing entry yields empty text or Nothing, not a quote.
                Return ResourceManager.GetString("DOUBLE_QUOTE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NEWLINE() As String
            Get
                ' The line break is whatever the entry stores. It is not Environment.NewLine, so
                ' its exact characters depend on the resource file, not the platform.
                Return ResourceManager.GetString("NEWLINE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_FILE_NAME() As String
            Get
                Return ResourceManager.GetString("INI_FILE_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_RP() As String
            Get
                Return ResourceManager.GetString("INI_RP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_BUNKI_CD() As String
            Get
                Return ResourceManager.GetString("INI_BUNKI_CD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_REMARK() As String
            Get
                Return ResourceManager.GetString("INI_REMARK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_PT_CODE() As String
            Get
                Return ResourceManager.GetString("INI_PT_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_UPDATE_HEAD() As String
            Get
                ' SQL_UPDATE_HEAD, SQL_SET_PT_NAME, SQL_WHERE_PT_CODE and SQL_STATEMENT_END are
                ' four independent entries. Their order in a statement is not enforced here.
                Return ResourceManager.GetString("SQL_UPDATE_HEAD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SET_PT_NAME() As String
            Get
                Return ResourceManager.GetString("SQL_SET_PT_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_WHERE_PT_CODE() As String
            Get
                Return ResourceManager.GetString("SQL_WHERE_PT_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_STATEMENT_END() As String
            Get
                ' SQL_STATEMENT_END, SqlEnd and DB_END are three distinct keys. Editing one of
                ' them leaves the others unchanged.
                Return ResourceManager.GetString("SQL_STATEMENT_END", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property INI_DRUG_CODE() As String
            Get
                Return ResourceManager.GetString("INI_DRUG_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SET_DRUG_NAME() As String
            Get
                Return ResourceManager.GetString("SQL_SET_DRUG_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_WHERE_DRUG_CODE() As String
            Get
                Return ResourceManager.GetString("SQL_WHERE_DRUG_CODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrescriptionFileDuplicateMedicine() As String
            Get
                ' The Ek-prefixed keys use mixed case. Because key lookup is case-sensitive by
                ' default, the literal must keep this exact casing.
                Return ResourceManager.GetString("EkPrescriptionFileDuplicateMedicine", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrescriptionFileDuplicateDosage() As String
            Get
                Return ResourceManager.GetString("EkPrescriptionFileDuplicateDosage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrescriptionFileRowItemCheck0() As String
            Get
                ' The trailing digit 0 is part of the key text and is not computed from any index.
                Return ResourceManager.GetString("EkPrescriptionFileRowItemCheck0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrescriptionFileMedicineCode() As String
            Get
                Return ResourceManager.GetString("EkPrescriptionFileMedicineCode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrescriptionFileMedicineInfo() As String
            Get
                Return ResourceManager.GetString("EkPrescriptionFileMedicineInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkPrintMTMSRowAt() As String
            Get
                Return ResourceManager.GetString("EkPrintMTMSRowAt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property EkMTMSErrorCaption() As String
            Get
                Return ResourceManager.GetString("EkMTMSErrorCaption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinicLoadError() As String
            Get
                ' Mixed-case keys such as MstClinicLoadError and MstClinic_tax_rate sit beside
                ' upper-case keys. Each getter passes its literal unchanged, so no naming
                ' convention is applied at lookup.
                Return ResourceManager.GetString("MstClinicLoadError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dockErrorMessage() As String
            Get
                ' The key starts with a lower-case letter and must be matched with that casing.
                Return ResourceManager.GetString("dockErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlCmnSelect() As String
            Get
                Return ResourceManager.GetString("sqlCmnSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_tax_rate() As String
            Get
                ' The tax-rate text is returned as String. No numeric parse or range check happens
                ' in this getter, so a non-numeric entry reaches the caller as is.
                Return ResourceManager.GetString("MstClinic_tax_rate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_clinic_name() As String
            Get
                Return ResourceManager.GetString("MstClinic_clinic_name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_inp_tax_frc() As String
            Get
                Return ResourceManager.GetString("MstClinic_inp_tax_frc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_addition() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_addition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_hasu_cls() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_hasu_cls", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_kasanhou() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_kasanhou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_kagen_housiki() As String
            Get
                Return ResourceManager.GetString("MstClinic_kagen_housiki", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_master_tax_type() As String
            Get
                Return ResourceManager.GetString("MstClinic_master_tax_type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_genpon_kazei() As String
            Get
                Return ResourceManager.GetString("MstClinic_genpon_kazei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_extra_cls() As String
            Get
                Return ResourceManager.GetString("MstClinic_extra_cls", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Separate0() As String
            Get
                ' Separate0 and Separate1 are two entries with their own values. The digit only
                ' distinguishes the keys.
                Return ResourceManager.GetString("Separate0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Separate1() As String
            Get
                Return ResourceManager.GetString("Separate1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlSelectTaxType() As String
            Get
                Return ResourceManager.GetString("sqlSelectTaxType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property whereIdOneRec() As String
            Get
                Return ResourceManager.GetString("whereIdOneRec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeIn() As String
            Get
                ' TaxTypeIn, TaxTypeOut and TaxTypeFre return three independent strings. Nothing
                ' here ensures they are distinct from one another.
                Return ResourceManager.GetString("TaxTypeIn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeOut() As String
            Get
                Return ResourceManager.GetString("TaxTypeOut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeFre() As String
            Get
                Return ResourceManager.GetString("TaxTypeFre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SelAll() As String
            Get
                Return ResourceManager.GetString("SelAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SqlEnd() As String
            Get
                Return ResourceManager.GetString("SqlEnd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Update() As String
            Get
                ' The property is named Update and returns the text under the key Update. It
                ' performs no action itself, and reading it only fetches the string.
                Return ResourceManager.GetString("Update", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetKBNCOD() As String
            Get
                Return ResourceManager.GetString("SetKBNCOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DbKBNCOD() As String
            Get
                ' SetKBNCOD and DbKBNCOD read separate entries despite sharing KBNCOD in their
                ' names.
                Return ResourceManager.GetString("DbKBNCOD", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key is spelled DirCoption, which differs from CdOption below only in its prefix.
        ''' Each is looked up exactly as written.
        ''' </summary>
        Friend ReadOnly Property DirCoption() As String
            Get
                Return ResourceManager.GetString("DirCoption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KeyMan() As String
            Get
                Return ResourceManager.GetString("KeyMan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CdOption() As String
            Get
                Return ResourceManager.GetString("CdOption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DbUseStart() As String
            Get
                Return ResourceManager.GetString("DbUseStart", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DbNoUse() As String
            Get
                Return ResourceManager.GetString("DbNoUse", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ConfTitle() As String
            Get
                Return ResourceManager.GetString("ConfTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property rewrite_use_msg() As String
            Get
                Return ResourceManager.GetString("rewrite_use_msg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property rewrite_not_use_msg() As String
            Get
                Return ResourceManager.GetString("rewrite_not_use_msg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecEtcPointNotUse() As String
            Get
                Return ResourceManager.GetString("SpecEtcPointNotUse", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecEtcPointNotUse3() As String
            Get
                Return ResourceManager.GetString("SpecEtcPointNotUse3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecEtcPointSet() As String
            Get
                Return ResourceManager.GetString("SpecEtcPointSet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FontSummary_09() As String
            Get
                ' Font-related values are typed as String here, not as a Font object. Building a
                ' font from the text is left to the caller.
                Return ResourceManager.GetString("FontSummary_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FontSummary_11() As String
            Get
                Return ResourceManager.GetString("FontSummary_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DBNAME() As String
            Get
                ' The database name is read from resources, so it can differ per culture if a
                ' satellite file overrides it. The neutral entry applies when no override exists.
                Return ResourceManager.GetString("DBNAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_SelectCommonESQL1() As String
            Get
                Return ResourceManager.GetString("SQL_SelectCommonESQL1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_DeleteCommon() As String
            Get
                ' SQL_DeleteCommon and SQL_DeleteCommon2 are distinct entries. The suffix 2 is
                ' part of the key, not a parameter.
                Return ResourceManager.GetString("SQL_DeleteCommon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_DeleteCommon2() As String
            Get
                Return ResourceManager.GetString("SQL_DeleteCommon2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_Insert() As String
            Get
                Return ResourceManager.GetString("SQL_Insert", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_COM_Open_Occr() As String
            Get
                ' The three Open_Occr keys differ only by their suffix: none, 2 and 3. Each is a
                ' separate lookup, with no shared base string combined here.
                Return ResourceManager.GetString("SQL_COM_Open_Occr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_COM_Open_Occr2() As String
            Get
                Return ResourceManager.GetString("SQL_COM_Open_Occr2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_COM_Open_Occr3() As String
            Get
                Return ResourceManager.GetString("SQL_COM_Open_Occr3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_Value() As String
            Get
                Return ResourceManager.GetString("SQL_Value", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_COM_Close_Occr() As String
            Get
                Return ResourceManager.GetString("SQL_COM_Close_Occr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Common_Equal() As String
            Get
                Return ResourceManager.GetString("Common_Equal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_Upd_Quest() As String
            Get
                Return ResourceManager.GetString("MSG_Upd_Quest", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_Can_Quest() As String
            Get
                Return ResourceManager.GetString("MSG_Can_Quest", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_QuestionTitle() As String
            Get
                Return ResourceManager.GetString("MSG_QuestionTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_WarningTitle() As String
            Get
                Return ResourceManager.GetString("MSG_WarningTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_NoneSelectEdit() As String
            Get
                Return ResourceManager.GetString("MSG_NoneSelectEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Common_InsertSuccess() As String
            Get
                Return ResourceManager.GetString("Common_InsertSuccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Common_UpdateSuccess() As String
            Get
                Return ResourceManager.GetString("Common_UpdateSuccess", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Common_DeleteMessage() As String
            Get
                Return ResourceManager.GetString("Common_DeleteMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DIAG_Del_Quest1() As String
            Get
                ' DIAG_Del_Quest1 and DIAG_Del_Quest2 are returned separately. Nothing here joins
                ' them into one message.
                Return ResourceManager.GetString("DIAG_Del_Quest1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DIAG_Del_Quest2() As String
            Get
                Return ResourceManager.GetString("DIAG_Del_Quest2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DIAG_Err_Mst_DB_Last_Can_Not_Delete() As String
            Get
                Return ResourceManager.GetString("DIAG_Err_Mst_DB_Last_Can_Not_Delete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resource1_ms_s_10() As String
            Get
                ' The Resource1_ and PublicConst_ prefixes are part of the key strings themselves.
                ' No namespace or prefix is added at lookup time.
                Return ResourceManager.GetString("Resource1_ms_s_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resource1_MS_Gothic() As String
            Get
                Return ResourceManager.GetString("Resource1_MS_Gothic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resource1_BackColor_base_window() As String
            Get
                ' Colour names under Resource1_ keys are returned as String, whereas the clr_
                ' properties at the end of the module unbox a Color object. The two families are
                ' read through different ResourceManager calls.
                Return ResourceManager.GetString("Resource1_BackColor_base_window", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resource1_BackColor_base_panel() As String
            Get
                Return ResourceManager.GetString("Resource1_BackColor_base_panel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Resource1_CalendarToDefaultBack() As String
            Get
                Return ResourceManager.GetString("Resource1_CalendarToDefaultBack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_FontNameDefault() As String
            Get
                Return ResourceManager.GetString("PublicConst_FontNameDefault", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_FontNameText() As String
            Get
                Return ResourceManager.GetString("PublicConst_FontNameText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_ComponentName_BtnOK() As String
            Get
                Return ResourceManager.GetString("PublicConst_ComponentName_BtnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_ComponentName_BtnCancel() As String
            Get
                Return ResourceManager.GetString("PublicConst_ComponentName_BtnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_Text_BtnOK() As String
            Get
                ' PublicConst_Text_BtnOK, Button_OK and MsgBoxOK are separate entries. Changing
                ' one leaves the others' texts as they were.
                Return ResourceManager.GetString("PublicConst_Text_BtnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PublicConst_Text_BtnCancel() As String
            Get
                Return ResourceManager.GetString("PublicConst_Text_BtnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreditCard_ComponentName_LbNm_Creditcard() As String
            Get
                Return ResourceManager.GetString("CreditCard_ComponentName_LbNm_Creditcard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreditCard_ComponentText_LbNm_Creditcard() As String
            Get
                Return ResourceManager.GetString("CreditCard_ComponentText_LbNm_Creditcard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreditCard_ComponentName_NM_Creditcard() As String
            Get
                Return ResourceManager.GetString("CreditCard_ComponentName_NM_Creditcard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CreditCard_WindowText_Creditcard() As String
            Get
                Return ResourceManager.GetString("CreditCard_WindowText_Creditcard", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SpecEtcCreditCardAddEdit_FormHeader_CreditCardAddEdit() As String
            Get
                Return ResourceManager.GetString("SpecEtcCreditCardAddEdit_FormHeader_CreditCardAddEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FormFont() As String
            Get
                Return ResourceManager.GetString("FormFont", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_OK() As String
            Get
                Return ResourceManager.GetString("Button_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Button_Cancel() As String
            Get
                Return ResourceManager.GetString("Button_Cancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FormNumberDisplayText() As String
            Get
                Return ResourceManager.GetString("FormNumberDisplayText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_use_caption() As String
            Get
                Return ResourceManager.GetString("nd_use_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_not_use() As String
            Get
                ' nd_not_use and nd_use are independent entries, and nd_use_caption is a third key
                ' with its own text.
                Return ResourceManager.GetString("nd_not_use", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_use() As String
            Get
                Return ResourceManager.GetString("nd_use", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_warn2() As String
            Get
                Return ResourceManager.GetString("nd_aloha_warn2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_caption() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_1() As String
            Get
                ' The numbered nd_disp_time keys run from 1 to 7, each with its own property.
                ' There is no indexed accessor, so an eighth resource entry would need a new
                ' property here before it could be read this way.
                Return ResourceManager.GetString("nd_disp_time_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_2() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_3() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_4() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_5() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_6() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_7() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_unit() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_unit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_disp_time_label() As String
            Get
                Return ResourceManager.GetString("nd_disp_time_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_caption() As String
            Get
                Return ResourceManager.GetString("nd_history_caption", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The nd_history series runs from 1 to 10, one property per key. Property order here does
        ''' not have to match the numeric order of the keys.
        ''' </summary>
        Friend ReadOnly Property nd_history_1() As String
            Get
                Return ResourceManager.GetString("nd_history_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_2() As String
            Get
                Return ResourceManager.GetString("nd_history_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_3() As String
            Get
                Return ResourceManager.GetString("nd_history_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_4() As String
            Get
                Return ResourceManager.GetString("nd_history_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_5() As String
            Get
                Return ResourceManager.GetString("nd_history_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_6() As String
            Get
                Return ResourceManager.GetString("nd_history_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_7() As String
            Get
                Return ResourceManager.GetString("nd_history_7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_8() As String
            Get
                Return ResourceManager.GetString("nd_history_8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_9() As String
            Get
                Return ResourceManager.GetString("nd_history_9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_history_10() As String
            Get
                Return ResourceManager.GetString("nd_history_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_friend_db_caption() As String
            Get
                Return ResourceManager.GetString("nd_friend_db_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_friend_db_button() As String
            Get
                Return ResourceManager.GetString("nd_friend_db_button", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_friend_db_label() As String
            Get
                Return ResourceManager.GetString("nd_friend_db_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_caption() As String
            Get
                Return ResourceManager.GetString("nd_adapter_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_label() As String
            Get
                Return ResourceManager.GetString("nd_adapter_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_1() As String
            Get
                ' nd_adapter_1 to nd_adapter_4 are four separate lookups. The digit is part of the
                ' key and is not computed.
                Return ResourceManager.GetString("nd_adapter_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_2() As String
            Get
                Return ResourceManager.GetString("nd_adapter_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_3() As String
            Get
                Return ResourceManager.GetString("nd_adapter_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_4() As String
            Get
                Return ResourceManager.GetString("nd_adapter_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_note() As String
            Get
                Return ResourceManager.GetString("nd_adapter_note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_loadmem() As String
            Get
                Return ResourceManager.GetString("nd_aloha_loadmem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_wait_1() As String
            Get
                Return ResourceManager.GetString("nd_aloha_wait_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_wait_2() As String
            Get
                Return ResourceManager.GetString("nd_aloha_wait_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_wait_3() As String
            Get
                Return ResourceManager.GetString("nd_aloha_wait_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_wait_label() As String
            Get
                Return ResourceManager.GetString("nd_aloha_wait_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_rts() As String
            Get
                Return ResourceManager.GetString("nd_aloha_rts", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_wait_warn() As String
            Get
                Return ResourceManager.GetString("nd_aloha_wait_warn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_port_button() As String
            Get
                Return ResourceManager.GetString("nd_port_button", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_port_no() As String
            Get
                Return ResourceManager.GetString("nd_port_no", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_port_label() As String
            Get
                Return ResourceManager.GetString("nd_port_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_no_label() As String
            Get
                Return ResourceManager.GetString("nd_adapter_no_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_1() As String
            Get
                ' nd_aloha_name_1 to nd_aloha_name_6 are six independent entries, read one per
                ' property.
                Return ResourceManager.GetString("nd_aloha_name_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_2() As String
            Get
                Return ResourceManager.GetString("nd_aloha_name_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_3() As String
            Get
                Return ResourceManager.GetString("nd_aloha_name_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_4() As String
            Get
                Return ResourceManager.GetString("nd_aloha_name_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_5() As String
            Get
                Return ResourceManager.GetString("nd_aloha_name_5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_name_6() As String
            Get
                Return ResourceManager.GetString("nd_aloha_name_6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_warn1() As String
            Get
                ' nd_aloha_warn1 is declared after nd_aloha_warn2 in this module. Declaration
                ' order has no effect on lookup, since each getter names its key directly.
                Return ResourceManager.GetString("nd_aloha_warn1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_use_second_adapter() As String
            Get
                Return ResourceManager.GetString("nd_use_second_adapter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_aloha_note() As String
            Get
                Return ResourceManager.GetString("nd_aloha_note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_port_warn() As String
            Get
                Return ResourceManager.GetString("nd_port_warn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_analog_port_count_1() As String
            Get
                ' nd_analog_port_count_1 and _2 return text. No number is parsed from them here.
                Return ResourceManager.GetString("nd_analog_port_count_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_analog_port_count_2() As String
            Get
                Return ResourceManager.GetString("nd_analog_port_count_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_analog_port_count_label() As String
            Get
                Return ResourceManager.GetString("nd_analog_port_count_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_devmgmt() As String
            Get
                Return ResourceManager.GetString("nd_devmgmt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_setting_note() As String
            Get
                Return ResourceManager.GetString("nd_adapter_setting_note", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_ud_utility() As String
            Get
                Return ResourceManager.GetString("nd_ud_utility", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_setting_caption() As String
            Get
                Return ResourceManager.GetString("nd_adapter_setting_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_setting_label() As String
            Get
                Return ResourceManager.GetString("nd_adapter_setting_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_adapter_setting_title() As String
            Get
                Return ResourceManager.GetString("nd_adapter_setting_title", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_caption() As String
            Get
                Return ResourceManager.GetString("nd_udp_caption", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_subtitle() As String
            Get
                Return ResourceManager.GetString("nd_udp_subtitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_port_no_default() As String
            Get
                ' The default port is returned as String. This getter neither converts it to an
                ' integer nor checks it against the text in nd_udp_port_range.
                Return ResourceManager.GetString("nd_udp_port_no_default", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_port_range() As String
            Get
                ' The range text is returned as stored. No bounds are enforced here.
                Return ResourceManager.GetString("nd_udp_port_range", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_port_no() As String
            Get
                Return ResourceManager.GetString("nd_udp_port_no", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_not_send() As String
            Get
                Return ResourceManager.GetString("nd_udp_not_send", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_send() As String
            Get
                Return ResourceManager.GetString("nd_udp_send", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_description() As String
            Get
                Return ResourceManager.GetString("nd_udp_description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property nd_udp_send_label() As String
            Get
                Return ResourceManager.GetString("nd_udp_send_label", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLShopProperty() As String
            Get
                ' The SQL-prefixed keys in this group use mixed case (SQLShopProperty and
                ' similar), which must be kept exactly in the literals.
                Return ResourceManager.GetString("SQLShopProperty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLMstBackup() As String
            Get
                Return ResourceManager.GetString("SQLMstBackup", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLMstSystem() As String
            Get
                Return ResourceManager.GetString("SQLMstSystem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLMstItemNames() As String
            Get
                Return ResourceManager.GetString("SQLMstItemNames", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQLInsertMstItem() As String
            Get
                Return ResourceManager.GetString("SQLInsertMstItem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_WR_CARD() As String
            Get
                ' MBTEXT_ keys hold display texts and MBNAME_ keys hold other names. Both are
                ' plain strings fetched the same way.
                Return ResourceManager.GetString("MBTEXT_WR_CARD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_PRINT_CARD_R() As String
            Get
                Return ResourceManager.GetString("MBTEXT_PRINT_CARD_R", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_SEL_CARD_MESSAGE1() As String
            Get
                Return ResourceManager.GetString("MBTEXT_SEL_CARD_MESSAGE1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ST_WAR_TEST_PRINT() As String
            Get
                Return ResourceManager.GetString("ST_WAR_TEST_PRINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ST_WAR_ERASE() As String
            Get
                Return ResourceManager.GetString("ST_WAR_ERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PMSG081_ERASE() As String
            Get
                ' The PMSG and DMSG keys carry digits that belong to the key text. The getters do
                ' no numeric lookup on them.
                Return ResourceManager.GetString("PMSG081_ERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PMSG081_CARDSET() As String
            Get
                Return ResourceManager.GetString("PMSG081_CARDSET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PMSG082_PRINT_R() As String
            Get
                Return ResourceManager.GetString("PMSG082_PRINT_R", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PMSG083_WR() As String
            Get
                Return ResourceManager.GetString("PMSG083_WR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PMSG084_CARDSET_END() As String
            Get
                Return ResourceManager.GetString("PMSG084_CARDSET_END", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG999_DEVICE_GENERAL_ERROR() As String
            Get
                Return ResourceManager.GetString("DMSG999_DEVICE_GENERAL_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CREDIT_TRACK_INFO() As String
            Get
                Return ResourceManager.GetString("CREDIT_TRACK_INFO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG105_CARDOUT() As String
            Get
                Return ResourceManager.GetString("DMSG105_CARDOUT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG015_CARDREAD() As String
            Get
                Return ResourceManager.GetString("DMSG015_CARDREAD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRINT_HEADER() As String
            Get
                Return ResourceManager.GetString("STR_PRINT_HEADER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TEST_PRINT() As String
            Get
                Return ResourceManager.GetString("TEST_PRINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FMT_PRT_DRIVER_HI() As String
            Get
                ' A format-style entry is returned raw. Placeholders in it, if any, are filled
                ' only when a caller passes it to a formatting method.
                Return ResourceManager.GetString("FMT_PRT_DRIVER_HI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MAG_WRITE_CHARCODE() As String
            Get
                ' The character-code setting comes back as text. No Encoding object is created in
                ' this getter.
                Return ResourceManager.GetString("MAG_WRITE_CHARCODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG080_PRINT_ERROR() As String
            Get
                Return ResourceManager.GetString("DMSG080_PRINT_ERROR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG081_PRINT_ERROR_CHANGE() As String
            Get
                Return ResourceManager.GetString("DMSG081_PRINT_ERROR_CHANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG082_PRINT_ERROR_RSP1() As String
            Get
                Return ResourceManager.GetString("DMSG082_PRINT_ERROR_RSP1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG083_PRINT_ERROR_RSP2() As String
            Get
                Return ResourceManager.GetString("DMSG083_PRINT_ERROR_RSP2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG082_PRINT_NEWLINE() As String
            Get
                ' DMSG082_PRINT_ERROR_RSP1 and DMSG082_PRINT_NEWLINE share the DMSG082 prefix but
                ' are two unrelated keys.
                Return ResourceManager.GetString("DMSG082_PRINT_NEWLINE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FMT_PRINTER_MAGBODY_ERROR_REPONSE() As String
            Get
                ' The key keeps the spelling REPONSE and must stay identical to the resource entry
                ' name.
                Return ResourceManager.GetString("FMT_PRINTER_MAGBODY_ERROR_REPONSE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG102_CANCEL_OCCURRED() As String
            Get
                Return ResourceManager.GetString("DMSG102_CANCEL_OCCURRED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DMSG131_FINISH_CLEAR() As String
            Get
                Return ResourceManager.GetString("DMSG131_FINISH_CLEAR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_PNL_BOTTOM() As String
            Get
                Return ResourceManager.GetString("MBNAME_PNL_BOTTOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_MSG2() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_MSG2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_BTN_EJECT() As String
            Get
                Return ResourceManager.GetString("MBNAME_BTN_EJECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_BTN_CLOSE() As String
            Get
                Return ResourceManager.GetString("MBNAME_BTN_CLOSE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_GRP_MSG1() As String
            Get
                Return ResourceManager.GetString("MBNAME_GRP_MSG1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_MSG1() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_MSG1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_BTN_PRINT() As String
            Get
                Return ResourceManager.GetString("MBNAME_BTN_PRINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_BTN_CALCEL() As String
            Get
                ' The key keeps the spelling CALCEL as written. A lookup under any other spelling
                ' would not find this entry.
                Return ResourceManager.GetString("MBNAME_BTN_CALCEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_GRP_DEBUG() As String
            Get
                Return ResourceManager.GetString("MBNAME_GRP_DEBUG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_TBX_MAG_WRITE() As String
            Get
                Return ResourceManager.GetString("MBNAME_TBX_MAG_WRITE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_MAG_READ() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_MAG_READ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_NOW() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_NOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_WRITE() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_WRITE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_NOTES() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_NOTES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_LBL_DUMMY() As String
            Get
                Return ResourceManager.GetString("MBNAME_LBL_DUMMY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBNAME_DIALOG_CARD_SELECT() As String
            Get
                Return ResourceManager.GetString("MBNAME_DIALOG_CARD_SELECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_BLANK() As String
            Get
                ' If this entry is missing, the getter returns Nothing. VB's = operator treats
                ' Nothing and an empty string as equal, but String.Equals and member access do
                ' not.
                Return ResourceManager.GetString("MBTEXT_BLANK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_BTN_EJECT() As String
            Get
                Return ResourceManager.GetString("MBTEXT_BTN_EJECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_COMMON_FONT_NAME() As String
            Get
                Return ResourceManager.GetString("MBTEXT_COMMON_FONT_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_BTN_CLOSE() As String
            Get
                Return ResourceManager.GetString("MBTEXT_BTN_CLOSE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_GRP_MSG1() As String
            Get
                Return ResourceManager.GetString("MBTEXT_GRP_MSG1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_LBL_MSG1() As String
            Get
                Return ResourceManager.GetString("MBTEXT_LBL_MSG1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_GRP_BTN_PRINT() As String
            Get
                Return ResourceManager.GetString("MBTEXT_GRP_BTN_PRINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_GRP_BTN_ERASE() As String
            Get
                Return ResourceManager.GetString("MBTEXT_GRP_BTN_ERASE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_COMMON_HYPHEN() As String
            Get
                Return ResourceManager.GetString("MBTEXT_COMMON_HYPHEN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_LBL_NOW() As String
            Get
                Return ResourceManager.GetString("MBTEXT_LBL_NOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_LBL_WRITE() As String
            Get
                Return ResourceManager.GetString("MBTEXT_LBL_WRITE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_LBL_NOTES() As String
            Get
                Return ResourceManager.GetString("MBTEXT_LBL_NOTES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_FORM_FONT_NAME() As String
            Get
                Return ResourceManager.GetString("MBTEXT_FORM_FONT_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MBTEXT_DIALOG_REWRITE_TEST_PRINT() As String
            Get
                Return ResourceManager.GetString("MBTEXT_DIALOG_REWRITE_TEST_PRINT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_QUOTE() As String
            Get
                ' SQL_QUOTE and SQL_QUOTE_ESC are returned separately. No replacement of one by
                ' the other happens here, so escaping occurs only where a caller applies it.
                Return ResourceManager.GetString("SQL_QUOTE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SQL_QUOTE_ESC() As String
            Get
                Return ResourceManager.GetString("SQL_QUOTE_ESC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SqlSelectAll() As String
            Get
                Return ResourceManager.GetString("SqlSelectAll", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SqlUpdateDeadLost() As String
            Get
                ' The statement text is returned unchanged. Whether it runs against a database is
                ' decided entirely outside this module.
                Return ResourceManager.GetString("SqlUpdateDeadLost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FcsName() As String
            Get
                Return ResourceManager.GetString("FcsName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FcsDatous() As String
            Get
                Return ResourceManager.GetString("FcsDatous", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FcsCount() As String
            Get
                Return ResourceManager.GetString("FcsCount", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessegeKakunin() As String
            Get
                ' The key is spelled MessegeKakunin and differs from MessageUpdate1 in its
                ' spelling. Each must match its entry exactly.
                Return ResourceManager.GetString("MessegeKakunin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MessageUpdate1() As String
            Get
                Return ResourceManager.GetString("MessageUpdate1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MsgBoxOK() As String
            Get
                Return ResourceManager.GetString("MsgBoxOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CONF_STATUS_COMPLETE() As String
            Get
                Return ResourceManager.GetString("STR_CONF_STATUS_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CONF_OPTION_COMPLETE() As String
            Get
                Return ResourceManager.GetString("STR_CONF_OPTION_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CONF_ERA_COMPLETE() As String
            Get
                Return ResourceManager.GetString("STR_CONF_ERA_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegRoot() As String
            Get
                ' The registry root text is culture-aware like every entry here. A translated
                ' resource that changed it would redirect where callers read or write settings.
                Return ResourceManager.GetString("RegRoot", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SeparatorFixed() As String
            Get
                Return ResourceManager.GetString("SeparatorFixed", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegKey_X() As String
            Get
                ' RegKey_X, RegKey_Y, RegKey_WIDTH and RegKey_HEIGHT return key names as strings,
                ' not coordinates or sizes.
                Return ResourceManager.GetString("RegKey_X", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegKey_Y() As String
            Get
                Return ResourceManager.GetString("RegKey_Y", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegKey_WIDTH() As String
            Get
                Return ResourceManager.GetString("RegKey_WIDTH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegKey_HEIGHT() As String
            Get
                Return ResourceManager.GetString("RegKey_HEIGHT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Add() As String
            Get
                ' PetHairColorMST_Add and PetHairColorMST_Edit are distinct from PetDialog_Btn_Add
                ' and PetDialog_Btn_Edit. Editing one pair leaves the other as it was.
                Return ResourceManager.GetString("PetHairColorMST_Add", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Edit() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_Edit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetDialog_Btn_Add() As String
            Get
                Return ResourceManager.GetString("PetDialog_Btn_Add", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetDialog_Btn_Edit() As String
            Get
                Return ResourceManager.GetString("PetDialog_Btn_Edit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Attr_ID() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_Attr_ID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Attr_KindID() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_Attr_KindID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Attr_ColorName() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_Attr_ColorName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_Attr_Disp() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_Attr_Disp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_FullTextSearchColumn() As String
            Get
                ' The column text is returned as stored. No quoting or validation of it as an
                ' identifier happens here.
                Return ResourceManager.GetString("PetHairColorMST_FullTextSearchColumn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PetHairColorMST_KindIDFilter() As String
            Get
                Return ResourceManager.GetString("PetHairColorMST_KindIDFilter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SLASH1() As String
            Get
                Return ResourceManager.GetString("SLASH1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JPG() As String
            Get
                ' JPG and JPEG are separate entries, as are BMP, GIF, PNG and TIFF. Any case
                ' normalisation or leading dot depends on the stored text, not on this getter.
                Return ResourceManager.GetString("JPG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JPEG() As String
            Get
                Return ResourceManager.GetString("JPEG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BMP() As String
            Get
                Return ResourceManager.GetString("BMP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GIF() As String
            Get
                Return ResourceManager.GetString("GIF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PNG() As String
            Get
                Return ResourceManager.GetString("PNG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TIFF() As String
            Get
                Return ResourceManager.GetString("TIFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_LOGO_DATA_TYPE_RULES() As String
            Get
                Return ResourceManager.GetString("MSG_LOGO_DATA_TYPE_RULES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property CAPTURE_FILE() As String
            Get
                Return ResourceManager.GetString("CAPTURE_FILE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property POSTCODE_SEPARATOR() As String
            Get
                ' The separator is read from resources, so its characters depend on the entry and
                ' the active culture.
                Return ResourceManager.GetString("POSTCODE_SEPARATOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Value_Flg_On() As String
            Get
                ' Value_Flg_On and Value_Flg_Off return strings, not Boolean values. Comparisons
                ' against them are text comparisons.
                Return ResourceManager.GetString("Value_Flg_On", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Value_Flg_Off() As String
            Get
                Return ResourceManager.GetString("Value_Flg_Off", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WIDTH() As String
            Get
                ' WIDTH and HEIGHT are also key names here, distinct from RegKey_WIDTH and
                ' RegKey_HEIGHT and from the Getdata logo size keys.
                Return ResourceManager.GetString("WIDTH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property HEIGHT() As String
            Get
                Return ResourceManager.GetString("HEIGHT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGO() As String
            Get
                Return ResourceManager.GetString("LOGO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LOGO_IMG() As String
            Get
                Return ResourceManager.GetString("LOGO_IMG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_TYPE_MST_Clinic() As String
            Get
                ' The Getdata_MST_Clinic_ group is a set of independent string entries. No query
                ' is run by these getters, which only return stored text.
                Return ResourceManager.GetString("Getdata_TYPE_MST_Clinic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_delete() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_delete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_delete_End() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_delete_End", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Name() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Director() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Director", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_JobTitle() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_JobTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Nickname() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Nickname", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_PostalCode() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_PostalCode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Address() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Address", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_TelNo() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_TelNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_FaxNo() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_FaxNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_BankName() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_BankName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_AccountNo() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_AccountNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_AccountName() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_AccountName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_ContactInfo() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_ContactInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Teikei() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Teikei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Type_Img() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Type_Img", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Title_Size() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Title_Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Title_Bold() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Title_Bold", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Subtitle_Flg() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Subtitle_Flg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Subtitle() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Subtitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Width() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Width", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Height() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Height", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Width_Init() As String
            Get
                ' The _Init entries for width, height and image are separate from the non-Init
                ' keys above. Each returns its own text with no numeric conversion.
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Width_Init", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Height_Init() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Height_Init", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Img_Init() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Img_Init", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Img_Type() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Img_Type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_Logo_Img() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_Logo_Img", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_User_Img() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_User_Img", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_User_Logo_Img() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_User_Logo_Img", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Getdata_MST_Clinic_User_Img_Rs() As String
            Get
                Return ResourceManager.GetString("Getdata_MST_Clinic_User_Img_Rs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DB_END() As String
            Get
                ' DB_END is a key separate from SqlEnd and SQL_STATEMENT_END, and each returns its
                ' own stored value.
                Return ResourceManager.GetString("DB_END", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InfoMessage227() As String
            Get
                ' The digits in InfoMessage227, InfoMessage228, InfoMessage1143 and
                ' InfoMessage1144 are part of the key names only. Nothing in these getters derives
                ' them.
                Return ResourceManager.GetString("InfoMessage227", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InfoMessage228() As String
            Get
                Return ResourceManager.GetString("InfoMessage228", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InfoMessage1143() As String
            Get
                Return ResourceManager.GetString("InfoMessage1143", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property InfoMessage1144() As String
            Get
                Return ResourceManager.GetString("InfoMessage1144", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FileNotFoundMessage7() As String
            Get
                Return ResourceManager.GetString("FileNotFoundMessage7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FoundedErrorMessage2() As String
            Get
                Return ResourceManager.GetString("FoundedErrorMessage2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Err704Message() As String
            Get
                ' The digits in Err704Message are part of the key and are not computed.
                Return ResourceManager.GetString("Err704Message", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Unlike the string getters, the clr_ properties call GetObject and unbox the result with
        ''' CType to System.Drawing.Color. Color is a structure, so each read hands the caller its
        ''' own copy.
        ''' </summary>
        Friend ReadOnly Property clr_frm() As Global.System.Drawing.Color
            Get
                ' If the entry is missing, GetObject returns Nothing, and VB converts Nothing to a
                ' default Color whose IsEmpty is True. If the entry holds a type other than Color,
                ' the conversion throws InvalidCastException.
                Return CType(ResourceManager.GetObject("clr_frm", resourceCulture), Global.System.Drawing.Color)
            End Get
        End Property

        Friend ReadOnly Property clr_warn() As Global.System.Drawing.Color
            Get
                ' Every clr_ getter repeats the lookup on each read, so a changed resourceCulture
                ' can select a different colour on the next call.
                Return CType(ResourceManager.GetObject("clr_warn", resourceCulture), Global.System.Drawing.Color)
            End Get
        End Property

        Friend ReadOnly Property clr_note() As Global.System.Drawing.Color
            Get
                Return CType(ResourceManager.GetObject("clr_note", resourceCulture), Global.System.Drawing.Color)
            End Get
        End Property

        Friend ReadOnly Property clr_port_no() As Global.System.Drawing.Color
            Get
                ' clr_port_no follows the same unboxing rule as the other clr_ properties. A
                ' missing entry gives an empty Color rather than an exception.
                Return CType(ResourceManager.GetObject("clr_port_no", resourceCulture), Global.System.Drawing.Color)
            End Get
        End Property
    End Module
End Namespace
