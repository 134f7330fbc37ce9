' W.CommonModule: the conversions and checks of values the screens call (byte counts, numbers, Excel dates, DBNull).
Imports System.Text

Namespace Global.W
    Partial Friend Class CommonModule

        ''' <summary>
        ''' エクセルの日付 (シリアル値または日付文字列) を書式の文字列にする。mark を含む値や日付でない値はそのまま返す
        ''' </summary>
        Friend Shared Function FormatExcelToDate(text As String, format As String, mark As String) As String
            ' Empty text, or text containing a non-empty mark, is returned before any parsing. An
            ' empty mark turns that check off.
            If text = "" OrElse (mark <> "" AndAlso text.Contains(mark)) Then
                Return text
            End If
            Dim serial As Double
            ' Numeric text is read first as an OLE Automation serial, so text such as "45000" goes
            ' through FromOADate and never reaches the date parse. A serial outside the range
            ' FromOADate accepts throws rather than falling through.
            If Double.TryParse(text, serial) Then
                Return DateTime.FromOADate(serial).ToString(format)
            End If
            Dim d As DateTime
            ' Text that is not a number but is a date string in the current culture is reformatted
            ' here.
            If DateTime.TryParse(text, d) Then
                Return d.ToString(format)
            End If
            ' Text that is neither a number nor a date comes back unchanged, the same as the mark
            ' case.
            Return text
        End Function

        ''' <summary>
        ''' 数値として読めるか
        ''' </summary>
        Friend Shared Function IsNumericEx(value As String) As Boolean
            Dim d As Double
            ' Uses the current culture and default float styles, so a thousands separator such as
            ' "1,000" passes. Nothing gives False.
            Return Double.TryParse(value, d)
        End Function

        ''' <summary>
        ''' 小数点 (point) を含む数値か
        ''' </summary>
        Friend Shared Function IsNumericEx(value As String, point As String) As Boolean
            ' A Nothing value fails IsNumericEx first, so Contains is never reached. An empty
            ' point matches every number.
            Return IsNumericEx(value) AndAlso value.Contains(point)
        End Function

        Friend Shared Function convertStringToDouble(value As String) As Double
            Dim d As Double
            ' On failure TryParse leaves d at 0, so "abc" and "0" both give 0.
            Double.TryParse(value, d)
            Return d
        End Function

        Friend Shared Function convertStringToInteger(value As Object) As Integer
            ' Unlike CnvtNullToInteger there is no guard, so DBNull or non-numeric text throws.
            ' Fractions round half to even: "2.5" gives 2.
            Return CInt(value)
        End Function

        Friend Shared Function roundDouble(value As Double, mode As MidpointRounding) As Double
            ' Rounds to a whole number, and mode matters only at .5: 2.5 gives 2 with ToEven and 3
            ' with AwayFromZero.
            Return Math.Round(value, mode)
        End Function

        ''' <summary>
        ''' 区切り文字より前の部分を返す (区切り文字がなければそのまま)。残りが空なら defaultValue
        ''' </summary>
        Friend Shared Function trimDelimitedWithDefault(text As String, delimiter As String, defaultValue As String) As String
            If text Is Nothing Then
                Return defaultValue
            End If
            ' The cut is at the first occurrence: "abc-def" with "-" gives "abc". A delimiter at
            ' index 0 leaves "", which becomes defaultValue.
            If delimiter <> "" AndAlso text.Contains(delimiter) Then
                text = text.Substring(0, text.IndexOf(delimiter))
            End If
            Return If(text = "", defaultValue, text)
        End Function

        ''' <summary>
        ''' DBNull / Nothing を空文字にして文字列で返す
        ''' </summary>
        Friend Shared Function CnvtNullToString(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            End If
            ' Other values go through CStr, so numbers are formatted in the current culture.
            Return CStr(value)
        End Function

        ''' <summary>
        ''' DBNull / Nothing を 0 にして整数で返す
        ''' </summary>
        Friend Shared Function CnvtNullToInteger(value As Object) As Integer
            ' The IsNumeric test keeps CInt from seeing text such as "abc". "2.5" passes it and
            ' CInt rounds to 2.
            If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then
                Return 0
            End If
            Return CInt(value)
        End Function

        ''' <summary>
        ''' DBNull / Nothing / 空文字なら True
        ''' </summary>
        Friend Shared Function IsNullOrEmpty(value As Object) As Boolean
            ' OrElse short-circuits, so CStr never sees Nothing or DBNull. A value of 0 gives "0"
            ' and so is not empty.
            Return value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = ""
        End Function

    End Class
End Namespace
