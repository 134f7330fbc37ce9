' ******************************************************
'
'                   定数登録クラス (ad)
'
'   ClsConst の定数をそのまま引き継ぎ、接続文字列などを加える
'
' ******************************************************

Namespace Global.W
Partial Friend Class ad
    Inherits ClsConst

#Region "接続文字列"

    ''' <summary>
    ''' メインデータベースへの接続文字列 (CONN_STR_1)
    ''' </summary>
    Friend Shared ReadOnly Property W As String
        Get
            Return CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' メインデータベースへの接続文字列 (W と同じ)
    ''' </summary>
    Friend Shared ReadOnly Property g_W_ConnectionString As String
        Get
            Return CONN_STR_1
        End Get
    End Property

    ''' <summary>
    ''' システム (MST_SYSTEM) を読む接続文字列 (CONN_STR_2)
    ''' </summary>
    Friend Shared ReadOnly Property bal As String
        Get
            Return CONN_STR_2
        End Get
    End Property

#End Region

    Public Shared ReadOnly MST_PVNT_POSTPONE_REASON As String = ValdaVik.SystemName.MasterPrevantPostponeReason
    Public Shared ReadOnly MST_PVNT_PRODUCT_MANUFACTURER As String = ValdaVik.SystemName.MasterPrevantProductManufacturer
    Public Shared ReadOnly MST_PVNT_PRODUCT_NAME As String = ValdaVik.SystemName.MasterPrevantProductName

    Public Const SELECT_ As String = "SELECT * FROM "
    Public Const UPDATE_ As String = "UPDATE "
    Public Const _SET As String = " SET "

    ''' <summary>
    ''' 暗号化キー
    ''' </summary>
    Friend Shared ReadOnly CryptKey As String = CStr(Global.W.ap.CryptKey)

    ''' <summary>
    ''' ロゴ画像フォルダ
    ''' </summary>
    Friend Shared ReadOnly bx As String = CStr(Global.W.ap.bx)

    Public Shared ReadOnly A As String = CStr(Global.W.ap.A)
    Public Shared ReadOnly F As String = CStr(Global.W.ap.F)
    Public Shared ReadOnly O As String = CStr(Global.W.ap.O)
    Public Shared ReadOnly P As String = CStr(Global.W.ap.P)
    Public Shared ReadOnly R As String = CStr(Global.W.ap.R)
    Public Shared ReadOnly S As String = CStr(Global.W.ap.S)
    Public Shared ReadOnly T As String = CStr(Global.W.ap.T)
    Public Shared ReadOnly V As String = CStr(Global.W.ap.V)
    Public Shared ReadOnly Z As String = CStr(Global.W.ap.Z)
    Public Shared ReadOnly ca As String = CStr(Global.W.ap.ca)
    Public Shared ReadOnly ce As String = CStr(Global.W.ap.ce)
    Public Shared ReadOnly cg As String = CStr(Global.W.ap.cg)
    Public Shared ReadOnly d As String = CStr(Global.W.ap.d)
    Public Shared ReadOnly h As String = CStr(Global.W.ap.h)
    Public Shared ReadOnly i As String = CStr(Global.W.ap.i)
    Public Shared ReadOnly j As String = CStr(Global.W.ap.j)
    Public Shared ReadOnly m As String = CStr(Global.W.ap.m)
    Public Shared ReadOnly x As String = CStr(Global.W.ap.x)

End Class
End Namespace
