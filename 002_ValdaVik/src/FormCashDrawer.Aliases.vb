' FormCashDrawer: the names its pieces use: the connection, tables and registry names (W.ad), the field names,
' codes, messages and flags.
Partial Class FormCashDrawer
    ''' <summary>
    ''' Some members pass values through from W.ClsConst, so changing those constants changes these
    ''' results too. TBL_MASTER, TBL_SETTING and TBL_PRINTER are plain literal table names.
    ''' </summary>
    Private NotInheritable Class DB
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property TBL_MASTER() As String
            Get
                Return "TBL_MASTER"
            End Get
        End Property
        Friend Shared ReadOnly Property TBL_SETTING() As String
            Get
                Return "TBL_SETTING"
            End Get
        End Property
        Friend Shared ReadOnly Property TBL_PRINTER() As String
            Get
                Return "TBL_PRINTER"
            End Get
        End Property
        Friend Shared ReadOnly Property MST_ND() As String
            Get
                Return Global.W.ClsConst.MST_ND
            End Get
        End Property
        Friend Shared ReadOnly Property REG_NAME_PORT_CASHDRAWER() As String
            Get
                Return Global.W.ClsConst.REG_NAME_PORT_CASHDRAWER
            End Get
        End Property
        Friend Shared ReadOnly Property REG_NAME_PORT_CUSTDISP() As String
            Get
                Return Global.W.ClsConst.REG_NAME_PORT_CUSTDISP
            End Get
        End Property
        Friend Shared ReadOnly Property REG_NAME_PORT_ND1() As String
            Get
                Return Global.W.ClsConst.REG_NAME_PORT_ND1
            End Get
        End Property
        Friend Shared ReadOnly Property REG_NAME_PORT_ND2() As String
            Get
                Return Global.W.ClsConst.REG_NAME_PORT_ND2
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The column names are returned exactly as written. Their case and prefixes must match the
    ''' table columns they name.
    ''' </summary>
    Private NotInheritable Class TBLFLD
        Friend Shared ReadOnly Property f_marbnum() As String
            Get
                Return "f_marbnum"
            End Get
        End Property
        Friend Shared ReadOnly Property f_marval() As String
            Get
                Return "f_marval"
            End Get
        End Property
        Friend Shared ReadOnly Property f_note() As String
            Get
                Return "f_note"
            End Get
        End Property
        Friend Shared ReadOnly Property codename() As String
            Get
                Return "codename"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' These codes are returned as strings, "4" and "1", not as numbers.
    ''' </summary>
    Private NotInheritable Class CODE
        Friend Shared ReadOnly Property cashdrawer() As String
            Get
                Return "4"
            End Get
        End Property
        Friend Shared ReadOnly Property reportprinter() As String
            Get
                Return "1"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' These are the texts shown to the user: the save confirmation, the save failure, "not
    ''' selected" and "(cannot be used)" with full-width parentheses.
    ''' </summary>
    Private NotInheritable Class MSG
        Friend Shared ReadOnly Property confirm_save() As String
            Get
                Return "キャッシュドロアの設定を保存してもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property confirm_save_title() As String
            Get
                Return "確認"
            End Get
        End Property
        Friend Shared ReadOnly Property cannot_save_db() As String
            Get
                Return "キャッシュドロアの設定をデータベースに保存できませんでした。"
            End Get
        End Property
        ''' <summary>
        ''' The member name is spelled save_erroe_title, so code must refer to it by that exact
        ''' name.
        ''' </summary>
        Friend Shared ReadOnly Property save_erroe_title() As String
            Get
                Return "保存エラー"
            End Get
        End Property
        Friend Shared ReadOnly Property not_choose() As String
            Get
                Return "未選択"
            End Get
        End Property
        Friend Shared ReadOnly Property cannot_choose() As String
            Get
                Return "（使用できません）"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' These are registry names. Several property names differ from their values: key_app gives
    ''' "Port" and ptr_app gives "CustomerDisplay".
    ''' </summary>
    Private NotInheritable Class REG
        Friend Shared ReadOnly Property CashDrawer() As String
            Get
                Return "CashDrawer"
            End Get
        End Property
        ''' <summary>
        ''' This REG.flag property, which yields "Flag", is separate from the flag class below,
        ''' whose members yield "1" and "0".
        ''' </summary>
        Friend Shared ReadOnly Property flag() As String
            Get
                Return "Flag"
            End Get
        End Property
        Friend Shared ReadOnly Property framework() As String
            Get
                Return "FrameWork"
            End Get
        End Property
        Friend Shared ReadOnly Property RedPC415SerialPort() As String
            Get
                Return "RedPC415SerialPort"
            End Get
        End Property
        Friend Shared ReadOnly Property key_app() As String
            Get
                Return "Port"
            End Get
        End Property
        Friend Shared ReadOnly Property ptr_app() As String
            Get
                Return "CustomerDisplay"
            End Get
        End Property
    End Class
    Private NotInheritable Class flag
        ''' <summary>
        ''' The brackets let True and False, which are language keywords, serve as member names. The
        ''' values are the strings "1" and "0", not Booleans.
        ''' </summary>
        Friend Shared ReadOnly Property [True]() As String
            Get
                Return "1"
            End Get
        End Property
        Friend Shared ReadOnly Property [False]() As String
            Get
                Return "0"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The framework kind is returned as the string "2".
    ''' </summary>
    Private NotInheritable Class KBN_FRAMEWORK
        Friend Shared ReadOnly Property FW_DSM_36SUS2() As String
            Get
                Return "2"
            End Get
        End Property
    End Class
    Private NotInheritable Class CldrPnlConst
        Friend Shared ReadOnly Property FrameWorkChangeConfig() As String
            Get
                ' Backslashes at both ends let the value sit between two path parts, so base &
                ' FrameWorkChangeConfig & name gives base\FrameWorkChangeConfig\name.
                Return "\FrameWorkChangeConfig\"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' These members sit on FormCashDrawer itself rather than in a nested class, so other code in
    ''' the assembly reaches them as FormCashDrawer.port_no_default and so on.
    ''' </summary>
    Friend Shared ReadOnly Property port_no_default() As String
        Get
            Return ""
        End Get
    End Property
    Friend Shared ReadOnly Property DEVICE_MANAGER() As String
        Get
            ' devmgmt.msc is the Windows Device Manager console file.
            Return "devmgmt.msc"
        End Get
    End Property
    Friend Shared ReadOnly Property PCK7CommonName() As String
        Get
            Return "Peaks.Common64.dll"
        End Get
    End Property
    ''' <summary>
    ''' Returns the same file name as PCK7CommonName, but the two are separate members, so changing
    ''' one leaves the other as it is.
    ''' </summary>
    Friend Shared ReadOnly Property EnvironmentName() As String
        Get
            Return "Peaks.Common64.dll"
        End Get
    End Property
    Friend Shared ReadOnly Property SystemWindowsName() As String
        Get
            Return "System.Windows.Forms.dll"
        End Get
    End Property
    ''' <summary>
    ''' Returns the same file name as SystemWindowsName, and the two change independently.
    ''' </summary>
    Friend Shared ReadOnly Property FormsName() As String
        Get
            Return "System.Windows.Forms.dll"
        End Get
    End Property
End Class
