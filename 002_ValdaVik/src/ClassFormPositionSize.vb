' Saves and restores a form's screen position and size in the Windows registry, under a key path
' built from a shared root, a separator, the application name and the form name. SetLocation and
' SetSize write the form's current X/Y or Width/Height as named values. Every getter reads through
' GetRegistryValue, which falls back to a caller-supplied default. The root path is shared by all
' calls and can be replaced through RegistryPath, which redirects both reads and writes from then
' on.
Imports Microsoft.Win32

Public Class ClassFormPositionSize

    ''' <summary>
    ''' Shared by every method, so one assignment through RegistryPath moves all stored forms to a
    ''' new root key.
    ''' </summary>
    Shared ROOT_PATH As String = My.Resources.RegRoot

#Region " Registry Path "

    Public Shared Property RegistryPath() As String
        Get
            Return ROOT_PATH
        End Get
        Set(ByVal value As String)
            ROOT_PATH = value
        End Set
    End Property
#End Region

#Region " Registry Value Reader "

    ''' <summary>
    ''' レジストリからの値の読込み
    ''' </summary>
    ''' <param name="appname">アプリケーション名称</param>
    ''' <param name="frmname">フォーム名</param>
    ''' <param name="itemname">項目</param>
    ''' <param name="default_value">デフォルト値</param>
    Private Shared Function GetRegistryValue(ByVal appname As String, ByVal frmname As String, ByVal itemname As String, ByVal default_value As Integer) As Integer

        ' Registry.GetValue returns Nothing when the key path does not exist, and returns
        ' default_value when the key exists but the item does not. Either way a form that was
        ' never saved gets the default. A stored value must be convertible to Integer for CType to
        ' succeed.
        Dim rv As Object = Registry.GetValue(ROOT_PATH & My.Resources.SeparatorFixed & appname & My.Resources.SeparatorFixed & frmname, itemname, default_value)

        ' Nothing means the key itself is missing.
        If rv IsNot Nothing Then
            Return CType(rv, Integer)
        Else
            Return default_value
        End If

    End Function

#End Region

#Region " Location "


    Public Shared Sub SetLocation(ByVal appname As String, ByRef frm As Form)

        ' The key path must be built the same way GetRegistryValue builds it, with frm.Name as the
        ' form part, or GetLocation will not find these values. SetValue creates missing keys.
        Registry.SetValue(ROOT_PATH & My.Resources.SeparatorFixed & appname & My.Resources.SeparatorFixed & frm.Name, My.Resources.RegKey_X, frm.Location.X)
        Registry.SetValue(ROOT_PATH & My.Resources.SeparatorFixed & appname & My.Resources.SeparatorFixed & frm.Name, My.Resources.RegKey_Y, frm.Location.Y)

    End Sub

    ''' <summary>
    ''' Each coordinate falls back on its own. With only X stored as 120 and a default of (0, 0),
    ''' the result is (120, 0).
    ''' </summary>
    Public Shared Function GetLocation(ByVal appname As String, ByVal frmname As String, ByVal defaultpoint As Drawing.Point) As Drawing.Point

        Dim x As Integer = GetRegistryValue(appname, frmname, My.Resources.RegKey_X, defaultpoint.X)
        Dim y As Integer = GetRegistryValue(appname, frmname, My.Resources.RegKey_Y, defaultpoint.Y)

        Return New Drawing.Point(x, y)

    End Function

    ''' <summary>
    ''' Same lookup as GetLocation for X alone, when only one coordinate is needed.
    ''' </summary>
    Public Shared Function GetX(ByVal appname As String, ByVal frmname As String, ByVal default_x As Integer) As Integer
        Return GetRegistryValue(appname, frmname, My.Resources.RegKey_X, default_x)
    End Function

    Public Shared Function GetY(ByVal appname As String, ByVal frmname As String, ByVal default_y As Integer) As Integer

        Return GetRegistryValue(appname, frmname, My.Resources.RegKey_Y, default_y)
    End Function


#End Region

#Region " Size "

    ''' <summary>
    ''' Width and Height are the form's outer size, so restoring them with GetSize reproduces the
    ''' same outer bounds.
    ''' </summary>
    Public Shared Sub SetSize(ByVal appname As String, ByRef frm As Form)

        Registry.SetValue(ROOT_PATH & My.Resources.SeparatorFixed & appname & My.Resources.SeparatorFixed & frm.Name, My.Resources.RegKey_WIDTH, frm.Width)
        Registry.SetValue(ROOT_PATH & My.Resources.SeparatorFixed & appname & My.Resources.SeparatorFixed & frm.Name, My.Resources.RegKey_HEIGHT, frm.Height)

    End Sub


    ''' <summary>
    ''' As with GetLocation, a missing HEIGHT value with WIDTH stored as 800 and default (640, 480)
    ''' gives (800, 480).
    ''' </summary>
    Public Shared Function GetSize(ByVal appname As String, ByVal frmname As String, ByVal default_size As Drawing.Size) As Drawing.Size

        Dim w As Integer = GetRegistryValue(appname, frmname, My.Resources.RegKey_WIDTH, default_size.Width)
        Dim h As Integer = GetRegistryValue(appname, frmname, My.Resources.RegKey_HEIGHT, default_size.Height)

        Return New Drawing.Size(w, h)

    End Function

    ''' <summary>
    ''' Reads only the stored width, using the same key path as SetSize.
    ''' </summary>
    Public Shared Function GetWidth(ByVal appname As String, ByVal frmname As String, ByVal default_width As Integer) As Integer

        Return GetRegistryValue(appname, frmname, My.Resources.RegKey_WIDTH, default_width)

    End Function

    ''' <summary>
    ''' Reads only the stored height, with the same fallback rule.
    ''' </summary>
    Public Shared Function GetHeight(ByVal appname As String, ByVal frmname As String, ByVal default_height As Integer) As Integer

        Return GetRegistryValue(appname, frmname, My.Resources.RegKey_HEIGHT, default_height)

    End Function

#End Region

End Class
