' 文字列の変換 (DialogSpecPrtStyle の "1".ToInt など)
Friend Module StringConvertExtensions
    <System.Runtime.CompilerServices.Extension()>
    Friend Function ToInt(ByVal s As String) As Integer
        Dim v As Integer
        Integer.TryParse(s, v)
        Return v
    End Function
    <System.Runtime.CompilerServices.Extension()>
    Friend Function ToBoolean(ByVal s As String) As Boolean
        Dim v As Boolean
        If Boolean.TryParse(s, v) Then Return v
        Return s.ToInt <> 0
    End Function
End Module
