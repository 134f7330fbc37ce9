Namespace Global.W
Partial Module AbsControl

    Partial Friend Class ReWriteCore

        ' 印字データを行ごとに PrintData へ展開
        Friend Shared Sub MakePrintData(ByRef strText As String)
            ' Split breaks on CRLF only: text with no CRLF gives one line, and a trailing CRLF
            ' adds a final empty line.
            Dim lines() As String = Split(strText, vbCrLf)

            ' ReDim without Preserve replaces PrintData with UBound+1 fresh entries, e.g. three
            ' lines give indices 0 to 2, and earlier data is dropped.
            ReDim PrintData(UBound(lines))
            For i As Integer = 0 To UBound(lines)
                PrintData(i).Dat = lines(i)
                PrintData(i).Checkd = True
                PrintData(i).Moji = 0
            Next
        End Sub

        ' 有効ラインの設定 (文字のある行だけ有効)
        Friend Shared Sub SetEnabledLines(ByRef PData() As PrintData_TG)
            For i As Integer = 0 To UBound(PData)
                ' Len counts spaces, so a line of only spaces stays enabled, while an empty line,
                ' such as the one a trailing CRLF leaves, is disabled.
                PData(i).Enabled = Len(PData(i).Dat) > 0
            Next
        End Sub

    End Class

End Module
End Namespace
