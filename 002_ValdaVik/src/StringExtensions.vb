' 文字列の変換 (DialogSpecPrtStyle の "1".ToInt など)
Friend Module StringConvertExtensions
    <System.Runtime.CompilerServices.Extension()>
    Friend Function ToInt(ByVal s As String) As Integer
        ' TryParse leaves v at 0 on failure, so "1" gives 1, while "", "abc", "1.5" and Nothing
        ' all give 0 without throwing.
        Dim v As Integer
        Integer.TryParse(s, v)
        Return v
    End Function
    <System.Runtime.CompilerServices.Extension()>
    Friend Function ToBoolean(ByVal s As String) As Boolean
        Dim v As Boolean
        ' "True" or "false" in any case parse directly; anything else falls back to ToInt, so "1"
        ' is True and "0", "x" or Nothing are False.
        If Boolean.TryParse(s, v) Then Return v
        Return s.ToInt <> 0
    End Function
End Module

' 文字列の切り出し (DialogEkartePrescriptionAddEdit の GetCutOffString)
Friend Module StringCutOffExtensions
    ''' <summary>
    ''' start 文字目 (0 から) から length 文字を返す。文字列が短ければある分だけ返す
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Friend Function GetCutOffString(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
        ' Mid counts from 1, hence start + 1: "ABCDEF" with start 2 and length 3 gives "CDE";
        ' Nothing becomes "" first, and a negative start or length makes Mid throw.
        Return Mid(If(s, ""), start + 1, length)
    End Function
End Module
