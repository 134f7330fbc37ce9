Imports System.IO
Imports System.Text

Namespace Global.W
Partial Class ClsConst

    ''' <summary>
    ''' セキュリティデータファイルの更新日時から、getStr3 (Peaks.Link64.dll) に渡す元文字列を作る
    ''' </summary>
    ''' <param name="b">セキュリティデータファイル</param>
    ''' <returns>年・月・日・時・分・秒を区切りなしで続けた文字列</returns>
    Private Shared Function getStr3(ByVal b As String) As String
        ' GetLastWriteTime gives local time, so the same file can produce a different string on a
        ' machine in another time zone.
        Dim d As DateTime = File.GetLastWriteTime(b)
        Dim sb As New StringBuilder()
        ' There is no zero padding: a month of 3 and a day of 5 append "3" and "5", not "03" and
        ' "05", so the length of the result varies.
        sb.Append(CStr(d.Year))
        sb.Append(CStr(d.Month))
        sb.Append(CStr(d.Day))
        sb.Append(CStr(d.Hour))
        sb.Append(CStr(d.Minute))
        sb.Append(CStr(d.Second))
        Return sb.ToString()
    End Function

End Class
End Namespace
