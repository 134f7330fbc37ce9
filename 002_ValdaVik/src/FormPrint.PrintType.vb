' Defines the print layouts FormPrint chooses between, as a Friend integer enum nested in the
' partial class, so only code in the same assembly can use it.
Option Strict Off
Option Explicit On

Imports ValdaVik.LogUtils
Imports ValdaVik.ConnectionUtils
Imports ValdaVik.FormUtils
Imports ValdaVik.PrintUtils
Imports ValdaVik.ModalUtils
Imports ValdaVik.MenuUtils
Imports ValdaVik.CheckUtils
Imports ValdaVik.ControlUtils
Imports ValdaVik.SQLUtils
Imports System.Drawing.Printing

Partial Public Class FormPrint
	Inherits System.Windows.Forms.Form
#Region "定数"
#End Region

#Region "変数"
#End Region
#Region "ENUM"
    'プレビュー範囲
    Friend Enum PrintType As Integer
        ''' <summary>
        ''' Members get 0 to 5 in declaration order, so inserting one shifts every later value.
        ''' </summary>
        A4Normal
        PostCard
        TackSeal
        RyokinList
        FriendList
        HospCard
    End Enum
#End Region


End Class
