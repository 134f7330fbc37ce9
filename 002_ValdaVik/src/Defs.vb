' Defs: 接続文字列、テーブル名と帳票のフォルダ (W.ad) の別名
Partial Friend NotInheritable Class Defs
    ''' <summary>
    ''' This is the same CONN_STR_1 source as CommonConst.CN_DB and ConstTable.CONNECTION_STRING,
    ''' and each reads it afresh on access.
    ''' </summary>
    Friend Shared ReadOnly Property ConnectionString As String
        Get
            Return Global.W.ClsConst.CONN_STR_1
        End Get
    End Property
    ''' <summary>
    ''' These read W.ClsConst, not SystemName.MasterPrintSetting or its neighbours.
    ''' </summary>
    Friend Shared ReadOnly Property MST_PRT_SETTING As String
        Get
            Return Global.W.ClsConst.MST_PRT_SETTING
        End Get
    End Property
    Friend Shared ReadOnly Property MST_PRT_POS As String
        Get
            Return Global.W.ClsConst.MST_PRT_POS
        End Get
    End Property
    Friend Shared ReadOnly Property MST_CLINIC As String
        Get
            Return Global.W.ClsConst.MST_CLINIC
        End Get
    End Property
    ''' <summary>帳票の雛形ファイルのフォルダ</summary>
    Friend Shared ReadOnly Property LayoutPath As String
        Get
            ' This returns PATH_SYS as is, adding no subfolder or file name.
            Return Global.W.ClsConst.PATH_SYS
        End Get
    End Property
End Class
