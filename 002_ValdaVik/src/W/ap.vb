' ******************************************************
'
'   ap : 文字列リソース (リソース "W.ap.civ")
'
'   W.ap は文字列リソースを引く読み取り専用のクラス:
'   各メンバーは自分の名前のエントリをリソースから読む。
'
' ******************************************************

Namespace Global.W

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend NotInheritable Class ap

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("W.ap.civ", GetType(ap).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property _CATEGORY_ID() As String
            Get
                Return ResourceManager.GetString("_CATEGORY_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _DELETE_FLAG() As String
            Get
                Return ResourceManager.GetString("_DELETE_FLAG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _is_equal() As String
            Get
                Return ResourceManager.GetString("_is_equal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _LARGE_GROUP_ID() As String
            Get
                Return ResourceManager.GetString("_LARGE_GROUP_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _LARGE_GROUP_NAME() As String
            Get
                Return ResourceManager.GetString("_LARGE_GROUP_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property _LARGE_GROUP_SORT_NUM() As String
            Get
                Return ResourceManager.GetString("_LARGE_GROUP_SORT_NUM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property A() As String
            Get
                Return ResourceManager.GetString("A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtEdit_msg_err_openform() As String
            Get
                Return ResourceManager.GetString("AbtEdit_msg_err_openform", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ABT_CAP() As String
            Get
                Return ResourceManager.GetString("AbtExam_ABT_CAP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ABT_CAP_END() As String
            Get
                Return ResourceManager.GetString("AbtExam_ABT_CAP_END", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ABT_VACCHK_CAP() As String
            Get
                Return ResourceManager.GetString("AbtExam_ABT_VACCHK_CAP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_APP_CAPTION() As String
            Get
                Return ResourceManager.GetString("AbtExam_APP_CAPTION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_APP_TITLE() As String
            Get
                Return ResourceManager.GetString("AbtExam_APP_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_APP_UPDATE() As String
            Get
                Return ResourceManager.GetString("AbtExam_APP_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_APP_UPDATE_ERR() As String
            Get
                Return ResourceManager.GetString("AbtExam_APP_UPDATE_ERR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_CANCEL_CONFIRM() As String
            Get
                Return ResourceManager.GetString("AbtExam_CANCEL_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Abt_Name() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Abt_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_DefaultValue() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_DefaultValue", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_ExamCode() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_ExamCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_ExamId() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_ExamId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_ExmId() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_ExmId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_HanteiFlag1() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_HanteiFlag1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_HanteiFlag2() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_HanteiFlag2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Item_Name() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Item_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_ItemKndcd() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_ItemKndcd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_KensaTypeCd() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_KensaTypeCd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_LineNo() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_LineNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Master_Name() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Master_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Mastervactype() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Mastervactype", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Meter_Age() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Meter_Age", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_MeterAge() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_MeterAge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Num() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Num", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Pet_Kind_CD() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Pet_Kind_CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Result() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Result", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_RyokinNo() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_RyokinNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_SortNo() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_SortNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_StatusChk() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_StatusChk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Vacchk_Result() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Vacchk_Result", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_VacchkId() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_VacchkId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Value1() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Value1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ColName_Value2() As String
            Get
                Return ResourceManager.GetString("AbtExam_ColName_Value2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_DispError() As String
            Get
                Return ResourceManager.GetString("AbtExam_DispError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_DispRegistError() As String
            Get
                Return ResourceManager.GetString("AbtExam_DispRegistError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtExam_ERR_MSG() As String
            Get
                Return ResourceManager.GetString("AbtExam_ERR_MSG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtMasterInfo_name() As String
            Get
                Return ResourceManager.GetString("AbtMasterInfo_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtResult_high() As String
            Get
                Return ResourceManager.GetString("AbtResult_high", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtResult_lowhigh() As String
            Get
                Return ResourceManager.GetString("AbtResult_lowhigh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtResult_midlimit() As String
            Get
                Return ResourceManager.GetString("AbtResult_midlimit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_color() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_color", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_comment() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_comment", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_lowjudge() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_lowjudge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_result() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_result", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_val_high() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_val_high", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AbtUnitEntryDataTable_val_low() As String
            Get
                Return ResourceManager.GetString("AbtUnitEntryDataTable_val_low", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property aCLINIC_DC() As String
            Get
                Return ResourceManager.GetString("aCLINIC_DC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD() As String
            Get
                Return ResourceManager.GetString("ADD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD_DATA_MESSAGE() As String
            Get
                Return ResourceManager.GetString("ADD_DATA_MESSAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("ADD_DATA_MESSAGE_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("ADD_DATA_MESSAGE_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD_NEWLINE() As String
            Get
                Return ResourceManager.GetString("ADD_NEWLINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property addComplete() As String
            Get
                Return ResourceManager.GetString("addComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AddressSeparator() As String
            Get
                Return ResourceManager.GetString("AddressSeparator", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Alert() As String
            Get
                Return ResourceManager.GetString("Alert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property altert() As String
            Get
                Return ResourceManager.GetString("altert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AM() As String
            Get
                Return ResourceManager.GetString("AM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ASK() As String
            Get
                Return ResourceManager.GetString("ASK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ask_delete_data() As String
            Get
                Return ResourceManager.GetString("ask_delete_data", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property attention() As String
            Get
                Return ResourceManager.GetString("attention", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ATTENTION_CMN_TOUROKU() As String
            Get
                Return ResourceManager.GetString("ATTENTION_CMN_TOUROKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AttentionCapital() As String
            Get
                Return ResourceManager.GetString("AttentionCapital", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ax() As String
            Get
                Return ResourceManager.GetString("ax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property azCLINIC_PC_FL() As String
            Get
                Return ResourceManager.GetString("azCLINIC_PC_FL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bank_account_name() As String
            Get
                Return ResourceManager.GetString("bank_account_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bank_account_no() As String
            Get
                Return ResourceManager.GetString("bank_account_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bank_name() As String
            Get
                Return ResourceManager.GetString("bank_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bci() As String
            Get
                Return ResourceManager.GetString("bci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcj() As String
            Get
                Return ResourceManager.GetString("bcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bck() As String
            Get
                Return ResourceManager.GetString("bck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcl() As String
            Get
                Return ResourceManager.GetString("bcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcm() As String
            Get
                Return ResourceManager.GetString("bcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcn() As String
            Get
                Return ResourceManager.GetString("bcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bco() As String
            Get
                Return ResourceManager.GetString("bco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcp() As String
            Get
                Return ResourceManager.GetString("bcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcq() As String
            Get
                Return ResourceManager.GetString("bcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcr() As String
            Get
                Return ResourceManager.GetString("bcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcs() As String
            Get
                Return ResourceManager.GetString("bcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bct() As String
            Get
                Return ResourceManager.GetString("bct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcu() As String
            Get
                Return ResourceManager.GetString("bcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcv() As String
            Get
                Return ResourceManager.GetString("bcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcw() As String
            Get
                Return ResourceManager.GetString("bcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcx() As String
            Get
                Return ResourceManager.GetString("bcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcy() As String
            Get
                Return ResourceManager.GetString("bcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcz() As String
            Get
                Return ResourceManager.GetString("bcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bda() As String
            Get
                Return ResourceManager.GetString("bda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdb() As String
            Get
                Return ResourceManager.GetString("bdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdc() As String
            Get
                Return ResourceManager.GetString("bdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdd() As String
            Get
                Return ResourceManager.GetString("bdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bde() As String
            Get
                Return ResourceManager.GetString("bde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdf() As String
            Get
                Return ResourceManager.GetString("bdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdg() As String
            Get
                Return ResourceManager.GetString("bdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdh() As String
            Get
                Return ResourceManager.GetString("bdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdi() As String
            Get
                Return ResourceManager.GetString("bdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdj() As String
            Get
                Return ResourceManager.GetString("bdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdk() As String
            Get
                Return ResourceManager.GetString("bdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdl() As String
            Get
                Return ResourceManager.GetString("bdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdm() As String
            Get
                Return ResourceManager.GetString("bdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdn() As String
            Get
                Return ResourceManager.GetString("bdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdo() As String
            Get
                Return ResourceManager.GetString("bdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdp() As String
            Get
                Return ResourceManager.GetString("bdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdq() As String
            Get
                Return ResourceManager.GetString("bdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdr() As String
            Get
                Return ResourceManager.GetString("bdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdy() As String
            Get
                Return ResourceManager.GetString("bdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdz() As String
            Get
                Return ResourceManager.GetString("bdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beb() As String
            Get
                Return ResourceManager.GetString("beb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bec() As String
            Get
                Return ResourceManager.GetString("bec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bee() As String
            Get
                Return ResourceManager.GetString("bee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bef() As String
            Get
                Return ResourceManager.GetString("bef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beg() As String
            Get
                Return ResourceManager.GetString("beg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bel() As String
            Get
                Return ResourceManager.GetString("bel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ben() As String
            Get
                Return ResourceManager.GetString("ben", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beo() As String
            Get
                Return ResourceManager.GetString("beo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bep() As String
            Get
                Return ResourceManager.GetString("bep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beq() As String
            Get
                Return ResourceManager.GetString("beq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ber() As String
            Get
                Return ResourceManager.GetString("ber", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bes() As String
            Get
                Return ResourceManager.GetString("bes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bet() As String
            Get
                Return ResourceManager.GetString("bet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beu() As String
            Get
                Return ResourceManager.GetString("beu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bev() As String
            Get
                Return ResourceManager.GetString("bev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bew() As String
            Get
                Return ResourceManager.GetString("bew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bex() As String
            Get
                Return ResourceManager.GetString("bex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bez() As String
            Get
                Return ResourceManager.GetString("bez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfa() As String
            Get
                Return ResourceManager.GetString("bfa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfc() As String
            Get
                Return ResourceManager.GetString("bfc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfi() As String
            Get
                Return ResourceManager.GetString("bfi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfj() As String
            Get
                Return ResourceManager.GetString("bfj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfk() As String
            Get
                Return ResourceManager.GetString("bfk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfm() As String
            Get
                Return ResourceManager.GetString("bfm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfn() As String
            Get
                Return ResourceManager.GetString("bfn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfo() As String
            Get
                Return ResourceManager.GetString("bfo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfp() As String
            Get
                Return ResourceManager.GetString("bfp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfq() As String
            Get
                Return ResourceManager.GetString("bfq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfr() As String
            Get
                Return ResourceManager.GetString("bfr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfs() As String
            Get
                Return ResourceManager.GetString("bfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfw() As String
            Get
                Return ResourceManager.GetString("bfw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfx() As String
            Get
                Return ResourceManager.GetString("bfx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfy() As String
            Get
                Return ResourceManager.GetString("bfy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfz() As String
            Get
                Return ResourceManager.GetString("bfz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bga() As String
            Get
                Return ResourceManager.GetString("bga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgb() As String
            Get
                Return ResourceManager.GetString("bgb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgc() As String
            Get
                Return ResourceManager.GetString("bgc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgd() As String
            Get
                Return ResourceManager.GetString("bgd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bge() As String
            Get
                Return ResourceManager.GetString("bge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgf() As String
            Get
                Return ResourceManager.GetString("bgf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgg() As String
            Get
                Return ResourceManager.GetString("bgg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgh() As String
            Get
                Return ResourceManager.GetString("bgh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgj() As String
            Get
                Return ResourceManager.GetString("bgj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgl() As String
            Get
                Return ResourceManager.GetString("bgl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgn() As String
            Get
                Return ResourceManager.GetString("bgn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgw() As String
            Get
                Return ResourceManager.GetString("bgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bhr() As String
            Get
                Return ResourceManager.GetString("bhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bhs() As String
            Get
                Return ResourceManager.GetString("bhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_index() As String
            Get
                Return ResourceManager.GetString("bia_index", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_name() As String
            Get
                Return ResourceManager.GetString("bia_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_p_pk() As String
            Get
                Return ResourceManager.GetString("bia_p_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_pk() As String
            Get
                Return ResourceManager.GetString("bia_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_pn() As String
            Get
                Return ResourceManager.GetString("bia_pn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bia_title() As String
            Get
                Return ResourceManager.GetString("bia_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BIKO_SEPA() As String
            Get
                Return ResourceManager.GetString("BIKO_SEPA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BIKOU() As String
            Get
                Return ResourceManager.GetString("BIKOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bim() As String
            Get
                Return ResourceManager.GetString("bim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_ACR() As String
            Get
                Return ResourceManager.GetString("BINARY_ACR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_BIKOU_1() As String
            Get
                Return ResourceManager.GetString("BINARY_BIKOU_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_BIKOU_2() As String
            Get
                Return ResourceManager.GetString("BINARY_BIKOU_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_BIKOU_3() As String
            Get
                Return ResourceManager.GetString("BINARY_BIKOU_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_CHUU_YUHAKUKUTAI() As String
            Get
                Return ResourceManager.GetString("BINARY_CHUU_YUHAKUKUTAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_CHUUSIKI() As String
            Get
                Return ResourceManager.GetString("BINARY_CHUUSIKI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_CRP() As String
            Get
                Return ResourceManager.GetString("BINARY_CRP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_EGFR() As String
            Get
                Return ResourceManager.GetString("BINARY_EGFR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_GANSEKIBAI() As String
            Get
                Return ResourceManager.GetString("BINARY_GANSEKIBAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_HBA1C() As String
            Get
                Return ResourceManager.GetString("BINARY_HBA1C", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_KEN_CD() As String
            Get
                Return ResourceManager.GetString("BINARY_KEN_CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_KEN_TANI() As String
            Get
                Return ResourceManager.GetString("BINARY_KEN_TANI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_KREA() As String
            Get
                Return ResourceManager.GetString("BINARY_KREA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOU_DENPAKU() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOU_DENPAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOU_GOT() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOU_GOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOU_GPT() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOU_GPT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOU_TABAN() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOU_TABAN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOUTANPAKU() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOUTANPAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_NYOUTOU() As String
            Get
                Return ResourceManager.GetString("BINARY_NYOUTOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_OLD_YOUKETSU() As String
            Get
                Return ResourceManager.GetString("BINARY_OLD_YOUKETSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_SENNYOU_YUHAKUKUTAI() As String
            Get
                Return ResourceManager.GetString("BINARY_SENNYOU_YUHAKUKUTAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_TG() As String
            Get
                Return ResourceManager.GetString("BINARY_TG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_TODENPAKU() As String
            Get
                Return ResourceManager.GetString("BINARY_TODENPAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_TONYOU() As String
            Get
                Return ResourceManager.GetString("BINARY_TONYOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_YOUKETSU() As String
            Get
                Return ResourceManager.GetString("BINARY_YOUKETSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BINARY_YOUKETSUTOUTANPAKU() As String
            Get
                Return ResourceManager.GetString("BINARY_YOUKETSUTOUTANPAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biq() As String
            Get
                Return ResourceManager.GetString("biq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biv() As String
            Get
                Return ResourceManager.GetString("biv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biw() As String
            Get
                Return ResourceManager.GetString("biw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bix() As String
            Get
                Return ResourceManager.GetString("bix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biy() As String
            Get
                Return ResourceManager.GetString("biy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjf() As String
            Get
                Return ResourceManager.GetString("bjf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjh() As String
            Get
                Return ResourceManager.GetString("bjh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bji() As String
            Get
                Return ResourceManager.GetString("bji", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjl() As String
            Get
                Return ResourceManager.GetString("bjl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjm() As String
            Get
                Return ResourceManager.GetString("bjm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjr() As String
            Get
                Return ResourceManager.GetString("bjr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjw() As String
            Get
                Return ResourceManager.GetString("bjw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjz() As String
            Get
                Return ResourceManager.GetString("bjz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bka() As String
            Get
                Return ResourceManager.GetString("bka", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bkc() As String
            Get
                Return ResourceManager.GetString("bkc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bke() As String
            Get
                Return ResourceManager.GetString("bke", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_FORMAT_COLUMNS_1() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_FORMAT_COLUMNS_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_FORMAT_COLUMNS_2() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_FORMAT_COLUMNS_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_FORMAT_COLUMNS_3() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_FORMAT_COLUMNS_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_FORMAT_COLUMNS_4() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_FORMAT_COLUMNS_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_NAME_COLUMNS_1() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_NAME_COLUMNS_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_NAME_COLUMNS_2() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_NAME_COLUMNS_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BLOOD_EXAM_NAME_COLUMNS_3() As String
            Get
                Return ResourceManager.GetString("BLOOD_EXAM_NAME_COLUMNS_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property blv() As String
            Get
                Return ResourceManager.GetString("blv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bly() As String
            Get
                Return ResourceManager.GetString("bly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bmb() As String
            Get
                Return ResourceManager.GetString("bmb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bna() As String
            Get
                Return ResourceManager.GetString("bna", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bno() As String
            Get
                Return ResourceManager.GetString("bno", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnq() As String
            Get
                Return ResourceManager.GetString("bnq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnr() As String
            Get
                Return ResourceManager.GetString("bnr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnu() As String
            Get
                Return ResourceManager.GetString("bnu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bny() As String
            Get
                Return ResourceManager.GetString("bny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnz() As String
            Get
                Return ResourceManager.GetString("bnz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boa() As String
            Get
                Return ResourceManager.GetString("boa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bob() As String
            Get
                Return ResourceManager.GetString("bob", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boc() As String
            Get
                Return ResourceManager.GetString("boc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bod() As String
            Get
                Return ResourceManager.GetString("bod", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property body_confirm_update() As String
            Get
                Return ResourceManager.GetString("body_confirm_update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property body_no_port_selected() As String
            Get
                Return ResourceManager.GetString("body_no_port_selected", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property body_update_failed() As String
            Get
                Return ResourceManager.GetString("body_update_failed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boe() As String
            Get
                Return ResourceManager.GetString("boe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bof() As String
            Get
                Return ResourceManager.GetString("bof", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bog() As String
            Get
                Return ResourceManager.GetString("bog", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boh() As String
            Get
                Return ResourceManager.GetString("boh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boi() As String
            Get
                Return ResourceManager.GetString("boi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boj() As String
            Get
                Return ResourceManager.GetString("boj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bok() As String
            Get
                Return ResourceManager.GetString("bok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boolean_batu() As String
            Get
                Return ResourceManager.GetString("boolean_batu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boolean_circle() As String
            Get
                Return ResourceManager.GetString("boolean_circle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bow() As String
            Get
                Return ResourceManager.GetString("bow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boz() As String
            Get
                Return ResourceManager.GetString("boz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpf() As String
            Get
                Return ResourceManager.GetString("bpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpl() As String
            Get
                Return ResourceManager.GetString("bpl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpm() As String
            Get
                Return ResourceManager.GetString("bpm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bps() As String
            Get
                Return ResourceManager.GetString("bps", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpt() As String
            Get
                Return ResourceManager.GetString("bpt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpy() As String
            Get
                Return ResourceManager.GetString("bpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bq() As String
            Get
                Return ResourceManager.GetString("bq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bqg() As String
            Get
                Return ResourceManager.GetString("bqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brn() As String
            Get
                Return ResourceManager.GetString("brn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property browser() As String
            Get
                Return ResourceManager.GetString("browser", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brp() As String
            Get
                Return ResourceManager.GetString("brp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brr() As String
            Get
                Return ResourceManager.GetString("brr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bs() As String
            Get
                Return ResourceManager.GetString("bs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bse() As String
            Get
                Return ResourceManager.GetString("bse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bsp() As String
            Get
                Return ResourceManager.GetString("bsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bsr() As String
            Get
                Return ResourceManager.GetString("bsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bt() As String
            Get
                Return ResourceManager.GetString("bt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btk() As String
            Get
                Return ResourceManager.GetString("btk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btl() As String
            Get
                Return ResourceManager.GetString("btl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btm() As String
            Get
                Return ResourceManager.GetString("btm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_add() As String
            Get
                Return ResourceManager.GetString("btn_add", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_add_staff() As String
            Get
                Return ResourceManager.GetString("btn_add_staff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_add_vet() As String
            Get
                Return ResourceManager.GetString("btn_add_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return ResourceManager.GetString("btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_cancel_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_cancel_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_cancel_Name() As String
            Get
                Return ResourceManager.GetString("btn_cancel_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_close_Font() As String
            Get
                Return ResourceManager.GetString("btn_close_Font", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_close_Name() As String
            Get
                Return ResourceManager.GetString("btn_close_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_close_Text() As String
            Get
                Return ResourceManager.GetString("btn_close_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_delete() As String
            Get
                Return ResourceManager.GetString("btn_delete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_delete_staff() As String
            Get
                Return ResourceManager.GetString("btn_delete_staff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_delete_vet() As String
            Get
                Return ResourceManager.GetString("btn_delete_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_add_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_dietary_add_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_add_Name() As String
            Get
                Return ResourceManager.GetString("btn_dietary_add_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_delete_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_dietary_delete_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_delete_Name() As String
            Get
                Return ResourceManager.GetString("btn_dietary_delete_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_edit_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_dietary_edit_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dietary_edit_Name() As String
            Get
                Return ResourceManager.GetString("btn_dietary_edit_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_disp_noset() As String
            Get
                Return ResourceManager.GetString("btn_disp_noset", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_disp_set() As String
            Get
                Return ResourceManager.GetString("btn_disp_set", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dummy() As String
            Get
                Return ResourceManager.GetString("btn_dummy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                Return ResourceManager.GetString("btn_dummy_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_edit() As String
            Get
                Return ResourceManager.GetString("btn_edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_edit_staff() As String
            Get
                Return ResourceManager.GetString("btn_edit_staff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_edit_vet() As String
            Get
                Return ResourceManager.GetString("btn_edit_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_add_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_add_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_add_Name() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_add_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_delete_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_delete_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_delete_Name() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_delete_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_edit_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_edit_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_feedlot_edit_Name() As String
            Get
                Return ResourceManager.GetString("btn_feedlot_edit_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_add_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_likefood_add_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_add_Name() As String
            Get
                Return ResourceManager.GetString("btn_likefood_add_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_delete_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_likefood_delete_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_delete_Name() As String
            Get
                Return ResourceManager.GetString("btn_likefood_delete_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_edit_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_likefood_edit_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_likefood_edit_Name() As String
            Get
                Return ResourceManager.GetString("btn_likefood_edit_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_lock_menu_Name() As String
            Get
                Return ResourceManager.GetString("btn_lock_menu_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_lock_menu_Text() As String
            Get
                Return ResourceManager.GetString("btn_lock_menu_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BTN_NAME_EDIT() As String
            Get
                Return ResourceManager.GetString("BTN_NAME_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BTN_NAME_REGIST() As String
            Get
                Return ResourceManager.GetString("BTN_NAME_REGIST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return ResourceManager.GetString("btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_ok_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("btn_ok_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_ok_Name() As String
            Get
                Return ResourceManager.GetString("btn_ok_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_pw_Name() As String
            Get
                Return ResourceManager.GetString("btn_pw_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_pw_Text() As String
            Get
                Return ResourceManager.GetString("btn_pw_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_regi_edit() As String
            Get
                Return ResourceManager.GetString("btn_regi_edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btn_regi_new() As String
            Get
                Return ResourceManager.GetString("btn_regi_new", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BTN_TEXT_EDIT() As String
            Get
                Return ResourceManager.GetString("BTN_TEXT_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BtnText_Add() As String
            Get
                Return ResourceManager.GetString("BtnText_Add", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property BtnText_Edit() As String
            Get
                Return ResourceManager.GetString("BtnText_Edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btu() As String
            Get
                Return ResourceManager.GetString("btu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property buc() As String
            Get
                Return ResourceManager.GetString("buc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bvc() As String
            Get
                Return ResourceManager.GetString("bvc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bvd() As String
            Get
                Return ResourceManager.GetString("bvd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bx() As String
            Get
                Return ResourceManager.GetString("bx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bym() As String
            Get
                Return ResourceManager.GetString("bym", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byp() As String
            Get
                Return ResourceManager.GetString("byp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byr() As String
            Get
                Return ResourceManager.GetString("byr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byv() As String
            Get
                Return ResourceManager.GetString("byv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzg() As String
            Get
                Return ResourceManager.GetString("bzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzo() As String
            Get
                Return ResourceManager.GetString("bzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzr() As String
            Get
                Return ResourceManager.GetString("bzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzz() As String
            Get
                Return ResourceManager.GetString("bzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1And3Str() As String
            Get
                Return ResourceManager.GetString("c1And3Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_dietary_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("c1fg_dietary_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_dietary_Name() As String
            Get
                Return ResourceManager.GetString("c1fg_dietary_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_feedlot_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("c1fg_feedlot_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_feedlot_Name() As String
            Get
                Return ResourceManager.GetString("c1fg_feedlot_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_likefood_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("c1fg_likefood_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_likefood_Name() As String
            Get
                Return ResourceManager.GetString("c1fg_likefood_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_staff() As String
            Get
                Return ResourceManager.GetString("c1fg_staff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1fg_vet() As String
            Get
                Return ResourceManager.GetString("c1fg_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1Str() As String
            Get
                Return ResourceManager.GetString("c1Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c3Str() As String
            Get
                Return ResourceManager.GetString("c3Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_A4() As String
            Get
                Return ResourceManager.GetString("C_A4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_B5_B6() As String
            Get
                Return ResourceManager.GetString("C_B5_B6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_CAT() As String
            Get
                Return ResourceManager.GetString("C_CAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_CHECK_COL() As String
            Get
                Return ResourceManager.GetString("C_CHECK_COL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_CODE_KBN() As String
            Get
                Return ResourceManager.GetString("C_CODE_KBN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_DEPOSIT() As String
            Get
                Return ResourceManager.GetString("C_DEPOSIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_DOG() As String
            Get
                Return ResourceManager.GetString("C_DOG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_BREED_DEL_YMD() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_BREED_DEL_YMD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_BREED_NO() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_BREED_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_IKI_NO() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_IKI_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_KIND() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_KIND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_KINDNAME() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_KINDNAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FLD_PET_KINDVALUE() As String
            Get
                Return ResourceManager.GetString("C_FLD_PET_KINDVALUE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_FORMAT_NUM() As String
            Get
                Return ResourceManager.GetString("C_FORMAT_NUM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_GRD_PET_KINDNAME() As String
            Get
                Return ResourceManager.GetString("C_GRD_PET_KINDNAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_HAN_EXT() As String
            Get
                Return ResourceManager.GetString("C_HAN_EXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_MONEY_ABOUT() As String
            Get
                Return ResourceManager.GetString("C_MONEY_ABOUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_REG_USER_KEY() As String
            Get
                Return ResourceManager.GetString("C_REG_USER_KEY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_REG_USER_KEY_CUST() As String
            Get
                Return ResourceManager.GetString("C_REG_USER_KEY_CUST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_SORT_PET_IKI_NO_DESC() As String
            Get
                Return ResourceManager.GetString("C_SORT_PET_IKI_NO_DESC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_TITLE() As String
            Get
                Return ResourceManager.GetString("C_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property C_UNPAID() As String
            Get
                Return ResourceManager.GetString("C_UNPAID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ca() As String
            Get
                Return ResourceManager.GetString("ca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cac() As String
            Get
                Return ResourceManager.GetString("cac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cad() As String
            Get
                Return ResourceManager.GetString("cad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cae() As String
            Get
                Return ResourceManager.GetString("cae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caf() As String
            Get
                Return ResourceManager.GetString("caf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cag() As String
            Get
                Return ResourceManager.GetString("cag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cai() As String
            Get
                Return ResourceManager.GetString("cai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caj() As String
            Get
                Return ResourceManager.GetString("caj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cal() As String
            Get
                Return ResourceManager.GetString("cal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cancel_confirm() As String
            Get
                Return ResourceManager.GetString("cancel_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CancelSubmit() As String
            Get
                Return ResourceManager.GetString("CancelSubmit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cannot_choose() As String
            Get
                Return ResourceManager.GetString("cannot_choose", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cannot_save_db() As String
            Get
                Return ResourceManager.GetString("cannot_save_db", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAP_1() As String
            Get
                Return ResourceManager.GetString("CAP_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cap_confirm() As String
            Get
                Return ResourceManager.GetString("cap_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property capt_error_msg() As String
            Get
                Return ResourceManager.GetString("capt_error_msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property capt_notice() As String
            Get
                Return ResourceManager.GetString("capt_notice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property capt_warning() As String
            Get
                Return ResourceManager.GetString("capt_warning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_COMMA() As String
            Get
                Return ResourceManager.GetString("CAPTION_COMMA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_CONFIRM() As String
            Get
                Return ResourceManager.GetString("CAPTION_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_DEP() As String
            Get
                Return ResourceManager.GetString("CAPTION_DEP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_E001() As String
            Get
                Return ResourceManager.GetString("CAPTION_E001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_E003() As String
            Get
                Return ResourceManager.GetString("CAPTION_E003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_TYPE_SET() As String
            Get
                Return ResourceManager.GetString("CAPTION_TYPE_SET", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_TYPE_WORD() As String
            Get
                Return ResourceManager.GetString("CAPTION_TYPE_WORD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAPTION_UPDATE() As String
            Get
                Return ResourceManager.GetString("CAPTION_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property card_kind() As String
            Get
                Return ResourceManager.GetString("card_kind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cashdrawer() As String
            Get
                Return ResourceManager.GetString("cashdrawer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_A_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_A_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_A_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_A_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_G_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_G_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_G_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_G_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_ID() As String
            Get
                Return ResourceManager.GetString("CAT_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_K_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_K_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_K_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_K_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CATEGORY() As String
            Get
                Return ResourceManager.GetString("CATEGORY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CATEGORY_ID_FORMAT() As String
            Get
                Return ResourceManager.GetString("CATEGORY_ID_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CATEGORY_KEY_METHOD() As String
            Get
                Return ResourceManager.GetString("CATEGORY_KEY_METHOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caw() As String
            Get
                Return ResourceManager.GetString("caw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbDellCol() As String
            Get
                Return ResourceManager.GetString("CBnrItbDellCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbIdCol() As String
            Get
                Return ResourceManager.GetString("CBnrItbIdCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbInsertFilter() As String
            Get
                Return ResourceManager.GetString("CBnrItbInsertFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbO() As String
            Get
                Return ResourceManager.GetString("CBnrItbO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbScolName() As String
            Get
                Return ResourceManager.GetString("CBnrItbScolName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbTCol() As String
            Get
                Return ResourceManager.GetString("CBnrItbTCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbTplCol() As String
            Get
                Return ResourceManager.GetString("CBnrItbTplCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CBnrItbTWhere() As String
            Get
                Return ResourceManager.GetString("CBnrItbTWhere", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbx_is_use1_Name() As String
            Get
                Return ResourceManager.GetString("cbx_is_use1_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbx_is_use2_Name() As String
            Get
                Return ResourceManager.GetString("cbx_is_use2_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cby() As String
            Get
                Return ResourceManager.GetString("cby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbz() As String
            Get
                Return ResourceManager.GetString("cbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccb() As String
            Get
                Return ResourceManager.GetString("ccb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccd() As String
            Get
                Return ResourceManager.GetString("ccd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cce() As String
            Get
                Return ResourceManager.GetString("cce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccf() As String
            Get
                Return ResourceManager.GetString("ccf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cch() As String
            Get
                Return ResourceManager.GetString("cch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cci() As String
            Get
                Return ResourceManager.GetString("cci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccs() As String
            Get
                Return ResourceManager.GetString("ccs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cct() As String
            Get
                Return ResourceManager.GetString("cct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccv() As String
            Get
                Return ResourceManager.GetString("ccv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccw() As String
            Get
                Return ResourceManager.GetString("ccw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccy() As String
            Get
                Return ResourceManager.GetString("ccy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccz() As String
            Get
                Return ResourceManager.GetString("ccz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cda() As String
            Get
                Return ResourceManager.GetString("cda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cdg() As String
            Get
                Return ResourceManager.GetString("cdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ce() As String
            Get
                Return ResourceManager.GetString("ce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cg() As String
            Get
                Return ResourceManager.GetString("cg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CGridNameCol() As String
            Get
                Return ResourceManager.GetString("CGridNameCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CGridTplCol() As String
            Get
                Return ResourceManager.GetString("CGridTplCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CHECK_MITEKI_NO() As String
            Get
                Return ResourceManager.GetString("CHECK_MITEKI_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckDeleteSelection() As String
            Get
                Return ResourceManager.GetString("CheckDeleteSelection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckSelection() As String
            Get
                Return ResourceManager.GetString("CheckSelection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CHOKUZENNOMIKETSU() As String
            Get
                Return ResourceManager.GetString("CHOKUZENNOMIKETSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ciw() As String
            Get
                Return ResourceManager.GetString("ciw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cix() As String
            Get
                Return ResourceManager.GetString("cix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ciz() As String
            Get
                Return ResourceManager.GetString("ciz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cjn() As String
            Get
                Return ResourceManager.GetString("cjn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_BLOOD_EXAM_ITEM_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_DEFAULT_USE_FLAG() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_DEFAULT_USE_FLAG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_DISP_STAT() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_DISP_STAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_DISPLAY_DATA_NAME() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_DISPLAY_DATA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_FORMAT_ORDER() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_FORMAT_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_ID() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_ITEM_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_ITEM_LOWER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_ITEM_NAME_S", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_ITEM_UPPER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_MEDACE_EXAM_TESTITEM_NAME_S", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_KENSA_DISP_ORDER() As String
            Get
                Return ResourceManager.GetString("CL_KENSA_DISP_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_MEDACE_ITEM_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_MEDACE_ITEM_LOWER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_MEDACE_ITEM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_MEDACE_ITEM_UPPER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_ORDER_NUMERIC() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_ORDER_NUMERIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CL_MST_BLOOD_EXAM_TYPE() As String
            Get
                Return ResourceManager.GetString("CL_MST_BLOOD_EXAM_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_addr() As String
            Get
                Return ResourceManager.GetString("clinic_addr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_contact_info() As String
            Get
                Return ResourceManager.GetString("clinic_contact_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_director() As String
            Get
                Return ResourceManager.GetString("clinic_director", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_fax() As String
            Get
                Return ResourceManager.GetString("clinic_fax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_job_title() As String
            Get
                Return ResourceManager.GetString("clinic_job_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_name() As String
            Get
                Return ResourceManager.GetString("clinic_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_name_id() As String
            Get
                Return ResourceManager.GetString("clinic_name_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_name_type() As String
            Get
                Return ResourceManager.GetString("clinic_name_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_nickname() As String
            Get
                Return ResourceManager.GetString("clinic_nickname", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clinic_tel() As String
            Get
                Return ResourceManager.GetString("clinic_tel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_CATEGORY_ID() As String
            Get
                Return ResourceManager.GetString("CLM_CATEGORY_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_CATEGORY_NAME() As String
            Get
                Return ResourceManager.GetString("CLM_CATEGORY_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_CATEGORY_TANKA() As String
            Get
                Return ResourceManager.GetString("CLM_CATEGORY_TANKA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clm_name_char() As String
            Get
                Return ResourceManager.GetString("clm_name_char", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clm_name_set_code() As String
            Get
                Return ResourceManager.GetString("clm_name_set_code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clm_name_set_name() As String
            Get
                Return ResourceManager.GetString("clm_name_set_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property clm_set_code() As String
            Get
                Return ResourceManager.GetString("clm_set_code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SL_USERNAME() As String
            Get
                Return ResourceManager.GetString("CLM_SL_USERNAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPDTL_COLOR() As String
            Get
                Return ResourceManager.GetString("CLM_SPDTL_COLOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPDTL_SIZE() As String
            Get
                Return ResourceManager.GetString("CLM_SPDTL_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPDTL_TANI() As String
            Get
                Return ResourceManager.GetString("CLM_SPDTL_TANI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_BAIRITU() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_BAIRITU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_CATEGORYNO() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_CATEGORYNO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_CHK_FILE() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_CHK_FILE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_CHK_RYOKIN() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_CHK_RYOKIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_CHK_SITURYO() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_CHK_SITURYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_CHK_TANKA() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_CHK_TANKA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_ID() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_ITEM() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_JG_WARIAI() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_JG_WARIAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_JG_WARIKI() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_JG_WARIKI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_NAIYO() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_NAIYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_SITURYO() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_SITURYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_TANKA() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_TANKA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_WP_TANKA_TYU() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_WP_TANKA_TYU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLM_SPEC_ZERO() As String
            Get
                Return ResourceManager.GetString("CLM_SPEC_ZERO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CLOSE_AS_MAX_NO_FROM() As String
            Get
                Return ResourceManager.GetString("CLOSE_AS_MAX_NO_FROM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmh() As String
            Get
                Return ResourceManager.GetString("cmh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmn() As String
            Get
                Return ResourceManager.GetString("cmn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_DATAID() As String
            Get
                Return ResourceManager.GetString("CMN_DATAID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_DATAID_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("CMN_DATAID_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_DATAID_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("CMN_DATAID_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_DIETARY() As String
            Get
                Return ResourceManager.GetString("CMN_DIETARY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("CMN_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("CMN_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_ORDER() As String
            Get
                Return ResourceManager.GetString("CMN_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_ORDER_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("CMN_ORDER_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CMN_ORDER_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("CMN_ORDER_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmo() As String
            Get
                Return ResourceManager.GetString("cmo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmp() As String
            Get
                Return ResourceManager.GetString("cmp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cms() As String
            Get
                Return ResourceManager.GetString("cms", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmw() As String
            Get
                Return ResourceManager.GetString("cmw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmx() As String
            Get
                Return ResourceManager.GetString("cmx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmy() As String
            Get
                Return ResourceManager.GetString("cmy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CN_DB() As String
            Get
                Return ResourceManager.GetString("CN_DB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cna() As String
            Get
                Return ResourceManager.GetString("cna", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnd() As String
            Get
                Return ResourceManager.GetString("cnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cne() As String
            Get
                Return ResourceManager.GetString("cne", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnf() As String
            Get
                Return ResourceManager.GetString("cnf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cng() As String
            Get
                Return ResourceManager.GetString("cng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnj() As String
            Get
                Return ResourceManager.GetString("cnj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnk() As String
            Get
                Return ResourceManager.GetString("cnk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnl() As String
            Get
                Return ResourceManager.GetString("cnl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnm() As String
            Get
                Return ResourceManager.GetString("cnm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnn() As String
            Get
                Return ResourceManager.GetString("cnn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_ADD_VACCINE() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_ADD_VACCINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_CANCEL_EDIT() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_CANCEL_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_EDIT_VACCINE() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_EDIT_VACCINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_PLEASE_CONFIRM() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_PLEASE_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_PLEASE_SELECT_ROW() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_PLEASE_SELECT_ROW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MSGBOX_MST_UNABLE_DELETE_VACCINE() As String
            Get
                Return ResourceManager.GetString("CNS_MSGBOX_MST_UNABLE_DELETE_VACCINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_ACTIVE() As String
            Get
                Return ResourceManager.GetString("CNS_MST_ACTIVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_DAY() As String
            Get
                Return ResourceManager.GetString("CNS_MST_DAY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_INACTIVE() As String
            Get
                Return ResourceManager.GetString("CNS_MST_INACTIVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_MONTH() As String
            Get
                Return ResourceManager.GetString("CNS_MST_MONTH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_OTHER() As String
            Get
                Return ResourceManager.GetString("CNS_MST_OTHER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_WEEK() As String
            Get
                Return ResourceManager.GetString("CNS_MST_WEEK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_MST_YEAR() As String
            Get
                Return ResourceManager.GetString("CNS_MST_YEAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_ACTIVE() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_ACTIVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_DAY() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_DAY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_INACTIVE() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_INACTIVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_MONTH() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_MONTH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_OTHER() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_OTHER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_VACCINE_GESHU() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_VACCINE_GESHU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_VACCINE_TOSHOU() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_VACCINE_TOSHOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_WEEK() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_WEEK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CNS_RDIO_YEAR() As String
            Get
                Return ResourceManager.GetString("CNS_RDIO_YEAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnsv_DM_USERDEF() As String
            Get
                Return ResourceManager.GetString("cnsv_DM_USERDEF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnsv_GROUP_CUSTTYPE_NEXTREASON() As String
            Get
                Return ResourceManager.GetString("cnsv_GROUP_CUSTTYPE_NEXTREASON", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnw() As String
            Get
                Return ResourceManager.GetString("cnw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CO_S() As String
            Get
                Return ResourceManager.GetString("CO_S", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CODE() As String
            Get
                Return ResourceManager.GetString("CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property codename() As String
            Get
                Return ResourceManager.GetString("codename", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property codeToBrowse() As String
            Get
                Return ResourceManager.GetString("codeToBrowse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_analyzing() As String
            Get
                Return ResourceManager.GetString("col_analyzing", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_CO_ID() As String
            Get
                Return ResourceManager.GetString("COL_CO_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_CO_ID_DESC() As String
            Get
                Return ResourceManager.GetString("COL_CO_ID_DESC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_CO_ID_SQL() As String
            Get
                Return ResourceManager.GetString("COL_CO_ID_SQL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_CO_KAI() As String
            Get
                Return ResourceManager.GetString("COL_CO_KAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_CO_SYO() As String
            Get
                Return ResourceManager.GetString("COL_CO_SYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_csvtoriconv() As String
            Get
                Return ResourceManager.GetString("col_csvtoriconv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_DIETARY() As String
            Get
                Return ResourceManager.GetString("COL_DIETARY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("COL_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_GrpCode() As String
            Get
                Return ResourceManager.GetString("COL_GrpCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_GrpName() As String
            Get
                Return ResourceManager.GetString("COL_GrpName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_ID() As String
            Get
                Return ResourceManager.GetString("COL_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_CatCd() As String
            Get
                Return ResourceManager.GetString("COL_in4_CatCd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_GrpCodeCategory() As String
            Get
                Return ResourceManager.GetString("COL_in4_GrpCodeCategory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_GrpName() As String
            Get
                Return ResourceManager.GetString("COL_in4_GrpName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_ID() As String
            Get
                Return ResourceManager.GetString("COL_in4_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_LargeGroupCode() As String
            Get
                Return ResourceManager.GetString("COL_in4_LargeGroupCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_in4_SmallGroupCode() As String
            Get
                Return ResourceManager.GetString("COL_in4_SmallGroupCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_is_use1() As String
            Get
                Return ResourceManager.GetString("col_is_use1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_is_use2() As String
            Get
                Return ResourceManager.GetString("col_is_use2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_ITEM() As String
            Get
                Return ResourceManager.GetString("COL_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_KOFU_AGE() As String
            Get
                Return ResourceManager.GetString("COL_KOFU_AGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COL_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("COL_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_name1() As String
            Get
                Return ResourceManager.GetString("col_name1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_name2() As String
            Get
                Return ResourceManager.GetString("col_name2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_nyukinprint() As String
            Get
                Return ResourceManager.GetString("col_nyukinprint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_salesprint() As String
            Get
                Return ResourceManager.GetString("col_salesprint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_shireprint() As String
            Get
                Return ResourceManager.GetString("col_shireprint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_syukkinprint() As String
            Get
                Return ResourceManager.GetString("col_syukkinprint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property col_UpDate() As String
            Get
                Return ResourceManager.GetString("col_UpDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColAddress() As String
            Get
                Return ResourceManager.GetString("ColAddress", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColLogoImageA() As String
            Get
                Return ResourceManager.GetString("ColLogoImageA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColLogoImageB() As String
            Get
                Return ResourceManager.GetString("ColLogoImageB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColLogoSwitch() As String
            Get
                Return ResourceManager.GetString("ColLogoSwitch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COLMUN_KIND2_NAME1() As String
            Get
                Return ResourceManager.GetString("COLMUN_KIND2_NAME1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColPostcode() As String
            Get
                Return ResourceManager.GetString("ColPostcode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColSettingImage() As String
            Get
                Return ResourceManager.GetString("ColSettingImage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColSettingText() As String
            Get
                Return ResourceManager.GetString("ColSettingText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ColTel() As String
            Get
                Return ResourceManager.GetString("ColTel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Column_Name_ID() As String
            Get
                Return ResourceManager.GetString("Column_Name_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Column_Name_INIT_TEXT() As String
            Get
                Return ResourceManager.GetString("Column_Name_INIT_TEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Column_Name_InquiryNO() As String
            Get
                Return ResourceManager.GetString("Column_Name_InquiryNO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Column_Name_InquiryTitle() As String
            Get
                Return ResourceManager.GetString("Column_Name_InquiryTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COLUMNNAME_PS_GEN_NAME() As String
            Get
                Return ResourceManager.GetString("COLUMNNAME_PS_GEN_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COLUMNNAME_RYOKIN_MED_TYPE() As String
            Get
                Return ResourceManager.GetString("COLUMNNAME_RYOKIN_MED_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COLUMNNAME_RYOKIN_MED_TYPE_GRP() As String
            Get
                Return ResourceManager.GetString("COLUMNNAME_RYOKIN_MED_TYPE_GRP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col() As String
            Get
                Return ResourceManager.GetString("Com_Col", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_CATEGORY_NAME() As String
            Get
                Return ResourceManager.GetString("Com_Col_CATEGORY_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_ITEM() As String
            Get
                Return ResourceManager.GetString("Com_Col_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_ITEM_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_ITEM_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_PRCCLSS_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_PRCCLSS_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_PRCITM_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_PRCITM_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_RYOFIN_DATE() As String
            Get
                Return ResourceManager.GetString("Com_Col_RYOFIN_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_RYOSTA_DATE() As String
            Get
                Return ResourceManager.GetString("Com_Col_RYOSTA_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_RYOSTA_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_RYOSTA_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_SET_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_SET_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_SET_NAME() As String
            Get
                Return ResourceManager.GetString("Com_Col_SET_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_TYPE() As String
            Get
                Return ResourceManager.GetString("Com_Col_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_TYPE_ID() As String
            Get
                Return ResourceManager.GetString("Com_Col_TYPE_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Com_Col_UNITPRICE() As String
            Get
                Return ResourceManager.GetString("Com_Col_UNITPRICE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property comfirm() As String
            Get
                Return ResourceManager.GetString("comfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Comma() As String
            Get
                Return ResourceManager.GetString("Comma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_list_num() As String
            Get
                Return ResourceManager.GetString("common_const_list_num", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_msg_info_henkou() As String
            Get
                Return ResourceManager.GetString("common_const_msg_info_henkou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_msg_info_tsuika() As String
            Get
                Return ResourceManager.GetString("common_const_msg_info_tsuika", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_new_ok() As String
            Get
                Return ResourceManager.GetString("common_const_new_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_printdecide_mm_reason() As String
            Get
                Return ResourceManager.GetString("common_const_printdecide_mm_reason", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_printdecide_no() As String
            Get
                Return ResourceManager.GetString("common_const_printdecide_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property common_const_update_ok() As String
            Get
                Return ResourceManager.GetString("common_const_update_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conBtnNameAdd() As String
            Get
                Return ResourceManager.GetString("conBtnNameAdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conBtnNameEdit() As String
            Get
                Return ResourceManager.GetString("conBtnNameEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conDbDmcoSeqName() As String
            Get
                Return ResourceManager.GetString("conDbDmcoSeqName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conDbDmcoTextCommentName() As String
            Get
                Return ResourceManager.GetString("conDbDmcoTextCommentName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conDbDmcoTextHeaderName() As String
            Get
                Return ResourceManager.GetString("conDbDmcoTextHeaderName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conDbDmcoTitleName() As String
            Get
                Return ResourceManager.GetString("conDbDmcoTitleName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conDbDmcoTypeName() As String
            Get
                Return ResourceManager.GetString("conDbDmcoTypeName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONFIRM() As String
            Get
                Return ResourceManager.GetString("CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONFIRM1() As String
            Get
                Return ResourceManager.GetString("CONFIRM1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONFIRM_NAME() As String
            Get
                Return ResourceManager.GetString("CONFIRM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_reg() As String
            Get
                Return ResourceManager.GetString("confirm_reg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_reg_title() As String
            Get
                Return ResourceManager.GetString("confirm_reg_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_ryokin() As String
            Get
                Return ResourceManager.GetString("confirm_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_save() As String
            Get
                Return ResourceManager.GetString("confirm_save", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_save_title() As String
            Get
                Return ResourceManager.GetString("confirm_save_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_upd() As String
            Get
                Return ResourceManager.GetString("confirm_upd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConfirmCancel() As String
            Get
                Return ResourceManager.GetString("ConfirmCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConfirmDelete() As String
            Get
                Return ResourceManager.GetString("ConfirmDelete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ConfirmUpdate() As String
            Get
                Return ResourceManager.GetString("ConfirmUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONJ_OR() As String
            Get
                Return ResourceManager.GetString("CONJ_OR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONS_FORM_TITLE_POSTFIX_ADD() As String
            Get
                Return ResourceManager.GetString("CONS_FORM_TITLE_POSTFIX_ADD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONS_FORM_TITLE_POSTFIX_EDIT() As String
            Get
                Return ResourceManager.GetString("CONS_FORM_TITLE_POSTFIX_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONST_PC() As String
            Get
                Return ResourceManager.GetString("CONST_PC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property const_vbTab() As String
            Get
                Return ResourceManager.GetString("const_vbTab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property conSysName() As String
            Get
                Return ResourceManager.GetString("conSysName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property convLine() As String
            Get
                Return ResourceManager.GetString("convLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property convPrint() As String
            Get
                Return ResourceManager.GetString("convPrint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CopyIns_NoCategory() As String
            Get
                Return ResourceManager.GetString("CopyIns_NoCategory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cos() As String
            Get
                Return ResourceManager.GetString("cos", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COUNTER() As String
            Get
                Return ResourceManager.GetString("COUNTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cox() As String
            Get
                Return ResourceManager.GetString("cox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpa() As String
            Get
                Return ResourceManager.GetString("cpa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpd() As String
            Get
                Return ResourceManager.GetString("cpd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpw() As String
            Get
                Return ResourceManager.GetString("cpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpz() As String
            Get
                Return ResourceManager.GetString("cpz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqa() As String
            Get
                Return ResourceManager.GetString("cqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqb() As String
            Get
                Return ResourceManager.GetString("cqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqc() As String
            Get
                Return ResourceManager.GetString("cqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqd() As String
            Get
                Return ResourceManager.GetString("cqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqe() As String
            Get
                Return ResourceManager.GetString("cqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqf() As String
            Get
                Return ResourceManager.GetString("cqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqg() As String
            Get
                Return ResourceManager.GetString("cqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqh() As String
            Get
                Return ResourceManager.GetString("cqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqi() As String
            Get
                Return ResourceManager.GetString("cqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqj() As String
            Get
                Return ResourceManager.GetString("cqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqk() As String
            Get
                Return ResourceManager.GetString("cqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cql() As String
            Get
                Return ResourceManager.GetString("cql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqm() As String
            Get
                Return ResourceManager.GetString("cqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqn() As String
            Get
                Return ResourceManager.GetString("cqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqo() As String
            Get
                Return ResourceManager.GetString("cqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqp() As String
            Get
                Return ResourceManager.GetString("cqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqq() As String
            Get
                Return ResourceManager.GetString("cqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqr() As String
            Get
                Return ResourceManager.GetString("cqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqs() As String
            Get
                Return ResourceManager.GetString("cqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqt() As String
            Get
                Return ResourceManager.GetString("cqt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqx() As String
            Get
                Return ResourceManager.GetString("cqx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CRC_KEY_EQUAL() As String
            Get
                Return ResourceManager.GetString("CRC_KEY_EQUAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CRC_KEY_EQUAL_AND_PCK6_BLD_EXAM_FRMT() As String
            Get
                Return ResourceManager.GetString("CRC_KEY_EQUAL_AND_PCK6_BLD_EXAM_FRMT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CREDITCARD() As String
            Get
                Return ResourceManager.GetString("CREDITCARD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CryptKey() As String
            Get
                Return ResourceManager.GetString("CryptKey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property csa() As String
            Get
                Return ResourceManager.GetString("csa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctf() As String
            Get
                Return ResourceManager.GetString("ctf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cti() As String
            Get
                Return ResourceManager.GetString("cti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctq() As String
            Get
                Return ResourceManager.GetString("ctq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctr() As String
            Get
                Return ResourceManager.GetString("ctr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CTRL_HEADER_TXT1() As String
            Get
                Return ResourceManager.GetString("CTRL_HEADER_TXT1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cts() As String
            Get
                Return ResourceManager.GetString("cts", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctt() As String
            Get
                Return ResourceManager.GetString("ctt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cuh() As String
            Get
                Return ResourceManager.GetString("cuh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cuj() As String
            Get
                Return ResourceManager.GetString("cuj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cul() As String
            Get
                Return ResourceManager.GetString("cul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cum() As String
            Get
                Return ResourceManager.GetString("cum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cus() As String
            Get
                Return ResourceManager.GetString("cus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cut() As String
            Get
                Return ResourceManager.GetString("cut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvt() As String
            Get
                Return ResourceManager.GetString("cvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvu() As String
            Get
                Return ResourceManager.GetString("cvu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvv() As String
            Get
                Return ResourceManager.GetString("cvv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvw() As String
            Get
                Return ResourceManager.GetString("cvw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvx() As String
            Get
                Return ResourceManager.GetString("cvx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvy() As String
            Get
                Return ResourceManager.GetString("cvy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvz() As String
            Get
                Return ResourceManager.GetString("cvz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwa() As String
            Get
                Return ResourceManager.GetString("cwa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwb() As String
            Get
                Return ResourceManager.GetString("cwb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwc() As String
            Get
                Return ResourceManager.GetString("cwc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwe() As String
            Get
                Return ResourceManager.GetString("cwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwf() As String
            Get
                Return ResourceManager.GetString("cwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwg() As String
            Get
                Return ResourceManager.GetString("cwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cww() As String
            Get
                Return ResourceManager.GetString("cww", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwy() As String
            Get
                Return ResourceManager.GetString("cwy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cxn() As String
            Get
                Return ResourceManager.GetString("cxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cys() As String
            Get
                Return ResourceManager.GetString("cys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyt() As String
            Get
                Return ResourceManager.GetString("cyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyu() As String
            Get
                Return ResourceManager.GetString("cyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyv() As String
            Get
                Return ResourceManager.GetString("cyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyw() As String
            Get
                Return ResourceManager.GetString("cyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyx() As String
            Get
                Return ResourceManager.GetString("cyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyy() As String
            Get
                Return ResourceManager.GetString("cyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyz() As String
            Get
                Return ResourceManager.GetString("cyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cza() As String
            Get
                Return ResourceManager.GetString("cza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czb() As String
            Get
                Return ResourceManager.GetString("czb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czc() As String
            Get
                Return ResourceManager.GetString("czc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czd() As String
            Get
                Return ResourceManager.GetString("czd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cze() As String
            Get
                Return ResourceManager.GetString("cze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czf() As String
            Get
                Return ResourceManager.GetString("czf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czg() As String
            Get
                Return ResourceManager.GetString("czg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czh() As String
            Get
                Return ResourceManager.GetString("czh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czi() As String
            Get
                Return ResourceManager.GetString("czi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czj() As String
            Get
                Return ResourceManager.GetString("czj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czk() As String
            Get
                Return ResourceManager.GetString("czk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czl() As String
            Get
                Return ResourceManager.GetString("czl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czm() As String
            Get
                Return ResourceManager.GetString("czm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czn() As String
            Get
                Return ResourceManager.GetString("czn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czo() As String
            Get
                Return ResourceManager.GetString("czo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czp() As String
            Get
                Return ResourceManager.GetString("czp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czq() As String
            Get
                Return ResourceManager.GetString("czq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czr() As String
            Get
                Return ResourceManager.GetString("czr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czs() As String
            Get
                Return ResourceManager.GetString("czs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czt() As String
            Get
                Return ResourceManager.GetString("czt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czu() As String
            Get
                Return ResourceManager.GetString("czu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czv() As String
            Get
                Return ResourceManager.GetString("czv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czw() As String
            Get
                Return ResourceManager.GetString("czw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czx() As String
            Get
                Return ResourceManager.GetString("czx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czy() As String
            Get
                Return ResourceManager.GetString("czy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czz() As String
            Get
                Return ResourceManager.GetString("czz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property d() As String
            Get
                Return ResourceManager.GetString("d", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daa() As String
            Get
                Return ResourceManager.GetString("daa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dab() As String
            Get
                Return ResourceManager.GetString("dab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dac() As String
            Get
                Return ResourceManager.GetString("dac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dad() As String
            Get
                Return ResourceManager.GetString("dad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dae() As String
            Get
                Return ResourceManager.GetString("dae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daf() As String
            Get
                Return ResourceManager.GetString("daf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dag() As String
            Get
                Return ResourceManager.GetString("dag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dah() As String
            Get
                Return ResourceManager.GetString("dah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dai() As String
            Get
                Return ResourceManager.GetString("dai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daiiti_comma() As String
            Get
                Return ResourceManager.GetString("daiiti_comma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daj() As String
            Get
                Return ResourceManager.GetString("daj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dak() As String
            Get
                Return ResourceManager.GetString("dak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dal() As String
            Get
                Return ResourceManager.GetString("dal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dam() As String
            Get
                Return ResourceManager.GetString("dam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dan() As String
            Get
                Return ResourceManager.GetString("dan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dao() As String
            Get
                Return ResourceManager.GetString("dao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dap() As String
            Get
                Return ResourceManager.GetString("dap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daq() As String
            Get
                Return ResourceManager.GetString("daq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dar() As String
            Get
                Return ResourceManager.GetString("dar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property das() As String
            Get
                Return ResourceManager.GetString("das", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dat() As String
            Get
                Return ResourceManager.GetString("dat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dau() As String
            Get
                Return ResourceManager.GetString("dau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dav() As String
            Get
                Return ResourceManager.GetString("dav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daw() As String
            Get
                Return ResourceManager.GetString("daw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dax() As String
            Get
                Return ResourceManager.GetString("dax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property day() As String
            Get
                Return ResourceManager.GetString("day", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daz() As String
            Get
                Return ResourceManager.GetString("daz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB7_Column_ID() As String
            Get
                Return ResourceManager.GetString("DB7_Column_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB7_Column_Name() As String
            Get
                Return ResourceManager.GetString("DB7_Column_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB7_Column_PetKindID() As String
            Get
                Return ResourceManager.GetString("DB7_Column_PetKindID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB7_Column_PurchaseNo() As String
            Get
                Return ResourceManager.GetString("DB7_Column_PurchaseNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETBREED_NAME() As String
            Get
                Return ResourceManager.GetString("DB_PETBREEDMASTER_C_PETBREED_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB_PETBREEDMASTER_C_PETKIND_ID() As String
            Get
                Return ResourceManager.GetString("DB_PETBREEDMASTER_C_PETKIND_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB_PETBREEDMASTER_I_SHOWORDER() As String
            Get
                Return ResourceManager.GetString("DB_PETBREEDMASTER_I_SHOWORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DB_PETBREEDMASTER_T_PETBREED_ID() As String
            Get
                Return ResourceManager.GetString("DB_PETBREEDMASTER_T_PETBREED_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dba() As String
            Get
                Return ResourceManager.GetString("dba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbb() As String
            Get
                Return ResourceManager.GetString("dbb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbc() As String
            Get
                Return ResourceManager.GetString("dbc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DbInfo_GroupDbName() As String
            Get
                Return ResourceManager.GetString("DbInfo_GroupDbName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DbInfo_MedTypeDbName() As String
            Get
                Return ResourceManager.GetString("DbInfo_MedTypeDbName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbp() As String
            Get
                Return ResourceManager.GetString("dbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dce() As String
            Get
                Return ResourceManager.GetString("dce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcf() As String
            Get
                Return ResourceManager.GetString("dcf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcg() As String
            Get
                Return ResourceManager.GetString("dcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dch() As String
            Get
                Return ResourceManager.GetString("dch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcm() As String
            Get
                Return ResourceManager.GetString("dcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcn() As String
            Get
                Return ResourceManager.GetString("dcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dct() As String
            Get
                Return ResourceManager.GetString("dct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcv() As String
            Get
                Return ResourceManager.GetString("dcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcx() As String
            Get
                Return ResourceManager.GetString("dcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcy() As String
            Get
                Return ResourceManager.GetString("dcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcz() As String
            Get
                Return ResourceManager.GetString("dcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dda() As String
            Get
                Return ResourceManager.GetString("dda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddb() As String
            Get
                Return ResourceManager.GetString("ddb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddc() As String
            Get
                Return ResourceManager.GetString("ddc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddd() As String
            Get
                Return ResourceManager.GetString("ddd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dde() As String
            Get
                Return ResourceManager.GetString("dde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddf() As String
            Get
                Return ResourceManager.GetString("ddf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddg() As String
            Get
                Return ResourceManager.GetString("ddg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddi() As String
            Get
                Return ResourceManager.GetString("ddi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddk() As String
            Get
                Return ResourceManager.GetString("ddk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddl() As String
            Get
                Return ResourceManager.GetString("ddl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property def_co_settings() As String
            Get
                Return ResourceManager.GetString("def_co_settings", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property def_discount1_slash() As String
            Get
                Return ResourceManager.GetString("def_discount1_slash", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DEFAULT_UPDATE_WHERE() As String
            Get
                Return ResourceManager.GetString("DEFAULT_UPDATE_WHERE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DefaultNull() As String
            Get
                Return ResourceManager.GetString("DefaultNull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DEL_CONFIRM() As String
            Get
                Return ResourceManager.GetString("DEL_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE() As String
            Get
                Return ResourceManager.GetString("DELETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_() As String
            Get
                Return ResourceManager.GetString("delete_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_confirm() As String
            Get
                Return ResourceManager.GetString("delete_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_confirm_cap() As String
            Get
                Return ResourceManager.GetString("delete_confirm_cap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_confirm_end() As String
            Get
                Return ResourceManager.GetString("delete_confirm_end", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE() As String
            Get
                Return ResourceManager.GetString("DELETE_DATA_MESSAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("DELETE_DATA_MESSAGE_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("DELETE_DATA_MESSAGE_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_done() As String
            Get
                Return ResourceManager.GetString("delete_done", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE_FROM_WHERE() As String
            Get
                Return ResourceManager.GetString("DELETE_FROM_WHERE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DELETE_MESSAGE() As String
            Get
                Return ResourceManager.GetString("DELETE_MESSAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property deleteComplete() As String
            Get
                Return ResourceManager.GetString("deleteComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeleteCompleted() As String
            Get
                Return ResourceManager.GetString("DeleteCompleted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeleteFrom() As String
            Get
                Return ResourceManager.GetString("DeleteFrom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeletePane1() As String
            Get
                Return ResourceManager.GetString("DeletePane1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeletePane2() As String
            Get
                Return ResourceManager.GetString("DeletePane2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DemagedData() As String
            Get
                Return ResourceManager.GetString("DemagedData", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DEVICE_MANAGER() As String
            Get
                Return ResourceManager.GetString("DEVICE_MANAGER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhm() As String
            Get
                Return ResourceManager.GetString("dhm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhn() As String
            Get
                Return ResourceManager.GetString("dhn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dho() As String
            Get
                Return ResourceManager.GetString("dho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhp() As String
            Get
                Return ResourceManager.GetString("dhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhq() As String
            Get
                Return ResourceManager.GetString("dhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhr() As String
            Get
                Return ResourceManager.GetString("dhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhs() As String
            Get
                Return ResourceManager.GetString("dhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dht() As String
            Get
                Return ResourceManager.GetString("dht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhu() As String
            Get
                Return ResourceManager.GetString("dhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhv() As String
            Get
                Return ResourceManager.GetString("dhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhw() As String
            Get
                Return ResourceManager.GetString("dhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhx() As String
            Get
                Return ResourceManager.GetString("dhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhy() As String
            Get
                Return ResourceManager.GetString("dhy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhz() As String
            Get
                Return ResourceManager.GetString("dhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dia() As String
            Get
                Return ResourceManager.GetString("dia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DIALOG_TITLE_16() As String
            Get
                Return ResourceManager.GetString("DIALOG_TITLE_16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dialog_title_add_large_grp() As String
            Get
                Return ResourceManager.GetString("dialog_title_add_large_grp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dialog_title_edit_large_grp() As String
            Get
                Return ResourceManager.GetString("dialog_title_edit_large_grp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dialog_title_err_add_record_to_db() As String
            Get
                Return ResourceManager.GetString("dialog_title_err_add_record_to_db", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialogPetBreedAddEdit_AddButton() As String
            Get
                Return ResourceManager.GetString("DialogPetBreedAddEdit_AddButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_1() As String
            Get
                Return ResourceManager.GetString("DialogPetBreedAddEdit_Form_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialogPetBreedAddEdit_Form_2() As String
            Get
                Return ResourceManager.GetString("DialogPetBreedAddEdit_Form_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DialogPetEditEdit_UpdateButton() As String
            Get
                Return ResourceManager.GetString("DialogPetEditEdit_UpdateButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dib() As String
            Get
                Return ResourceManager.GetString("dib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dic() As String
            Get
                Return ResourceManager.GetString("dic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property did() As String
            Get
                Return ResourceManager.GetString("did", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property die() As String
            Get
                Return ResourceManager.GetString("die", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dif() As String
            Get
                Return ResourceManager.GetString("dif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dig() As String
            Get
                Return ResourceManager.GetString("dig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dio() As String
            Get
                Return ResourceManager.GetString("dio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount1() As String
            Get
                Return ResourceManager.GetString("discount1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount1_out() As String
            Get
                Return ResourceManager.GetString("discount1_out", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount2() As String
            Get
                Return ResourceManager.GetString("discount2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_A() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_G() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_G", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_H() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_H", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_OG() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_OG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_OR() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_OR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_KBN_P() As String
            Get
                Return ResourceManager.GetString("DISP_KBN_P", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DISP_ORDER() As String
            Get
                Return ResourceManager.GetString("DISP_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property display_subtitle() As String
            Get
                Return ResourceManager.GetString("display_subtitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivGroup_Code() As String
            Get
                Return ResourceManager.GetString("DivGroup_Code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivGroup_Name() As String
            Get
                Return ResourceManager.GetString("DivGroup_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dje() As String
            Get
                Return ResourceManager.GetString("dje", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property djj() As String
            Get
                Return ResourceManager.GetString("djj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkd() As String
            Get
                Return ResourceManager.GetString("dkd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dke() As String
            Get
                Return ResourceManager.GetString("dke", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkf() As String
            Get
                Return ResourceManager.GetString("dkf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkn() As String
            Get
                Return ResourceManager.GetString("dkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dko() As String
            Get
                Return ResourceManager.GetString("dko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkp() As String
            Get
                Return ResourceManager.GetString("dkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dks() As String
            Get
                Return ResourceManager.GetString("dks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dle() As String
            Get
                Return ResourceManager.GetString("dle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DLG_CAPTION_YESNO() As String
            Get
                Return ResourceManager.GetString("DLG_CAPTION_YESNO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_ADD() As String
            Get
                Return ResourceManager.GetString("DLG_PETCHARACTER_TITLE_ADD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DLG_PETCHARACTER_TITLE_EDIT() As String
            Get
                Return ResourceManager.GetString("DLG_PETCHARACTER_TITLE_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlt() As String
            Get
                Return ResourceManager.GetString("dlt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlv() As String
            Get
                Return ResourceManager.GetString("dlv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlw() As String
            Get
                Return ResourceManager.GetString("dlw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlx() As String
            Get
                Return ResourceManager.GetString("dlx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dly() As String
            Get
                Return ResourceManager.GetString("dly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlz() As String
            Get
                Return ResourceManager.GetString("dlz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmc() As String
            Get
                Return ResourceManager.GetString("dmc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol01() As String
            Get
                Return ResourceManager.GetString("DmCol01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol02() As String
            Get
                Return ResourceManager.GetString("DmCol02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol03() As String
            Get
                Return ResourceManager.GetString("DmCol03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol04() As String
            Get
                Return ResourceManager.GetString("DmCol04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol05() As String
            Get
                Return ResourceManager.GetString("DmCol05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol06() As String
            Get
                Return ResourceManager.GetString("DmCol06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol07() As String
            Get
                Return ResourceManager.GetString("DmCol07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol08() As String
            Get
                Return ResourceManager.GetString("DmCol08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol09() As String
            Get
                Return ResourceManager.GetString("DmCol09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol10() As String
            Get
                Return ResourceManager.GetString("DmCol10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol11() As String
            Get
                Return ResourceManager.GetString("DmCol11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol12() As String
            Get
                Return ResourceManager.GetString("DmCol12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol13() As String
            Get
                Return ResourceManager.GetString("DmCol13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol14() As String
            Get
                Return ResourceManager.GetString("DmCol14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol15() As String
            Get
                Return ResourceManager.GetString("DmCol15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmColImage() As String
            Get
                Return ResourceManager.GetString("DmColImage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmSampleText1() As String
            Get
                Return ResourceManager.GetString("DmSampleText1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmSampleText5() As String
            Get
                Return ResourceManager.GetString("DmSampleText5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmv() As String
            Get
                Return ResourceManager.GetString("dmv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue01() As String
            Get
                Return ResourceManager.GetString("DmValue01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue02() As String
            Get
                Return ResourceManager.GetString("DmValue02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue03() As String
            Get
                Return ResourceManager.GetString("DmValue03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue04() As String
            Get
                Return ResourceManager.GetString("DmValue04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue05() As String
            Get
                Return ResourceManager.GetString("DmValue05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue06() As String
            Get
                Return ResourceManager.GetString("DmValue06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue07() As String
            Get
                Return ResourceManager.GetString("DmValue07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue08() As String
            Get
                Return ResourceManager.GetString("DmValue08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue09() As String
            Get
                Return ResourceManager.GetString("DmValue09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue10() As String
            Get
                Return ResourceManager.GetString("DmValue10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValueCommon1() As String
            Get
                Return ResourceManager.GetString("DmValueCommon1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValueCommon2() As String
            Get
                Return ResourceManager.GetString("DmValueCommon2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmw() As String
            Get
                Return ResourceManager.GetString("dmw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dnn() As String
            Get
                Return ResourceManager.GetString("dnn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dny() As String
            Get
                Return ResourceManager.GetString("dny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dnz() As String
            Get
                Return ResourceManager.GetString("dnz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [do]() As String
            Get
                Return ResourceManager.GetString("do", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property doc() As String
            Get
                Return ResourceManager.GetString("doc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property doe() As String
            Get
                Return ResourceManager.GetString("doe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_A_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_A_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_A_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_A_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_G_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_G_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_G_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_G_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_P_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_P_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_P_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_P_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property don() As String
            Get
                Return ResourceManager.GetString("don", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dop() As String
            Get
                Return ResourceManager.GetString("dop", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dou() As String
            Get
                Return ResourceManager.GetString("dou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpf() As String
            Get
                Return ResourceManager.GetString("dpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpr() As String
            Get
                Return ResourceManager.GetString("dpr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpu() As String
            Get
                Return ResourceManager.GetString("dpu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpy() As String
            Get
                Return ResourceManager.GetString("dpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dqg() As String
            Get
                Return ResourceManager.GetString("dqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dsa() As String
            Get
                Return ResourceManager.GetString("dsa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dsc() As String
            Get
                Return ResourceManager.GetString("dsc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DSP_SEQ() As String
            Get
                Return ResourceManager.GetString("DSP_SEQ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dtk() As String
            Get
                Return ResourceManager.GetString("dtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dtl() As String
            Get
                Return ResourceManager.GetString("dtl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property due() As String
            Get
                Return ResourceManager.GetString("due", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dvt() As String
            Get
                Return ResourceManager.GetString("dvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dvy() As String
            Get
                Return ResourceManager.GetString("dvy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dwo() As String
            Get
                Return ResourceManager.GetString("dwo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dwy() As String
            Get
                Return ResourceManager.GetString("dwy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxl() As String
            Get
                Return ResourceManager.GetString("dxl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxn() As String
            Get
                Return ResourceManager.GetString("dxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxp() As String
            Get
                Return ResourceManager.GetString("dxp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxq() As String
            Get
                Return ResourceManager.GetString("dxq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxr() As String
            Get
                Return ResourceManager.GetString("dxr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxs() As String
            Get
                Return ResourceManager.GetString("dxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxt() As String
            Get
                Return ResourceManager.GetString("dxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxu() As String
            Get
                Return ResourceManager.GetString("dxu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxv() As String
            Get
                Return ResourceManager.GetString("dxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyr() As String
            Get
                Return ResourceManager.GetString("dyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dys() As String
            Get
                Return ResourceManager.GetString("dys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyu() As String
            Get
                Return ResourceManager.GetString("dyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyy() As String
            Get
                Return ResourceManager.GetString("dyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzb() As String
            Get
                Return ResourceManager.GetString("dzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzc() As String
            Get
                Return ResourceManager.GetString("dzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzd() As String
            Get
                Return ResourceManager.GetString("dzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dze() As String
            Get
                Return ResourceManager.GetString("dze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzf() As String
            Get
                Return ResourceManager.GetString("dzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzg() As String
            Get
                Return ResourceManager.GetString("dzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzh() As String
            Get
                Return ResourceManager.GetString("dzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzi() As String
            Get
                Return ResourceManager.GetString("dzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzj() As String
            Get
                Return ResourceManager.GetString("dzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzk() As String
            Get
                Return ResourceManager.GetString("dzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzl() As String
            Get
                Return ResourceManager.GetString("dzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzm() As String
            Get
                Return ResourceManager.GetString("dzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzn() As String
            Get
                Return ResourceManager.GetString("dzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzo() As String
            Get
                Return ResourceManager.GetString("dzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzp() As String
            Get
                Return ResourceManager.GetString("dzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzq() As String
            Get
                Return ResourceManager.GetString("dzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzr() As String
            Get
                Return ResourceManager.GetString("dzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzs() As String
            Get
                Return ResourceManager.GetString("dzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzt() As String
            Get
                Return ResourceManager.GetString("dzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzu() As String
            Get
                Return ResourceManager.GetString("dzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzv() As String
            Get
                Return ResourceManager.GetString("dzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzw() As String
            Get
                Return ResourceManager.GetString("dzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzx() As String
            Get
                Return ResourceManager.GetString("dzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzy() As String
            Get
                Return ResourceManager.GetString("dzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzz() As String
            Get
                Return ResourceManager.GetString("dzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E() As String
            Get
                Return ResourceManager.GetString("E", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E022() As String
            Get
                Return ResourceManager.GetString("E022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaa() As String
            Get
                Return ResourceManager.GetString("eaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eab() As String
            Get
                Return ResourceManager.GetString("eab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eac() As String
            Get
                Return ResourceManager.GetString("eac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ead() As String
            Get
                Return ResourceManager.GetString("ead", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eae() As String
            Get
                Return ResourceManager.GetString("eae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaf() As String
            Get
                Return ResourceManager.GetString("eaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eag() As String
            Get
                Return ResourceManager.GetString("eag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eah() As String
            Get
                Return ResourceManager.GetString("eah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eai() As String
            Get
                Return ResourceManager.GetString("eai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaj() As String
            Get
                Return ResourceManager.GetString("eaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eak() As String
            Get
                Return ResourceManager.GetString("eak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eal() As String
            Get
                Return ResourceManager.GetString("eal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eam() As String
            Get
                Return ResourceManager.GetString("eam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ean() As String
            Get
                Return ResourceManager.GetString("ean", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eao() As String
            Get
                Return ResourceManager.GetString("eao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eap() As String
            Get
                Return ResourceManager.GetString("eap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaq() As String
            Get
                Return ResourceManager.GetString("eaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ear() As String
            Get
                Return ResourceManager.GetString("ear", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eas() As String
            Get
                Return ResourceManager.GetString("eas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eat() As String
            Get
                Return ResourceManager.GetString("eat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eau() As String
            Get
                Return ResourceManager.GetString("eau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eav() As String
            Get
                Return ResourceManager.GetString("eav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaw() As String
            Get
                Return ResourceManager.GetString("eaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eax() As String
            Get
                Return ResourceManager.GetString("eax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eay() As String
            Get
                Return ResourceManager.GetString("eay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaz() As String
            Get
                Return ResourceManager.GetString("eaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eba() As String
            Get
                Return ResourceManager.GetString("eba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebb() As String
            Get
                Return ResourceManager.GetString("ebb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebc() As String
            Get
                Return ResourceManager.GetString("ebc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebd() As String
            Get
                Return ResourceManager.GetString("ebd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebe() As String
            Get
                Return ResourceManager.GetString("ebe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebf() As String
            Get
                Return ResourceManager.GetString("ebf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebg() As String
            Get
                Return ResourceManager.GetString("ebg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebh() As String
            Get
                Return ResourceManager.GetString("ebh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebi() As String
            Get
                Return ResourceManager.GetString("ebi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebj() As String
            Get
                Return ResourceManager.GetString("ebj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebk() As String
            Get
                Return ResourceManager.GetString("ebk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebl() As String
            Get
                Return ResourceManager.GetString("ebl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebm() As String
            Get
                Return ResourceManager.GetString("ebm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebn() As String
            Get
                Return ResourceManager.GetString("ebn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebo() As String
            Get
                Return ResourceManager.GetString("ebo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebp() As String
            Get
                Return ResourceManager.GetString("ebp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebq() As String
            Get
                Return ResourceManager.GetString("ebq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebr() As String
            Get
                Return ResourceManager.GetString("ebr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebs() As String
            Get
                Return ResourceManager.GetString("ebs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebt() As String
            Get
                Return ResourceManager.GetString("ebt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebu() As String
            Get
                Return ResourceManager.GetString("ebu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebv() As String
            Get
                Return ResourceManager.GetString("ebv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebw() As String
            Get
                Return ResourceManager.GetString("ebw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebx() As String
            Get
                Return ResourceManager.GetString("ebx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eby() As String
            Get
                Return ResourceManager.GetString("eby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebz() As String
            Get
                Return ResourceManager.GetString("ebz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eca() As String
            Get
                Return ResourceManager.GetString("eca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecb() As String
            Get
                Return ResourceManager.GetString("ecb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecc() As String
            Get
                Return ResourceManager.GetString("ecc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecd() As String
            Get
                Return ResourceManager.GetString("ecd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ece() As String
            Get
                Return ResourceManager.GetString("ece", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecf() As String
            Get
                Return ResourceManager.GetString("ecf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecg() As String
            Get
                Return ResourceManager.GetString("ecg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ech() As String
            Get
                Return ResourceManager.GetString("ech", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eci() As String
            Get
                Return ResourceManager.GetString("eci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecj() As String
            Get
                Return ResourceManager.GetString("ecj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eck() As String
            Get
                Return ResourceManager.GetString("eck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecl() As String
            Get
                Return ResourceManager.GetString("ecl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecm() As String
            Get
                Return ResourceManager.GetString("ecm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecn() As String
            Get
                Return ResourceManager.GetString("ecn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eco() As String
            Get
                Return ResourceManager.GetString("eco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecp() As String
            Get
                Return ResourceManager.GetString("ecp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecq() As String
            Get
                Return ResourceManager.GetString("ecq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecr() As String
            Get
                Return ResourceManager.GetString("ecr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecs() As String
            Get
                Return ResourceManager.GetString("ecs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ect() As String
            Get
                Return ResourceManager.GetString("ect", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecu() As String
            Get
                Return ResourceManager.GetString("ecu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecv() As String
            Get
                Return ResourceManager.GetString("ecv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecw() As String
            Get
                Return ResourceManager.GetString("ecw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecx() As String
            Get
                Return ResourceManager.GetString("ecx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecy() As String
            Get
                Return ResourceManager.GetString("ecy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecz() As String
            Get
                Return ResourceManager.GetString("ecz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eda() As String
            Get
                Return ResourceManager.GetString("eda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edb() As String
            Get
                Return ResourceManager.GetString("edb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edc() As String
            Get
                Return ResourceManager.GetString("edc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edd() As String
            Get
                Return ResourceManager.GetString("edd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ede() As String
            Get
                Return ResourceManager.GetString("ede", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edf() As String
            Get
                Return ResourceManager.GetString("edf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edg() As String
            Get
                Return ResourceManager.GetString("edg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edh() As String
            Get
                Return ResourceManager.GetString("edh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edi() As String
            Get
                Return ResourceManager.GetString("edi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edit() As String
            Get
                Return ResourceManager.GetString("edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property editComplete() As String
            Get
                Return ResourceManager.GetString("editComplete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EditRowString() As String
            Get
                Return ResourceManager.GetString("EditRowString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EditTargetSelectionMessage() As String
            Get
                Return ResourceManager.GetString("EditTargetSelectionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edj() As String
            Get
                Return ResourceManager.GetString("edj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edk() As String
            Get
                Return ResourceManager.GetString("edk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edl() As String
            Get
                Return ResourceManager.GetString("edl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edm() As String
            Get
                Return ResourceManager.GetString("edm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edn() As String
            Get
                Return ResourceManager.GetString("edn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edo() As String
            Get
                Return ResourceManager.GetString("edo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edp() As String
            Get
                Return ResourceManager.GetString("edp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edq() As String
            Get
                Return ResourceManager.GetString("edq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edr() As String
            Get
                Return ResourceManager.GetString("edr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eds() As String
            Get
                Return ResourceManager.GetString("eds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edt() As String
            Get
                Return ResourceManager.GetString("edt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edu() As String
            Get
                Return ResourceManager.GetString("edu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edv() As String
            Get
                Return ResourceManager.GetString("edv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edw() As String
            Get
                Return ResourceManager.GetString("edw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edx() As String
            Get
                Return ResourceManager.GetString("edx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edy() As String
            Get
                Return ResourceManager.GetString("edy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edz() As String
            Get
                Return ResourceManager.GetString("edz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eea() As String
            Get
                Return ResourceManager.GetString("eea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeb() As String
            Get
                Return ResourceManager.GetString("eeb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eec() As String
            Get
                Return ResourceManager.GetString("eec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eed() As String
            Get
                Return ResourceManager.GetString("eed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eee() As String
            Get
                Return ResourceManager.GetString("eee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eef() As String
            Get
                Return ResourceManager.GetString("eef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeg() As String
            Get
                Return ResourceManager.GetString("eeg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeh() As String
            Get
                Return ResourceManager.GetString("eeh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eei() As String
            Get
                Return ResourceManager.GetString("eei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eej() As String
            Get
                Return ResourceManager.GetString("eej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eek() As String
            Get
                Return ResourceManager.GetString("eek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eel() As String
            Get
                Return ResourceManager.GetString("eel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eem() As String
            Get
                Return ResourceManager.GetString("eem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property een() As String
            Get
                Return ResourceManager.GetString("een", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeo() As String
            Get
                Return ResourceManager.GetString("eeo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eep() As String
            Get
                Return ResourceManager.GetString("eep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeq() As String
            Get
                Return ResourceManager.GetString("eeq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eer() As String
            Get
                Return ResourceManager.GetString("eer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ees() As String
            Get
                Return ResourceManager.GetString("ees", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eet() As String
            Get
                Return ResourceManager.GetString("eet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeu() As String
            Get
                Return ResourceManager.GetString("eeu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eev() As String
            Get
                Return ResourceManager.GetString("eev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eew() As String
            Get
                Return ResourceManager.GetString("eew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eex() As String
            Get
                Return ResourceManager.GetString("eex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eey() As String
            Get
                Return ResourceManager.GetString("eey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eez() As String
            Get
                Return ResourceManager.GetString("eez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efa() As String
            Get
                Return ResourceManager.GetString("efa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efb() As String
            Get
                Return ResourceManager.GetString("efb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efc() As String
            Get
                Return ResourceManager.GetString("efc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efd() As String
            Get
                Return ResourceManager.GetString("efd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efe() As String
            Get
                Return ResourceManager.GetString("efe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eff() As String
            Get
                Return ResourceManager.GetString("eff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efg() As String
            Get
                Return ResourceManager.GetString("efg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efh() As String
            Get
                Return ResourceManager.GetString("efh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efi() As String
            Get
                Return ResourceManager.GetString("efi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efj() As String
            Get
                Return ResourceManager.GetString("efj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efk() As String
            Get
                Return ResourceManager.GetString("efk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efl() As String
            Get
                Return ResourceManager.GetString("efl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efm() As String
            Get
                Return ResourceManager.GetString("efm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efn() As String
            Get
                Return ResourceManager.GetString("efn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efo() As String
            Get
                Return ResourceManager.GetString("efo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efp() As String
            Get
                Return ResourceManager.GetString("efp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efq() As String
            Get
                Return ResourceManager.GetString("efq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efr() As String
            Get
                Return ResourceManager.GetString("efr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efs() As String
            Get
                Return ResourceManager.GetString("efs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eft() As String
            Get
                Return ResourceManager.GetString("eft", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efu() As String
            Get
                Return ResourceManager.GetString("efu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efv() As String
            Get
                Return ResourceManager.GetString("efv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efw() As String
            Get
                Return ResourceManager.GetString("efw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efx() As String
            Get
                Return ResourceManager.GetString("efx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efy() As String
            Get
                Return ResourceManager.GetString("efy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efz() As String
            Get
                Return ResourceManager.GetString("efz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ege() As String
            Get
                Return ResourceManager.GetString("ege", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egh() As String
            Get
                Return ResourceManager.GetString("egh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egl() As String
            Get
                Return ResourceManager.GetString("egl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egn() As String
            Get
                Return ResourceManager.GetString("egn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egp() As String
            Get
                Return ResourceManager.GetString("egp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egs() As String
            Get
                Return ResourceManager.GetString("egs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egy() As String
            Get
                Return ResourceManager.GetString("egy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehg() As String
            Get
                Return ResourceManager.GetString("ehg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehh() As String
            Get
                Return ResourceManager.GetString("ehh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehi() As String
            Get
                Return ResourceManager.GetString("ehi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehj() As String
            Get
                Return ResourceManager.GetString("ehj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehk() As String
            Get
                Return ResourceManager.GetString("ehk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehl() As String
            Get
                Return ResourceManager.GetString("ehl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehm() As String
            Get
                Return ResourceManager.GetString("ehm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehn() As String
            Get
                Return ResourceManager.GetString("ehn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eho() As String
            Get
                Return ResourceManager.GetString("eho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehp() As String
            Get
                Return ResourceManager.GetString("ehp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehq() As String
            Get
                Return ResourceManager.GetString("ehq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehr() As String
            Get
                Return ResourceManager.GetString("ehr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehs() As String
            Get
                Return ResourceManager.GetString("ehs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eht() As String
            Get
                Return ResourceManager.GetString("eht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehu() As String
            Get
                Return ResourceManager.GetString("ehu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehv() As String
            Get
                Return ResourceManager.GetString("ehv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehw() As String
            Get
                Return ResourceManager.GetString("ehw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehx() As String
            Get
                Return ResourceManager.GetString("ehx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehy() As String
            Get
                Return ResourceManager.GetString("ehy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehz() As String
            Get
                Return ResourceManager.GetString("ehz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eia() As String
            Get
                Return ResourceManager.GetString("eia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eib() As String
            Get
                Return ResourceManager.GetString("eib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eic() As String
            Get
                Return ResourceManager.GetString("eic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eid() As String
            Get
                Return ResourceManager.GetString("eid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eie() As String
            Get
                Return ResourceManager.GetString("eie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eif() As String
            Get
                Return ResourceManager.GetString("eif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eig() As String
            Get
                Return ResourceManager.GetString("eig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eih() As String
            Get
                Return ResourceManager.GetString("eih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eii() As String
            Get
                Return ResourceManager.GetString("eii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eij() As String
            Get
                Return ResourceManager.GetString("eij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eik() As String
            Get
                Return ResourceManager.GetString("eik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eil() As String
            Get
                Return ResourceManager.GetString("eil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eim() As String
            Get
                Return ResourceManager.GetString("eim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ein() As String
            Get
                Return ResourceManager.GetString("ein", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eio() As String
            Get
                Return ResourceManager.GetString("eio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eip() As String
            Get
                Return ResourceManager.GetString("eip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiq() As String
            Get
                Return ResourceManager.GetString("eiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eir() As String
            Get
                Return ResourceManager.GetString("eir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eis() As String
            Get
                Return ResourceManager.GetString("eis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eit() As String
            Get
                Return ResourceManager.GetString("eit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiu() As String
            Get
                Return ResourceManager.GetString("eiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiv() As String
            Get
                Return ResourceManager.GetString("eiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiw() As String
            Get
                Return ResourceManager.GetString("eiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eix() As String
            Get
                Return ResourceManager.GetString("eix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiy() As String
            Get
                Return ResourceManager.GetString("eiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejg() As String
            Get
                Return ResourceManager.GetString("ejg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejq() As String
            Get
                Return ResourceManager.GetString("ejq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejr() As String
            Get
                Return ResourceManager.GetString("ejr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejs() As String
            Get
                Return ResourceManager.GetString("ejs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejt() As String
            Get
                Return ResourceManager.GetString("ejt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ekf() As String
            Get
                Return ResourceManager.GetString("ekf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsCommitConfirm() As String
            Get
                Return ResourceManager.GetString("EkPsCommitConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_dsgmcd() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_dsgmcd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_kmcd() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_kmcd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_sdate1() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_sdate1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_sdate2() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_sdate2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_sdate3() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_sdate3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFile_y_sdate4() As String
            Get
                Return ResourceManager.GetString("EkPsFile_y_sdate4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText1() As String
            Get
                Return ResourceManager.GetString("EkPsFileText1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText10() As String
            Get
                Return ResourceManager.GetString("EkPsFileText10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText11() As String
            Get
                Return ResourceManager.GetString("EkPsFileText11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText12() As String
            Get
                Return ResourceManager.GetString("EkPsFileText12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText2() As String
            Get
                Return ResourceManager.GetString("EkPsFileText2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText3() As String
            Get
                Return ResourceManager.GetString("EkPsFileText3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText4() As String
            Get
                Return ResourceManager.GetString("EkPsFileText4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText5() As String
            Get
                Return ResourceManager.GetString("EkPsFileText5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText6() As String
            Get
                Return ResourceManager.GetString("EkPsFileText6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText7() As String
            Get
                Return ResourceManager.GetString("EkPsFileText7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText8() As String
            Get
                Return ResourceManager.GetString("EkPsFileText8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText9() As String
            Get
                Return ResourceManager.GetString("EkPsFileText9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsSaveError() As String
            Get
                Return ResourceManager.GetString("EkPsSaveError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsSaveTempConfirm() As String
            Get
                Return ResourceManager.GetString("EkPsSaveTempConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property enb() As String
            Get
                Return ResourceManager.GetString("enb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EnvironmentName() As String
            Get
                Return ResourceManager.GetString("EnvironmentName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epp() As String
            Get
                Return ResourceManager.GetString("epp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epq() As String
            Get
                Return ResourceManager.GetString("epq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ept() As String
            Get
                Return ResourceManager.GetString("ept", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epw() As String
            Get
                Return ResourceManager.GetString("epw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epx() As String
            Get
                Return ResourceManager.GetString("epx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epy() As String
            Get
                Return ResourceManager.GetString("epy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epz() As String
            Get
                Return ResourceManager.GetString("epz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eq_() As String
            Get
                Return ResourceManager.GetString("eq_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eq_qp() As String
            Get
                Return ResourceManager.GetString("eq_qp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqa() As String
            Get
                Return ResourceManager.GetString("eqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqb() As String
            Get
                Return ResourceManager.GetString("eqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqc() As String
            Get
                Return ResourceManager.GetString("eqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqd() As String
            Get
                Return ResourceManager.GetString("eqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqe() As String
            Get
                Return ResourceManager.GetString("eqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqf() As String
            Get
                Return ResourceManager.GetString("eqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqg() As String
            Get
                Return ResourceManager.GetString("eqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqh() As String
            Get
                Return ResourceManager.GetString("eqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqi() As String
            Get
                Return ResourceManager.GetString("eqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqj() As String
            Get
                Return ResourceManager.GetString("eqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqk() As String
            Get
                Return ResourceManager.GetString("eqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eql() As String
            Get
                Return ResourceManager.GetString("eql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqm() As String
            Get
                Return ResourceManager.GetString("eqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqn() As String
            Get
                Return ResourceManager.GetString("eqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqo() As String
            Get
                Return ResourceManager.GetString("eqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqq() As String
            Get
                Return ResourceManager.GetString("eqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqr() As String
            Get
                Return ResourceManager.GetString("eqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqs() As String
            Get
                Return ResourceManager.GetString("eqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eras_density_r() As String
            Get
                Return ResourceManager.GetString("eras_density_r", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eras_density_w() As String
            Get
                Return ResourceManager.GetString("eras_density_w", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erb() As String
            Get
                Return ResourceManager.GetString("erb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erc() As String
            Get
                Return ResourceManager.GetString("erc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ere() As String
            Get
                Return ResourceManager.GetString("ere", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erk() As String
            Get
                Return ResourceManager.GetString("erk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erq() As String
            Get
                Return ResourceManager.GetString("erq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERR_C_00032() As String
            Get
                Return ResourceManager.GetString("ERR_C_00032", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_cap_regist_ryokin() As String
            Get
                Return ResourceManager.GetString("err_cap_regist_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_exist_a() As String
            Get
                Return ResourceManager.GetString("err_exist_a", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_exist_b() As String
            Get
                Return ResourceManager.GetString("err_exist_b", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_msg_regist_ryokin() As String
            Get
                Return ResourceManager.GetString("err_msg_regist_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_same_ryokin_code() As String
            Get
                Return ResourceManager.GetString("err_same_ryokin_code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property error_is_last_row() As String
            Get
                Return ResourceManager.GetString("error_is_last_row", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERROR_SHEET_IMPORT_DOES_NOT_EXIST() As String
            Get
                Return ResourceManager.GetString("ERROR_SHEET_IMPORT_DOES_NOT_EXIST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERROR_SHEET_IMPORT_FORMAT_IS_INVALID() As String
            Get
                Return ResourceManager.GetString("ERROR_SHEET_IMPORT_FORMAT_IS_INVALID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERROR_SHEET_IMPORT_HAS_NO_DATA() As String
            Get
                Return ResourceManager.GetString("ERROR_SHEET_IMPORT_HAS_NO_DATA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERROR_SYSTEM() As String
            Get
                Return ResourceManager.GetString("ERROR_SYSTEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERROR_SYSTEM_TITLE() As String
            Get
                Return ResourceManager.GetString("ERROR_SYSTEM_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ErrorText() As String
            Get
                Return ResourceManager.GetString("ErrorText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erx() As String
            Get
                Return ResourceManager.GetString("erx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ESC() As String
            Get
                Return ResourceManager.GetString("ESC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property esp() As String
            Get
                Return ResourceManager.GetString("esp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ett() As String
            Get
                Return ResourceManager.GetString("ett", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_HIGH() As String
            Get
                Return ResourceManager.GetString("EVAL_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_LOW() As String
            Get
                Return ResourceManager.GetString("EVAL_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_NRML() As String
            Get
                Return ResourceManager.GetString("EVAL_NRML", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evaluation() As String
            Get
                Return ResourceManager.GetString("evaluation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EventChangedDataTitle() As String
            Get
                Return ResourceManager.GetString("EventChangedDataTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evt() As String
            Get
                Return ResourceManager.GetString("evt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evu() As String
            Get
                Return ResourceManager.GetString("evu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evv() As String
            Get
                Return ResourceManager.GetString("evv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evw() As String
            Get
                Return ResourceManager.GetString("evw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evx() As String
            Get
                Return ResourceManager.GetString("evx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evy() As String
            Get
                Return ResourceManager.GetString("evy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evz() As String
            Get
                Return ResourceManager.GetString("evz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ew() As String
            Get
                Return ResourceManager.GetString("ew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewa() As String
            Get
                Return ResourceManager.GetString("ewa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewb() As String
            Get
                Return ResourceManager.GetString("ewb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewc() As String
            Get
                Return ResourceManager.GetString("ewc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewd() As String
            Get
                Return ResourceManager.GetString("ewd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewe() As String
            Get
                Return ResourceManager.GetString("ewe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewh() As String
            Get
                Return ResourceManager.GetString("ewh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewi() As String
            Get
                Return ResourceManager.GetString("ewi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewl() As String
            Get
                Return ResourceManager.GetString("ewl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewm() As String
            Get
                Return ResourceManager.GetString("ewm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewn() As String
            Get
                Return ResourceManager.GetString("ewn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewo() As String
            Get
                Return ResourceManager.GetString("ewo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewp() As String
            Get
                Return ResourceManager.GetString("ewp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewq() As String
            Get
                Return ResourceManager.GetString("ewq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ews() As String
            Get
                Return ResourceManager.GetString("ews", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewx() As String
            Get
                Return ResourceManager.GetString("ewx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewy() As String
            Get
                Return ResourceManager.GetString("ewy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewz() As String
            Get
                Return ResourceManager.GetString("ewz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exa() As String
            Get
                Return ResourceManager.GetString("exa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoData_DataCancel() As String
            Get
                Return ResourceManager.GetString("ExaminfoData_DataCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoData_DataExecute() As String
            Get
                Return ResourceManager.GetString("ExaminfoData_DataExecute", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoData_DataNothing() As String
            Get
                Return ResourceManager.GetString("ExaminfoData_DataNothing", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoData_DataSeparator() As String
            Get
                Return ResourceManager.GetString("ExaminfoData_DataSeparator", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoData_DataZero() As String
            Get
                Return ResourceManager.GetString("ExaminfoData_DataZero", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoIstr_Istr() As String
            Get
                Return ResourceManager.GetString("ExaminfoIstr_Istr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoMark_Negative() As String
            Get
                Return ResourceManager.GetString("ExaminfoMark_Negative", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoMark_Positive() As String
            Get
                Return ResourceManager.GetString("ExaminfoMark_Positive", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoMark_Positive2() As String
            Get
                Return ResourceManager.GetString("ExaminfoMark_Positive2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ExaminfoMark_Unit() As String
            Get
                Return ResourceManager.GetString("ExaminfoMark_Unit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exb() As String
            Get
                Return ResourceManager.GetString("exb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exc() As String
            Get
                Return ResourceManager.GetString("exc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EXCEL_FORMAT_JYUDO_FOLDER() As String
            Get
                Return ResourceManager.GetString("EXCEL_FORMAT_JYUDO_FOLDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EXCEL_FORMAT_JYUDO_PARAM() As String
            Get
                Return ResourceManager.GetString("EXCEL_FORMAT_JYUDO_PARAM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exd() As String
            Get
                Return ResourceManager.GetString("exd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exi() As String
            Get
                Return ResourceManager.GetString("exi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exj() As String
            Get
                Return ResourceManager.GetString("exj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exr() As String
            Get
                Return ResourceManager.GetString("exr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exs() As String
            Get
                Return ResourceManager.GetString("exs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ext() As String
            Get
                Return ResourceManager.GetString("ext", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exu() As String
            Get
                Return ResourceManager.GetString("exu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exv() As String
            Get
                Return ResourceManager.GetString("exv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exw() As String
            Get
                Return ResourceManager.GetString("exw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exx() As String
            Get
                Return ResourceManager.GetString("exx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exy() As String
            Get
                Return ResourceManager.GetString("exy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exz() As String
            Get
                Return ResourceManager.GetString("exz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyg() As String
            Get
                Return ResourceManager.GetString("eyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyh() As String
            Get
                Return ResourceManager.GetString("eyh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyi() As String
            Get
                Return ResourceManager.GetString("eyi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyj() As String
            Get
                Return ResourceManager.GetString("eyj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyk() As String
            Get
                Return ResourceManager.GetString("eyk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyl() As String
            Get
                Return ResourceManager.GetString("eyl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eym() As String
            Get
                Return ResourceManager.GetString("eym", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyn() As String
            Get
                Return ResourceManager.GetString("eyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyo() As String
            Get
                Return ResourceManager.GetString("eyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyp() As String
            Get
                Return ResourceManager.GetString("eyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyq() As String
            Get
                Return ResourceManager.GetString("eyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyr() As String
            Get
                Return ResourceManager.GetString("eyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eys() As String
            Get
                Return ResourceManager.GetString("eys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyt() As String
            Get
                Return ResourceManager.GetString("eyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyu() As String
            Get
                Return ResourceManager.GetString("eyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyv() As String
            Get
                Return ResourceManager.GetString("eyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyw() As String
            Get
                Return ResourceManager.GetString("eyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyx() As String
            Get
                Return ResourceManager.GetString("eyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyy() As String
            Get
                Return ResourceManager.GetString("eyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyz() As String
            Get
                Return ResourceManager.GetString("eyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eza() As String
            Get
                Return ResourceManager.GetString("eza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezb() As String
            Get
                Return ResourceManager.GetString("ezb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezc() As String
            Get
                Return ResourceManager.GetString("ezc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezd() As String
            Get
                Return ResourceManager.GetString("ezd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eze() As String
            Get
                Return ResourceManager.GetString("eze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezf() As String
            Get
                Return ResourceManager.GetString("ezf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezg() As String
            Get
                Return ResourceManager.GetString("ezg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezh() As String
            Get
                Return ResourceManager.GetString("ezh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezi() As String
            Get
                Return ResourceManager.GetString("ezi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezj() As String
            Get
                Return ResourceManager.GetString("ezj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezk() As String
            Get
                Return ResourceManager.GetString("ezk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezl() As String
            Get
                Return ResourceManager.GetString("ezl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezm() As String
            Get
                Return ResourceManager.GetString("ezm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezn() As String
            Get
                Return ResourceManager.GetString("ezn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezo() As String
            Get
                Return ResourceManager.GetString("ezo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezp() As String
            Get
                Return ResourceManager.GetString("ezp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezq() As String
            Get
                Return ResourceManager.GetString("ezq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezr() As String
            Get
                Return ResourceManager.GetString("ezr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezs() As String
            Get
                Return ResourceManager.GetString("ezs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezt() As String
            Get
                Return ResourceManager.GetString("ezt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezu() As String
            Get
                Return ResourceManager.GetString("ezu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property F() As String
            Get
                Return ResourceManager.GetString("F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property F12() As String
            Get
                Return ResourceManager.GetString("F12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property f_marbnum() As String
            Get
                Return ResourceManager.GetString("f_marbnum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property f_marval() As String
            Get
                Return ResourceManager.GetString("f_marval", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property f_note() As String
            Get
                Return ResourceManager.GetString("f_note", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcg() As String
            Get
                Return ResourceManager.GetString("fcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fch() As String
            Get
                Return ResourceManager.GetString("fch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fci() As String
            Get
                Return ResourceManager.GetString("fci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcj() As String
            Get
                Return ResourceManager.GetString("fcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fck() As String
            Get
                Return ResourceManager.GetString("fck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcl() As String
            Get
                Return ResourceManager.GetString("fcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcm() As String
            Get
                Return ResourceManager.GetString("fcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcn() As String
            Get
                Return ResourceManager.GetString("fcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fco() As String
            Get
                Return ResourceManager.GetString("fco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fCon_adapter_order_by_desc() As String
            Get
                Return ResourceManager.GetString("fCon_adapter_order_by_desc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fCon_adapter_order_by_sort() As String
            Get
                Return ResourceManager.GetString("fCon_adapter_order_by_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcp() As String
            Get
                Return ResourceManager.GetString("fcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcq() As String
            Get
                Return ResourceManager.GetString("fcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcr() As String
            Get
                Return ResourceManager.GetString("fcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcs() As String
            Get
                Return ResourceManager.GetString("fcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fct() As String
            Get
                Return ResourceManager.GetString("fct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcu() As String
            Get
                Return ResourceManager.GetString("fcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcv() As String
            Get
                Return ResourceManager.GetString("fcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcw() As String
            Get
                Return ResourceManager.GetString("fcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcx() As String
            Get
                Return ResourceManager.GetString("fcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcy() As String
            Get
                Return ResourceManager.GetString("fcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcz() As String
            Get
                Return ResourceManager.GetString("fcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fda() As String
            Get
                Return ResourceManager.GetString("fda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdb() As String
            Get
                Return ResourceManager.GetString("fdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdc() As String
            Get
                Return ResourceManager.GetString("fdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdd() As String
            Get
                Return ResourceManager.GetString("fdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fde() As String
            Get
                Return ResourceManager.GetString("fde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdf() As String
            Get
                Return ResourceManager.GetString("fdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdg() As String
            Get
                Return ResourceManager.GetString("fdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdh() As String
            Get
                Return ResourceManager.GetString("fdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdi() As String
            Get
                Return ResourceManager.GetString("fdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdj() As String
            Get
                Return ResourceManager.GetString("fdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdk() As String
            Get
                Return ResourceManager.GetString("fdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdl() As String
            Get
                Return ResourceManager.GetString("fdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdm() As String
            Get
                Return ResourceManager.GetString("fdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdn() As String
            Get
                Return ResourceManager.GetString("fdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdo() As String
            Get
                Return ResourceManager.GetString("fdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdp() As String
            Get
                Return ResourceManager.GetString("fdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdq() As String
            Get
                Return ResourceManager.GetString("fdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdr() As String
            Get
                Return ResourceManager.GetString("fdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fds() As String
            Get
                Return ResourceManager.GetString("fds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdt() As String
            Get
                Return ResourceManager.GetString("fdt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdu() As String
            Get
                Return ResourceManager.GetString("fdu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdv() As String
            Get
                Return ResourceManager.GetString("fdv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdw() As String
            Get
                Return ResourceManager.GetString("fdw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdx() As String
            Get
                Return ResourceManager.GetString("fdx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdy() As String
            Get
                Return ResourceManager.GetString("fdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdz() As String
            Get
                Return ResourceManager.GetString("fdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fea() As String
            Get
                Return ResourceManager.GetString("fea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feb() As String
            Get
                Return ResourceManager.GetString("feb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fec() As String
            Get
                Return ResourceManager.GetString("fec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fed() As String
            Get
                Return ResourceManager.GetString("fed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fee() As String
            Get
                Return ResourceManager.GetString("fee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fef() As String
            Get
                Return ResourceManager.GetString("fef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feg() As String
            Get
                Return ResourceManager.GetString("feg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feh() As String
            Get
                Return ResourceManager.GetString("feh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fei() As String
            Get
                Return ResourceManager.GetString("fei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fej() As String
            Get
                Return ResourceManager.GetString("fej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fek() As String
            Get
                Return ResourceManager.GetString("fek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fel() As String
            Get
                Return ResourceManager.GetString("fel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fem() As String
            Get
                Return ResourceManager.GetString("fem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fen() As String
            Get
                Return ResourceManager.GetString("fen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feo() As String
            Get
                Return ResourceManager.GetString("feo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fep() As String
            Get
                Return ResourceManager.GetString("fep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feq() As String
            Get
                Return ResourceManager.GetString("feq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fer() As String
            Get
                Return ResourceManager.GetString("fer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fes() As String
            Get
                Return ResourceManager.GetString("fes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fet() As String
            Get
                Return ResourceManager.GetString("fet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feu() As String
            Get
                Return ResourceManager.GetString("feu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fev() As String
            Get
                Return ResourceManager.GetString("fev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property few() As String
            Get
                Return ResourceManager.GetString("few", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fex() As String
            Get
                Return ResourceManager.GetString("fex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fey() As String
            Get
                Return ResourceManager.GetString("fey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fez() As String
            Get
                Return ResourceManager.GetString("fez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ffa() As String
            Get
                Return ResourceManager.GetString("ffa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ffConf_show_vet_by_attending_on_select_vet() As String
            Get
                Return ResourceManager.GetString("ffConf_show_vet_by_attending_on_select_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fg() As String
            Get
                Return ResourceManager.GetString("fg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fho() As String
            Get
                Return ResourceManager.GetString("fho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhp() As String
            Get
                Return ResourceManager.GetString("fhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhq() As String
            Get
                Return ResourceManager.GetString("fhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhr() As String
            Get
                Return ResourceManager.GetString("fhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhs() As String
            Get
                Return ResourceManager.GetString("fhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fht() As String
            Get
                Return ResourceManager.GetString("fht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhu() As String
            Get
                Return ResourceManager.GetString("fhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhv() As String
            Get
                Return ResourceManager.GetString("fhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhw() As String
            Get
                Return ResourceManager.GetString("fhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhx() As String
            Get
                Return ResourceManager.GetString("fhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhz() As String
            Get
                Return ResourceManager.GetString("fhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fib() As String
            Get
                Return ResourceManager.GetString("fib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_apr() As String
            Get
                Return ResourceManager.GetString("FilaMonth_apr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_aug() As String
            Get
                Return ResourceManager.GetString("FilaMonth_aug", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_CHECK_UPDT_TXT() As String
            Get
                Return ResourceManager.GetString("FilaMonth_CHECK_UPDT_TXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_dece() As String
            Get
                Return ResourceManager.GetString("FilaMonth_dece", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_feb() As String
            Get
                Return ResourceManager.GetString("FilaMonth_feb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_Flag_off() As String
            Get
                Return ResourceManager.GetString("FilaMonth_Flag_off", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_Flag_On() As String
            Get
                Return ResourceManager.GetString("FilaMonth_Flag_On", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_jan() As String
            Get
                Return ResourceManager.GetString("FilaMonth_jan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_jul() As String
            Get
                Return ResourceManager.GetString("FilaMonth_jul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_jun() As String
            Get
                Return ResourceManager.GetString("FilaMonth_jun", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_mac() As String
            Get
                Return ResourceManager.GetString("FilaMonth_mac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_may() As String
            Get
                Return ResourceManager.GetString("FilaMonth_may", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_NOTIFICATION() As String
            Get
                Return ResourceManager.GetString("FilaMonth_NOTIFICATION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_nov() As String
            Get
                Return ResourceManager.GetString("FilaMonth_nov", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_oct() As String
            Get
                Return ResourceManager.GetString("FilaMonth_oct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_qrystr() As String
            Get
                Return ResourceManager.GetString("FilaMonth_qrystr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_sep() As String
            Get
                Return ResourceManager.GetString("FilaMonth_sep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_SQL_equ_apst() As String
            Get
                Return ResourceManager.GetString("FilaMonth_SQL_equ_apst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_SQL_UPDATE() As String
            Get
                Return ResourceManager.GetString("FilaMonth_SQL_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_updtqrystr() As String
            Get
                Return ResourceManager.GetString("FilaMonth_updtqrystr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_01() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_02() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_03() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_04() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_05() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_06() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_07() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_08() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_09() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_10() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_11() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FilaMonth_usrsql_12() As String
            Get
                Return ResourceManager.GetString("FilaMonth_usrsql_12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FILTER_AND_SPDTL_ITEM() As String
            Get
                Return ResourceManager.GetString("FILTER_AND_SPDTL_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FILTER_SP_KEY() As String
            Get
                Return ResourceManager.GetString("FILTER_SP_KEY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FILTER_SPEC_ITEM() As String
            Get
                Return ResourceManager.GetString("FILTER_SPEC_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fis() As String
            Get
                Return ResourceManager.GetString("fis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fit() As String
            Get
                Return ResourceManager.GetString("fit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiu() As String
            Get
                Return ResourceManager.GetString("fiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiv() As String
            Get
                Return ResourceManager.GetString("fiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiw() As String
            Get
                Return ResourceManager.GetString("fiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fix() As String
            Get
                Return ResourceManager.GetString("fix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiy() As String
            Get
                Return ResourceManager.GetString("fiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiz() As String
            Get
                Return ResourceManager.GetString("fiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fja() As String
            Get
                Return ResourceManager.GetString("fja", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fjb() As String
            Get
                Return ResourceManager.GetString("fjb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkl() As String
            Get
                Return ResourceManager.GetString("fkl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkm() As String
            Get
                Return ResourceManager.GetString("fkm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkn() As String
            Get
                Return ResourceManager.GetString("fkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fko() As String
            Get
                Return ResourceManager.GetString("fko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkp() As String
            Get
                Return ResourceManager.GetString("fkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkq() As String
            Get
                Return ResourceManager.GetString("fkq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkr() As String
            Get
                Return ResourceManager.GetString("fkr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fks() As String
            Get
                Return ResourceManager.GetString("fks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkt() As String
            Get
                Return ResourceManager.GetString("fkt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fku() As String
            Get
                Return ResourceManager.GetString("fku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkv() As String
            Get
                Return ResourceManager.GetString("fkv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkw() As String
            Get
                Return ResourceManager.GetString("fkw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkx() As String
            Get
                Return ResourceManager.GetString("fkx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fky() As String
            Get
                Return ResourceManager.GetString("fky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkz() As String
            Get
                Return ResourceManager.GetString("fkz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fla() As String
            Get
                Return ResourceManager.GetString("fla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flag() As String
            Get
                Return ResourceManager.GetString("flag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flag_False() As String
            Get
                Return ResourceManager.GetString("flag_False", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flag_True() As String
            Get
                Return ResourceManager.GetString("flag_True", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flb() As String
            Get
                Return ResourceManager.GetString("flb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flc() As String
            Get
                Return ResourceManager.GetString("flc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fld() As String
            Get
                Return ResourceManager.GetString("fld", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldAddress1() As String
            Get
                Return ResourceManager.GetString("FldAddress1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldAddress2() As String
            Get
                Return ResourceManager.GetString("FldAddress2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldClinicAddress() As String
            Get
                Return ResourceManager.GetString("FldClinicAddress", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldClinicLogo() As String
            Get
                Return ResourceManager.GetString("FldClinicLogo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldClinicTel() As String
            Get
                Return ResourceManager.GetString("FldClinicTel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDivideLine() As String
            Get
                Return ResourceManager.GetString("FldDivideLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm1() As String
            Get
                Return ResourceManager.GetString("FldDm1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm2() As String
            Get
                Return ResourceManager.GetString("FldDm2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm3() As String
            Get
                Return ResourceManager.GetString("FldDm3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm4() As String
            Get
                Return ResourceManager.GetString("FldDm4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm5() As String
            Get
                Return ResourceManager.GetString("FldDm5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldPostcodeCap() As String
            Get
                Return ResourceManager.GetString("FldPostcodeCap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldPostcodePrefix() As String
            Get
                Return ResourceManager.GetString("FldPostcodePrefix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldPostpaid() As String
            Get
                Return ResourceManager.GetString("FldPostpaid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fle() As String
            Get
                Return ResourceManager.GetString("fle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flf() As String
            Get
                Return ResourceManager.GetString("flf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flg() As String
            Get
                Return ResourceManager.GetString("flg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flh() As String
            Get
                Return ResourceManager.GetString("flh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fli() As String
            Get
                Return ResourceManager.GetString("fli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flp() As String
            Get
                Return ResourceManager.GetString("flp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FLT_CO_TYPE() As String
            Get
                Return ResourceManager.GetString("FLT_CO_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_E_K_SelGrid() As String
            Get
                Return ResourceManager.GetString("fMessage_E_K_SelGrid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_E_K_SelGrid1() As String
            Get
                Return ResourceManager.GetString("fMessage_E_K_SelGrid1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_E_T_Confirmation() As String
            Get
                Return ResourceManager.GetString("fMessage_E_T_Confirmation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_E_T_Selection() As String
            Get
                Return ResourceManager.GetString("fMessage_E_T_Selection", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_I_K_Delete() As String
            Get
                Return ResourceManager.GetString("fMessage_I_K_Delete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_I_K_Insert() As String
            Get
                Return ResourceManager.GetString("fMessage_I_K_Insert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_I_K_Update() As String
            Get
                Return ResourceManager.GetString("fMessage_I_K_Update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_Q_K_Cancel() As String
            Get
                Return ResourceManager.GetString("fMessage_Q_K_Cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_Q_K_Commit() As String
            Get
                Return ResourceManager.GetString("fMessage_Q_K_Commit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_Q_T_Commit() As String
            Get
                Return ResourceManager.GetString("fMessage_Q_T_Commit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMessage_Q_T_Confirmation() As String
            Get
                Return ResourceManager.GetString("fMessage_Q_T_Confirmation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fmr() As String
            Get
                Return ResourceManager.GetString("fmr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fMstGet_adapter() As String
            Get
                Return ResourceManager.GetString("fMstGet_adapter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_breed_name() As String
            Get
                Return ResourceManager.GetString("fn_breed_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_breed_pk() As String
            Get
                Return ResourceManager.GetString("fn_breed_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_build_pk() As String
            Get
                Return ResourceManager.GetString("fn_build_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_character_name() As String
            Get
                Return ResourceManager.GetString("fn_character_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_character_pk() As String
            Get
                Return ResourceManager.GetString("fn_character_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_hc_name() As String
            Get
                Return ResourceManager.GetString("fn_hc_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_hc_pk() As String
            Get
                Return ResourceManager.GetString("fn_hc_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_kind_index() As String
            Get
                Return ResourceManager.GetString("fn_kind_index", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fn_kind_pk() As String
            Get
                Return ResourceManager.GetString("fn_kind_pk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_CREATE_MSG1() As String
            Get
                Return ResourceManager.GetString("FOLDER_CREATE_MSG1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_CREATE_MSG2() As String
            Get
                Return ResourceManager.GetString("FOLDER_CREATE_MSG2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_IS_USED() As String
            Get
                Return ResourceManager.GetString("FOLDER_IS_USED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_WHICH_DO_YOU_SELECT() As String
            Get
                Return ResourceManager.GetString("FOLDER_WHICH_DO_YOU_SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FontName() As String
            Get
                Return ResourceManager.GetString("FontName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FontName2() As String
            Get
                Return ResourceManager.GetString("FontName2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FontName3() As String
            Get
                Return ResourceManager.GetString("FontName3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORM_TITLE_cfm() As String
            Get
                Return ResourceManager.GetString("FORM_TITLE_cfm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORMAT_1_LEFT() As String
            Get
                Return ResourceManager.GetString("FORMAT_1_LEFT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORMAT_1_RIGHT() As String
            Get
                Return ResourceManager.GetString("FORMAT_1_RIGHT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORMAT_2_LEFT() As String
            Get
                Return ResourceManager.GetString("FORMAT_2_LEFT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORMAT_2_RIGHT() As String
            Get
                Return ResourceManager.GetString("FORMAT_2_RIGHT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FORMAT_6() As String
            Get
                Return ResourceManager.GetString("FORMAT_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormCalendarEra() As String
            Get
                Return ResourceManager.GetString("FormCalendarEra", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormGeneralPw_Name() As String
            Get
                Return ResourceManager.GetString("FormGeneralPw_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormGeneralPw_Text() As String
            Get
                Return ResourceManager.GetString("FormGeneralPw_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormPetCommonFontFamilyName() As String
            Get
                Return ResourceManager.GetString("FormPetCommonFontFamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormPetCommonName() As String
            Get
                Return ResourceManager.GetString("FormPetCommonName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormPetCommonText() As String
            Get
                Return ResourceManager.GetString("FormPetCommonText", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormPrintTitle() As String
            Get
                Return ResourceManager.GetString("FormPrintTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormsName() As String
            Get
                Return ResourceManager.GetString("FormsName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FormVetStaff() As String
            Get
                Return ResourceManager.GetString("FormVetStaff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fqi() As String
            Get
                Return ResourceManager.GetString("fqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property framework() As String
            Get
                Return ResourceManager.GetString("framework", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FrameWorkChangeConfig() As String
            Get
                Return ResourceManager.GetString("FrameWorkChangeConfig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FROM_VALUE() As String
            Get
                Return ResourceManager.GetString("FROM_VALUE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fsk() As String
            Get
                Return ResourceManager.GetString("fsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fth() As String
            Get
                Return ResourceManager.GetString("fth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fullname() As String
            Get
                Return ResourceManager.GetString("fullname", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fux() As String
            Get
                Return ResourceManager.GetString("fux", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fuz() As String
            Get
                Return ResourceManager.GetString("fuz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FW_DSM_36SUS2() As String
            Get
                Return ResourceManager.GetString("FW_DSM_36SUS2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwa() As String
            Get
                Return ResourceManager.GetString("fwa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwb() As String
            Get
                Return ResourceManager.GetString("fwb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwc() As String
            Get
                Return ResourceManager.GetString("fwc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwd() As String
            Get
                Return ResourceManager.GetString("fwd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwe() As String
            Get
                Return ResourceManager.GetString("fwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwf() As String
            Get
                Return ResourceManager.GetString("fwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwg() As String
            Get
                Return ResourceManager.GetString("fwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxb() As String
            Get
                Return ResourceManager.GetString("fxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxn() As String
            Get
                Return ResourceManager.GetString("fxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxo() As String
            Get
                Return ResourceManager.GetString("fxo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxp() As String
            Get
                Return ResourceManager.GetString("fxp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxq() As String
            Get
                Return ResourceManager.GetString("fxq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxr() As String
            Get
                Return ResourceManager.GetString("fxr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxs() As String
            Get
                Return ResourceManager.GetString("fxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxt() As String
            Get
                Return ResourceManager.GetString("fxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyc() As String
            Get
                Return ResourceManager.GetString("fyc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyd() As String
            Get
                Return ResourceManager.GetString("fyd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fye() As String
            Get
                Return ResourceManager.GetString("fye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyf() As String
            Get
                Return ResourceManager.GetString("fyf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyg() As String
            Get
                Return ResourceManager.GetString("fyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyh() As String
            Get
                Return ResourceManager.GetString("fyh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyi() As String
            Get
                Return ResourceManager.GetString("fyi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyj() As String
            Get
                Return ResourceManager.GetString("fyj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyw() As String
            Get
                Return ResourceManager.GetString("fyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyx() As String
            Get
                Return ResourceManager.GetString("fyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyy() As String
            Get
                Return ResourceManager.GetString("fyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyz() As String
            Get
                Return ResourceManager.GetString("fyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fza() As String
            Get
                Return ResourceManager.GetString("fza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fzh() As String
            Get
                Return ResourceManager.GetString("fzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gaq() As String
            Get
                Return ResourceManager.GetString("gaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbj() As String
            Get
                Return ResourceManager.GetString("gbj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbk() As String
            Get
                Return ResourceManager.GetString("gbk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbl() As String
            Get
                Return ResourceManager.GetString("gbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gblCLINIC_LG() As String
            Get
                Return ResourceManager.GetString("gblCLINIC_LG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbm() As String
            Get
                Return ResourceManager.GetString("gbm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbn() As String
            Get
                Return ResourceManager.GetString("gbn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbo() As String
            Get
                Return ResourceManager.GetString("gbo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbp() As String
            Get
                Return ResourceManager.GetString("gbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbq() As String
            Get
                Return ResourceManager.GetString("gbq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbr() As String
            Get
                Return ResourceManager.GetString("gbr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbs() As String
            Get
                Return ResourceManager.GetString("gbs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbt() As String
            Get
                Return ResourceManager.GetString("gbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbu() As String
            Get
                Return ResourceManager.GetString("gbu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbv() As String
            Get
                Return ResourceManager.GetString("gbv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbw() As String
            Get
                Return ResourceManager.GetString("gbw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx() As String
            Get
                Return ResourceManager.GetString("gbx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_character_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("gbx_character_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_character_Name() As String
            Get
                Return ResourceManager.GetString("gbx_character_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_character_Text() As String
            Get
                Return ResourceManager.GetString("gbx_character_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_haircolor_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("gbx_haircolor_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_haircolor_Name() As String
            Get
                Return ResourceManager.GetString("gbx_haircolor_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx_haircolor_Text() As String
            Get
                Return ResourceManager.GetString("gbx_haircolor_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gby() As String
            Get
                Return ResourceManager.GetString("gby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbz() As String
            Get
                Return ResourceManager.GetString("gbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gca() As String
            Get
                Return ResourceManager.GetString("gca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcb() As String
            Get
                Return ResourceManager.GetString("gcb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcc() As String
            Get
                Return ResourceManager.GetString("gcc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcd() As String
            Get
                Return ResourceManager.GetString("gcd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gce() As String
            Get
                Return ResourceManager.GetString("gce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcf() As String
            Get
                Return ResourceManager.GetString("gcf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcg() As String
            Get
                Return ResourceManager.GetString("gcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gch() As String
            Get
                Return ResourceManager.GetString("gch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gci() As String
            Get
                Return ResourceManager.GetString("gci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcj() As String
            Get
                Return ResourceManager.GetString("gcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gck() As String
            Get
                Return ResourceManager.GetString("gck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcl() As String
            Get
                Return ResourceManager.GetString("gcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcm() As String
            Get
                Return ResourceManager.GetString("gcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn() As String
            Get
                Return ResourceManager.GetString("gcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_c1fg_col_img_category_cd() As String
            Get
                Return ResourceManager.GetString("gcn_c1fg_col_img_category_cd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_caption_confirm() As String
            Get
                Return ResourceManager.GetString("gcn_caption_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_caption_sys_name() As String
            Get
                Return ResourceManager.GetString("gcn_caption_sys_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_col_nm_img_category_cd() As String
            Get
                Return ResourceManager.GetString("gcn_col_nm_img_category_cd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_col_nm_img_category_nm() As String
            Get
                Return ResourceManager.GetString("gcn_col_nm_img_category_nm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_col_nm_img_category_seq() As String
            Get
                Return ResourceManager.GetString("gcn_col_nm_img_category_seq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_get_schema_nm() As String
            Get
                Return ResourceManager.GetString("gcn_get_schema_nm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_message_close_confirm() As String
            Get
                Return ResourceManager.GetString("gcn_message_close_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_message_notice_insert() As String
            Get
                Return ResourceManager.GetString("gcn_message_notice_insert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_message_notice_update() As String
            Get
                Return ResourceManager.GetString("gcn_message_notice_update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_message_post_confirm() As String
            Get
                Return ResourceManager.GetString("gcn_message_post_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_order_by_img_category_sort() As String
            Get
                Return ResourceManager.GetString("gcn_order_by_img_category_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_order_by_img_large_grp_sort() As String
            Get
                Return ResourceManager.GetString("gcn_order_by_img_large_grp_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_order_by_img_other_grp_sort() As String
            Get
                Return ResourceManager.GetString("gcn_order_by_img_other_grp_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_order_by_img_small_grp_sort() As String
            Get
                Return ResourceManager.GetString("gcn_order_by_img_small_grp_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn_where_img_category_cd() As String
            Get
                Return ResourceManager.GetString("gcn_where_img_category_cd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gco() As String
            Get
                Return ResourceManager.GetString("gco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcp() As String
            Get
                Return ResourceManager.GetString("gcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcq() As String
            Get
                Return ResourceManager.GetString("gcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcr() As String
            Get
                Return ResourceManager.GetString("gcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcs() As String
            Get
                Return ResourceManager.GetString("gcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gct() As String
            Get
                Return ResourceManager.GetString("gct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcu() As String
            Get
                Return ResourceManager.GetString("gcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcv() As String
            Get
                Return ResourceManager.GetString("gcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcw() As String
            Get
                Return ResourceManager.GetString("gcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcx() As String
            Get
                Return ResourceManager.GetString("gcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcy() As String
            Get
                Return ResourceManager.GetString("gcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcz() As String
            Get
                Return ResourceManager.GetString("gcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gda() As String
            Get
                Return ResourceManager.GetString("gda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdb() As String
            Get
                Return ResourceManager.GetString("gdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdc() As String
            Get
                Return ResourceManager.GetString("gdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdd() As String
            Get
                Return ResourceManager.GetString("gdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gde() As String
            Get
                Return ResourceManager.GetString("gde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdf() As String
            Get
                Return ResourceManager.GetString("gdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdg() As String
            Get
                Return ResourceManager.GetString("gdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdh() As String
            Get
                Return ResourceManager.GetString("gdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdi() As String
            Get
                Return ResourceManager.GetString("gdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdj() As String
            Get
                Return ResourceManager.GetString("gdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdk() As String
            Get
                Return ResourceManager.GetString("gdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdl() As String
            Get
                Return ResourceManager.GetString("gdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdm() As String
            Get
                Return ResourceManager.GetString("gdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdn() As String
            Get
                Return ResourceManager.GetString("gdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdo() As String
            Get
                Return ResourceManager.GetString("gdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdp() As String
            Get
                Return ResourceManager.GetString("gdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdq() As String
            Get
                Return ResourceManager.GetString("gdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdr() As String
            Get
                Return ResourceManager.GetString("gdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gds() As String
            Get
                Return ResourceManager.GetString("gds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdt() As String
            Get
                Return ResourceManager.GetString("gdt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdu() As String
            Get
                Return ResourceManager.GetString("gdu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdv() As String
            Get
                Return ResourceManager.GetString("gdv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdw() As String
            Get
                Return ResourceManager.GetString("gdw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdx() As String
            Get
                Return ResourceManager.GetString("gdx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdy() As String
            Get
                Return ResourceManager.GetString("gdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdz() As String
            Get
                Return ResourceManager.GetString("gdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gea() As String
            Get
                Return ResourceManager.GetString("gea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geb() As String
            Get
                Return ResourceManager.GetString("geb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gec() As String
            Get
                Return ResourceManager.GetString("gec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ged() As String
            Get
                Return ResourceManager.GetString("ged", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gee() As String
            Get
                Return ResourceManager.GetString("gee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gef() As String
            Get
                Return ResourceManager.GetString("gef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geg() As String
            Get
                Return ResourceManager.GetString("geg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geh() As String
            Get
                Return ResourceManager.GetString("geh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gei() As String
            Get
                Return ResourceManager.GetString("gei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gej() As String
            Get
                Return ResourceManager.GetString("gej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gek() As String
            Get
                Return ResourceManager.GetString("gek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gel() As String
            Get
                Return ResourceManager.GetString("gel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gem() As String
            Get
                Return ResourceManager.GetString("gem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gen() As String
            Get
                Return ResourceManager.GetString("gen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeneralLockMenu() As String
            Get
                Return ResourceManager.GetString("GeneralLockMenu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeneralLockMenuNoPwCaption() As String
            Get
                Return ResourceManager.GetString("GeneralLockMenuNoPwCaption", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeneralLockMenuNoPwMsg() As String
            Get
                Return ResourceManager.GetString("GeneralLockMenuNoPwMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GeneralPwMsg() As String
            Get
                Return ResourceManager.GetString("GeneralPwMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geo() As String
            Get
                Return ResourceManager.GetString("geo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gep() As String
            Get
                Return ResourceManager.GetString("gep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geu() As String
            Get
                Return ResourceManager.GetString("geu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gfe() As String
            Get
                Return ResourceManager.GetString("gfe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gfs() As String
            Get
                Return ResourceManager.GetString("gfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gga() As String
            Get
                Return ResourceManager.GetString("gga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjo() As String
            Get
                Return ResourceManager.GetString("gjo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjp() As String
            Get
                Return ResourceManager.GetString("gjp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjq() As String
            Get
                Return ResourceManager.GetString("gjq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjr() As String
            Get
                Return ResourceManager.GetString("gjr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjs() As String
            Get
                Return ResourceManager.GetString("gjs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjt() As String
            Get
                Return ResourceManager.GetString("gjt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjv() As String
            Get
                Return ResourceManager.GetString("gjv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjx() As String
            Get
                Return ResourceManager.GetString("gjx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjz() As String
            Get
                Return ResourceManager.GetString("gjz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkb() As String
            Get
                Return ResourceManager.GetString("gkb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkd() As String
            Get
                Return ResourceManager.GetString("gkd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkf() As String
            Get
                Return ResourceManager.GetString("gkf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkh() As String
            Get
                Return ResourceManager.GetString("gkh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkj() As String
            Get
                Return ResourceManager.GetString("gkj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkk() As String
            Get
                Return ResourceManager.GetString("gkk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkl() As String
            Get
                Return ResourceManager.GetString("gkl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkm() As String
            Get
                Return ResourceManager.GetString("gkm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkn() As String
            Get
                Return ResourceManager.GetString("gkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gko() As String
            Get
                Return ResourceManager.GetString("gko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkp() As String
            Get
                Return ResourceManager.GetString("gkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkr() As String
            Get
                Return ResourceManager.GetString("gkr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkt() As String
            Get
                Return ResourceManager.GetString("gkt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gku() As String
            Get
                Return ResourceManager.GetString("gku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkv() As String
            Get
                Return ResourceManager.GetString("gkv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkw() As String
            Get
                Return ResourceManager.GetString("gkw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkx() As String
            Get
                Return ResourceManager.GetString("gkx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gky() As String
            Get
                Return ResourceManager.GetString("gky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkz() As String
            Get
                Return ResourceManager.GetString("gkz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gla() As String
            Get
                Return ResourceManager.GetString("gla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glb() As String
            Get
                Return ResourceManager.GetString("glb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glc() As String
            Get
                Return ResourceManager.GetString("glc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gld() As String
            Get
                Return ResourceManager.GetString("gld", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gle() As String
            Get
                Return ResourceManager.GetString("gle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gll() As String
            Get
                Return ResourceManager.GetString("gll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glm() As String
            Get
                Return ResourceManager.GetString("glm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gln() As String
            Get
                Return ResourceManager.GetString("gln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glo() As String
            Get
                Return ResourceManager.GetString("glo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glp() As String
            Get
                Return ResourceManager.GetString("glp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glq() As String
            Get
                Return ResourceManager.GetString("glq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glr() As String
            Get
                Return ResourceManager.GetString("glr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gls() As String
            Get
                Return ResourceManager.GetString("gls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glt() As String
            Get
                Return ResourceManager.GetString("glt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glu() As String
            Get
                Return ResourceManager.GetString("glu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glv() As String
            Get
                Return ResourceManager.GetString("glv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glw() As String
            Get
                Return ResourceManager.GetString("glw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glx() As String
            Get
                Return ResourceManager.GetString("glx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gly() As String
            Get
                Return ResourceManager.GetString("gly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glz() As String
            Get
                Return ResourceManager.GetString("glz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gm() As String
            Get
                Return ResourceManager.GetString("gm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmf() As String
            Get
                Return ResourceManager.GetString("gmf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmg() As String
            Get
                Return ResourceManager.GetString("gmg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmh() As String
            Get
                Return ResourceManager.GetString("gmh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmi() As String
            Get
                Return ResourceManager.GetString("gmi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Gothic9() As String
            Get
                Return ResourceManager.GetString("Gothic9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gp() As String
            Get
                Return ResourceManager.GetString("gp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpf() As String
            Get
                Return ResourceManager.GetString("gpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpg() As String
            Get
                Return ResourceManager.GetString("gpg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpk() As String
            Get
                Return ResourceManager.GetString("gpk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpl() As String
            Get
                Return ResourceManager.GetString("gpl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpp() As String
            Get
                Return ResourceManager.GetString("gpp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpq() As String
            Get
                Return ResourceManager.GetString("gpq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpw() As String
            Get
                Return ResourceManager.GetString("gpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqj() As String
            Get
                Return ResourceManager.GetString("gqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqk() As String
            Get
                Return ResourceManager.GetString("gqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gql() As String
            Get
                Return ResourceManager.GetString("gql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqm() As String
            Get
                Return ResourceManager.GetString("gqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqn() As String
            Get
                Return ResourceManager.GetString("gqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqo() As String
            Get
                Return ResourceManager.GetString("gqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqp() As String
            Get
                Return ResourceManager.GetString("gqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqq() As String
            Get
                Return ResourceManager.GetString("gqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqr() As String
            Get
                Return ResourceManager.GetString("gqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqs() As String
            Get
                Return ResourceManager.GetString("gqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRD_FIL_CRITICALN() As String
            Get
                Return ResourceManager.GetString("GRD_FIL_CRITICALN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRD_FIL_VIS_MONT() As String
            Get
                Return ResourceManager.GetString("GRD_FIL_VIS_MONT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRD_FIL_VIS_TYPE() As String
            Get
                Return ResourceManager.GetString("GRD_FIL_VIS_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid_Col() As String
            Get
                Return ResourceManager.GetString("Grid_Col", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRID_COL_SEPARATOR() As String
            Get
                Return ResourceManager.GetString("GRID_COL_SEPARATOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid_Col_SET_ID() As String
            Get
                Return ResourceManager.GetString("Grid_Col_SET_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Grid_Col_SET_NAME() As String
            Get
                Return ResourceManager.GetString("Grid_Col_SET_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRID_COLUMN_NOTHING_CHECKBOX() As String
            Get
                Return ResourceManager.GetString("GRID_COLUMN_NOTHING_CHECKBOX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRID_FIL_CRITI_ID() As String
            Get
                Return ResourceManager.GetString("GRID_FIL_CRITI_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRID_FIL_SEQUENCE_NUM() As String
            Get
                Return ResourceManager.GetString("GRID_FIL_SEQUENCE_NUM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GROUP_NAME_ADDED() As String
            Get
                Return ResourceManager.GetString("GROUP_NAME_ADDED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox2_Font_FamilyName() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Font_FamilyName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox2_Name() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox2_Text() As String
            Get
                Return ResourceManager.GetString("GroupBox2_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox_Name() As String
            Get
                Return ResourceManager.GetString("GroupBox_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox_Name2() As String
            Get
                Return ResourceManager.GetString("GroupBox_Name2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox_Text() As String
            Get
                Return ResourceManager.GetString("GroupBox_Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GroupBox_Text2() As String
            Get
                Return ResourceManager.GetString("GroupBox_Text2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GRP_NAME() As String
            Get
                Return ResourceManager.GetString("GRP_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsk() As String
            Get
                Return ResourceManager.GetString("gsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsl() As String
            Get
                Return ResourceManager.GetString("gsl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsm() As String
            Get
                Return ResourceManager.GetString("gsm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsn() As String
            Get
                Return ResourceManager.GetString("gsn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gso() As String
            Get
                Return ResourceManager.GetString("gso", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsp() As String
            Get
                Return ResourceManager.GetString("gsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsq() As String
            Get
                Return ResourceManager.GetString("gsq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsr() As String
            Get
                Return ResourceManager.GetString("gsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gss() As String
            Get
                Return ResourceManager.GetString("gss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gst() As String
            Get
                Return ResourceManager.GetString("gst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsu() As String
            Get
                Return ResourceManager.GetString("gsu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsv() As String
            Get
                Return ResourceManager.GetString("gsv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsw() As String
            Get
                Return ResourceManager.GetString("gsw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsx() As String
            Get
                Return ResourceManager.GetString("gsx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsy() As String
            Get
                Return ResourceManager.GetString("gsy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsz() As String
            Get
                Return ResourceManager.GetString("gsz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gta() As String
            Get
                Return ResourceManager.GetString("gta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtb() As String
            Get
                Return ResourceManager.GetString("gtb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtc() As String
            Get
                Return ResourceManager.GetString("gtc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtd() As String
            Get
                Return ResourceManager.GetString("gtd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gte() As String
            Get
                Return ResourceManager.GetString("gte", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtf() As String
            Get
                Return ResourceManager.GetString("gtf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtg() As String
            Get
                Return ResourceManager.GetString("gtg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gth() As String
            Get
                Return ResourceManager.GetString("gth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gti() As String
            Get
                Return ResourceManager.GetString("gti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtj() As String
            Get
                Return ResourceManager.GetString("gtj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtk() As String
            Get
                Return ResourceManager.GetString("gtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtp() As String
            Get
                Return ResourceManager.GetString("gtp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gvt() As String
            Get
                Return ResourceManager.GetString("gvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwm() As String
            Get
                Return ResourceManager.GetString("gwm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwn() As String
            Get
                Return ResourceManager.GetString("gwn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwq() As String
            Get
                Return ResourceManager.GetString("gwq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwr() As String
            Get
                Return ResourceManager.GetString("gwr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwu() As String
            Get
                Return ResourceManager.GetString("gwu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwv() As String
            Get
                Return ResourceManager.GetString("gwv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxb() As String
            Get
                Return ResourceManager.GetString("gxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxc() As String
            Get
                Return ResourceManager.GetString("gxc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxi() As String
            Get
                Return ResourceManager.GetString("gxi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxm() As String
            Get
                Return ResourceManager.GetString("gxm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxn() As String
            Get
                Return ResourceManager.GetString("gxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxt() As String
            Get
                Return ResourceManager.GetString("gxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxx() As String
            Get
                Return ResourceManager.GetString("gxx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxy() As String
            Get
                Return ResourceManager.GetString("gxy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gye() As String
            Get
                Return ResourceManager.GetString("gye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzd() As String
            Get
                Return ResourceManager.GetString("gzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gze() As String
            Get
                Return ResourceManager.GetString("gze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzf() As String
            Get
                Return ResourceManager.GetString("gzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzg() As String
            Get
                Return ResourceManager.GetString("gzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzh() As String
            Get
                Return ResourceManager.GetString("gzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzi() As String
            Get
                Return ResourceManager.GetString("gzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzj() As String
            Get
                Return ResourceManager.GetString("gzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzk() As String
            Get
                Return ResourceManager.GetString("gzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzl() As String
            Get
                Return ResourceManager.GetString("gzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzm() As String
            Get
                Return ResourceManager.GetString("gzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzn() As String
            Get
                Return ResourceManager.GetString("gzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzo() As String
            Get
                Return ResourceManager.GetString("gzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzp() As String
            Get
                Return ResourceManager.GetString("gzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzq() As String
            Get
                Return ResourceManager.GetString("gzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property h() As String
            Get
                Return ResourceManager.GetString("h", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property h1_bold() As String
            Get
                Return ResourceManager.GetString("h1_bold", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property h1_font_size() As String
            Get
                Return ResourceManager.GetString("h1_font_size", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property h2_text() As String
            Get
                Return ResourceManager.GetString("h2_text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HASHI_NUM() As String
            Get
                Return ResourceManager.GetString("HASHI_NUM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_DST_NOTSU() As String
            Get
                Return ResourceManager.GetString("HEADER_DST_NOTSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_HIN_CD() As String
            Get
                Return ResourceManager.GetString("HEADER_HIN_CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_HIN_NAME() As String
            Get
                Return ResourceManager.GetString("HEADER_HIN_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_JUCHU_NOTSU() As String
            Get
                Return ResourceManager.GetString("HEADER_JUCHU_NOTSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_KEY_KBN() As String
            Get
                Return ResourceManager.GetString("HEADER_KEY_KBN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_KEY_KBN_NAME() As String
            Get
                Return ResourceManager.GetString("HEADER_KEY_KBN_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_NIYAKU() As String
            Get
                Return ResourceManager.GetString("HEADER_NIYAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_NOUKItUUNTIN() As String
            Get
                Return ResourceManager.GetString("HEADER_NOUKItUUNTIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_NOUKItUUNTIN_TAX_IN() As String
            Get
                Return ResourceManager.GetString("HEADER_NOUKItUUNTIN_TAX_IN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_ORG_NOTSU() As String
            Get
                Return ResourceManager.GetString("HEADER_ORG_NOTSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_RYOKIN_END_DATE() As String
            Get
                Return ResourceManager.GetString("HEADER_RYOKIN_END_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_RYOKIN_KG() As String
            Get
                Return ResourceManager.GetString("HEADER_RYOKIN_KG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_RYOKIN_STRT_DATE() As String
            Get
                Return ResourceManager.GetString("HEADER_RYOKIN_STRT_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_SAVE_DATE() As String
            Get
                Return ResourceManager.GetString("HEADER_SAVE_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_SAVE_DATE_END() As String
            Get
                Return ResourceManager.GetString("HEADER_SAVE_DATE_END", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_SISHO_CD() As String
            Get
                Return ResourceManager.GetString("HEADER_SISHO_CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HEADER_SISHO_NAME() As String
            Get
                Return ResourceManager.GetString("HEADER_SISHO_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property HELP_FILE_RYOKIN_IMPORT() As String
            Get
                Return ResourceManager.GetString("HELP_FILE_RYOKIN_IMPORT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgq() As String
            Get
                Return ResourceManager.GetString("hgq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgr() As String
            Get
                Return ResourceManager.GetString("hgr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgs() As String
            Get
                Return ResourceManager.GetString("hgs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgt() As String
            Get
                Return ResourceManager.GetString("hgt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgu() As String
            Get
                Return ResourceManager.GetString("hgu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgv() As String
            Get
                Return ResourceManager.GetString("hgv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgw() As String
            Get
                Return ResourceManager.GetString("hgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgx() As String
            Get
                Return ResourceManager.GetString("hgx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgy() As String
            Get
                Return ResourceManager.GetString("hgy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgz() As String
            Get
                Return ResourceManager.GetString("hgz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hha() As String
            Get
                Return ResourceManager.GetString("hha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhb() As String
            Get
                Return ResourceManager.GetString("hhb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhc() As String
            Get
                Return ResourceManager.GetString("hhc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhd() As String
            Get
                Return ResourceManager.GetString("hhd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhe() As String
            Get
                Return ResourceManager.GetString("hhe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhf() As String
            Get
                Return ResourceManager.GetString("hhf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhg() As String
            Get
                Return ResourceManager.GetString("hhg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhh() As String
            Get
                Return ResourceManager.GetString("hhh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhi() As String
            Get
                Return ResourceManager.GetString("hhi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhj() As String
            Get
                Return ResourceManager.GetString("hhj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhk() As String
            Get
                Return ResourceManager.GetString("hhk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhl() As String
            Get
                Return ResourceManager.GetString("hhl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhm() As String
            Get
                Return ResourceManager.GetString("hhm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhn() As String
            Get
                Return ResourceManager.GetString("hhn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hho() As String
            Get
                Return ResourceManager.GetString("hho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhp() As String
            Get
                Return ResourceManager.GetString("hhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhq() As String
            Get
                Return ResourceManager.GetString("hhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhr() As String
            Get
                Return ResourceManager.GetString("hhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhs() As String
            Get
                Return ResourceManager.GetString("hhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hht() As String
            Get
                Return ResourceManager.GetString("hht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhu() As String
            Get
                Return ResourceManager.GetString("hhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhv() As String
            Get
                Return ResourceManager.GetString("hhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhw() As String
            Get
                Return ResourceManager.GetString("hhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhx() As String
            Get
                Return ResourceManager.GetString("hhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhy() As String
            Get
                Return ResourceManager.GetString("hhy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhz() As String
            Get
                Return ResourceManager.GetString("hhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hia() As String
            Get
                Return ResourceManager.GetString("hia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hib() As String
            Get
                Return ResourceManager.GetString("hib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hic() As String
            Get
                Return ResourceManager.GetString("hic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hid() As String
            Get
                Return ResourceManager.GetString("hid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hie() As String
            Get
                Return ResourceManager.GetString("hie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hif() As String
            Get
                Return ResourceManager.GetString("hif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hig() As String
            Get
                Return ResourceManager.GetString("hig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hih() As String
            Get
                Return ResourceManager.GetString("hih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hii() As String
            Get
                Return ResourceManager.GetString("hii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hiu() As String
            Get
                Return ResourceManager.GetString("hiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hjc() As String
            Get
                Return ResourceManager.GetString("hjc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hll() As String
            Get
                Return ResourceManager.GetString("hll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlm() As String
            Get
                Return ResourceManager.GetString("hlm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hln() As String
            Get
                Return ResourceManager.GetString("hln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlu() As String
            Get
                Return ResourceManager.GetString("hlu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlv() As String
            Get
                Return ResourceManager.GetString("hlv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlw() As String
            Get
                Return ResourceManager.GetString("hlw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlx() As String
            Get
                Return ResourceManager.GetString("hlx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hly() As String
            Get
                Return ResourceManager.GetString("hly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hlz() As String
            Get
                Return ResourceManager.GetString("hlz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hma() As String
            Get
                Return ResourceManager.GetString("hma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmb() As String
            Get
                Return ResourceManager.GetString("hmb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmc() As String
            Get
                Return ResourceManager.GetString("hmc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmd() As String
            Get
                Return ResourceManager.GetString("hmd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hme() As String
            Get
                Return ResourceManager.GetString("hme", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmf() As String
            Get
                Return ResourceManager.GetString("hmf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmg() As String
            Get
                Return ResourceManager.GetString("hmg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmh() As String
            Get
                Return ResourceManager.GetString("hmh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmi() As String
            Get
                Return ResourceManager.GetString("hmi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmj() As String
            Get
                Return ResourceManager.GetString("hmj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmk() As String
            Get
                Return ResourceManager.GetString("hmk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hml() As String
            Get
                Return ResourceManager.GetString("hml", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmm() As String
            Get
                Return ResourceManager.GetString("hmm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmn() As String
            Get
                Return ResourceManager.GetString("hmn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmo() As String
            Get
                Return ResourceManager.GetString("hmo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmp() As String
            Get
                Return ResourceManager.GetString("hmp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmq() As String
            Get
                Return ResourceManager.GetString("hmq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmr() As String
            Get
                Return ResourceManager.GetString("hmr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hms() As String
            Get
                Return ResourceManager.GetString("hms", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmt() As String
            Get
                Return ResourceManager.GetString("hmt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmu() As String
            Get
                Return ResourceManager.GetString("hmu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmv() As String
            Get
                Return ResourceManager.GetString("hmv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmw() As String
            Get
                Return ResourceManager.GetString("hmw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmx() As String
            Get
                Return ResourceManager.GetString("hmx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmy() As String
            Get
                Return ResourceManager.GetString("hmy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hmz() As String
            Get
                Return ResourceManager.GetString("hmz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hna() As String
            Get
                Return ResourceManager.GetString("hna", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnb() As String
            Get
                Return ResourceManager.GetString("hnb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnc() As String
            Get
                Return ResourceManager.GetString("hnc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnd() As String
            Get
                Return ResourceManager.GetString("hnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hne() As String
            Get
                Return ResourceManager.GetString("hne", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnf() As String
            Get
                Return ResourceManager.GetString("hnf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hng() As String
            Get
                Return ResourceManager.GetString("hng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnh() As String
            Get
                Return ResourceManager.GetString("hnh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hni() As String
            Get
                Return ResourceManager.GetString("hni", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnj() As String
            Get
                Return ResourceManager.GetString("hnj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnk() As String
            Get
                Return ResourceManager.GetString("hnk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnl() As String
            Get
                Return ResourceManager.GetString("hnl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnm() As String
            Get
                Return ResourceManager.GetString("hnm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnn() As String
            Get
                Return ResourceManager.GetString("hnn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hno() As String
            Get
                Return ResourceManager.GetString("hno", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hnp() As String
            Get
                Return ResourceManager.GetString("hnp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hosoku_1() As String
            Get
                Return ResourceManager.GetString("hosoku_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hqy() As String
            Get
                Return ResourceManager.GetString("hqy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hsr() As String
            Get
                Return ResourceManager.GetString("hsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hss() As String
            Get
                Return ResourceManager.GetString("hss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property htc() As String
            Get
                Return ResourceManager.GetString("htc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property htd() As String
            Get
                Return ResourceManager.GetString("htd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwd() As String
            Get
                Return ResourceManager.GetString("hwd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwe() As String
            Get
                Return ResourceManager.GetString("hwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwf() As String
            Get
                Return ResourceManager.GetString("hwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwg() As String
            Get
                Return ResourceManager.GetString("hwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwh() As String
            Get
                Return ResourceManager.GetString("hwh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwi() As String
            Get
                Return ResourceManager.GetString("hwi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwj() As String
            Get
                Return ResourceManager.GetString("hwj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwk() As String
            Get
                Return ResourceManager.GetString("hwk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwq() As String
            Get
                Return ResourceManager.GetString("hwq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxb() As String
            Get
                Return ResourceManager.GetString("hxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxn() As String
            Get
                Return ResourceManager.GetString("hxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxo() As String
            Get
                Return ResourceManager.GetString("hxo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxs() As String
            Get
                Return ResourceManager.GetString("hxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxt() As String
            Get
                Return ResourceManager.GetString("hxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxu() As String
            Get
                Return ResourceManager.GetString("hxu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxv() As String
            Get
                Return ResourceManager.GetString("hxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyn() As String
            Get
                Return ResourceManager.GetString("hyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyo() As String
            Get
                Return ResourceManager.GetString("hyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyp() As String
            Get
                Return ResourceManager.GetString("hyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyphen() As String
            Get
                Return ResourceManager.GetString("hyphen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyq() As String
            Get
                Return ResourceManager.GetString("hyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyr() As String
            Get
                Return ResourceManager.GetString("hyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hys() As String
            Get
                Return ResourceManager.GetString("hys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyt() As String
            Get
                Return ResourceManager.GetString("hyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyu() As String
            Get
                Return ResourceManager.GetString("hyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyv() As String
            Get
                Return ResourceManager.GetString("hyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyw() As String
            Get
                Return ResourceManager.GetString("hyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyx() As String
            Get
                Return ResourceManager.GetString("hyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyy() As String
            Get
                Return ResourceManager.GetString("hyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyz() As String
            Get
                Return ResourceManager.GetString("hyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hza() As String
            Get
                Return ResourceManager.GetString("hza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzb() As String
            Get
                Return ResourceManager.GetString("hzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzc() As String
            Get
                Return ResourceManager.GetString("hzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzd() As String
            Get
                Return ResourceManager.GetString("hzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hze() As String
            Get
                Return ResourceManager.GetString("hze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzf() As String
            Get
                Return ResourceManager.GetString("hzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzg() As String
            Get
                Return ResourceManager.GetString("hzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzh() As String
            Get
                Return ResourceManager.GetString("hzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzi() As String
            Get
                Return ResourceManager.GetString("hzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzj() As String
            Get
                Return ResourceManager.GetString("hzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzk() As String
            Get
                Return ResourceManager.GetString("hzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzl() As String
            Get
                Return ResourceManager.GetString("hzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzm() As String
            Get
                Return ResourceManager.GetString("hzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzn() As String
            Get
                Return ResourceManager.GetString("hzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzo() As String
            Get
                Return ResourceManager.GetString("hzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzp() As String
            Get
                Return ResourceManager.GetString("hzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzq() As String
            Get
                Return ResourceManager.GetString("hzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzr() As String
            Get
                Return ResourceManager.GetString("hzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzs() As String
            Get
                Return ResourceManager.GetString("hzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzt() As String
            Get
                Return ResourceManager.GetString("hzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzu() As String
            Get
                Return ResourceManager.GetString("hzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzv() As String
            Get
                Return ResourceManager.GetString("hzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzw() As String
            Get
                Return ResourceManager.GetString("hzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzx() As String
            Get
                Return ResourceManager.GetString("hzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzy() As String
            Get
                Return ResourceManager.GetString("hzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzz() As String
            Get
                Return ResourceManager.GetString("hzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property i() As String
            Get
                Return ResourceManager.GetString("i", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaa() As String
            Get
                Return ResourceManager.GetString("iaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iab() As String
            Get
                Return ResourceManager.GetString("iab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iac() As String
            Get
                Return ResourceManager.GetString("iac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iad() As String
            Get
                Return ResourceManager.GetString("iad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iae() As String
            Get
                Return ResourceManager.GetString("iae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaf() As String
            Get
                Return ResourceManager.GetString("iaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iag() As String
            Get
                Return ResourceManager.GetString("iag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iah() As String
            Get
                Return ResourceManager.GetString("iah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iai() As String
            Get
                Return ResourceManager.GetString("iai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaj() As String
            Get
                Return ResourceManager.GetString("iaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iak() As String
            Get
                Return ResourceManager.GetString("iak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ial() As String
            Get
                Return ResourceManager.GetString("ial", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iam() As String
            Get
                Return ResourceManager.GetString("iam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ian() As String
            Get
                Return ResourceManager.GetString("ian", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iao() As String
            Get
                Return ResourceManager.GetString("iao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iap() As String
            Get
                Return ResourceManager.GetString("iap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaq() As String
            Get
                Return ResourceManager.GetString("iaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iar() As String
            Get
                Return ResourceManager.GetString("iar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ias() As String
            Get
                Return ResourceManager.GetString("ias", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iat() As String
            Get
                Return ResourceManager.GetString("iat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iau() As String
            Get
                Return ResourceManager.GetString("iau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iav() As String
            Get
                Return ResourceManager.GetString("iav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaw() As String
            Get
                Return ResourceManager.GetString("iaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iax() As String
            Get
                Return ResourceManager.GetString("iax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iay() As String
            Get
                Return ResourceManager.GetString("iay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaz() As String
            Get
                Return ResourceManager.GetString("iaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iba() As String
            Get
                Return ResourceManager.GetString("iba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibb() As String
            Get
                Return ResourceManager.GetString("ibb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibc() As String
            Get
                Return ResourceManager.GetString("ibc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibd() As String
            Get
                Return ResourceManager.GetString("ibd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibe() As String
            Get
                Return ResourceManager.GetString("ibe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibf() As String
            Get
                Return ResourceManager.GetString("ibf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibg() As String
            Get
                Return ResourceManager.GetString("ibg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibh() As String
            Get
                Return ResourceManager.GetString("ibh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibi() As String
            Get
                Return ResourceManager.GetString("ibi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibj() As String
            Get
                Return ResourceManager.GetString("ibj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibk() As String
            Get
                Return ResourceManager.GetString("ibk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibr() As String
            Get
                Return ResourceManager.GetString("ibr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibs() As String
            Get
                Return ResourceManager.GetString("ibs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibt() As String
            Get
                Return ResourceManager.GetString("ibt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibu() As String
            Get
                Return ResourceManager.GetString("ibu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifj() As String
            Get
                Return ResourceManager.GetString("ifj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifk() As String
            Get
                Return ResourceManager.GetString("ifk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifo() As String
            Get
                Return ResourceManager.GetString("ifo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifp() As String
            Get
                Return ResourceManager.GetString("ifp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifq() As String
            Get
                Return ResourceManager.GetString("ifq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifr() As String
            Get
                Return ResourceManager.GetString("ifr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifs() As String
            Get
                Return ResourceManager.GetString("ifs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ift() As String
            Get
                Return ResourceManager.GetString("ift", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifu() As String
            Get
                Return ResourceManager.GetString("ifu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifv() As String
            Get
                Return ResourceManager.GetString("ifv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifw() As String
            Get
                Return ResourceManager.GetString("ifw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifx() As String
            Get
                Return ResourceManager.GetString("ifx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ify() As String
            Get
                Return ResourceManager.GetString("ify", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifz() As String
            Get
                Return ResourceManager.GetString("ifz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iga() As String
            Get
                Return ResourceManager.GetString("iga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igb() As String
            Get
                Return ResourceManager.GetString("igb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igc() As String
            Get
                Return ResourceManager.GetString("igc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igd() As String
            Get
                Return ResourceManager.GetString("igd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igv() As String
            Get
                Return ResourceManager.GetString("igv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igw() As String
            Get
                Return ResourceManager.GetString("igw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igx() As String
            Get
                Return ResourceManager.GetString("igx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igy() As String
            Get
                Return ResourceManager.GetString("igy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igz() As String
            Get
                Return ResourceManager.GetString("igz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iha() As String
            Get
                Return ResourceManager.GetString("iha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihb() As String
            Get
                Return ResourceManager.GetString("ihb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihc() As String
            Get
                Return ResourceManager.GetString("ihc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihd() As String
            Get
                Return ResourceManager.GetString("ihd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihe() As String
            Get
                Return ResourceManager.GetString("ihe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihf() As String
            Get
                Return ResourceManager.GetString("ihf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihg() As String
            Get
                Return ResourceManager.GetString("ihg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihh() As String
            Get
                Return ResourceManager.GetString("ihh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihi() As String
            Get
                Return ResourceManager.GetString("ihi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihj() As String
            Get
                Return ResourceManager.GetString("ihj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihk() As String
            Get
                Return ResourceManager.GetString("ihk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihl() As String
            Get
                Return ResourceManager.GetString("ihl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihm() As String
            Get
                Return ResourceManager.GetString("ihm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihn() As String
            Get
                Return ResourceManager.GetString("ihn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iho() As String
            Get
                Return ResourceManager.GetString("iho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihp() As String
            Get
                Return ResourceManager.GetString("ihp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihq() As String
            Get
                Return ResourceManager.GetString("ihq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihr() As String
            Get
                Return ResourceManager.GetString("ihr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihs() As String
            Get
                Return ResourceManager.GetString("ihs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iht() As String
            Get
                Return ResourceManager.GetString("iht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihu() As String
            Get
                Return ResourceManager.GetString("ihu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihv() As String
            Get
                Return ResourceManager.GetString("ihv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihw() As String
            Get
                Return ResourceManager.GetString("ihw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihx() As String
            Get
                Return ResourceManager.GetString("ihx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihy() As String
            Get
                Return ResourceManager.GetString("ihy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihz() As String
            Get
                Return ResourceManager.GetString("ihz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iia() As String
            Get
                Return ResourceManager.GetString("iia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iib() As String
            Get
                Return ResourceManager.GetString("iib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iic() As String
            Get
                Return ResourceManager.GetString("iic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iid() As String
            Get
                Return ResourceManager.GetString("iid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iie() As String
            Get
                Return ResourceManager.GetString("iie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iif() As String
            Get
                Return ResourceManager.GetString("iif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iig() As String
            Get
                Return ResourceManager.GetString("iig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iih() As String
            Get
                Return ResourceManager.GetString("iih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iii() As String
            Get
                Return ResourceManager.GetString("iii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iij() As String
            Get
                Return ResourceManager.GetString("iij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iik() As String
            Get
                Return ResourceManager.GetString("iik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iil() As String
            Get
                Return ResourceManager.GetString("iil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iim() As String
            Get
                Return ResourceManager.GetString("iim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iin() As String
            Get
                Return ResourceManager.GetString("iin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iio() As String
            Get
                Return ResourceManager.GetString("iio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iip() As String
            Get
                Return ResourceManager.GetString("iip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiq() As String
            Get
                Return ResourceManager.GetString("iiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iir() As String
            Get
                Return ResourceManager.GetString("iir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iis() As String
            Get
                Return ResourceManager.GetString("iis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iit() As String
            Get
                Return ResourceManager.GetString("iit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiu() As String
            Get
                Return ResourceManager.GetString("iiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiv() As String
            Get
                Return ResourceManager.GetString("iiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiw() As String
            Get
                Return ResourceManager.GetString("iiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiz() As String
            Get
                Return ResourceManager.GetString("iiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ija() As String
            Get
                Return ResourceManager.GetString("ija", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijb() As String
            Get
                Return ResourceManager.GetString("ijb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijc() As String
            Get
                Return ResourceManager.GetString("ijc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijd() As String
            Get
                Return ResourceManager.GetString("ijd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ije() As String
            Get
                Return ResourceManager.GetString("ije", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijf() As String
            Get
                Return ResourceManager.GetString("ijf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijg() As String
            Get
                Return ResourceManager.GetString("ijg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijh() As String
            Get
                Return ResourceManager.GetString("ijh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iji() As String
            Get
                Return ResourceManager.GetString("iji", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijj() As String
            Get
                Return ResourceManager.GetString("ijj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijk() As String
            Get
                Return ResourceManager.GetString("ijk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijl() As String
            Get
                Return ResourceManager.GetString("ijl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijm() As String
            Get
                Return ResourceManager.GetString("ijm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijn() As String
            Get
                Return ResourceManager.GetString("ijn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijo() As String
            Get
                Return ResourceManager.GetString("ijo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijp() As String
            Get
                Return ResourceManager.GetString("ijp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijq() As String
            Get
                Return ResourceManager.GetString("ijq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijr() As String
            Get
                Return ResourceManager.GetString("ijr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijs() As String
            Get
                Return ResourceManager.GetString("ijs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijt() As String
            Get
                Return ResourceManager.GetString("ijt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iju() As String
            Get
                Return ResourceManager.GetString("iju", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijv() As String
            Get
                Return ResourceManager.GetString("ijv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijw() As String
            Get
                Return ResourceManager.GetString("ijw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijx() As String
            Get
                Return ResourceManager.GetString("ijx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijy() As String
            Get
                Return ResourceManager.GetString("ijy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijz() As String
            Get
                Return ResourceManager.GetString("ijz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ika() As String
            Get
                Return ResourceManager.GetString("ika", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikb() As String
            Get
                Return ResourceManager.GetString("ikb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikk() As String
            Get
                Return ResourceManager.GetString("ikk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikl() As String
            Get
                Return ResourceManager.GetString("ikl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikp() As String
            Get
                Return ResourceManager.GetString("ikp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikr() As String
            Get
                Return ResourceManager.GetString("ikr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iks() As String
            Get
                Return ResourceManager.GetString("iks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikt() As String
            Get
                Return ResourceManager.GetString("ikt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iku() As String
            Get
                Return ResourceManager.GetString("iku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikv() As String
            Get
                Return ResourceManager.GetString("ikv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikw() As String
            Get
                Return ResourceManager.GetString("ikw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikx() As String
            Get
                Return ResourceManager.GetString("ikx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iky() As String
            Get
                Return ResourceManager.GetString("iky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikz() As String
            Get
                Return ResourceManager.GetString("ikz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ila() As String
            Get
                Return ResourceManager.GetString("ila", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilb() As String
            Get
                Return ResourceManager.GetString("ilb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilc() As String
            Get
                Return ResourceManager.GetString("ilc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ild() As String
            Get
                Return ResourceManager.GetString("ild", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ile() As String
            Get
                Return ResourceManager.GetString("ile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilf() As String
            Get
                Return ResourceManager.GetString("ilf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilg() As String
            Get
                Return ResourceManager.GetString("ilg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilh() As String
            Get
                Return ResourceManager.GetString("ilh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ili() As String
            Get
                Return ResourceManager.GetString("ili", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilj() As String
            Get
                Return ResourceManager.GetString("ilj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilk() As String
            Get
                Return ResourceManager.GetString("ilk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ill() As String
            Get
                Return ResourceManager.GetString("ill", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilm() As String
            Get
                Return ResourceManager.GetString("ilm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iln() As String
            Get
                Return ResourceManager.GetString("iln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilo() As String
            Get
                Return ResourceManager.GetString("ilo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilp() As String
            Get
                Return ResourceManager.GetString("ilp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilq() As String
            Get
                Return ResourceManager.GetString("ilq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilr() As String
            Get
                Return ResourceManager.GetString("ilr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ils() As String
            Get
                Return ResourceManager.GetString("ils", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilt() As String
            Get
                Return ResourceManager.GetString("ilt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilu() As String
            Get
                Return ResourceManager.GetString("ilu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilv() As String
            Get
                Return ResourceManager.GetString("ilv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilw() As String
            Get
                Return ResourceManager.GetString("ilw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilx() As String
            Get
                Return ResourceManager.GetString("ilx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ily() As String
            Get
                Return ResourceManager.GetString("ily", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilz() As String
            Get
                Return ResourceManager.GetString("ilz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ima() As String
            Get
                Return ResourceManager.GetString("ima", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imb() As String
            Get
                Return ResourceManager.GetString("imb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imc() As String
            Get
                Return ResourceManager.GetString("imc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imd() As String
            Get
                Return ResourceManager.GetString("imd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ime() As String
            Get
                Return ResourceManager.GetString("ime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imf() As String
            Get
                Return ResourceManager.GetString("imf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property img() As String
            Get
                Return ResourceManager.GetString("img", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property img_large_grp_id() As String
            Get
                Return ResourceManager.GetString("img_large_grp_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property img_small_grp() As String
            Get
                Return ResourceManager.GetString("img_small_grp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property img_small_grp_id() As String
            Get
                Return ResourceManager.GetString("img_small_grp_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IMG_SMALL_SGR_ADD() As String
            Get
                Return ResourceManager.GetString("IMG_SMALL_SGR_ADD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IMG_SMALL_SGR_EDIT() As String
            Get
                Return ResourceManager.GetString("IMG_SMALL_SGR_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imh() As String
            Get
                Return ResourceManager.GetString("imh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imi() As String
            Get
                Return ResourceManager.GetString("imi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imj() As String
            Get
                Return ResourceManager.GetString("imj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imk() As String
            Get
                Return ResourceManager.GetString("imk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iml() As String
            Get
                Return ResourceManager.GetString("iml", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imm() As String
            Get
                Return ResourceManager.GetString("imm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imn() As String
            Get
                Return ResourceManager.GetString("imn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imo() As String
            Get
                Return ResourceManager.GetString("imo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imp() As String
            Get
                Return ResourceManager.GetString("imp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imq() As String
            Get
                Return ResourceManager.GetString("imq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imr() As String
            Get
                Return ResourceManager.GetString("imr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ims() As String
            Get
                Return ResourceManager.GetString("ims", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imt() As String
            Get
                Return ResourceManager.GetString("imt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imu() As String
            Get
                Return ResourceManager.GetString("imu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imv() As String
            Get
                Return ResourceManager.GetString("imv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbEnd() As String
            Get
                Return ResourceManager.GetString("InBnrItbEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbScolName() As String
            Get
                Return ResourceManager.GetString("InBnrItbScolName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbT() As String
            Get
                Return ResourceManager.GetString("InBnrItbT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbTCol() As String
            Get
                Return ResourceManager.GetString("InBnrItbTCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbTplCol() As String
            Get
                Return ResourceManager.GetString("InBnrItbTplCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InBnrItbValues() As String
            Get
                Return ResourceManager.GetString("InBnrItbValues", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00013() As String
            Get
                Return ResourceManager.GetString("INF_C_00013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00014() As String
            Get
                Return ResourceManager.GetString("INF_C_00014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00021() As String
            Get
                Return ResourceManager.GetString("INF_C_00021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00022() As String
            Get
                Return ResourceManager.GetString("INF_C_00022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00023() As String
            Get
                Return ResourceManager.GetString("INF_C_00023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00024() As String
            Get
                Return ResourceManager.GetString("INF_C_00024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property info_notic() As String
            Get
                Return ResourceManager.GetString("info_notic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property info_warn() As String
            Get
                Return ResourceManager.GetString("info_warn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick() As String
            Get
                Return ResourceManager.GetString("INI_EXCEL_IP_FORMAT_bemfleftpick", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfleftpick_hem() As String
            Get
                Return ResourceManager.GetString("INI_EXCEL_IP_FORMAT_bemfleftpick_hem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick() As String
            Get
                Return ResourceManager.GetString("INI_EXCEL_IP_FORMAT_bemfrightpick", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXCEL_IP_FORMAT_bemfrightpick_hem() As String
            Get
                Return ResourceManager.GetString("INI_EXCEL_IP_FORMAT_bemfrightpick_hem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXEL_IP_FORMAT() As String
            Get
                Return ResourceManager.GetString("INI_EXEL_IP_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_EXEL_IP_FORMAT_PARAM() As String
            Get
                Return ResourceManager.GetString("INI_EXEL_IP_FORMAT_PARAM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_TAG_TITLE_COMMENT() As String
            Get
                Return ResourceManager.GetString("INI_TAG_TITLE_COMMENT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_TAG_TITLE_SECTION_BEGIN() As String
            Get
                Return ResourceManager.GetString("INI_TAG_TITLE_SECTION_BEGIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INI_VAL_BLANK() As String
            Get
                Return ResourceManager.GetString("INI_VAL_BLANK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INNER_JOIN() As String
            Get
                Return ResourceManager.GetString("INNER_JOIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property input_kbn_cage_no() As String
            Get
                Return ResourceManager.GetString("input_kbn_cage_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property input_kbn_hosp_type_name() As String
            Get
                Return ResourceManager.GetString("input_kbn_hosp_type_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property input_kbn_visit_type_name() As String
            Get
                Return ResourceManager.GetString("input_kbn_visit_type_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InquiryTplDbPrefix() As String
            Get
                Return ResourceManager.GetString("InquiryTplDbPrefix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins1() As String
            Get
                Return ResourceManager.GetString("ins1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins2() As String
            Get
                Return ResourceManager.GetString("ins2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins3() As String
            Get
                Return ResourceManager.GetString("ins3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins4() As String
            Get
                Return ResourceManager.GetString("ins4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins5() As String
            Get
                Return ResourceManager.GetString("ins5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_DIETARY_1() As String
            Get
                Return ResourceManager.GetString("INS_DIETARY_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_DIETARY_2() As String
            Get
                Return ResourceManager.GetString("INS_DIETARY_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_FEEDLOT_1() As String
            Get
                Return ResourceManager.GetString("INS_FEEDLOT_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_FEEDLOT_2() As String
            Get
                Return ResourceManager.GetString("INS_FEEDLOT_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_LIKEFOOD_1() As String
            Get
                Return ResourceManager.GetString("INS_LIKEFOOD_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INS_LIKEFOOD_2() As String
            Get
                Return ResourceManager.GetString("INS_LIKEFOOD_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property insert_admin() As String
            Get
                Return ResourceManager.GetString("insert_admin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property insert_img_title() As String
            Get
                Return ResourceManager.GetString("insert_img_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INSERT_TEXT_Format() As String
            Get
                Return ResourceManager.GetString("INSERT_TEXT_Format", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertClauseFormat() As String
            Get
                Return ResourceManager.GetString("InsertClauseFormat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn01() As String
            Get
                Return ResourceManager.GetString("InsertColumn01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn02() As String
            Get
                Return ResourceManager.GetString("InsertColumn02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn03() As String
            Get
                Return ResourceManager.GetString("InsertColumn03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn04() As String
            Get
                Return ResourceManager.GetString("InsertColumn04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn05() As String
            Get
                Return ResourceManager.GetString("InsertColumn05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn06() As String
            Get
                Return ResourceManager.GetString("InsertColumn06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn07() As String
            Get
                Return ResourceManager.GetString("InsertColumn07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn08() As String
            Get
                Return ResourceManager.GetString("InsertColumn08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn09() As String
            Get
                Return ResourceManager.GetString("InsertColumn09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn10() As String
            Get
                Return ResourceManager.GetString("InsertColumn10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn11() As String
            Get
                Return ResourceManager.GetString("InsertColumn11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn12() As String
            Get
                Return ResourceManager.GetString("InsertColumn12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn13() As String
            Get
                Return ResourceManager.GetString("InsertColumn13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn14() As String
            Get
                Return ResourceManager.GetString("InsertColumn14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn15() As String
            Get
                Return ResourceManager.GetString("InsertColumn15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn16() As String
            Get
                Return ResourceManager.GetString("InsertColumn16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn17() As String
            Get
                Return ResourceManager.GetString("InsertColumn17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn18() As String
            Get
                Return ResourceManager.GetString("InsertColumn18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn19() As String
            Get
                Return ResourceManager.GetString("InsertColumn19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn20() As String
            Get
                Return ResourceManager.GetString("InsertColumn20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn21() As String
            Get
                Return ResourceManager.GetString("InsertColumn21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn22() As String
            Get
                Return ResourceManager.GetString("InsertColumn22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn23() As String
            Get
                Return ResourceManager.GetString("InsertColumn23", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn24() As String
            Get
                Return ResourceManager.GetString("InsertColumn24", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn25() As String
            Get
                Return ResourceManager.GetString("InsertColumn25", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn26() As String
            Get
                Return ResourceManager.GetString("InsertColumn26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn27() As String
            Get
                Return ResourceManager.GetString("InsertColumn27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn28() As String
            Get
                Return ResourceManager.GetString("InsertColumn28", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertNewRowString() As String
            Get
                Return ResourceManager.GetString("InsertNewRowString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsPlanAlert() As String
            Get
                Return ResourceManager.GetString("InsPlanAlert", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsPlanAlertTitle() As String
            Get
                Return ResourceManager.GetString("InsPlanAlertTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IntegerValueFormat() As String
            Get
                Return ResourceManager.GetString("IntegerValueFormat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property inx() As String
            Get
                Return ResourceManager.GetString("inx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iny() As String
            Get
                Return ResourceManager.GetString("iny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property inz() As String
            Get
                Return ResourceManager.GetString("inz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioa() As String
            Get
                Return ResourceManager.GetString("ioa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iob() As String
            Get
                Return ResourceManager.GetString("iob", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioc() As String
            Get
                Return ResourceManager.GetString("ioc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iod() As String
            Get
                Return ResourceManager.GetString("iod", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioe() As String
            Get
                Return ResourceManager.GetString("ioe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iof() As String
            Get
                Return ResourceManager.GetString("iof", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iog() As String
            Get
                Return ResourceManager.GetString("iog", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioh() As String
            Get
                Return ResourceManager.GetString("ioh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioi() As String
            Get
                Return ResourceManager.GetString("ioi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioj() As String
            Get
                Return ResourceManager.GetString("ioj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iok() As String
            Get
                Return ResourceManager.GetString("iok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iol() As String
            Get
                Return ResourceManager.GetString("iol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iom() As String
            Get
                Return ResourceManager.GetString("iom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ion() As String
            Get
                Return ResourceManager.GetString("ion", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioo() As String
            Get
                Return ResourceManager.GetString("ioo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iop() As String
            Get
                Return ResourceManager.GetString("iop", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioq() As String
            Get
                Return ResourceManager.GetString("ioq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ior() As String
            Get
                Return ResourceManager.GetString("ior", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ios() As String
            Get
                Return ResourceManager.GetString("ios", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iot() As String
            Get
                Return ResourceManager.GetString("iot", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iou() As String
            Get
                Return ResourceManager.GetString("iou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iov() As String
            Get
                Return ResourceManager.GetString("iov", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iow() As String
            Get
                Return ResourceManager.GetString("iow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipa() As String
            Get
                Return ResourceManager.GetString("ipa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipb() As String
            Get
                Return ResourceManager.GetString("ipb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipc() As String
            Get
                Return ResourceManager.GetString("ipc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipd() As String
            Get
                Return ResourceManager.GetString("ipd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipe() As String
            Get
                Return ResourceManager.GetString("ipe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipf() As String
            Get
                Return ResourceManager.GetString("ipf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipg() As String
            Get
                Return ResourceManager.GetString("ipg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iph() As String
            Get
                Return ResourceManager.GetString("iph", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipi() As String
            Get
                Return ResourceManager.GetString("ipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipj() As String
            Get
                Return ResourceManager.GetString("ipj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipk() As String
            Get
                Return ResourceManager.GetString("ipk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipl() As String
            Get
                Return ResourceManager.GetString("ipl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipm() As String
            Get
                Return ResourceManager.GetString("ipm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipn() As String
            Get
                Return ResourceManager.GetString("ipn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipo() As String
            Get
                Return ResourceManager.GetString("ipo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipp() As String
            Get
                Return ResourceManager.GetString("ipp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipq() As String
            Get
                Return ResourceManager.GetString("ipq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipr() As String
            Get
                Return ResourceManager.GetString("ipr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ips() As String
            Get
                Return ResourceManager.GetString("ips", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipt() As String
            Get
                Return ResourceManager.GetString("ipt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipu() As String
            Get
                Return ResourceManager.GetString("ipu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipv() As String
            Get
                Return ResourceManager.GetString("ipv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipw() As String
            Get
                Return ResourceManager.GetString("ipw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipx() As String
            Get
                Return ResourceManager.GetString("ipx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipy() As String
            Get
                Return ResourceManager.GetString("ipy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipz() As String
            Get
                Return ResourceManager.GetString("ipz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqa() As String
            Get
                Return ResourceManager.GetString("iqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqb() As String
            Get
                Return ResourceManager.GetString("iqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqc() As String
            Get
                Return ResourceManager.GetString("iqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqd() As String
            Get
                Return ResourceManager.GetString("iqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqe() As String
            Get
                Return ResourceManager.GetString("iqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqf() As String
            Get
                Return ResourceManager.GetString("iqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqg() As String
            Get
                Return ResourceManager.GetString("iqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqh() As String
            Get
                Return ResourceManager.GetString("iqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqi() As String
            Get
                Return ResourceManager.GetString("iqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqj() As String
            Get
                Return ResourceManager.GetString("iqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqk() As String
            Get
                Return ResourceManager.GetString("iqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iql() As String
            Get
                Return ResourceManager.GetString("iql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqm() As String
            Get
                Return ResourceManager.GetString("iqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqn() As String
            Get
                Return ResourceManager.GetString("iqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqo() As String
            Get
                Return ResourceManager.GetString("iqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqp() As String
            Get
                Return ResourceManager.GetString("iqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqq() As String
            Get
                Return ResourceManager.GetString("iqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqr() As String
            Get
                Return ResourceManager.GetString("iqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqs() As String
            Get
                Return ResourceManager.GetString("iqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqt() As String
            Get
                Return ResourceManager.GetString("iqt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqu() As String
            Get
                Return ResourceManager.GetString("iqu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqv() As String
            Get
                Return ResourceManager.GetString("iqv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqw() As String
            Get
                Return ResourceManager.GetString("iqw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqx() As String
            Get
                Return ResourceManager.GetString("iqx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqy() As String
            Get
                Return ResourceManager.GetString("iqy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqz() As String
            Get
                Return ResourceManager.GetString("iqz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ira() As String
            Get
                Return ResourceManager.GetString("ira", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property irb() As String
            Get
                Return ResourceManager.GetString("irb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_DELETED() As String
            Get
                Return ResourceManager.GetString("IS_DELETED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property is_eval_used() As String
            Get
                Return ResourceManager.GetString("is_eval_used", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_NOT_NULL() As String
            Get
                Return ResourceManager.GetString("IS_NOT_NULL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_ODS_ITEM() As String
            Get
                Return ResourceManager.GetString("IS_ODS_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_SHISEIKETSU() As String
            Get
                Return ResourceManager.GetString("IS_SHISEIKETSU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_UPDATE_MST() As String
            Get
                Return ResourceManager.GetString("IS_UPDATE_MST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property IS_USE() As String
            Get
                Return ResourceManager.GetString("IS_USE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISEQUAL() As String
            Get
                Return ResourceManager.GetString("ISEQUAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_ALLTEXT() As String
            Get
                Return ResourceManager.GetString("ITEM_ALLTEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_BACK_IMG() As String
            Get
                Return ResourceManager.GetString("ITEM_BACK_IMG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DATE() As String
            Get
                Return ResourceManager.GetString("ITEM_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_NO_PRINT_IMG() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_NO_PRINT_IMG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_COLOR() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_1_COLOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_1_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_1_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_1_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_1_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_2() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_COLOR() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3_COLOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_WIDTH() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3_WIDTH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_3_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_3_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_COLOR() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4_COLOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_WIDTH() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4_WIDTH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_4_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_4_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_COLOR() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5_COLOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_WIDTH() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5_WIDTH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_5_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_5_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_6_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_6_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_6_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_6_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_SIZE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_7_SIZE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_X() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_7_X", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_POS_7_Y() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_POS_7_Y", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_DESIGN_TYPE() As String
            Get
                Return ResourceManager.GetString("ITEM_DESIGN_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_FONT() As String
            Get
                Return ResourceManager.GetString("ITEM_FONT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_FRONT_IMG() As String
            Get
                Return ResourceManager.GetString("ITEM_FRONT_IMG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_ID() As String
            Get
                Return ResourceManager.GetString("ITEM_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_JYUMYO_CAPTION() As String
            Get
                Return ResourceManager.GetString("ITEM_JYUMYO_CAPTION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_JYUMYO_DATE() As String
            Get
                Return ResourceManager.GetString("ITEM_JYUMYO_DATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_JYUMYO_DPCAPTION() As String
            Get
                Return ResourceManager.GetString("ITEM_JYUMYO_DPCAPTION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_JYUMYO_PETNAME() As String
            Get
                Return ResourceManager.GetString("ITEM_JYUMYO_PETNAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_JYUMYO_STAFF() As String
            Get
                Return ResourceManager.GetString("ITEM_JYUMYO_STAFF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_MEDIA() As String
            Get
                Return ResourceManager.GetString("ITEM_MEDIA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_MEDIA_BACK() As String
            Get
                Return ResourceManager.GetString("ITEM_MEDIA_BACK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_ORDER() As String
            Get
                Return ResourceManager.GetString("ITEM_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_PETNAME() As String
            Get
                Return ResourceManager.GetString("ITEM_PETNAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ITEM_SCALE_DOWN() As String
            Get
                Return ResourceManager.GetString("ITEM_SCALE_DOWN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField01() As String
            Get
                Return ResourceManager.GetString("ItemField01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField02() As String
            Get
                Return ResourceManager.GetString("ItemField02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField03() As String
            Get
                Return ResourceManager.GetString("ItemField03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField04() As String
            Get
                Return ResourceManager.GetString("ItemField04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField05() As String
            Get
                Return ResourceManager.GetString("ItemField05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField06() As String
            Get
                Return ResourceManager.GetString("ItemField06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField07() As String
            Get
                Return ResourceManager.GetString("ItemField07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField08() As String
            Get
                Return ResourceManager.GetString("ItemField08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField09() As String
            Get
                Return ResourceManager.GetString("ItemField09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField10() As String
            Get
                Return ResourceManager.GetString("ItemField10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField11() As String
            Get
                Return ResourceManager.GetString("ItemField11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField12() As String
            Get
                Return ResourceManager.GetString("ItemField12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField13() As String
            Get
                Return ResourceManager.GetString("ItemField13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField14() As String
            Get
                Return ResourceManager.GetString("ItemField14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField15() As String
            Get
                Return ResourceManager.GetString("ItemField15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField16() As String
            Get
                Return ResourceManager.GetString("ItemField16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField17() As String
            Get
                Return ResourceManager.GetString("ItemField17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField18() As String
            Get
                Return ResourceManager.GetString("ItemField18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField19() As String
            Get
                Return ResourceManager.GetString("ItemField19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField20() As String
            Get
                Return ResourceManager.GetString("ItemField20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField21() As String
            Get
                Return ResourceManager.GetString("ItemField21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField22() As String
            Get
                Return ResourceManager.GetString("ItemField22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField23() As String
            Get
                Return ResourceManager.GetString("ItemField23", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField24() As String
            Get
                Return ResourceManager.GetString("ItemField24", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField25() As String
            Get
                Return ResourceManager.GetString("ItemField25", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField26() As String
            Get
                Return ResourceManager.GetString("ItemField26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField27() As String
            Get
                Return ResourceManager.GetString("ItemField27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField28() As String
            Get
                Return ResourceManager.GetString("ItemField28", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixv() As String
            Get
                Return ResourceManager.GetString("ixv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixw() As String
            Get
                Return ResourceManager.GetString("ixw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixx() As String
            Get
                Return ResourceManager.GetString("ixx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izf() As String
            Get
                Return ResourceManager.GetString("izf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izg() As String
            Get
                Return ResourceManager.GetString("izg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izh() As String
            Get
                Return ResourceManager.GetString("izh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izi() As String
            Get
                Return ResourceManager.GetString("izi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izj() As String
            Get
                Return ResourceManager.GetString("izj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izk() As String
            Get
                Return ResourceManager.GetString("izk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izl() As String
            Get
                Return ResourceManager.GetString("izl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izm() As String
            Get
                Return ResourceManager.GetString("izm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izn() As String
            Get
                Return ResourceManager.GetString("izn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izo() As String
            Get
                Return ResourceManager.GetString("izo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izp() As String
            Get
                Return ResourceManager.GetString("izp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izq() As String
            Get
                Return ResourceManager.GetString("izq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izr() As String
            Get
                Return ResourceManager.GetString("izr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izs() As String
            Get
                Return ResourceManager.GetString("izs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izt() As String
            Get
                Return ResourceManager.GetString("izt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izu() As String
            Get
                Return ResourceManager.GetString("izu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izv() As String
            Get
                Return ResourceManager.GetString("izv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izw() As String
            Get
                Return ResourceManager.GetString("izw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izx() As String
            Get
                Return ResourceManager.GetString("izx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izy() As String
            Get
                Return ResourceManager.GetString("izy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izz() As String
            Get
                Return ResourceManager.GetString("izz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property j() As String
            Get
                Return ResourceManager.GetString("j", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaa() As String
            Get
                Return ResourceManager.GetString("jaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jab() As String
            Get
                Return ResourceManager.GetString("jab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jac() As String
            Get
                Return ResourceManager.GetString("jac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jad() As String
            Get
                Return ResourceManager.GetString("jad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jae() As String
            Get
                Return ResourceManager.GetString("jae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaf() As String
            Get
                Return ResourceManager.GetString("jaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jag() As String
            Get
                Return ResourceManager.GetString("jag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jah() As String
            Get
                Return ResourceManager.GetString("jah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jai() As String
            Get
                Return ResourceManager.GetString("jai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaj() As String
            Get
                Return ResourceManager.GetString("jaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jak() As String
            Get
                Return ResourceManager.GetString("jak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jal() As String
            Get
                Return ResourceManager.GetString("jal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jam() As String
            Get
                Return ResourceManager.GetString("jam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jan() As String
            Get
                Return ResourceManager.GetString("jan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jao() As String
            Get
                Return ResourceManager.GetString("jao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jap() As String
            Get
                Return ResourceManager.GetString("jap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaq() As String
            Get
                Return ResourceManager.GetString("jaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jar() As String
            Get
                Return ResourceManager.GetString("jar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jas() As String
            Get
                Return ResourceManager.GetString("jas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jat() As String
            Get
                Return ResourceManager.GetString("jat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jau() As String
            Get
                Return ResourceManager.GetString("jau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jav() As String
            Get
                Return ResourceManager.GetString("jav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaw() As String
            Get
                Return ResourceManager.GetString("jaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jax() As String
            Get
                Return ResourceManager.GetString("jax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jay() As String
            Get
                Return ResourceManager.GetString("jay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaz() As String
            Get
                Return ResourceManager.GetString("jaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jba() As String
            Get
                Return ResourceManager.GetString("jba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfh() As String
            Get
                Return ResourceManager.GetString("jfh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfi() As String
            Get
                Return ResourceManager.GetString("jfi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfj() As String
            Get
                Return ResourceManager.GetString("jfj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfk() As String
            Get
                Return ResourceManager.GetString("jfk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfq() As String
            Get
                Return ResourceManager.GetString("jfq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfr() As String
            Get
                Return ResourceManager.GetString("jfr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfs() As String
            Get
                Return ResourceManager.GetString("jfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jft() As String
            Get
                Return ResourceManager.GetString("jft", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfu() As String
            Get
                Return ResourceManager.GetString("jfu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfv() As String
            Get
                Return ResourceManager.GetString("jfv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfw() As String
            Get
                Return ResourceManager.GetString("jfw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfx() As String
            Get
                Return ResourceManager.GetString("jfx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgc() As String
            Get
                Return ResourceManager.GetString("jgc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgd() As String
            Get
                Return ResourceManager.GetString("jgd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jge() As String
            Get
                Return ResourceManager.GetString("jge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgf() As String
            Get
                Return ResourceManager.GetString("jgf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgn() As String
            Get
                Return ResourceManager.GetString("jgn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgo() As String
            Get
                Return ResourceManager.GetString("jgo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgv() As String
            Get
                Return ResourceManager.GetString("jgv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgw() As String
            Get
                Return ResourceManager.GetString("jgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgx() As String
            Get
                Return ResourceManager.GetString("jgx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgy() As String
            Get
                Return ResourceManager.GetString("jgy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgz() As String
            Get
                Return ResourceManager.GetString("jgz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jha() As String
            Get
                Return ResourceManager.GetString("jha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhb() As String
            Get
                Return ResourceManager.GetString("jhb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhc() As String
            Get
                Return ResourceManager.GetString("jhc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhd() As String
            Get
                Return ResourceManager.GetString("jhd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhe() As String
            Get
                Return ResourceManager.GetString("jhe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhf() As String
            Get
                Return ResourceManager.GetString("jhf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhg() As String
            Get
                Return ResourceManager.GetString("jhg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhh() As String
            Get
                Return ResourceManager.GetString("jhh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhi() As String
            Get
                Return ResourceManager.GetString("jhi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property JIGENIKOU_YAKUSOU() As String
            Get
                Return ResourceManager.GetString("JIGENIKOU_YAKUSOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_hosoku_0() As String
            Get
                Return ResourceManager.GetString("jissi_hosoku_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_hosoku_1() As String
            Get
                Return ResourceManager.GetString("jissi_hosoku_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_hosoku_2() As String
            Get
                Return ResourceManager.GetString("jissi_hosoku_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_0() As String
            Get
                Return ResourceManager.GetString("jissi_type_0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_1() As String
            Get
                Return ResourceManager.GetString("jissi_type_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_2() As String
            Get
                Return ResourceManager.GetString("jissi_type_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_3() As String
            Get
                Return ResourceManager.GetString("jissi_type_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_4() As String
            Get
                Return ResourceManager.GetString("jissi_type_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_type_5() As String
            Get
                Return ResourceManager.GetString("jissi_type_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_yobi_1() As String
            Get
                Return ResourceManager.GetString("jissi_yobi_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jissi_yobi_2() As String
            Get
                Return ResourceManager.GetString("jissi_yobi_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jng() As String
            Get
                Return ResourceManager.GetString("jng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joh() As String
            Get
                Return ResourceManager.GetString("joh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joi() As String
            Get
                Return ResourceManager.GetString("joi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joj() As String
            Get
                Return ResourceManager.GetString("joj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jok() As String
            Get
                Return ResourceManager.GetString("jok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jom() As String
            Get
                Return ResourceManager.GetString("jom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joo() As String
            Get
                Return ResourceManager.GetString("joo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jor() As String
            Get
                Return ResourceManager.GetString("jor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jox() As String
            Get
                Return ResourceManager.GetString("jox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joy() As String
            Get
                Return ResourceManager.GetString("joy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpc() As String
            Get
                Return ResourceManager.GetString("jpc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpd() As String
            Get
                Return ResourceManager.GetString("jpd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpe() As String
            Get
                Return ResourceManager.GetString("jpe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpj() As String
            Get
                Return ResourceManager.GetString("jpj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpk() As String
            Get
                Return ResourceManager.GetString("jpk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jps() As String
            Get
                Return ResourceManager.GetString("jps", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpt() As String
            Get
                Return ResourceManager.GetString("jpt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpu() As String
            Get
                Return ResourceManager.GetString("jpu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpv() As String
            Get
                Return ResourceManager.GetString("jpv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpw() As String
            Get
                Return ResourceManager.GetString("jpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpx() As String
            Get
                Return ResourceManager.GetString("jpx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpy() As String
            Get
                Return ResourceManager.GetString("jpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpz() As String
            Get
                Return ResourceManager.GetString("jpz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqa() As String
            Get
                Return ResourceManager.GetString("jqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqj() As String
            Get
                Return ResourceManager.GetString("jqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jql() As String
            Get
                Return ResourceManager.GetString("jql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqo() As String
            Get
                Return ResourceManager.GetString("jqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqp() As String
            Get
                Return ResourceManager.GetString("jqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqz() As String
            Get
                Return ResourceManager.GetString("jqz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jra() As String
            Get
                Return ResourceManager.GetString("jra", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrp() As String
            Get
                Return ResourceManager.GetString("jrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrq() As String
            Get
                Return ResourceManager.GetString("jrq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrr() As String
            Get
                Return ResourceManager.GetString("jrr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrs() As String
            Get
                Return ResourceManager.GetString("jrs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrt() As String
            Get
                Return ResourceManager.GetString("jrt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jru() As String
            Get
                Return ResourceManager.GetString("jru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrv() As String
            Get
                Return ResourceManager.GetString("jrv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrw() As String
            Get
                Return ResourceManager.GetString("jrw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrx() As String
            Get
                Return ResourceManager.GetString("jrx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jry() As String
            Get
                Return ResourceManager.GetString("jry", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrz() As String
            Get
                Return ResourceManager.GetString("jrz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsa() As String
            Get
                Return ResourceManager.GetString("jsa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsb() As String
            Get
                Return ResourceManager.GetString("jsb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsc() As String
            Get
                Return ResourceManager.GetString("jsc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsd() As String
            Get
                Return ResourceManager.GetString("jsd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jse() As String
            Get
                Return ResourceManager.GetString("jse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsf() As String
            Get
                Return ResourceManager.GetString("jsf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsg() As String
            Get
                Return ResourceManager.GetString("jsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsh() As String
            Get
                Return ResourceManager.GetString("jsh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsi() As String
            Get
                Return ResourceManager.GetString("jsi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsj() As String
            Get
                Return ResourceManager.GetString("jsj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsk() As String
            Get
                Return ResourceManager.GetString("jsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsl() As String
            Get
                Return ResourceManager.GetString("jsl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsm() As String
            Get
                Return ResourceManager.GetString("jsm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsn() As String
            Get
                Return ResourceManager.GetString("jsn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jso() As String
            Get
                Return ResourceManager.GetString("jso", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsp() As String
            Get
                Return ResourceManager.GetString("jsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsq() As String
            Get
                Return ResourceManager.GetString("jsq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsr() As String
            Get
                Return ResourceManager.GetString("jsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jss() As String
            Get
                Return ResourceManager.GetString("jss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jst() As String
            Get
                Return ResourceManager.GetString("jst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsu() As String
            Get
                Return ResourceManager.GetString("jsu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsv() As String
            Get
                Return ResourceManager.GetString("jsv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsw() As String
            Get
                Return ResourceManager.GetString("jsw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsx() As String
            Get
                Return ResourceManager.GetString("jsx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsy() As String
            Get
                Return ResourceManager.GetString("jsy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsz() As String
            Get
                Return ResourceManager.GetString("jsz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jta() As String
            Get
                Return ResourceManager.GetString("jta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtb() As String
            Get
                Return ResourceManager.GetString("jtb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtc() As String
            Get
                Return ResourceManager.GetString("jtc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtd() As String
            Get
                Return ResourceManager.GetString("jtd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jte() As String
            Get
                Return ResourceManager.GetString("jte", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtf() As String
            Get
                Return ResourceManager.GetString("jtf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtg() As String
            Get
                Return ResourceManager.GetString("jtg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jth() As String
            Get
                Return ResourceManager.GetString("jth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jti() As String
            Get
                Return ResourceManager.GetString("jti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtj() As String
            Get
                Return ResourceManager.GetString("jtj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtk() As String
            Get
                Return ResourceManager.GetString("jtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtl() As String
            Get
                Return ResourceManager.GetString("jtl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtm() As String
            Get
                Return ResourceManager.GetString("jtm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtn() As String
            Get
                Return ResourceManager.GetString("jtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jto() As String
            Get
                Return ResourceManager.GetString("jto", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtp() As String
            Get
                Return ResourceManager.GetString("jtp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtq() As String
            Get
                Return ResourceManager.GetString("jtq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtr() As String
            Get
                Return ResourceManager.GetString("jtr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtt() As String
            Get
                Return ResourceManager.GetString("jtt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtv() As String
            Get
                Return ResourceManager.GetString("jtv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtw() As String
            Get
                Return ResourceManager.GetString("jtw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtx() As String
            Get
                Return ResourceManager.GetString("jtx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jty() As String
            Get
                Return ResourceManager.GetString("jty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtz() As String
            Get
                Return ResourceManager.GetString("jtz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jua() As String
            Get
                Return ResourceManager.GetString("jua", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jug() As String
            Get
                Return ResourceManager.GetString("jug", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jum() As String
            Get
                Return ResourceManager.GetString("jum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jun() As String
            Get
                Return ResourceManager.GetString("jun", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juq() As String
            Get
                Return ResourceManager.GetString("juq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jur() As String
            Get
                Return ResourceManager.GetString("jur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jus() As String
            Get
                Return ResourceManager.GetString("jus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jut() As String
            Get
                Return ResourceManager.GetString("jut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juu() As String
            Get
                Return ResourceManager.GetString("juu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juv() As String
            Get
                Return ResourceManager.GetString("juv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juw() As String
            Get
                Return ResourceManager.GetString("juw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jux() As String
            Get
                Return ResourceManager.GetString("jux", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juy() As String
            Get
                Return ResourceManager.GetString("juy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juz() As String
            Get
                Return ResourceManager.GetString("juz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvj() As String
            Get
                Return ResourceManager.GetString("jvj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvk() As String
            Get
                Return ResourceManager.GetString("jvk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvl() As String
            Get
                Return ResourceManager.GetString("jvl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvm() As String
            Get
                Return ResourceManager.GetString("jvm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvn() As String
            Get
                Return ResourceManager.GetString("jvn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvo() As String
            Get
                Return ResourceManager.GetString("jvo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvp() As String
            Get
                Return ResourceManager.GetString("jvp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvq() As String
            Get
                Return ResourceManager.GetString("jvq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxv() As String
            Get
                Return ResourceManager.GetString("jxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxw() As String
            Get
                Return ResourceManager.GetString("jxw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxx() As String
            Get
                Return ResourceManager.GetString("jxx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyc() As String
            Get
                Return ResourceManager.GetString("jyc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyd() As String
            Get
                Return ResourceManager.GetString("jyd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jye() As String
            Get
                Return ResourceManager.GetString("jye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyf() As String
            Get
                Return ResourceManager.GetString("jyf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyg() As String
            Get
                Return ResourceManager.GetString("jyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyn() As String
            Get
                Return ResourceManager.GetString("jyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyo() As String
            Get
                Return ResourceManager.GetString("jyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property JYOUKEN_TITLE() As String
            Get
                Return ResourceManager.GetString("JYOUKEN_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyp() As String
            Get
                Return ResourceManager.GetString("jyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyq() As String
            Get
                Return ResourceManager.GetString("jyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyr() As String
            Get
                Return ResourceManager.GetString("jyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jys() As String
            Get
                Return ResourceManager.GetString("jys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyt() As String
            Get
                Return ResourceManager.GetString("jyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyu() As String
            Get
                Return ResourceManager.GetString("jyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyv() As String
            Get
                Return ResourceManager.GetString("jyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyw() As String
            Get
                Return ResourceManager.GetString("jyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyx() As String
            Get
                Return ResourceManager.GetString("jyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyy() As String
            Get
                Return ResourceManager.GetString("jyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyz() As String
            Get
                Return ResourceManager.GetString("jyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jza() As String
            Get
                Return ResourceManager.GetString("jza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzb() As String
            Get
                Return ResourceManager.GetString("jzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzc() As String
            Get
                Return ResourceManager.GetString("jzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzd() As String
            Get
                Return ResourceManager.GetString("jzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jze() As String
            Get
                Return ResourceManager.GetString("jze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzf() As String
            Get
                Return ResourceManager.GetString("jzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzg() As String
            Get
                Return ResourceManager.GetString("jzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzh() As String
            Get
                Return ResourceManager.GetString("jzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzi() As String
            Get
                Return ResourceManager.GetString("jzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzj() As String
            Get
                Return ResourceManager.GetString("jzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzk() As String
            Get
                Return ResourceManager.GetString("jzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzl() As String
            Get
                Return ResourceManager.GetString("jzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzm() As String
            Get
                Return ResourceManager.GetString("jzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzn() As String
            Get
                Return ResourceManager.GetString("jzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzo() As String
            Get
                Return ResourceManager.GetString("jzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzp() As String
            Get
                Return ResourceManager.GetString("jzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzq() As String
            Get
                Return ResourceManager.GetString("jzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzr() As String
            Get
                Return ResourceManager.GetString("jzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzs() As String
            Get
                Return ResourceManager.GetString("jzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzt() As String
            Get
                Return ResourceManager.GetString("jzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzu() As String
            Get
                Return ResourceManager.GetString("jzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzv() As String
            Get
                Return ResourceManager.GetString("jzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzw() As String
            Get
                Return ResourceManager.GetString("jzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzx() As String
            Get
                Return ResourceManager.GetString("jzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzy() As String
            Get
                Return ResourceManager.GetString("jzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzz() As String
            Get
                Return ResourceManager.GetString("jzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_CATEGORY() As String
            Get
                Return ResourceManager.GetString("K_CATEGORY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_CRC_KEY() As String
            Get
                Return ResourceManager.GetString("K_CRC_KEY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_DISPLAY_ORDER() As String
            Get
                Return ResourceManager.GetString("K_DISPLAY_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_Dsp_Digit() As String
            Get
                Return ResourceManager.GetString("K_Dsp_Digit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_INTERNAL_FORMAT_NUM() As String
            Get
                Return ResourceManager.GetString("K_INTERNAL_FORMAT_NUM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_IS_LOCAL_FORMAT() As String
            Get
                Return ResourceManager.GetString("K_IS_LOCAL_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_KANA_NAME() As String
            Get
                Return ResourceManager.GetString("K_KANA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_KANA_NAME_SEARCH() As String
            Get
                Return ResourceManager.GetString("K_KANA_NAME_SEARCH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_KENSA_CRC_KEY() As String
            Get
                Return ResourceManager.GetString("K_KENSA_CRC_KEY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_KENSA_NAME() As String
            Get
                Return ResourceManager.GetString("K_KENSA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_KENSA_TXT_DATA_NAME() As String
            Get
                Return ResourceManager.GetString("K_KENSA_TXT_DATA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_LOCAL_FORMAT_NAME() As String
            Get
                Return ResourceManager.GetString("K_LOCAL_FORMAT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_Max_Digit() As String
            Get
                Return ResourceManager.GetString("K_Max_Digit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_NAME() As String
            Get
                Return ResourceManager.GetString("K_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_NORMAL_MAX_VAL() As String
            Get
                Return ResourceManager.GetString("K_NORMAL_MAX_VAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_NORMAL_MIN_VAL() As String
            Get
                Return ResourceManager.GetString("K_NORMAL_MIN_VAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_ROW_NUM_IN_FORMAT() As String
            Get
                Return ResourceManager.GetString("K_ROW_NUM_IN_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_ROW_NUM_IN_LOCAL_FORMAT() As String
            Get
                Return ResourceManager.GetString("K_ROW_NUM_IN_LOCAL_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_TXT_STRING() As String
            Get
                Return ResourceManager.GetString("K_TXT_STRING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property K_UNIT() As String
            Get
                Return ResourceManager.GetString("K_UNIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaa() As String
            Get
                Return ResourceManager.GetString("kaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kab() As String
            Get
                Return ResourceManager.GetString("kab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kac() As String
            Get
                Return ResourceManager.GetString("kac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kad() As String
            Get
                Return ResourceManager.GetString("kad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kae() As String
            Get
                Return ResourceManager.GetString("kae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaf() As String
            Get
                Return ResourceManager.GetString("kaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kag() As String
            Get
                Return ResourceManager.GetString("kag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kah() As String
            Get
                Return ResourceManager.GetString("kah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kai() As String
            Get
                Return ResourceManager.GetString("kai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaj() As String
            Get
                Return ResourceManager.GetString("kaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kak() As String
            Get
                Return ResourceManager.GetString("kak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kakunin_hors() As String
            Get
                Return ResourceManager.GetString("kakunin_hors", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kal() As String
            Get
                Return ResourceManager.GetString("kal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kam() As String
            Get
                Return ResourceManager.GetString("kam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kan() As String
            Get
                Return ResourceManager.GetString("kan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kao() As String
            Get
                Return ResourceManager.GetString("kao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kap() As String
            Get
                Return ResourceManager.GetString("kap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaq() As String
            Get
                Return ResourceManager.GetString("kaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kar() As String
            Get
                Return ResourceManager.GetString("kar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kas() As String
            Get
                Return ResourceManager.GetString("kas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kat() As String
            Get
                Return ResourceManager.GetString("kat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kau() As String
            Get
                Return ResourceManager.GetString("kau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kav() As String
            Get
                Return ResourceManager.GetString("kav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaw() As String
            Get
                Return ResourceManager.GetString("kaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kax() As String
            Get
                Return ResourceManager.GetString("kax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kay() As String
            Get
                Return ResourceManager.GetString("kay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaz() As String
            Get
                Return ResourceManager.GetString("kaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kba() As String
            Get
                Return ResourceManager.GetString("kba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbb() As String
            Get
                Return ResourceManager.GetString("kbb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbc() As String
            Get
                Return ResourceManager.GetString("kbc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbd() As String
            Get
                Return ResourceManager.GetString("kbd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbe() As String
            Get
                Return ResourceManager.GetString("kbe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbf() As String
            Get
                Return ResourceManager.GetString("kbf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbg() As String
            Get
                Return ResourceManager.GetString("kbg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbh() As String
            Get
                Return ResourceManager.GetString("kbh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbi() As String
            Get
                Return ResourceManager.GetString("kbi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbj() As String
            Get
                Return ResourceManager.GetString("kbj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbk() As String
            Get
                Return ResourceManager.GetString("kbk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbl() As String
            Get
                Return ResourceManager.GetString("kbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbm() As String
            Get
                Return ResourceManager.GetString("kbm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbn() As String
            Get
                Return ResourceManager.GetString("kbn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbo() As String
            Get
                Return ResourceManager.GetString("kbo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbp() As String
            Get
                Return ResourceManager.GetString("kbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbq() As String
            Get
                Return ResourceManager.GetString("kbq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbr() As String
            Get
                Return ResourceManager.GetString("kbr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbs() As String
            Get
                Return ResourceManager.GetString("kbs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbt() As String
            Get
                Return ResourceManager.GetString("kbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbu() As String
            Get
                Return ResourceManager.GetString("kbu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbv() As String
            Get
                Return ResourceManager.GetString("kbv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbw() As String
            Get
                Return ResourceManager.GetString("kbw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbx() As String
            Get
                Return ResourceManager.GetString("kbx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kby() As String
            Get
                Return ResourceManager.GetString("kby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbz() As String
            Get
                Return ResourceManager.GetString("kbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kca() As String
            Get
                Return ResourceManager.GetString("kca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcb() As String
            Get
                Return ResourceManager.GetString("kcb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcc() As String
            Get
                Return ResourceManager.GetString("kcc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcg() As String
            Get
                Return ResourceManager.GetString("kcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kch() As String
            Get
                Return ResourceManager.GetString("kch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kck() As String
            Get
                Return ResourceManager.GetString("kck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcl() As String
            Get
                Return ResourceManager.GetString("kcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcm() As String
            Get
                Return ResourceManager.GetString("kcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcn() As String
            Get
                Return ResourceManager.GetString("kcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kco() As String
            Get
                Return ResourceManager.GetString("kco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcp() As String
            Get
                Return ResourceManager.GetString("kcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcq() As String
            Get
                Return ResourceManager.GetString("kcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcr() As String
            Get
                Return ResourceManager.GetString("kcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcs() As String
            Get
                Return ResourceManager.GetString("kcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kct() As String
            Get
                Return ResourceManager.GetString("kct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcu() As String
            Get
                Return ResourceManager.GetString("kcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcv() As String
            Get
                Return ResourceManager.GetString("kcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcw() As String
            Get
                Return ResourceManager.GetString("kcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcx() As String
            Get
                Return ResourceManager.GetString("kcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcy() As String
            Get
                Return ResourceManager.GetString("kcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcz() As String
            Get
                Return ResourceManager.GetString("kcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kda() As String
            Get
                Return ResourceManager.GetString("kda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdb() As String
            Get
                Return ResourceManager.GetString("kdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdc() As String
            Get
                Return ResourceManager.GetString("kdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdd() As String
            Get
                Return ResourceManager.GetString("kdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kde() As String
            Get
                Return ResourceManager.GetString("kde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdf() As String
            Get
                Return ResourceManager.GetString("kdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdg() As String
            Get
                Return ResourceManager.GetString("kdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KEEP_WORD_DELIMITER() As String
            Get
                Return ResourceManager.GetString("KEEP_WORD_DELIMITER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_CODE() As String
            Get
                Return ResourceManager.GetString("KENSA_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_CODE_INPUT() As String
            Get
                Return ResourceManager.GetString("KENSA_CODE_INPUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_ITEM_ID() As String
            Get
                Return ResourceManager.GetString("KENSA_ITEM_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_ITEM_SEQ() As String
            Get
                Return ResourceManager.GetString("KENSA_ITEM_SEQ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_KOUMOKU_EDIT_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_KOUMOKU_EDIT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_KOUMOKU_INSERT_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_KOUMOKU_INSERT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_CONFIRM() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_ERR() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_ERR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_INPUT() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_INPUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_SELECT() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_SET_JYOUKEN() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_SET_JYOUKEN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_TYPICAL_TITLE2() As String
            Get
                Return ResourceManager.GetString("KENSA_TYPICAL_TITLE2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_TYPICAL_TITLE3() As String
            Get
                Return ResourceManager.GetString("KENSA_TYPICAL_TITLE3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KensaTypeCode_NumericTypeCdNo() As String
            Get
                Return ResourceManager.GetString("KensaTypeCode_NumericTypeCdNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KensaTypeCode_PN2TypeCdNo() As String
            Get
                Return ResourceManager.GetString("KensaTypeCode_PN2TypeCdNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KensaTypeCode_PNTypeCdNo() As String
            Get
                Return ResourceManager.GetString("KensaTypeCode_PNTypeCdNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property key_app() As String
            Get
                Return ResourceManager.GetString("key_app", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kij() As String
            Get
                Return ResourceManager.GetString("kij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KIND() As String
            Get
                Return ResourceManager.GetString("KIND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kip() As String
            Get
                Return ResourceManager.GetString("kip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiq() As String
            Get
                Return ResourceManager.GetString("kiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kir() As String
            Get
                Return ResourceManager.GetString("kir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kis() As String
            Get
                Return ResourceManager.GetString("kis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kit() As String
            Get
                Return ResourceManager.GetString("kit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiu() As String
            Get
                Return ResourceManager.GetString("kiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiv() As String
            Get
                Return ResourceManager.GetString("kiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiw() As String
            Get
                Return ResourceManager.GetString("kiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kix() As String
            Get
                Return ResourceManager.GetString("kix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiy() As String
            Get
                Return ResourceManager.GetString("kiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiz() As String
            Get
                Return ResourceManager.GetString("kiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KK001() As String
            Get
                Return ResourceManager.GetString("KK001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KK004() As String
            Get
                Return ResourceManager.GetString("KK004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_ID() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_ID_REF() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_ID_REF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_NAME() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_NAME_REF() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_NAME_REF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_NAME_RYAKU() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_NAME_RYAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COL_SEQ() As String
            Get
                Return ResourceManager.GetString("Kyoken_COL_SEQ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_COMMA() As String
            Get
                Return ResourceManager.GetString("Kyoken_COMMA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_DA_W_MST_W_RET() As String
            Get
                Return ResourceManager.GetString("Kyoken_DA_W_MST_W_RET", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kyoken_hensh_er() As String
            Get
                Return ResourceManager.GetString("kyoken_hensh_er", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_INS_W_MST_W() As String
            Get
                Return ResourceManager.GetString("Kyoken_INS_W_MST_W", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0004() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0060() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0060", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0081() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0081", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0082() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0082", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0085() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0085", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0127() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0127", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0128() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0128", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0138() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0138", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0139() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0139", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_0140() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_0140", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_201() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_201", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MSG_203() As String
            Get
                Return ResourceManager.GetString("Kyoken_MSG_203", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MST_PVNT_HC_NAME() As String
            Get
                Return ResourceManager.GetString("Kyoken_MST_PVNT_HC_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MST_PVNT_HC_SEQ() As String
            Get
                Return ResourceManager.GetString("Kyoken_MST_PVNT_HC_SEQ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_MST_PVNT_NAME_RYAKU() As String
            Get
                Return ResourceManager.GetString("Kyoken_MST_PVNT_NAME_RYAKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_QUOTE() As String
            Get
                Return ResourceManager.GetString("Kyoken_QUOTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_VALUES() As String
            Get
                Return ResourceManager.GetString("Kyoken_VALUES", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_W_HENKOU() As String
            Get
                Return ResourceManager.GetString("Kyoken_W_HENKOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Kyoken_W_TOUROKU() As String
            Get
                Return ResourceManager.GetString("Kyoken_W_TOUROKU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_ButtonTextAdd() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_ButtonTextAdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_ButtonTextUpdate() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_ButtonTextUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_dtClmCode() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_dtClmCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_dtClmManufacturer() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_dtClmManufacturer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_dtClmRepairOrderCount() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_dtClmRepairOrderCount", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_frmTitleAdd() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_frmTitleAdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KyokenMakerAddEdit_frmTitleEdit() As String
            Get
                Return ResourceManager.GetString("KyokenMakerAddEdit_frmTitleEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label2() As String
            Get
                Return ResourceManager.GetString("Label2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label3() As String
            Get
                Return ResourceManager.GetString("Label3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label4() As String
            Get
                Return ResourceManager.GetString("Label4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label5() As String
            Get
                Return ResourceManager.GetString("Label5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label6() As String
            Get
                Return ResourceManager.GetString("Label6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label7() As String
            Get
                Return ResourceManager.GetString("Label7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property label_file_edit() As String
            Get
                Return ResourceManager.GetString("label_file_edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LABEL_FILE_EXPORT_DESCRIPTION() As String
            Get
                Return ResourceManager.GetString("LABEL_FILE_EXPORT_DESCRIPTION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LABEL_FILE_IMPORT_DESCRIPTION() As String
            Get
                Return ResourceManager.GetString("LABEL_FILE_IMPORT_DESCRIPTION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property label_file_regist() As String
            Get
                Return ResourceManager.GetString("label_file_regist", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property label_kind() As String
            Get
                Return ResourceManager.GetString("label_kind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label_Name() As String
            Get
                Return ResourceManager.GetString("Label_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label_Name2() As String
            Get
                Return ResourceManager.GetString("Label_Name2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Label_Name3() As String
            Get
                Return ResourceManager.GetString("Label_Name3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LAST_LINE() As String
            Get
                Return ResourceManager.GetString("LAST_LINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LAST_LINE_ATART() As String
            Get
                Return ResourceManager.GetString("LAST_LINE_ATART", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LAST_LINE_ILE() As String
            Get
                Return ResourceManager.GetString("LAST_LINE_ILE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LayoutFileName() As String
            Get
                Return ResourceManager.GetString("LayoutFileName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_name_eng_vet() As String
            Get
                Return ResourceManager.GetString("lbl_name_eng_vet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_selected_category_name1() As String
            Get
                Return ResourceManager.GetString("lbl_selected_category_name1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_selected_category_name2() As String
            Get
                Return ResourceManager.GetString("lbl_selected_category_name2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_vet_by_attending() As String
            Get
                Return ResourceManager.GetString("lbl_vet_by_attending", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_vet_owner_name() As String
            Get
                Return ResourceManager.GetString("lbl_vet_owner_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property lbl_vet_tel_no() As String
            Get
                Return ResourceManager.GetString("lbl_vet_tel_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LOCAL_FORMAT_NAME_EQUAL() As String
            Get
                Return ResourceManager.GetString("LOCAL_FORMAT_NAME_EQUAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property logo() As String
            Get
                Return ResourceManager.GetString("logo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property logo_img_clinic() As String
            Get
                Return ResourceManager.GetString("logo_img_clinic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property logo_text() As String
            Get
                Return ResourceManager.GetString("logo_text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property logo_type() As String
            Get
                Return ResourceManager.GetString("logo_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property logo_variable() As String
            Get
                Return ResourceManager.GetString("logo_variable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property LogoSaveFileName() As String
            Get
                Return ResourceManager.GetString("LogoSaveFileName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property m() As String
            Get
                Return ResourceManager.GetString("m", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M1630_040_TITLE() As String
            Get
                Return ResourceManager.GetString("M1630_040_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_DefaultTitle() As String
            Get
                Return ResourceManager.GetString("M_DefaultTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_PreviewError() As String
            Get
                Return ResourceManager.GetString("M_PreviewError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_PreviewLoadMsg() As String
            Get
                Return ResourceManager.GetString("M_PreviewLoadMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_YESNO_RETURN() As String
            Get
                Return ResourceManager.GetString("M_YESNO_RETURN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_YESNO_RETURN_TITLE() As String
            Get
                Return ResourceManager.GetString("M_YESNO_RETURN_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_YESNO_TITLE() As String
            Get
                Return ResourceManager.GetString("M_YESNO_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property M_YESNO_UPDATE() As String
            Get
                Return ResourceManager.GetString("M_YESNO_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property master() As String
            Get
                Return ResourceManager.GetString("master", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Material_Bom_Ins() As String
            Get
                Return ResourceManager.GetString("Material_Bom_Ins", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Material_Bom_InsAbtExam_DispError() As String
            Get
                Return ResourceManager.GetString("Material_Bom_InsAbtExam_DispError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermAddLbl() As String
            Get
                Return ResourceManager.GetString("MedTermAddLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermCategoryLargeId() As String
            Get
                Return ResourceManager.GetString("MedTermCategoryLargeId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermCategoryMidId() As String
            Get
                Return ResourceManager.GetString("MedTermCategoryMidId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermEditLbl() As String
            Get
                Return ResourceManager.GetString("MedTermEditLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermItemId() As String
            Get
                Return ResourceManager.GetString("MedTermItemId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermItemName() As String
            Get
                Return ResourceManager.GetString("MedTermItemName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermItemOrder() As String
            Get
                Return ResourceManager.GetString("MedTermItemOrder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermMsgNoName() As String
            Get
                Return ResourceManager.GetString("MedTermMsgNoName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermRyokinNo() As String
            Get
                Return ResourceManager.GetString("MedTermRyokinNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermSameDay() As String
            Get
                Return ResourceManager.GetString("MedTermSameDay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTermSmerLbl() As String
            Get
                Return ResourceManager.GetString("MedTermSmerLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTypeKeyField() As String
            Get
                Return ResourceManager.GetString("MedTypeKeyField", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MedTypeValueField() As String
            Get
                Return ResourceManager.GetString("MedTypeValueField", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MEMO_1() As String
            Get
                Return ResourceManager.GetString("MEMO_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MEMO_2() As String
            Get
                Return ResourceManager.GetString("MEMO_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MEMO_3() As String
            Get
                Return ResourceManager.GetString("MEMO_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mentEMR() As String
            Get
                Return ResourceManager.GetString("mentEMR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_001() As String
            Get
                Return ResourceManager.GetString("MESSAGE_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_002() As String
            Get
                Return ResourceManager.GetString("MESSAGE_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_22() As String
            Get
                Return ResourceManager.GetString("MESSAGE_22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_243() As String
            Get
                Return ResourceManager.GetString("MESSAGE_243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_244() As String
            Get
                Return ResourceManager.GetString("MESSAGE_244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_245() As String
            Get
                Return ResourceManager.GetString("MESSAGE_245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_246() As String
            Get
                Return ResourceManager.GetString("MESSAGE_246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_256() As String
            Get
                Return ResourceManager.GetString("MESSAGE_256", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_257() As String
            Get
                Return ResourceManager.GetString("MESSAGE_257", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_258() As String
            Get
                Return ResourceManager.GetString("MESSAGE_258", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_259() As String
            Get
                Return ResourceManager.GetString("MESSAGE_259", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_260() As String
            Get
                Return ResourceManager.GetString("MESSAGE_260", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_261() As String
            Get
                Return ResourceManager.GetString("MESSAGE_261", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_4() As String
            Get
                Return ResourceManager.GetString("MESSAGE_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_5() As String
            Get
                Return ResourceManager.GetString("MESSAGE_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_83() As String
            Get
                Return ResourceManager.GetString("MESSAGE_83", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_I009() As String
            Get
                Return ResourceManager.GetString("MESSAGE_I009", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_I010() As String
            Get
                Return ResourceManager.GetString("MESSAGE_I010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_SAVE_ERROR() As String
            Get
                Return ResourceManager.GetString("MESSAGE_SAVE_ERROR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName1() As String
            Get
                Return ResourceManager.GetString("MetafileName1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName2() As String
            Get
                Return ResourceManager.GetString("MetafileName2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName3() As String
            Get
                Return ResourceManager.GetString("MetafileName3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName4() As String
            Get
                Return ResourceManager.GetString("MetafileName4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MinDate() As String
            Get
                Return ResourceManager.GetString("MinDate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelNameAbsV31() As String
            Get
                Return ResourceManager.GetString("ModelNameAbsV31", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelNameAbsV31_UC() As String
            Get
                Return ResourceManager.GetString("ModelNameAbsV31_UC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelNameAbsV31_UE() As String
            Get
                Return ResourceManager.GetString("ModelNameAbsV31_UE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelNameAbsV31_UF() As String
            Get
                Return ResourceManager.GetString("ModelNameAbsV31_UF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelPortNoAbsV31ErrorMsg() As String
            Get
                Return ResourceManager.GetString("ModelPortNoAbsV31ErrorMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ModelPortNoAbsV31ErrorTitle() As String
            Get
                Return ResourceManager.GetString("ModelPortNoAbsV31ErrorTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MOVIE() As String
            Get
                Return ResourceManager.GetString("MOVIE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MOVIE_PATH() As String
            Get
                Return ResourceManager.GetString("MOVIE_PATH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MS() As String
            Get
                Return ResourceManager.GetString("MS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg048() As String
            Get
                Return ResourceManager.GetString("msg048", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg050n() As String
            Get
                Return ResourceManager.GetString("Msg050n", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg054() As String
            Get
                Return ResourceManager.GetString("msg054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg079() As String
            Get
                Return ResourceManager.GetString("msg079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg1() As String
            Get
                Return ResourceManager.GetString("Msg1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg127() As String
            Get
                Return ResourceManager.GetString("msg127", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg241() As String
            Get
                Return ResourceManager.GetString("msg241", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg243() As String
            Get
                Return ResourceManager.GetString("msg243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg244() As String
            Get
                Return ResourceManager.GetString("msg244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg245() As String
            Get
                Return ResourceManager.GetString("msg245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg246() As String
            Get
                Return ResourceManager.GetString("msg246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg247() As String
            Get
                Return ResourceManager.GetString("msg247", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg320() As String
            Get
                Return ResourceManager.GetString("Msg320", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg334() As String
            Get
                Return ResourceManager.GetString("msg334", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg345() As String
            Get
                Return ResourceManager.GetString("msg345", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg347() As String
            Get
                Return ResourceManager.GetString("msg347", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg348() As String
            Get
                Return ResourceManager.GetString("msg348", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg349() As String
            Get
                Return ResourceManager.GetString("msg349", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg350() As String
            Get
                Return ResourceManager.GetString("msg350", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg351() As String
            Get
                Return ResourceManager.GetString("msg351", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg352() As String
            Get
                Return ResourceManager.GetString("msg352", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg353() As String
            Get
                Return ResourceManager.GetString("msg353", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg354() As String
            Get
                Return ResourceManager.GetString("msg354", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg355() As String
            Get
                Return ResourceManager.GetString("msg355", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg406() As String
            Get
                Return ResourceManager.GetString("msg406", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg407() As String
            Get
                Return ResourceManager.GetString("msg407", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg408() As String
            Get
                Return ResourceManager.GetString("msg408", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_ADD_NOTICE() As String
            Get
                Return ResourceManager.GetString("MSG_ADD_NOTICE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnl_quest() As String
            Get
                Return ResourceManager.GetString("msg_cnl_quest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9000() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9001() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9002() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9004() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9005() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9006() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9008() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9010() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9011() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9012() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9013() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9014() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9015() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9016() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9017() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9017", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9019() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9019", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9020() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9020", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9021() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9022() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9023() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9024() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9026() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9026", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9027() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9027", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9029() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9029", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9040() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9040", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9041() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9041", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9042() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9042", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9043() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9043", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9044() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9044", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9046() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9046", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9047() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9047", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9049() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9049", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9050() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9050", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9051() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9051", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9052() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9052", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9053() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9053", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9054() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9055() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9055", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9056() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9056", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9058() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9058", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9059() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9059", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9061() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9061", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9062() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9062", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9063() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9063", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9064() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9064", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9065() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9065", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9066() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9066", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9067() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9067", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9068() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9068", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9069() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9069", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9070() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9070", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9071() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9071", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9072() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9072", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9073() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9073", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9074() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9074", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9075() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9075", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9076() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9076", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9077() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9077", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9078() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9078", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9079() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9080() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9080", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9081() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9081", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9082() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9082", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9083() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9083", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9084() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9084", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9085() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9085", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9086() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9086", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9087() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9087", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9088() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9088", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9097() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9097", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_COLUMN_COUNT_OR() As String
            Get
                Return ResourceManager.GetString("MSG_COLUMN_COUNT_OR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_conf_title() As String
            Get
                Return ResourceManager.GetString("msg_conf_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Confirm() As String
            Get
                Return ResourceManager.GetString("Msg_Confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Confirm_Del_User_Info_2() As String
            Get
                Return ResourceManager.GetString("Msg_Confirm_Del_User_Info_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_CONFIRM_TITLE_IMPORT_METHOD() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_TITLE_IMPORT_METHOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_CONFIRM_TITLE_MANDATORY() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_TITLE_MANDATORY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_CSV_READ_VALIDATION() As String
            Get
                Return ResourceManager.GetString("MSG_CSV_READ_VALIDATION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del() As String
            Get
                Return ResourceManager.GetString("msg_del", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_category_norow() As String
            Get
                Return ResourceManager.GetString("msg_del_category_norow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_category_onlyRow() As String
            Get
                Return ResourceManager.GetString("msg_del_category_onlyRow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_category_quest01() As String
            Get
                Return ResourceManager.GetString("msg_del_category_quest01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_category_quest02() As String
            Get
                Return ResourceManager.GetString("msg_del_category_quest02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_confirm_pre() As String
            Get
                Return ResourceManager.GetString("msg_del_confirm_pre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_confirm_suf() As String
            Get
                Return ResourceManager.GetString("msg_del_confirm_suf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_confirm_title() As String
            Get
                Return ResourceManager.GetString("msg_del_confirm_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_name_norow() As String
            Get
                Return ResourceManager.GetString("msg_del_name_norow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_name_quest01() As String
            Get
                Return ResourceManager.GetString("msg_del_name_quest01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_name_quest02() As String
            Get
                Return ResourceManager.GetString("msg_del_name_quest02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_del_pre() As String
            Get
                Return ResourceManager.GetString("msg_del_pre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Diag_Add_Success() As String
            Get
                Return ResourceManager.GetString("Msg_Diag_Add_Success", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Diag_Del_Success() As String
            Get
                Return ResourceManager.GetString("Msg_Diag_Del_Success", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Diag_Edit_Success() As String
            Get
                Return ResourceManager.GetString("Msg_Diag_Edit_Success", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_EDIT_NOTICE() As String
            Get
                Return ResourceManager.GetString("MSG_EDIT_NOTICE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_ERR_NO_MATCHING_DATA() As String
            Get
                Return ResourceManager.GetString("MSG_ERR_NO_MATCHING_DATA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_File_CSV_Warning() As String
            Get
                Return ResourceManager.GetString("MSG_File_CSV_Warning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_File_XLS_Warning() As String
            Get
                Return ResourceManager.GetString("MSG_File_XLS_Warning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_HELP_FILE_CANNOT_OPEN() As String
            Get
                Return ResourceManager.GetString("MSG_HELP_FILE_CANNOT_OPEN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND() As String
            Get
                Return ResourceManager.GetString("MSG_HELP_FILE_NOT_FOUND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_HELP_FILE_NOT_FOUND_SUFFIX() As String
            Get
                Return ResourceManager.GetString("MSG_HELP_FILE_NOT_FOUND_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_HELP_OPEN_ERROR_TITLE() As String
            Get
                Return ResourceManager.GetString("MSG_HELP_OPEN_ERROR_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_HELP_TITLE() As String
            Get
                Return ResourceManager.GetString("MSG_HELP_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_INFO_TITLE() As String
            Get
                Return ResourceManager.GetString("MSG_INFO_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ins() As String
            Get
                Return ResourceManager.GetString("msg_ins", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_INVALID_TEMPLATE() As String
            Get
                Return ResourceManager.GetString("MSG_INVALID_TEMPLATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_SUCCESS() As String
            Get
                Return ResourceManager.GetString("MSG_KIND_FILE_OUTPUT_SUCCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_KIND_FILE_OUTPUT_XL_SUCCESS() As String
            Get
                Return ResourceManager.GetString("MSG_KIND_FILE_OUTPUT_XL_SUCCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_LENGTH_SUFFIX() As String
            Get
                Return ResourceManager.GetString("MSG_LENGTH_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_2() As String
            Get
                Return ResourceManager.GetString("msg_ng_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_4() As String
            Get
                Return ResourceManager.GetString("msg_ng_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_5() As String
            Get
                Return ResourceManager.GetString("msg_ng_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_6() As String
            Get
                Return ResourceManager.GetString("msg_ng_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_7() As String
            Get
                Return ResourceManager.GetString("msg_ng_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_8() As String
            Get
                Return ResourceManager.GetString("msg_ng_8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_NG_NOT_SAVE_MSG3() As String
            Get
                Return ResourceManager.GetString("MSG_NG_NOT_SAVE_MSG3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_ng_sql() As String
            Get
                Return ResourceManager.GetString("msg_ng_sql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Notice() As String
            Get
                Return ResourceManager.GetString("Msg_Notice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg_Notice_No_Data() As String
            Get
                Return ResourceManager.GetString("Msg_Notice_No_Data", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_OVERRIDE_NEW() As String
            Get
                Return ResourceManager.GetString("MSG_OVERRIDE_NEW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_OVERRIDE_NEW_WITH_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_OVERRIDE_NEW_WITH_WARNING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_overwrite_default() As String
            Get
                Return ResourceManager.GetString("msg_overwrite_default", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_PLEASE_SELECT_IMPORT_METHOD() As String
            Get
                Return ResourceManager.GetString("MSG_PLEASE_SELECT_IMPORT_METHOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_POSITION_SPEC_PRT() As String
            Get
                Return ResourceManager.GetString("MSG_POSITION_SPEC_PRT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_Q_K_DELETE() As String
            Get
                Return ResourceManager.GetString("msg_Q_K_DELETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_Q_T_DELETE() As String
            Get
                Return ResourceManager.GetString("msg_Q_T_DELETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_QUOTE_SUFFIX() As String
            Get
                Return ResourceManager.GetString("MSG_QUOTE_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_REGIST_INVOKE() As String
            Get
                Return ResourceManager.GetString("MSG_REGIST_INVOKE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_STOP_CHECK_FILE_FORMAT_FAILURE() As String
            Get
                Return ResourceManager.GetString("MSG_STOP_CHECK_FILE_FORMAT_FAILURE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_title() As String
            Get
                Return ResourceManager.GetString("msg_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_TITLE_CONFIRM_BOX() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_CONFIRM_BOX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_TITLE_DEFAULT() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_DEFAULT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_TITLE_EDIT() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_EDIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_TITLE_REGIST() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_REGIST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSG_TITLE_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_TITLE_WARNING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_upd_category_norow() As String
            Get
                Return ResourceManager.GetString("msg_upd_category_norow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_upd_name_norow() As String
            Get
                Return ResourceManager.GetString("msg_upd_name_norow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_upd_quest() As String
            Get
                Return ResourceManager.GetString("msg_upd_quest", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_update_confirm() As String
            Get
                Return ResourceManager.GetString("msg_update_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_update_confirm2() As String
            Get
                Return ResourceManager.GetString("msg_update_confirm2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgAttentionOver() As String
            Get
                Return ResourceManager.GetString("msgAttentionOver", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgbox_title_ask_delete() As String
            Get
                Return ResourceManager.GetString("msgbox_title_ask_delete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgbox_title_warning() As String
            Get
                Return ResourceManager.GetString("msgbox_title_warning", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgCancel() As String
            Get
                Return ResourceManager.GetString("msgCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgCntChangeFontSizeNoSize() As String
            Get
                Return ResourceManager.GetString("msgCntChangeFontSizeNoSize", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MsgStrings_NOTICE_INPUTTED() As String
            Get
                Return ResourceManager.GetString("MsgStrings_NOTICE_INPUTTED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MsgStrings_NOTICE_INPUTTED_MONTHLY_SETTING() As String
            Get
                Return ResourceManager.GetString("MsgStrings_NOTICE_INPUTTED_MONTHLY_SETTING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msgTitle() As String
            Get
                Return ResourceManager.GetString("msgTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST0301() As String
            Get
                Return ResourceManager.GetString("MST0301", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_BLOOD_EXAM_ITEM() As String
            Get
                Return ResourceManager.GetString("MST_BLOOD_EXAM_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_COM_VAL_ALL() As String
            Get
                Return ResourceManager.GetString("MST_COM_VAL_ALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_COM_VAL_DEFAULT() As String
            Get
                Return ResourceManager.GetString("MST_COM_VAL_DEFAULT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_GENERAL_FIELD_CUST_NO_AUTO() As String
            Get
                Return ResourceManager.GetString("MST_GENERAL_FIELD_CUST_NO_AUTO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_GENERAL_FIELD_HASHI() As String
            Get
                Return ResourceManager.GetString("MST_GENERAL_FIELD_HASHI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST_PW() As String
            Get
                Return ResourceManager.GetString("MST_PW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MSTCSVPATH() As String
            Get
                Return ResourceManager.GetString("MSTCSVPATH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MstRyokinPrice() As String
            Get
                Return ResourceManager.GetString("MstRyokinPrice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MstRyokinRyokinName() As String
            Get
                Return ResourceManager.GetString("MstRyokinRyokinName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MstRyokinRyokinNo() As String
            Get
                Return ResourceManager.GetString("MstRyokinRyokinNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property N_KEN_GRP_CD() As String
            Get
                Return ResourceManager.GetString("N_KEN_GRP_CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NAME() As String
            Get
                Return ResourceManager.GetString("NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_ex() As String
            Get
                Return ResourceManager.GetString("name_ex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_attention() As String
            Get
                Return ResourceManager.GetString("name_list_attention", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_card_kind() As String
            Get
                Return ResourceManager.GetString("name_list_card_kind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_erase_density_r() As String
            Get
                Return ResourceManager.GetString("name_list_erase_density_r", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_erase_density_w() As String
            Get
                Return ResourceManager.GetString("name_list_erase_density_w", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_fullname() As String
            Get
                Return ResourceManager.GetString("name_list_fullname", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_label_kind() As String
            Get
                Return ResourceManager.GetString("name_list_label_kind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_line() As String
            Get
                Return ResourceManager.GetString("name_list_line", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_name_ex() As String
            Get
                Return ResourceManager.GetString("name_list_name_ex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_print_density_r() As String
            Get
                Return ResourceManager.GetString("name_list_print_density_r", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_print_density_w() As String
            Get
                Return ResourceManager.GetString("name_list_print_density_w", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_print_info() As String
            Get
                Return ResourceManager.GetString("name_list_print_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_prt_pos() As String
            Get
                Return ResourceManager.GetString("name_list_prt_pos", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_prt_type() As String
            Get
                Return ResourceManager.GetString("name_list_prt_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_pval() As String
            Get
                Return ResourceManager.GetString("name_list_pval", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property name_list_use_flg() As String
            Get
                Return ResourceManager.GetString("name_list_use_flg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NAME_LONG() As String
            Get
                Return ResourceManager.GetString("NAME_LONG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NAME_QUOTE() As String
            Get
                Return ResourceManager.GetString("NAME_QUOTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NekoKensaCo_Const_Henkou() As String
            Get
                Return ResourceManager.GetString("NekoKensaCo_Const_Henkou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NekoKensaCo_Const_Henshu() As String
            Get
                Return ResourceManager.GetString("NekoKensaCo_Const_Henshu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NekoKensaCo_Const_ShinkiTouroku() As String
            Get
                Return ResourceManager.GetString("NekoKensaCo_Const_ShinkiTouroku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NekoKensaCo_Const_Touroku() As String
            Get
                Return ResourceManager.GetString("NekoKensaCo_Const_Touroku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NemRegisterCompleted() As String
            Get
                Return ResourceManager.GetString("NemRegisterCompleted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NemUpdateCompleted() As String
            Get
                Return ResourceManager.GetString("NemUpdateCompleted", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NextValueMark() As String
            Get
                Return ResourceManager.GetString("NextValueMark", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property nh() As String
            Get
                Return ResourceManager.GetString("nh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_ADMIN_AMOUNT() As String
            Get
                Return ResourceManager.GetString("NMEPP_ADMIN_AMOUNT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_DB_NO() As String
            Get
                Return ResourceManager.GetString("NMEPP_DB_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_EFFICACY_TYPE() As String
            Get
                Return ResourceManager.GetString("NMEPP_EFFICACY_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_JUCHUBANGO() As String
            Get
                Return ResourceManager.GetString("NMEPP_JUCHUBANGO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_JUCHUMEISAI_NUMBER() As String
            Get
                Return ResourceManager.GetString("NMEPP_JUCHUMEISAI_NUMBER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_MEDICINE_CODE() As String
            Get
                Return ResourceManager.GetString("NMEPP_MEDICINE_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_MEDICINE_NAME() As String
            Get
                Return ResourceManager.GetString("NMEPP_MEDICINE_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_MEDICINE_TYPE() As String
            Get
                Return ResourceManager.GetString("NMEPP_MEDICINE_TYPE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_PS_NO() As String
            Get
                Return ResourceManager.GetString("NMEPP_PS_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_TOKUREI_RYOUKIN_NO() As String
            Get
                Return ResourceManager.GetString("NMEPP_TOKUREI_RYOUKIN_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_TREAT_EFFECT() As String
            Get
                Return ResourceManager.GetString("NMEPP_TREAT_EFFECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_TREAT_METHOD() As String
            Get
                Return ResourceManager.GetString("NMEPP_TREAT_METHOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_TREAT_PART() As String
            Get
                Return ResourceManager.GetString("NMEPP_TREAT_PART", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMEPP_URL() As String
            Get
                Return ResourceManager.GetString("NMEPP_URL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMLBG_BUNRUI_CODE() As String
            Get
                Return ResourceManager.GetString("NMLBG_BUNRUI_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMLBG_BUNRUI_NAME() As String
            Get
                Return ResourceManager.GetString("NMLBG_BUNRUI_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMLBG_BUNRUIKOMOKU_BUNRUI_KUBUN() As String
            Get
                Return ResourceManager.GetString("NMLBG_BUNRUIKOMOKU_BUNRUI_KUBUN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NMLBG_DISP_RANGE() As String
            Get
                Return ResourceManager.GetString("NMLBG_DISP_RANGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NO_SELECTED() As String
            Get
                Return ResourceManager.GetString("NO_SELECTED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NO_SELECTED_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("NO_SELECTED_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NO_SELECTED_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("NO_SELECTED_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property no_suff_div() As String
            Get
                Return ResourceManager.GetString("no_suff_div", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NODATA() As String
            Get
                Return ResourceManager.GetString("NODATA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NONE_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("NONE_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NONE_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("NONE_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NONE_ROW() As String
            Get
                Return ResourceManager.GetString("NONE_ROW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property not_choose() As String
            Get
                Return ResourceManager.GetString("not_choose", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NotFoundMessagePrefix() As String
            Get
                Return ResourceManager.GetString("NotFoundMessagePrefix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NotFoundMessageSuffix() As String
            Get
                Return ResourceManager.GetString("NotFoundMessageSuffix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property noti_add_ok() As String
            Get
                Return ResourceManager.GetString("noti_add_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property noti_delete_ok() As String
            Get
                Return ResourceManager.GetString("noti_delete_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property noti_edit_ok() As String
            Get
                Return ResourceManager.GetString("noti_edit_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property noti_select_to_edit_row() As String
            Get
                Return ResourceManager.GetString("noti_select_to_edit_row", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_DELETE_CHECK() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETE_CHECK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_DELETE_CHECK2() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETE_CHECK2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_DELETE_SAVE_ERROR() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETE_SAVE_ERROR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_DELETE_TITLE() As String
            Get
                Return ResourceManager.GetString("NOTICE_DELETE_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property notice_DeleteRow1() As String
            Get
                Return ResourceManager.GetString("notice_DeleteRow1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property notice_DeleteRow2() As String
            Get
                Return ResourceManager.GetString("notice_DeleteRow2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property notice_EditRow1() As String
            Get
                Return ResourceManager.GetString("notice_EditRow1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property notice_EditRow2() As String
            Get
                Return ResourceManager.GetString("notice_EditRow2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_NOTE_DB_DELETE_SUCESS() As String
            Get
                Return ResourceManager.GetString("NOTICE_NOTE_DB_DELETE_SUCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_NOTE_DB_INSERT_SUCESS() As String
            Get
                Return ResourceManager.GetString("NOTICE_NOTE_DB_INSERT_SUCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_NOTE_DB_UPDATE_SUCESS() As String
            Get
                Return ResourceManager.GetString("NOTICE_NOTE_DB_UPDATE_SUCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_NOTE_DM_CO() As String
            Get
                Return ResourceManager.GetString("NOTICE_NOTE_DM_CO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NOTICE_NOTE_ROW_NO_SELECTED() As String
            Get
                Return ResourceManager.GetString("NOTICE_NOTE_ROW_NO_SELECTED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Notification() As String
            Get
                Return ResourceManager.GetString("Notification", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Now_BiscountName() As String
            Get
                Return ResourceManager.GetString("Now_BiscountName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property now_date() As String
            Get
                Return ResourceManager.GetString("now_date", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ns() As String
            Get
                Return ResourceManager.GetString("ns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property O() As String
            Get
                Return ResourceManager.GetString("O", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ODS_KENSA_ITEM() As String
            Get
                Return ResourceManager.GetString("ODS_KENSA_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ok() As String
            Get
                Return ResourceManager.GetString("ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OK_NAME() As String
            Get
                Return ResourceManager.GetString("OK_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OKCancel() As String
            Get
                Return ResourceManager.GetString("OKCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OK上書き保存します() As String
            Get
                Return ResourceManager.GetString("OK上書き保存します", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ol() As String
            Get
                Return ResourceManager.GetString("ol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property old_char() As String
            Get
                Return ResourceManager.GetString("old_char", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript1() As String
            Get
                Return ResourceManager.GetString("OnPrintScript1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript2() As String
            Get
                Return ResourceManager.GetString("OnPrintScript2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript3() As String
            Get
                Return ResourceManager.GetString("OnPrintScript3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript4() As String
            Get
                Return ResourceManager.GetString("OnPrintScript4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript5() As String
            Get
                Return ResourceManager.GetString("OnPrintScript5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OperatorEqual() As String
            Get
                Return ResourceManager.GetString("OperatorEqual", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ORDER_BY() As String
            Get
                Return ResourceManager.GetString("ORDER_BY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OrderAsc() As String
            Get
                Return ResourceManager.GetString("OrderAsc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P() As String
            Get
                Return ResourceManager.GetString("P", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_BTN_BLANK() As String
            Get
                Return ResourceManager.GetString("P_BTN_BLANK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_BTN_CANCEL() As String
            Get
                Return ResourceManager.GetString("P_BTN_CANCEL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_BTN_OK() As String
            Get
                Return ResourceManager.GetString("P_BTN_OK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_DB_不良検査会社_コメント() As String
            Get
                Return ResourceManager.GetString("P_DB_不良検査会社_コメント", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_DB_不良検査会社_名称() As String
            Get
                Return ResourceManager.GetString("P_DB_不良検査会社_名称", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_DB_比較無視フィールド_DB操作() As String
            Get
                Return ResourceManager.GetString("P_DB_比較無視フィールド_DB操作", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_DB_比較無視フィールド_管理値() As String
            Get
                Return ResourceManager.GetString("P_DB_比較無視フィールド_管理値", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_FONT_NAME() As String
            Get
                Return ResourceManager.GetString("P_FONT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_错_上書き() As String
            Get
                Return ResourceManager.GetString("P_错_上書き", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_错_不良検査会社編集() As String
            Get
                Return ResourceManager.GetString("P_错_不良検査会社編集", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P_错_不良検査会社追加() As String
            Get
                Return ResourceManager.GetString("P_错_不良検査会社追加", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Panel2() As String
            Get
                Return ResourceManager.GetString("Panel2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PanelEx1() As String
            Get
                Return ResourceManager.GetString("PanelEx1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PARENT_ID() As String
            Get
                Return ResourceManager.GetString("PARENT_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCK6_BLD_EXAM_FRMT() As String
            Get
                Return ResourceManager.GetString("PCK6_BLD_EXAM_FRMT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCK6_BLD_EXAM_NAME() As String
            Get
                Return ResourceManager.GetString("PCK6_BLD_EXAM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCK6_BLD_TYPE_CELL() As String
            Get
                Return ResourceManager.GetString("PCK6_BLD_TYPE_CELL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCK7CommonName() As String
            Get
                Return ResourceManager.GetString("PCK7CommonName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_addEditMaker() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_addEditMaker", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_btn_ok() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_button1() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_button1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_buttonCancel() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_buttonCancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_buttonCancel2() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_buttonCancel2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_buttonOK() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_buttonOK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_fontName() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_fontName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_maker() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_maker", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_Manufacture() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_Manufacture", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_tbx_maker() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_tbx_maker", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PCKLibDB_term_of_payment() As String
            Get
                Return ResourceManager.GetString("PCKLibDB_term_of_payment", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_btn_alter() As String
            Get
                Return ResourceManager.GetString("pcm4091_btn_alter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_btn_cancel() As String
            Get
                Return ResourceManager.GetString("pcm4091_btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_btn_ok() As String
            Get
                Return ResourceManager.GetString("pcm4091_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_cbbx_interval8() As String
            Get
                Return ResourceManager.GetString("pcm4091_cbbx_interval8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_DialogPvntFilariaAddEdit() As String
            Get
                Return ResourceManager.GetString("pcm4091_DialogPvntFilariaAddEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_DialogPvntFilariaEditToolbox() As String
            Get
                Return ResourceManager.GetString("pcm4091_DialogPvntFilariaEditToolbox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_gbx_next_date() As String
            Get
                Return ResourceManager.GetString("pcm4091_gbx_next_date", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_dagname() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_dagname", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_disp_order() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_disp_order", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_id() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_injectflg() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_injectflg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_intervals() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_intervals", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_kind() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_kind", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_nextday_type() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_nextday_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_no_visit() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_no_visit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_injhdr_rcode() As String
            Get
                Return ResourceManager.GetString("pcm4091_injhdr_rcode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item1() As String
            Get
                Return ResourceManager.GetString("pcm4091_item1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item2() As String
            Get
                Return ResourceManager.GetString("pcm4091_item2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item3() As String
            Get
                Return ResourceManager.GetString("pcm4091_item3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item4() As String
            Get
                Return ResourceManager.GetString("pcm4091_item4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item5() As String
            Get
                Return ResourceManager.GetString("pcm4091_item5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item6() As String
            Get
                Return ResourceManager.GetString("pcm4091_item6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item7() As String
            Get
                Return ResourceManager.GetString("pcm4091_item7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item8() As String
            Get
                Return ResourceManager.GetString("pcm4091_item8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label2() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label5() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label6() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label7() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label8() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label9() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_lbl_not_instinct() As String
            Get
                Return ResourceManager.GetString("pcm4091_lbl_not_instinct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_lbl_petkind_name() As String
            Get
                Return ResourceManager.GetString("pcm4091_lbl_petkind_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_lbl_ryokin_name() As String
            Get
                Return ResourceManager.GetString("pcm4091_lbl_ryokin_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_lbl_ryokin_price() As String
            Get
                Return ResourceManager.GetString("pcm4091_lbl_ryokin_price", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_rbtn_appoint() As String
            Get
                Return ResourceManager.GetString("pcm4091_rbtn_appoint", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_rbtn_interval() As String
            Get
                Return ResourceManager.GetString("pcm4091_rbtn_interval", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_rbtn_recommed() As String
            Get
                Return ResourceManager.GetString("pcm4091_rbtn_recommed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_rbtn_select() As String
            Get
                Return ResourceManager.GetString("pcm4091_rbtn_select", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_rbtn_selectryokin_en() As String
            Get
                Return ResourceManager.GetString("pcm4091_rbtn_selectryokin_en", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Title() As String
            Get
                Return ResourceManager.GetString("pcm4091_Title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_admDrg() As String
            Get
                Return ResourceManager.GetString("Pharmacy_admDrg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_admRelDrugB() As String
            Get
                Return ResourceManager.GetString("Pharmacy_admRelDrugB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateA() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateEnd() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateStart() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateStart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDrugCategoryA() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDrugCategoryA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDrugCode() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDrugCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugNxtFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugNxtFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugRowNo() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugRowNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugSRelDrg() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugSRelDrg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugStartFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugStartFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugStartFlagFilter() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugStartFlagFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagan() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUSagDrgB() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUSagDrgB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgBul() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgBul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgD() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgE() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrugCode() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrugCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagESb() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagESb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagPrCend() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagPrCend", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsaguc() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsaguc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagud() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagud", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsague() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsague", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagUFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagUFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pkscal() As String
            Get
                Return ResourceManager.GetString("pkscal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PM() As String
            Get
                Return ResourceManager.GetString("PM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return ResourceManager.GetString("pnl_btns_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pnl_userflag1_Name() As String
            Get
                Return ResourceManager.GetString("pnl_userflag1_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pnl_userflag2_Name() As String
            Get
                Return ResourceManager.GetString("pnl_userflag2_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property port_no_default() As String
            Get
                Return ResourceManager.GetString("port_no_default", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property postcode() As String
            Get
                Return ResourceManager.GetString("postcode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PostcodeMark() As String
            Get
                Return ResourceManager.GetString("PostcodeMark", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PostcodeSeparator() As String
            Get
                Return ResourceManager.GetString("PostcodeSeparator", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property powerDisp() As String
            Get
                Return ResourceManager.GetString("powerDisp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrescriptionCaption() As String
            Get
                Return ResourceManager.GetString("PrescriptionCaption", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PreviewLoader() As String
            Get
                Return ResourceManager.GetString("PreviewLoader", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property print_flg_1() As String
            Get
                Return ResourceManager.GetString("print_flg_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property print_flg_2() As String
            Get
                Return ResourceManager.GetString("print_flg_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property print_flg_3() As String
            Get
                Return ResourceManager.GetString("print_flg_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property print_info() As String
            Get
                Return ResourceManager.GetString("print_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property print_type() As String
            Get
                Return ResourceManager.GetString("print_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintTestCmd() As String
            Get
                Return ResourceManager.GetString("PrintTestCmd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrintTestCmdOption() As String
            Get
                Return ResourceManager.GetString("PrintTestCmdOption", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_density_r() As String
            Get
                Return ResourceManager.GetString("prt_density_r", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_density_w() As String
            Get
                Return ResourceManager.GetString("prt_density_w", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_pos() As String
            Get
                Return ResourceManager.GetString("prt_pos", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_type() As String
            Get
                Return ResourceManager.GetString("prt_type", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_type_absv31() As String
            Get
                Return ResourceManager.GetString("prt_type_absv31", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property prt_type_repf100() As String
            Get
                Return ResourceManager.GetString("prt_type_repf100", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrtCls_CommasSeparated() As String
            Get
                Return ResourceManager.GetString("PrtCls_CommasSeparated", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrtStyle_ConstMSGBOXTitle() As String
            Get
                Return ResourceManager.GetString("PrtStyle_ConstMSGBOXTitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PrtStyle_Msg_I013() As String
            Get
                Return ResourceManager.GetString("PrtStyle_Msg_I013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PsGrpFilterSuffix() As String
            Get
                Return ResourceManager.GetString("PsGrpFilterSuffix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PsGrpKeyField() As String
            Get
                Return ResourceManager.GetString("PsGrpKeyField", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PsGrpValueField() As String
            Get
                Return ResourceManager.GetString("PsGrpValueField", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PSmaster_Nm() As String
            Get
                Return ResourceManager.GetString("PSmaster_Nm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PsUnit_UnitCode() As String
            Get
                Return ResourceManager.GetString("PsUnit_UnitCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PsUnit_UnitName() As String
            Get
                Return ResourceManager.GetString("PsUnit_UnitName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pt() As String
            Get
                Return ResourceManager.GetString("pt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ptr_app() As String
            Get
                Return ResourceManager.GetString("ptr_app", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg() As String
            Get
                Return ResourceManager.GetString("Pub_Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_ADD_COMPLETE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_ADD_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_DEL_CONFIRM() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_DEL_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_DEL_TILE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_DEL_TILE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_DELETE_COMPLETE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_DELETE_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_EDIT_COMPLETE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_EDIT_COMPLETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_ERR_UPDATE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_ERR_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_NOSELECT_DELETE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_NOSELECT_DELETE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_QUESITON012() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_QUESITON012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_RETURN_NOSAVE() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_RETURN_NOSAVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_TITLE_CONFIRM() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_TITLE_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_TITLE_DEFAULT() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_TITLE_DEFAULT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pub_Msg_MSG_TITLE_ERROR() As String
            Get
                Return ResourceManager.GetString("Pub_Msg_MSG_TITLE_ERROR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pub_spec_code() As String
            Get
                Return ResourceManager.GetString("pub_spec_code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_ExamCode() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_ExamCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_HanteiFlag1() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_HanteiFlag1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_HanteiFlag2() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_HanteiFlag2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_KensaTypeCd() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_KensaTypeCd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_LineNo() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_LineNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_MeterAge() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_MeterAge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_Value1() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_Value1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntAbtData_Value2() As String
            Get
                Return ResourceManager.GetString("PvntAbtData_Value2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntKyokenDisp() As String
            Get
                Return ResourceManager.GetString("PvntKyokenDisp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntKyokenTourokU_() As String
            Get
                Return ResourceManager.GetString("PvntKyokenTourokU_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntKyokenTourokU_2() As String
            Get
                Return ResourceManager.GetString("PvntKyokenTourokU_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntVactype_Ins() As String
            Get
                Return ResourceManager.GetString("PvntVactype_Ins", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntVactype_MasterName() As String
            Get
                Return ResourceManager.GetString("PvntVactype_MasterName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntVactype_MeterAge() As String
            Get
                Return ResourceManager.GetString("PvntVactype_MeterAge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntVactype_Num() As String
            Get
                Return ResourceManager.GetString("PvntVactype_Num", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PvntVactype_VacchkId() As String
            Get
                Return ResourceManager.GetString("PvntVactype_VacchkId", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PW_MST_NEW_PASS() As String
            Get
                Return ResourceManager.GetString("PW_MST_NEW_PASS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PW_MST_NEW_USER() As String
            Get
                Return ResourceManager.GetString("PW_MST_NEW_USER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qc() As String
            Get
                Return ResourceManager.GetString("qc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qd() As String
            Get
                Return ResourceManager.GetString("qd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qe() As String
            Get
                Return ResourceManager.GetString("qe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Question() As String
            Get
                Return ResourceManager.GetString("Question", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QUO_COMMA() As String
            Get
                Return ResourceManager.GetString("QUO_COMMA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Quote() As String
            Get
                Return ResourceManager.GetString("Quote", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QuoteComma() As String
            Get
                Return ResourceManager.GetString("QuoteComma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property QuotedStrSQL() As String
            Get
                Return ResourceManager.GetString("QuotedStrSQL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property R() As String
            Get
                Return ResourceManager.GetString("R", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property READING_26() As String
            Get
                Return ResourceManager.GetString("READING_26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property READING_27() As String
            Get
                Return ResourceManager.GetString("READING_27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RecieiptUsageDrugBBul() As String
            Get
                Return ResourceManager.GetString("RecieiptUsageDrugBBul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RedPC415SerialPort() As String
            Get
                Return ResourceManager.GetString("RedPC415SerialPort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REG_ROIKO_PROG() As String
            Get
                Return ResourceManager.GetString("REG_ROIKO_PROG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REG_SETTING() As String
            Get
                Return ResourceManager.GetString("REG_SETTING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_DOG_AND_CAT() As String
            Get
                Return ResourceManager.GetString("REGIST_COMPLETE_FOR_DOG_AND_CAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_IPET() As String
            Get
                Return ResourceManager.GetString("REGIST_COMPLETE_FOR_IPET", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property REGIST_COMPLETE_FOR_PET_AND_FAMILY() As String
            Get
                Return ResourceManager.GetString("REGIST_COMPLETE_FOR_PET_AND_FAMILY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property regist_confirm() As String
            Get
                Return ResourceManager.GetString("regist_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RegKeyImageFolder() As String
            Get
                Return ResourceManager.GetString("RegKeyImageFolder", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property report_show() As String
            Get
                Return ResourceManager.GetString("report_show", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportName() As String
            Get
                Return ResourceManager.GetString("ReportName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property reportprinter() As String
            Get
                Return ResourceManager.GetString("reportprinter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RESERVE_DATES_ADDED() As String
            Get
                Return ResourceManager.GetString("RESERVE_DATES_ADDED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RESERVE_LABEL_ADDED() As String
            Get
                Return ResourceManager.GetString("RESERVE_LABEL_ADDED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RESERVED_FOLDER_NAME() As String
            Get
                Return ResourceManager.GetString("RESERVED_FOLDER_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Resource1_CheckBoxInject() As String
            Get
                Return ResourceManager.GetString("Resource1_CheckBoxInject", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rewrite_printtest_nextdate() As String
            Get
                Return ResourceManager.GetString("Rewrite_printtest_nextdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rewrite_printtest_nextdatearrived() As String
            Get
                Return ResourceManager.GetString("Rewrite_printtest_nextdatearrived", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rewrite_printtest_pntype1() As String
            Get
                Return ResourceManager.GetString("Rewrite_printtest_pntype1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rewrite_printtest_pntype2() As String
            Get
                Return ResourceManager.GetString("Rewrite_printtest_pntype2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Rewrite_printtest_pntypevnt() As String
            Get
                Return ResourceManager.GetString("Rewrite_printtest_pntypevnt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoNoneLblMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoNoneLblMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoNoneMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoNoneMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoNotAvailableMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoNotAvailableMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoWarningKenKoubai3Msg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoWarningKenKoubai3Msg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoWarningLineDispayMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoWarningLineDispayMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortNoWarningScaleMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortNoWarningScaleMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePortTestPrintingMsg() As String
            Get
                Return ResourceManager.GetString("rewritePortTestPrintingMsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeInfoLbl() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeInfoLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeInforLblKkn() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeInforLblKkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameHasshaShiki10DRT() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameHasshaShiki10DRT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameHasshaShiki10TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameHasshaShiki10TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameHasshaShiki8TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameHasshaShiki8TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameREPF100() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameREPF100", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepHasshaShiki10TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepHasshaShiki10TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepHasshaShiki8TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepHasshaShiki8TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepREPF100() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepREPF100", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepRoiko10DRT() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepRoiko10DRT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepRoiko10TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepRoiko10TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRepRoiko8TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRepRoiko8TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRoiko10DRT() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRoiko10DRT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRoiko10TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRoiko10TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrintTypeNameRoiko8TPR() As String
            Get
                Return ResourceManager.GetString("rewritePrintTypeNameRoiko8TPR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTestLbl() As String
            Get
                Return ResourceManager.GetString("rewritePrtTestLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTestRandWLbl() As String
            Get
                Return ResourceManager.GetString("rewritePrtTestRandWLbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTestTitleSyurui0() As String
            Get
                Return ResourceManager.GetString("rewritePrtTestTitleSyurui0", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTestTitleSyurui1() As String
            Get
                Return ResourceManager.GetString("rewritePrtTestTitleSyurui1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTestTitleSyurui2() As String
            Get
                Return ResourceManager.GetString("rewritePrtTestTitleSyurui2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePrtTypeNameRepHasshaShiki10DRT() As String
            Get
                Return ResourceManager.GetString("rewritePrtTypeNameRepHasshaShiki10DRT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rewritePtQuestionMarks() As String
            Get
                Return ResourceManager.GetString("rewritePtQuestionMarks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property right_str() As String
            Get
                Return ResourceManager.GetString("right_str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ript_cancel() As String
            Get
                Return ResourceManager.GetString("ript_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ript_ok() As String
            Get
                Return ResourceManager.GetString("ript_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property round_fraction() As String
            Get
                Return ResourceManager.GetString("round_fraction", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property row_no() As String
            Get
                Return ResourceManager.GetString("row_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RP_EXP_HEADER_TXT() As String
            Get
                Return ResourceManager.GetString("RP_EXP_HEADER_TXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rs() As String
            Get
                Return ResourceManager.GetString("rs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RYOKIN_CATEGORY_FIX() As String
            Get
                Return ResourceManager.GetString("RYOKIN_CATEGORY_FIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RYOKIN_CATEGORY_NAME() As String
            Get
                Return ResourceManager.GetString("RYOKIN_CATEGORY_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ryokin_en() As String
            Get
                Return ResourceManager.GetString("ryokin_en", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RYOKIN_FILENAME() As String
            Get
                Return ResourceManager.GetString("RYOKIN_FILENAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RYOKIN_FILENAME_ALL() As String
            Get
                Return ResourceManager.GetString("RYOKIN_FILENAME_ALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ryokin_name() As String
            Get
                Return ResourceManager.GetString("ryokin_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ryokin_sort() As String
            Get
                Return ResourceManager.GetString("ryokin_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RYOYAKIKAN_KETA_SURYORYOKUHANI() As String
            Get
                Return ResourceManager.GetString("RYOYAKIKAN_KETA_SURYORYOKUHANI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property S() As String
            Get
                Return ResourceManager.GetString("S", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sales() As String
            Get
                Return ResourceManager.GetString("sales", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property save_erroe_title() As String
            Get
                Return ResourceManager.GetString("save_erroe_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SaveButton() As String
            Get
                Return ResourceManager.GetString("SaveButton", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SAVED() As String
            Get
                Return ResourceManager.GetString("SAVED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SAVED_ALSO_GERM() As String
            Get
                Return ResourceManager.GetString("SAVED_ALSO_GERM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SAVED_ALSO_RECEIPT() As String
            Get
                Return ResourceManager.GetString("SAVED_ALSO_RECEIPT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ScBnrItbTCol() As String
            Get
                Return ResourceManager.GetString("ScBnrItbTCol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_LgCatCd() As String
            Get
                Return ResourceManager.GetString("SCol_LgCatCd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_LgCode() As String
            Get
                Return ResourceManager.GetString("SCol_LgCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_LgID() As String
            Get
                Return ResourceManager.GetString("SCol_LgID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_LgName() As String
            Get
                Return ResourceManager.GetString("SCol_LgName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_MdCode() As String
            Get
                Return ResourceManager.GetString("SCol_MdCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_MdID() As String
            Get
                Return ResourceManager.GetString("SCol_MdID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_MdName() As String
            Get
                Return ResourceManager.GetString("SCol_MdName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SCol_OtID() As String
            Get
                Return ResourceManager.GetString("SCol_OtID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ScriptNewLine() As String
            Get
                Return ResourceManager.GetString("ScriptNewLine", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property search_word() As String
            Get
                Return ResourceManager.GetString("search_word", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SecondryCloseConfirmation() As String
            Get
                Return ResourceManager.GetString("SecondryCloseConfirmation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sel_sql() As String
            Get
                Return ResourceManager.GetString("sel_sql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [SELECT]() As String
            Get
                Return ResourceManager.GetString("SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_AND_FROM() As String
            Get
                Return ResourceManager.GetString("SELECT_AND_FROM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_DIETARY_SUFFIX() As String
            Get
                Return ResourceManager.GetString("SELECT_DIETARY_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_FEEDLOT_SUFFIX() As String
            Get
                Return ResourceManager.GetString("SELECT_FEEDLOT_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_FROM() As String
            Get
                Return ResourceManager.GetString("SELECT_FROM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_KENSA_CRC_KEY() As String
            Get
                Return ResourceManager.GetString("SELECT_KENSA_CRC_KEY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SELECT_LIKEFOOD_SUFFIX() As String
            Get
                Return ResourceManager.GetString("SELECT_LIKEFOOD_SUFFIX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SelectStrPre() As String
            Get
                Return ResourceManager.GetString("SelectStrPre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sep2() As String
            Get
                Return ResourceManager.GetString("sep2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SEPARATOR_BUNRUI_ZOKUSEI() As String
            Get
                Return ResourceManager.GetString("SEPARATOR_BUNRUI_ZOKUSEI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SEPARATOR_ZOKUSEI_VALUE() As String
            Get
                Return ResourceManager.GetString("SEPARATOR_ZOKUSEI_VALUE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property seq() As String
            Get
                Return ResourceManager.GetString("seq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property seq_() As String
            Get
                Return ResourceManager.GetString("seq_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property seq_is_equal_() As String
            Get
                Return ResourceManager.GetString("seq_is_equal_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_C() As String
            Get
                Return ResourceManager.GetString("SET_C", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_PARAM_IPFORMAT_DEFAULT_PATH() As String
            Get
                Return ResourceManager.GetString("SET_PARAM_IPFORMAT_DEFAULT_PATH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_CATEGORY_ID() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_CATEGORY_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_CATEGORY_NAME() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_CATEGORY_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_ITEM_NO() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_ITEM_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_NAIYO() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_NAIYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_SITURYO() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_SITURYO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_TANI() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_TANI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_TANKA() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_TANKA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_WARIAI() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_WARIAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_WARIKI() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_WARIKI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_SPEC_WP_TANKA() As String
            Get
                Return ResourceManager.GetString("SET_SPEC_WP_TANKA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SETTING_DATA() As String
            Get
                Return ResourceManager.GetString("SETTING_DATA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SETTING_DATA_END() As String
            Get
                Return ResourceManager.GetString("SETTING_DATA_END", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SHITAHANKO() As String
            Get
                Return ResourceManager.GetString("SHITAHANKO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SHORT_NAME() As String
            Get
                Return ResourceManager.GetString("SHORT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property slash() As String
            Get
                Return ResourceManager.GetString("slash", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_ACID_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_ACID_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_ACID_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_ACID_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_GLUC_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_GLUC_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_GLUC_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_GLUC_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_PLAIN_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_PLAIN_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_CAT_PLAIN_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_CAT_PLAIN_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DISPLAY_DIGIT() As String
            Get
                Return ResourceManager.GetString("smCLM_DISPLAY_DIGIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DISPLAY_NO() As String
            Get
                Return ResourceManager.GetString("smCLM_DISPLAY_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_ACID_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_ACID_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_ACID_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_ACID_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_GLUC_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_GLUC_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_GLUC_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_GLUC_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_PLAIN_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_PLAIN_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_DOG_PLAIN_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_DOG_PLAIN_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_EXAM_USER_DISPLAY() As String
            Get
                Return ResourceManager.GetString("smCLM_EXAM_USER_DISPLAY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_EXAM_USER_TITLE() As String
            Get
                Return ResourceManager.GetString("smCLM_EXAM_USER_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_ITEM_CODE() As String
            Get
                Return ResourceManager.GetString("smCLM_ITEM_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_KENSA_ITEM_NAME() As String
            Get
                Return ResourceManager.GetString("smCLM_KENSA_ITEM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_KENSA_SUB_ITEM_NAME() As String
            Get
                Return ResourceManager.GetString("smCLM_KENSA_SUB_ITEM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER1_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER1_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER1_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER1_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER2() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER2_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER2_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER2_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER2_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER3() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER3_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER3_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER3_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER3_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER4() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER4_MAX() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER4_MAX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_TYPICAL_USER4_MIN() As String
            Get
                Return ResourceManager.GetString("smCLM_TYPICAL_USER4_MIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCLM_UNIT() As String
            Get
                Return ResourceManager.GetString("smCLM_UNIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smCOL_ITEM_CODE() As String
            Get
                Return ResourceManager.GetString("smCOL_ITEM_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smIsNot() As String
            Get
                Return ResourceManager.GetString("smIsNot", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smMsgQUpdate() As String
            Get
                Return ResourceManager.GetString("smMsgQUpdate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smSTR_COMPLETE_ADD_SUCCESS() As String
            Get
                Return ResourceManager.GetString("smSTR_COMPLETE_ADD_SUCCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smSTR_COMPLETE_UPDATE_SUCCESS() As String
            Get
                Return ResourceManager.GetString("smSTR_COMPLETE_UPDATE_SUCCESS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smSTR_CONFIRM() As String
            Get
                Return ResourceManager.GetString("smSTR_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smSTR_RANGE_ERROR() As String
            Get
                Return ResourceManager.GetString("smSTR_RANGE_ERROR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smWHERE_DISPLAY_NO() As String
            Get
                Return ResourceManager.GetString("smWHERE_DISPLAY_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property smWHERE_ITEM_CODE() As String
            Get
                Return ResourceManager.GetString("smWHERE_ITEM_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SoftWareName() As String
            Get
                Return ResourceManager.GetString("SoftWareName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sort() As String
            Get
                Return ResourceManager.GetString("sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sort_DESC() As String
            Get
                Return ResourceManager.GetString("sort_DESC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_NEWEST() As String
            Get
                Return ResourceManager.GetString("SORT_NEWEST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_NEWEST_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("SORT_NEWEST_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_NEWEST_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("SORT_NEWEST_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_ORDER() As String
            Get
                Return ResourceManager.GetString("SORT_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_ORDER_() As String
            Get
                Return ResourceManager.GetString("SORT_ORDER_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_ORDER_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("SORT_ORDER_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_ORDER_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("SORT_ORDER_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SPEC_SETT_DATA() As String
            Get
                Return ResourceManager.GetString("SPEC_SETT_DATA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SPEC_SETT_DATA_END() As String
            Get
                Return ResourceManager.GetString("SPEC_SETT_DATA_END", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sq() As String
            Get
                Return ResourceManager.GetString("sq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQ_CHAR() As String
            Get
                Return ResourceManager.GetString("SQ_CHAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQL_DELETE_BLOOD_EXAM_FORMAT() As String
            Get
                Return ResourceManager.GetString("SQL_DELETE_BLOOD_EXAM_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_global_touroku_update() As String
            Get
                Return ResourceManager.GetString("sql_global_touroku_update", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQL_SELECT() As String
            Get
                Return ResourceManager.GetString("SQL_SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQL_SELECT_MITEKI() As String
            Get
                Return ResourceManager.GetString("SQL_SELECT_MITEKI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_set() As String
            Get
                Return ResourceManager.GetString("sql_set", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQL_UPDATE_BLOOD_EXAM_FORMAT() As String
            Get
                Return ResourceManager.GetString("SQL_UPDATE_BLOOD_EXAM_FORMAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_update_cage_no_name() As String
            Get
                Return ResourceManager.GetString("sql_update_cage_no_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_update_hosp_type_name() As String
            Get
                Return ResourceManager.GetString("sql_update_hosp_type_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sql_Update_Single_Port() As String
            Get
                Return ResourceManager.GetString("Sql_Update_Single_Port", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sql_update_spec_sett() As String
            Get
                Return ResourceManager.GetString("Sql_update_spec_sett", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Sql_update_spec_sett_dummy() As String
            Get
                Return ResourceManager.GetString("Sql_update_spec_sett_dummy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_update_visit_type_name() As String
            Get
                Return ResourceManager.GetString("sql_update_visit_type_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_value_end() As String
            Get
                Return ResourceManager.GetString("sql_value_end", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sql_where_kind_global() As String
            Get
                Return ResourceManager.GetString("sql_where_kind_global", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQL_WHERE_SPEC_ID() As String
            Get
                Return ResourceManager.GetString("SQL_WHERE_SPEC_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SqlSelectAllFrom() As String
            Get
                Return ResourceManager.GetString("SqlSelectAllFrom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SQLServerConnectionString() As String
            Get
                Return ResourceManager.GetString("SQLServerConnectionString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ss() As String
            Get
                Return ResourceManager.GetString("ss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_add_complete() As String
            Get
                Return ResourceManager.GetString("staff_add_complete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_delete_complete() As String
            Get
                Return ResourceManager.GetString("staff_delete_complete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_edit_complete() As String
            Get
                Return ResourceManager.GetString("staff_edit_complete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_id() As String
            Get
                Return ResourceManager.GetString("staff_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_info() As String
            Get
                Return ResourceManager.GetString("staff_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_insert_filter() As String
            Get
                Return ResourceManager.GetString("staff_insert_filter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_name_kana() As String
            Get
                Return ResourceManager.GetString("staff_name_kana", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_sort() As String
            Get
                Return ResourceManager.GetString("staff_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property staff_tel_no() As String
            Get
                Return ResourceManager.GetString("staff_tel_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StatementEnd() As String
            Get
                Return ResourceManager.GetString("StatementEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_Admin() As String
            Get
                Return ResourceManager.GetString("str_Admin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_AdminAndStaff() As String
            Get
                Return ResourceManager.GetString("str_AdminAndStaff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_alert_max20length() As String
            Get
                Return ResourceManager.GetString("str_alert_max20length", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_And() As String
            Get
                Return ResourceManager.GetString("Str_And", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Asterisk() As String
            Get
                Return ResourceManager.GetString("Str_Asterisk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_cancel() As String
            Get
                Return ResourceManager.GetString("str_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Comma() As String
            Get
                Return ResourceManager.GetString("Str_Comma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_confirm() As String
            Get
                Return ResourceManager.GetString("str_confirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_ConfNokori() As String
            Get
                Return ResourceManager.GetString("str_ConfNokori", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_DelEnd() As String
            Get
                Return ResourceManager.GetString("Str_DelEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_DELIM() As String
            Get
                Return ResourceManager.GetString("STR_DELIM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_DetailCol2() As String
            Get
                Return ResourceManager.GetString("Str_DetailCol2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_DetailCol3() As String
            Get
                Return ResourceManager.GetString("Str_DetailCol3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_DetailCol4() As String
            Get
                Return ResourceManager.GetString("Str_DetailCol4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_Disable() As String
            Get
                Return ResourceManager.GetString("str_Disable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Double() As String
            Get
                Return ResourceManager.GetString("Str_Double", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_EOL() As String
            Get
                Return ResourceManager.GetString("Str_EOL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Equal() As String
            Get
                Return ResourceManager.GetString("Str_Equal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_From() As String
            Get
                Return ResourceManager.GetString("Str_From", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_InsTbl() As String
            Get
                Return ResourceManager.GetString("Str_InsTbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_LAngle() As String
            Get
                Return ResourceManager.GetString("Str_LAngle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_MED_TYPE_OTHER() As String
            Get
                Return ResourceManager.GetString("STR_MED_TYPE_OTHER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_name() As String
            Get
                Return ResourceManager.GetString("str_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_None() As String
            Get
                Return ResourceManager.GetString("str_None", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Null() As String
            Get
                Return ResourceManager.GetString("Str_Null", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_ok() As String
            Get
                Return ResourceManager.GetString("str_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_OrderBy() As String
            Get
                Return ResourceManager.GetString("Str_OrderBy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_RAngle() As String
            Get
                Return ResourceManager.GetString("Str_RAngle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Select() As String
            Get
                Return ResourceManager.GetString("Str_Select", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STR_SEPA() As String
            Get
                Return ResourceManager.GetString("STR_SEPA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_SET_ID() As String
            Get
                Return ResourceManager.GetString("Str_SET_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_sp() As String
            Get
                Return ResourceManager.GetString("Str_sp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_SQuart() As String
            Get
                Return ResourceManager.GetString("Str_SQuart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property str_use() As String
            Get
                Return ResourceManager.GetString("str_use", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_ValNext() As String
            Get
                Return ResourceManager.GetString("Str_ValNext", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_ValSep() As String
            Get
                Return ResourceManager.GetString("Str_ValSep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Values() As String
            Get
                Return ResourceManager.GetString("Str_Values", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Where() As String
            Get
                Return ResourceManager.GetString("Str_Where", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Str_Where_SET_ID() As String
            Get
                Return ResourceManager.GetString("Str_Where_SET_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_67() As String
            Get
                Return ResourceManager.GetString("STRING_67", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_68() As String
            Get
                Return ResourceManager.GetString("STRING_68", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_69() As String
            Get
                Return ResourceManager.GetString("STRING_69", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringComma() As String
            Get
                Return ResourceManager.GetString("StringComma", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_ANIMAL_KIND_TEXT() As String
            Get
                Return ResourceManager.GetString("StringD_ANIMAL_KIND_TEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_C1FG_FILA_EVEN() As String
            Get
                Return ResourceManager.GetString("StringD_C1FG_FILA_EVEN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_C1FG_FILA_ODD() As String
            Get
                Return ResourceManager.GetString("StringD_C1FG_FILA_ODD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_CAUTION_VISIT_CARE() As String
            Get
                Return ResourceManager.GetString("StringD_CAUTION_VISIT_CARE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_CRITICAL_PREVENTION_ID() As String
            Get
                Return ResourceManager.GetString("StringD_CRITICAL_PREVENTION_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_CRITICAL_PREVENTION_ID_FILTER() As String
            Get
                Return ResourceManager.GetString("StringD_CRITICAL_PREVENTION_ID_FILTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_CRITICAL_PREVENTION_NAME() As String
            Get
                Return ResourceManager.GetString("StringD_CRITICAL_PREVENTION_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_DISP_ORDER() As String
            Get
                Return ResourceManager.GetString("StringD_DISP_ORDER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_DOG_CAT_FOX() As String
            Get
                Return ResourceManager.GetString("StringD_DOG_CAT_FOX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_DOG_FOX() As String
            Get
                Return ResourceManager.GetString("StringD_DOG_FOX", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_EXECUTION_CONTENT() As String
            Get
                Return ResourceManager.GetString("StringD_EXECUTION_CONTENT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_EXECUTION_INS() As String
            Get
                Return ResourceManager.GetString("StringD_EXECUTION_INS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_FILA_ORDER_FILTER() As String
            Get
                Return ResourceManager.GetString("StringD_FILA_ORDER_FILTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_FILA_ORDER_SORT() As String
            Get
                Return ResourceManager.GetString("StringD_FILA_ORDER_SORT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_FILARIA_KINDS() As String
            Get
                Return ResourceManager.GetString("StringD_FILARIA_KINDS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_FILARIA_VISIT_CARE() As String
            Get
                Return ResourceManager.GetString("StringD_FILARIA_VISIT_CARE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_FOX_CAT() As String
            Get
                Return ResourceManager.GetString("StringD_FOX_CAT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR1() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR2() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR3() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR4() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR5() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR6() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR7() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR8() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STR9() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STR9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_INS_STREND() As String
            Get
                Return ResourceManager.GetString("StringD_INS_STREND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_KIND_NAME_PET_ANIMAL() As String
            Get
                Return ResourceManager.GetString("StringD_KIND_NAME_PET_ANIMAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_MSERR_SELECT_INF() As String
            Get
                Return ResourceManager.GetString("StringD_MSERR_SELECT_INF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_MSVALID_CLOSE_NO_SAVE() As String
            Get
                Return ResourceManager.GetString("StringD_MSVALID_CLOSE_NO_SAVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_MSVALID_UPDATE() As String
            Get
                Return ResourceManager.GetString("StringD_MSVALID_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_NO_VISIT_F() As String
            Get
                Return ResourceManager.GetString("StringD_NO_VISIT_F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_PET_ANIMAL_KIND_INACTIVE() As String
            Get
                Return ResourceManager.GetString("StringD_PET_ANIMAL_KIND_INACTIVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_SQL_COMMA() As String
            Get
                Return ResourceManager.GetString("StringD_SQL_COMMA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_SQL_COMMA_QUOTE() As String
            Get
                Return ResourceManager.GetString("StringD_SQL_COMMA_QUOTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_SQL_QUOTE() As String
            Get
                Return ResourceManager.GetString("StringD_SQL_QUOTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_SS_SELECT_ALL() As String
            Get
                Return ResourceManager.GetString("StringD_SS_SELECT_ALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_GuideIcon() As String
            Get
                Return ResourceManager.GetString("StringD_STR_GuideIcon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_GuideIconClose() As String
            Get
                Return ResourceManager.GetString("StringD_STR_GuideIconClose", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_GuideIconDelete() As String
            Get
                Return ResourceManager.GetString("StringD_STR_GuideIconDelete", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_GuideIconDeleteConfirm() As String
            Get
                Return ResourceManager.GetString("StringD_STR_GuideIconDeleteConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_GuideIconEdit() As String
            Get
                Return ResourceManager.GetString("StringD_STR_GuideIconEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_VisitTypeA1() As String
            Get
                Return ResourceManager.GetString("StringD_STR_VisitTypeA1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_VisitTypeA2() As String
            Get
                Return ResourceManager.GetString("StringD_STR_VisitTypeA2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_VisitTypeC() As String
            Get
                Return ResourceManager.GetString("StringD_STR_VisitTypeC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_VisitTypeF() As String
            Get
                Return ResourceManager.GetString("StringD_STR_VisitTypeF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_STR_VisitTypeF12() As String
            Get
                Return ResourceManager.GetString("StringD_STR_VisitTypeF12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_VISIT_MONTHS() As String
            Get
                Return ResourceManager.GetString("StringD_VISIT_MONTHS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringD_VISIT_MONTHS_NONE() As String
            Get
                Return ResourceManager.GetString("StringD_VISIT_MONTHS_NONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringH_INSERT() As String
            Get
                Return ResourceManager.GetString("StringH_INSERT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringMsgWarn0038() As String
            Get
                Return ResourceManager.GetString("StringMsgWarn0038", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property StringMsgWarn0039() As String
            Get
                Return ResourceManager.GetString("StringMsgWarn0039", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strUpdateCommon_NewFormat() As String
            Get
                Return ResourceManager.GetString("strUpdateCommon_NewFormat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strUpdateCommon_SimpleFormat() As String
            Get
                Return ResourceManager.GetString("strUpdateCommon_SimpleFormat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property strUpdateCommon_WhereMST() As String
            Get
                Return ResourceManager.GetString("strUpdateCommon_WhereMST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sub_category_name() As String
            Get
                Return ResourceManager.GetString("sub_category_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property subcategory() As String
            Get
                Return ResourceManager.GetString("subcategory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SuccessRegist() As String
            Get
                Return ResourceManager.GetString("SuccessRegist", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property supplement() As String
            Get
                Return ResourceManager.GetString("supplement", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sy() As String
            Get
                Return ResourceManager.GetString("sy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property symbol_colon() As String
            Get
                Return ResourceManager.GetString("symbol_colon", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property symSQL_eq() As String
            Get
                Return ResourceManager.GetString("symSQL_eq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sys_common_ab_title() As String
            Get
                Return ResourceManager.GetString("sys_common_ab_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sys_common_kyoken_title() As String
            Get
                Return ResourceManager.GetString("sys_common_kyoken_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SYSTEM_ADMINISTRATOR() As String
            Get
                Return ResourceManager.GetString("SYSTEM_ADMINISTRATOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SystemWindowsName() As String
            Get
                Return ResourceManager.GetString("SystemWindowsName", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T() As String
            Get
                Return ResourceManager.GetString("T", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_NUMERIC() As String
            Get
                Return ResourceManager.GetString("T_NUMERIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_OTHER() As String
            Get
                Return ResourceManager.GetString("T_OTHER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_PRESSURE_L() As String
            Get
                Return ResourceManager.GetString("T_PRESSURE_L", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_PRESSURE_R() As String
            Get
                Return ResourceManager.GetString("T_PRESSURE_R", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_PULSE_L() As String
            Get
                Return ResourceManager.GetString("T_PULSE_L", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_PULSE_R() As String
            Get
                Return ResourceManager.GetString("T_PULSE_R", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T_SIGNAL() As String
            Get
                Return ResourceManager.GetString("T_SIGNAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tab_key() As String
            Get
                Return ResourceManager.GetString("tab_key", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TABL() As String
            Get
                Return ResourceManager.GetString("TABL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo() As String
            Get
                Return ResourceManager.GetString("taboo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo_filter() As String
            Get
                Return ResourceManager.GetString("taboo_filter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo_filter_end() As String
            Get
                Return ResourceManager.GetString("taboo_filter_end", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TAG_CATEGORY_NO() As String
            Get
                Return ResourceManager.GetString("TAG_CATEGORY_NO", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TAG_CATEGORY_TAG() As String
            Get
                Return ResourceManager.GetString("TAG_CATEGORY_TAG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tax() As String
            Get
                Return ResourceManager.GetString("tax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TBL_MASTER() As String
            Get
                Return ResourceManager.GetString("TBL_MASTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TBL_PRINTER() As String
            Get
                Return ResourceManager.GetString("TBL_PRINTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TBL_SETTING() As String
            Get
                Return ResourceManager.GetString("TBL_SETTING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tbx_name1_Name() As String
            Get
                Return ResourceManager.GetString("tbx_name1_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tbx_name2_Name() As String
            Get
                Return ResourceManager.GetString("tbx_name2_Name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TelPrefix() As String
            Get
                Return ResourceManager.GetString("TelPrefix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TempDialog_QuestionMessage() As String
            Get
                Return ResourceManager.GetString("TempDialog_QuestionMessage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail1() As String
            Get
                Return ResourceManager.GetString("TempDialog_QuestionMessageDetail1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TempDialog_QuestionMessageDetail2() As String
            Get
                Return ResourceManager.GetString("TempDialog_QuestionMessageDetail2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPLATE() As String
            Get
                Return ResourceManager.GetString("TEMPLATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPORARY() As String
            Get
                Return ResourceManager.GetString("TEMPORARY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Text() As String
            Get
                Return ResourceManager.GetString("Text", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property text_addPage() As String
            Get
                Return ResourceManager.GetString("text_addPage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_CSV() As String
            Get
                Return ResourceManager.GetString("TEXT_CONTENT_TYPE_FORMAT_CSV", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_EXCEL() As String
            Get
                Return ResourceManager.GetString("TEXT_CONTENT_TYPE_FORMAT_EXCEL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_CONTENT_TYPE_FORMAT_TSV() As String
            Get
                Return ResourceManager.GetString("TEXT_CONTENT_TYPE_FORMAT_TSV", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D001() As String
            Get
                Return ResourceManager.GetString("TEXT_D001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D002() As String
            Get
                Return ResourceManager.GetString("TEXT_D002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D003() As String
            Get
                Return ResourceManager.GetString("TEXT_D003", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D004() As String
            Get
                Return ResourceManager.GetString("TEXT_D004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D005() As String
            Get
                Return ResourceManager.GetString("TEXT_D005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEXT_D006() As String
            Get
                Return ResourceManager.GetString("TEXT_D006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Text_Samples_Add() As String
            Get
                Return ResourceManager.GetString("Text_Samples_Add", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Text_Samples_Edit() As String
            Get
                Return ResourceManager.GetString("Text_Samples_Edit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property text_staff_info() As String
            Get
                Return ResourceManager.GetString("text_staff_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property text_vet_info() As String
            Get
                Return ResourceManager.GetString("text_vet_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property The() As String
            Get
                Return ResourceManager.GetString("The", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TITLE_CMN_CONFIRM() As String
            Get
                Return ResourceManager.GetString("TITLE_CMN_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TITLE_ERR() As String
            Get
                Return ResourceManager.GetString("TITLE_ERR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TITLE_KAKUNIN() As String
            Get
                Return ResourceManager.GetString("TITLE_KAKUNIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TitleConfirm() As String
            Get
                Return ResourceManager.GetString("TitleConfirm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TO_VALUE() As String
            Get
                Return ResourceManager.GetString("TO_VALUE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_addtitle() As String
            Get
                Return ResourceManager.GetString("tokpage_input_addtitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_cage() As String
            Get
                Return ResourceManager.GetString("tokpage_input_cage", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_cage_title() As String
            Get
                Return ResourceManager.GetString("tokpage_input_cage_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_edittitle() As String
            Get
                Return ResourceManager.GetString("tokpage_input_edittitle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_hosp() As String
            Get
                Return ResourceManager.GetString("tokpage_input_hosp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_hosp_title() As String
            Get
                Return ResourceManager.GetString("tokpage_input_hosp_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_visit() As String
            Get
                Return ResourceManager.GetString("tokpage_input_visit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tokpage_input_visit_title() As String
            Get
                Return ResourceManager.GetString("tokpage_input_visit_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TOKUTEI_SHINDAN_KENDIAI() As String
            Get
                Return ResourceManager.GetString("TOKUTEI_SHINDAN_KENDIAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_1() As String
            Get
                Return ResourceManager.GetString("TYPE_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_2() As String
            Get
                Return ResourceManager.GetString("TYPE_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_3() As String
            Get
                Return ResourceManager.GetString("TYPE_3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_4() As String
            Get
                Return ResourceManager.GetString("TYPE_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_5() As String
            Get
                Return ResourceManager.GetString("TYPE_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_6() As String
            Get
                Return ResourceManager.GetString("TYPE_6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TYPE_7() As String
            Get
                Return ResourceManager.GetString("TYPE_7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TypeNameString() As String
            Get
                Return ResourceManager.GetString("TypeNameString", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property uMSG0002() As String
            Get
                Return ResourceManager.GetString("uMSG0002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property under_wave() As String
            Get
                Return ResourceManager.GetString("under_wave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UNIT() As String
            Get
                Return ResourceManager.GetString("UNIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property unitprice() As String
            Get
                Return ResourceManager.GetString("unitprice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UNKNOWN_ITEM() As String
            Get
                Return ResourceManager.GetString("UNKNOWN_ITEM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_COMMAND() As String
            Get
                Return ResourceManager.GetString("UPDATE_COMMAND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE() As String
            Get
                Return ResourceManager.GetString("UPDATE_DATA_MESSAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_FEEDLOT() As String
            Get
                Return ResourceManager.GetString("UPDATE_DATA_MESSAGE_FEEDLOT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_DATA_MESSAGE_LIKEFOOD() As String
            Get
                Return ResourceManager.GetString("UPDATE_DATA_MESSAGE_LIKEFOOD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_END_() As String
            Get
                Return ResourceManager.GetString("UPDATE_END_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_ERR_11() As String
            Get
                Return ResourceManager.GetString("UPDATE_ERR_11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_FILTER_() As String
            Get
                Return ResourceManager.GetString("UPDATE_FILTER_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_NAME() As String
            Get
                Return ResourceManager.GetString("UPDATE_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_SET_1_() As String
            Get
                Return ResourceManager.GetString("UPDATE_SET_1_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_SET_2_() As String
            Get
                Return ResourceManager.GetString("UPDATE_SET_2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_1_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_1_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_2_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_3_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_3_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateConfirmation() As String
            Get
                Return ResourceManager.GetString("UpdateConfirmation", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrIsUse1() As String
            Get
                Return ResourceManager.GetString("UpdateStrIsUse1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrIsUse2() As String
            Get
                Return ResourceManager.GetString("UpdateStrIsUse2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrMid() As String
            Get
                Return ResourceManager.GetString("UpdateStrMid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrName1() As String
            Get
                Return ResourceManager.GetString("UpdateStrName1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrName2() As String
            Get
                Return ResourceManager.GetString("UpdateStrName2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrPre() As String
            Get
                Return ResourceManager.GetString("UpdateStrPre", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UpdateStrValueEnd() As String
            Get
                Return ResourceManager.GetString("UpdateStrValueEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property use_custom_home() As String
            Get
                Return ResourceManager.GetString("use_custom_home", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property use_flg() As String
            Get
                Return ResourceManager.GetString("use_flg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER1_HIGH() As String
            Get
                Return ResourceManager.GetString("USER1_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER1_LOW() As String
            Get
                Return ResourceManager.GetString("USER1_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER2_HIGH() As String
            Get
                Return ResourceManager.GetString("USER2_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER2_LOW() As String
            Get
                Return ResourceManager.GetString("USER2_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER3_HIGH() As String
            Get
                Return ResourceManager.GetString("USER3_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER3_LOW() As String
            Get
                Return ResourceManager.GetString("USER3_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER4_HIGH() As String
            Get
                Return ResourceManager.GetString("USER4_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER4_LOW() As String
            Get
                Return ResourceManager.GetString("USER4_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER_NAME() As String
            Get
                Return ResourceManager.GetString("USER_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER_USE_FLAG() As String
            Get
                Return ResourceManager.GetString("USER_USE_FLAG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UTF8() As String
            Get
                Return ResourceManager.GetString("UTF8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property V() As String
            Get
                Return ResourceManager.GetString("V", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_CHK_STATUS() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_CHK_STATUS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_KB() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_KB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_NM() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_NM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_STATUS() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_STATUS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_TATE_GATE() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_TATE_GATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VAC_YOKO_GATE() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VAC_YOKO_GATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_C_CLM_NAME_VACCD() As String
            Get
                Return ResourceManager.GetString("VacChk_C_CLM_NAME_VACCD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_DB_PCKMST() As String
            Get
                Return ResourceManager.GetString("VacChk_DB_PCKMST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_DB_PCKPROC() As String
            Get
                Return ResourceManager.GetString("VacChk_DB_PCKPROC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VacChk_M0001() As String
            Get
                Return ResourceManager.GetString("VacChk_M0001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAL_BACK_IMG() As String
            Get
                Return ResourceManager.GetString("VAL_BACK_IMG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAL_FRONT_IMG() As String
            Get
                Return ResourceManager.GetString("VAL_FRONT_IMG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VAL_SCALE_DOWN() As String
            Get
                Return ResourceManager.GetString("VAL_SCALE_DOWN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValueMark() As String
            Get
                Return ResourceManager.GetString("ValueMark", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ValuesClause() As String
            Get
                Return ResourceManager.GetString("ValuesClause", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VB_EQUALITY() As String
            Get
                Return ResourceManager.GetString("VB_EQUALITY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property version() As String
            Get
                Return ResourceManager.GetString("version", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property VersionMode() As String
            Get
                Return ResourceManager.GetString("VersionMode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_id() As String
            Get
                Return ResourceManager.GetString("vet_id", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_info() As String
            Get
                Return ResourceManager.GetString("vet_info", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_insert_filter() As String
            Get
                Return ResourceManager.GetString("vet_insert_filter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_name_eng() As String
            Get
                Return ResourceManager.GetString("vet_name_eng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_name_kana() As String
            Get
                Return ResourceManager.GetString("vet_name_kana", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_owner_name() As String
            Get
                Return ResourceManager.GetString("vet_owner_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property vet_sort() As String
            Get
                Return ResourceManager.GetString("vet_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property W() As String
            Get
                Return ResourceManager.GetString("W", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property W_PET_IKI() As String
            Get
                Return ResourceManager.GetString("W_PET_IKI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WARNING() As String
            Get
                Return ResourceManager.GetString("WARNING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WarningCaption() As String
            Get
                Return ResourceManager.GetString("WarningCaption", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WHERE_type_2() As String
            Get
                Return ResourceManager.GetString("WHERE_type_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WhereIdIn() As String
            Get
                Return ResourceManager.GetString("WhereIdIn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00001() As String
            Get
                Return ResourceManager.GetString("WNG_C_00001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00005() As String
            Get
                Return ResourceManager.GetString("WNG_C_00005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00006() As String
            Get
                Return ResourceManager.GetString("WNG_C_00006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00008() As String
            Get
                Return ResourceManager.GetString("WNG_C_00008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00012() As String
            Get
                Return ResourceManager.GetString("WNG_C_00012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property x() As String
            Get
                Return ResourceManager.GetString("x", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property xi() As String
            Get
                Return ResourceManager.GetString("xi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property xibdy() As String
            Get
                Return ResourceManager.GetString("xibdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YAKUZAI() As String
            Get
                Return ResourceManager.GetString("YAKUZAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboColr() As String
            Get
                Return ResourceManager.GetString("yboColr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboDiag() As String
            Get
                Return ResourceManager.GetString("yboDiag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboRslt() As String
            Get
                Return ResourceManager.GetString("yboRslt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboScor() As String
            Get
                Return ResourceManager.GetString("yboScor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yobi_1() As String
            Get
                Return ResourceManager.GetString("yobi_1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yobi_2() As String
            Get
                Return ResourceManager.GetString("yobi_2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YOUREADEDRIVESETTING() As String
            Get
                Return ResourceManager.GetString("YOUREADEDRIVESETTING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YOUREADEDRIVESETTINGCANCEL() As String
            Get
                Return ResourceManager.GetString("YOUREADEDRIVESETTINGCANCEL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YUKOKETA_SURYORYOKUHANI() As String
            Get
                Return ResourceManager.GetString("YUKOKETA_SURYORYOKUHANI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Z() As String
            Get
                Return ResourceManager.GetString("Z", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zc_CLINIC() As String
            Get
                Return ResourceManager.GetString("zc_CLINIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zw_CLINIC() As String
            Get
                Return ResourceManager.GetString("zw_CLINIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ο() As String
            Get
                Return ResourceManager.GetString("Ο", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ω編集を破棄しますか() As String
            Get
                Return ResourceManager.GetString("Ω編集を破棄しますか", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property を削除しました() As String
            Get
                Return ResourceManager.GetString("を削除しました", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property を削除します() As String
            Get
                Return ResourceManager.GetString("を削除します", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_ID() As String
            Get
                Return ResourceManager.GetString("カラム_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_中分類ID() As String
            Get
                Return ResourceManager.GetString("カラム_中分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_中分類名() As String
            Get
                Return ResourceManager.GetString("カラム_中分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_大分類ID() As String
            Get
                Return ResourceManager.GetString("カラム_大分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_大分類名() As String
            Get
                Return ResourceManager.GetString("カラム_大分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_累積表示順IN中分類() As String
            Get
                Return ResourceManager.GetString("カラム_累積表示順IN中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_btn_cancel() As String
            Get
                Return ResourceManager.GetString("コントロール名_btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_btn_ok() As String
            Get
                Return ResourceManager.GetString("コントロール名_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_Label1() As String
            Get
                Return ResourceManager.GetString("コントロール名_Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_Label3() As String
            Get
                Return ResourceManager.GetString("コントロール名_Label3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_lbl_cate_large_name() As String
            Get
                Return ResourceManager.GetString("コントロール名_lbl_cate_large_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_pnl_btns() As String
            Get
                Return ResourceManager.GetString("コントロール名_pnl_btns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_tbx_name() As String
            Get
                Return ResourceManager.GetString("コントロール名_tbx_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ソート_ID() As String
            Get
                Return ResourceManager.GetString("ソート_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ソート_累積表示順IN中分類() As String
            Get
                Return ResourceManager.GetString("ソート_累積表示順IN中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property タイトル_中分類() As String
            Get
                Return ResourceManager.GetString("タイトル_中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_btn_cancel() As String
            Get
                Return ResourceManager.GetString("テキスト_btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_btn_ok() As String
            Get
                Return ResourceManager.GetString("テキスト_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_Label1() As String
            Get
                Return ResourceManager.GetString("テキスト_Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property バツイチ編集を破棄する() As String
            Get
                Return ResourceManager.GetString("バツイチ編集を破棄する", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォント名_ボタン() As String
            Get
                Return ResourceManager.GetString("フォント名_ボタン", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォント名_標準() As String
            Get
                Return ResourceManager.GetString("フォント名_標準", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォーム名_DialogEkarteMedTermCateMidAddEdit() As String
            Get
                Return ResourceManager.GetString("フォーム名_DialogEkarteMedTermCateMidAddEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ボタン_中分類名() As String
            Get
                Return ResourceManager.GetString("ボタン_中分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property メッセージ_中分類名入力忘れ() As String
            Get
                Return ResourceManager.GetString("メッセージ_中分類名入力忘れ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 一般名() As String
            Get
                Return ResourceManager.GetString("一般名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 一般名_col_() As String
            Get
                Return ResourceManager.GetString("一般名_col_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 上書き保存() As String
            Get
                Return ResourceManager.GetString("上書き保存", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_BMP() As String
            Get
                Return ResourceManager.GetString("代碼_BMP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_BMP檔() As String
            Get
                Return ResourceManager.GetString("代碼_BMP檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_GIF() As String
            Get
                Return ResourceManager.GetString("代碼_GIF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_GIF檔() As String
            Get
                Return ResourceManager.GetString("代碼_GIF檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_JPG() As String
            Get
                Return ResourceManager.GetString("代碼_JPG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_JPG檔() As String
            Get
                Return ResourceManager.GetString("代碼_JPG檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_PNG() As String
            Get
                Return ResourceManager.GetString("代碼_PNG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_PNG檔() As String
            Get
                Return ResourceManager.GetString("代碼_PNG檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_錯誤_檔案() As String
            Get
                Return ResourceManager.GetString("代碼_錯誤_檔案", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 削除() As String
            Get
                Return ResourceManager.GetString("削除", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 削除2_() As String
            Get
                Return ResourceManager.GetString("削除2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 印字順() As String
            Get
                Return ResourceManager.GetString("印字順", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 印字順_is_equal_() As String
            Get
                Return ResourceManager.GetString("印字順_is_equal_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 大スペック() As String
            Get
                Return ResourceManager.GetString("大スペック", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 字串_單引_符號() As String
            Get
                Return ResourceManager.GetString("字串_單引_符號", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 字串_條件開頭() As String
            Get
                Return ResourceManager.GetString("字串_條件開頭", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 字串_空白() As String
            Get
                Return ResourceManager.GetString("字串_空白", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 少なくとも1行は残してくださいよぅ() As String
            Get
                Return ResourceManager.GetString("少なくとも1行は残してくださいよぅ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 括弧右() As String
            Get
                Return ResourceManager.GetString("括弧右", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 數值_條件相等() As String
            Get
                Return ResourceManager.GetString("數值_條件相等", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキスト() As String
            Get
                Return ResourceManager.GetString("料金適用テキスト", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキストその2() As String
            Get
                Return ResourceManager.GetString("料金適用テキストその2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキストその3() As String
            Get
                Return ResourceManager.GetString("料金適用テキストその3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキスト廃止時の料金() As String
            Get
                Return ResourceManager.GetString("料金適用テキスト廃止時の料金", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 更新_() As String
            Get
                Return ResourceManager.GetString("更新_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 条件_中分類ID() As String
            Get
                Return ResourceManager.GetString("条件_中分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 条件_大分類ID() As String
            Get
                Return ResourceManager.GetString("条件_大分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 検査項目名() As String
            Get
                Return ResourceManager.GetString("検査項目名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 獨_欄_機構_名稱_標誌() As String
            Get
                Return ResourceManager.GetString("獨_欄_機構_名稱_標誌", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 獨_欄_機構_編號() As String
            Get
                Return ResourceManager.GetString("獨_欄_機構_編號", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 略称() As String
            Get
                Return ResourceManager.GetString("略称", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 登録_() As String
            Get
                Return ResourceManager.GetString("登録_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 確認() As String
            Get
                Return ResourceManager.GetString("確認", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 第２スペック() As String
            Get
                Return ResourceManager.GetString("第２スペック", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 職員CD() As String
            Get
                Return ResourceManager.GetString("職員CD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 職員名() As String
            Get
                Return ResourceManager.GetString("職員名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 表示順() As String
            Get
                Return ResourceManager.GetString("表示順", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 警告() As String
            Get
                Return ResourceManager.GetString("警告", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 選択し操作を実行してください() As String
            Get
                Return ResourceManager.GetString("選択し操作を実行してください", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 非表示スペック() As String
            Get
                Return ResourceManager.GetString("非表示スペック", resourceCulture)
            End Get
        End Property

    End Class

End Namespace
