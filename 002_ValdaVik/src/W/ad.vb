' ******************************************************
'
'                   定数登録クラス (ad)
'
'   ClsConst の定数をそのまま引き継ぎ、暗号化キーとリソースの値を加える
'
' ******************************************************

Namespace Global.W
Partial Friend Class ad
    Inherits ClsConst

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
