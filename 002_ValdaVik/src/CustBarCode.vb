Imports System.Text

''' <summary>
''' カスタマバーコード (郵便番号と住所表示番号) の画像を作成する
''' </summary>
Friend NotInheritable Class CustBarCode

    ' 1文字 = 3本のバー (1:ロング 2:セミロング上 3:セミロング下 4:タイミング)
    Private Shared ReadOnly BARS As String() = {
        "144", "114", "132", "312", "123", "141", "321", "213", "231", "411",
        "414", "324", "342", "234", "432", "243", "423", "441", "111"}
    ' BARS の並び: 0-9, "-", CC1-CC8 (チェックデジットの値と同じ)
    Private Const IDX_HYPHEN As Integer = 10
    ''' <summary>
    ''' Each letter takes two codes, CC1 to CC3 for the tens of its index and then the units digit,
    ''' so A gives 11,0, K gives 12,0 and Z gives 13,5.
    ''' </summary>
    Private Const IDX_CC1 As Integer = 11
    Private Const IDX_CC4 As Integer = 14
    ''' <summary>
    ''' The 20 codes sit between the start and check characters: 2 start bars, 60 data bars, 3 check
    ''' bars and 2 stop bars make 67 bars.
    ''' </summary>
    Private Const DATA_LEN As Integer = 20

    ''' <summary>
    ''' Each bar is 2 px wide on a 4 px pitch, so the image is 67 × 4 = 268 px wide and 12 px high.
    ''' </summary>
    Private Const BAR_WIDTH As Integer = 2
    Private Const BAR_PITCH As Integer = 4
    Private Const BAR_HEIGHT As Integer = 12

    ''' <summary>
    ''' The private constructor means the type is used only through its Shared function.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' 郵便番号、住所、追加の住所表示番号からバーコード画像を作成する
    ''' </summary>
    Friend Shared Function GetCustBarCode(ByVal zip As String, ByVal addr As String, ByVal extra As String) As Image
        ' addr and extra are joined before parsing, so a separator between them must be in the
        ' text itself; "1-2" and "3" become 1-23.
        Dim codes As List(Of Integer) = GetCodes(zip, addr & extra)
        Dim bars As New StringBuilder("13")
        Dim sum As Integer = 0
        For Each c As Integer In codes
            bars.Append(BARS(c))
            sum += c
        Next
        ' Mod binds before -, so the index makes the sum a multiple of 19: a sum of 40 gives 19 -
        ' 2 = 17 (CC7), and a sum of 38 gives 19 Mod 19 = 0.
        bars.Append(BARS((19 - sum Mod 19) Mod 19))
        bars.Append("31")

        Dim bmp As New Bitmap(bars.Length * BAR_PITCH, BAR_HEIGHT)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            For i As Integer = 0 To bars.Length - 1
                Dim top As Integer = 0
                Dim bottom As Integer = BAR_HEIGHT
                ' Bar 1 keeps the full 0-12 height; with a height of 12, bar 2 spans 0-8, bar 3
                ' spans 4-12 and bar 4 spans 4-8.
                Select Case bars(i)
                    Case "2"c
                        bottom = BAR_HEIGHT * 2 \ 3
                    Case "3"c
                        top = BAR_HEIGHT \ 3
                    Case "4"c
                        top = BAR_HEIGHT \ 3
                        bottom = BAR_HEIGHT * 2 \ 3
                End Select
                g.FillRectangle(Brushes.Black, i * BAR_PITCH, top, BAR_WIDTH, bottom - top)
            Next
        End Using
        ' The Bitmap goes to the caller, who must dispose it.
        Return bmp
    End Function

    ''' <summary>
    ''' 郵便番号 7 桁と住所表示番号を、20 文字分のコード値にする (不足は CC4 で埋める)
    ''' </summary>
    Private Shared Function GetCodes(ByVal zip As String, ByVal addr As String) As List(Of Integer)
        Dim codes As New List(Of Integer)
        ' Full-width digits are narrowed first and every digit is kept, so "123-4567" gives
        ' 1,2,3,4,5,6,7; the number of digits is not checked.
        For Each ch As Char In StrConv(If(zip, ""), VbStrConv.Narrow)
            If Char.IsDigit(ch) Then
                codes.Add(AscW(ch) - AscW("0"c))
            End If
        Next

        ' 住所表示番号: 数字とアルファベットを取り出し、区切りはハイフンにする
        Dim text As String = StrConv(If(addr, ""), VbStrConv.Narrow).ToUpperInvariant()
        ' A run of separators becomes one hyphen, written only before the next digit or letter,
        ' and separators count only once more than 7 codes exist; zip 1234567 with 東京1丁目2-3 gives
        ' 1234567, 1, -, 2, -, 3, then eight CC4.
        Dim pending As Boolean = False
        For Each ch As Char In text
            If Char.IsDigit(ch) Then
                If pending Then codes.Add(IDX_HYPHEN)
                pending = False
                codes.Add(AscW(ch) - AscW("0"c))
            ElseIf ch >= "A"c AndAlso ch <= "Z"c Then
                If pending Then codes.Add(IDX_HYPHEN)
                pending = False
                Dim n As Integer = AscW(ch) - AscW("A"c)
                codes.Add(IDX_CC1 + n \ 10)
                codes.Add(n Mod 10)
            ElseIf codes.Count > 7 Then
                pending = True
            End If
        Next

        ' Truncation counts codes, not characters, so a letter at the limit can keep only its
        ' first code.
        If codes.Count > DATA_LEN Then
            codes.RemoveRange(DATA_LEN, codes.Count - DATA_LEN)
        End If
        While codes.Count < DATA_LEN
            codes.Add(IDX_CC4)
        End While
        Return codes
    End Function

End Class
