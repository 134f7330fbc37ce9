' SqlText: the pieces of the blood exam items' insert (FormKensaItems); the numbered fields and columns read the hidden table W.ap.
Partial Friend Class SqlText
    ''' <summary>
    ''' String.Format with this pattern and a table name such as T1 gives "INSERT INTO T1 (", which
    ''' opens the column list. The name is inserted exactly as given, and a literal brace added to
    ''' this pattern would have to be doubled to survive formatting.
    ''' </summary>
    Friend Shared ReadOnly Property InsertClauseFormat() As String
        Get
            Return "INSERT INTO {0} ("
        End Get
    End Property
    ''' <summary>
    ''' InsertColumn01 through InsertColumn28 each return the W.ap member with the same name. The
    ''' class adds no commas or spaces between them, so any separators must be in the returned text
    ''' or added by the caller.
    ''' </summary>
    Friend Shared ReadOnly Property InsertColumn01() As String
        Get
            Return Global.W.ap.InsertColumn01()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn02() As String
        Get
            Return Global.W.ap.InsertColumn02()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn03() As String
        Get
            Return Global.W.ap.InsertColumn03()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn04() As String
        Get
            Return Global.W.ap.InsertColumn04()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn05() As String
        Get
            Return Global.W.ap.InsertColumn05()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn06() As String
        Get
            Return Global.W.ap.InsertColumn06()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn07() As String
        Get
            Return Global.W.ap.InsertColumn07()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn08() As String
        Get
            Return Global.W.ap.InsertColumn08()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn09() As String
        Get
            Return Global.W.ap.InsertColumn09()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn10() As String
        Get
            Return Global.W.ap.InsertColumn10()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn11() As String
        Get
            Return Global.W.ap.InsertColumn11()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn12() As String
        Get
            Return Global.W.ap.InsertColumn12()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn13() As String
        Get
            Return Global.W.ap.InsertColumn13()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn14() As String
        Get
            Return Global.W.ap.InsertColumn14()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn15() As String
        Get
            Return Global.W.ap.InsertColumn15()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn16() As String
        Get
            Return Global.W.ap.InsertColumn16()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn17() As String
        Get
            Return Global.W.ap.InsertColumn17()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn18() As String
        Get
            Return Global.W.ap.InsertColumn18()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn19() As String
        Get
            Return Global.W.ap.InsertColumn19()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn20() As String
        Get
            Return Global.W.ap.InsertColumn20()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn21() As String
        Get
            Return Global.W.ap.InsertColumn21()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn22() As String
        Get
            Return Global.W.ap.InsertColumn22()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn23() As String
        Get
            Return Global.W.ap.InsertColumn23()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn24() As String
        Get
            Return Global.W.ap.InsertColumn24()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn25() As String
        Get
            Return Global.W.ap.InsertColumn25()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn26() As String
        Get
            Return Global.W.ap.InsertColumn26()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn27() As String
        Get
            Return Global.W.ap.InsertColumn27()
        End Get
    End Property
    Friend Shared ReadOnly Property InsertColumn28() As String
        Get
            Return Global.W.ap.InsertColumn28()
        End Get
    End Property
    ''' <summary>
    ''' Formatting with an integer, for example 7, gives ", 7)": a comma before the value and the
    ''' closing parenthesis after it. This piece can therefore only be the last value, after at
    ''' least one earlier value. The integer is not quoted, unlike values opened by ValueMark or
    ''' NextValueMark.
    ''' </summary>
    Friend Shared ReadOnly Property IntegerValueFormat() As String
        Get
            Return ", {0})"
        End Get
    End Property
    ''' <summary>
    ''' ItemField01 through ItemField28 forward to W.ap exactly as the InsertColumn properties do,
    ''' and the text passes through unchanged. Both runs use the numbers 01 to 28, so pairing a
    ''' column with a field by number gives 28 pairs.
    ''' </summary>
    Friend Shared ReadOnly Property ItemField01() As String
        Get
            Return Global.W.ap.ItemField01()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField02() As String
        Get
            Return Global.W.ap.ItemField02()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField03() As String
        Get
            Return Global.W.ap.ItemField03()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField04() As String
        Get
            Return Global.W.ap.ItemField04()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField05() As String
        Get
            Return Global.W.ap.ItemField05()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField06() As String
        Get
            Return Global.W.ap.ItemField06()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField07() As String
        Get
            Return Global.W.ap.ItemField07()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField08() As String
        Get
            Return Global.W.ap.ItemField08()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField09() As String
        Get
            Return Global.W.ap.ItemField09()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField10() As String
        Get
            Return Global.W.ap.ItemField10()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField11() As String
        Get
            Return Global.W.ap.ItemField11()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField12() As String
        Get
            Return Global.W.ap.ItemField12()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField13() As String
        Get
            Return Global.W.ap.ItemField13()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField14() As String
        Get
            Return Global.W.ap.ItemField14()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField15() As String
        Get
            Return Global.W.ap.ItemField15()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField16() As String
        Get
            Return Global.W.ap.ItemField16()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField17() As String
        Get
            Return Global.W.ap.ItemField17()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField18() As String
        Get
            Return Global.W.ap.ItemField18()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField19() As String
        Get
            Return Global.W.ap.ItemField19()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField20() As String
        Get
            Return Global.W.ap.ItemField20()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField21() As String
        Get
            Return Global.W.ap.ItemField21()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField22() As String
        Get
            Return Global.W.ap.ItemField22()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField23() As String
        Get
            Return Global.W.ap.ItemField23()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField24() As String
        Get
            Return Global.W.ap.ItemField24()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField25() As String
        Get
            Return Global.W.ap.ItemField25()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField26() As String
        Get
            Return Global.W.ap.ItemField26()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField27() As String
        Get
            Return Global.W.ap.ItemField27()
        End Get
    End Property
    Friend Shared ReadOnly Property ItemField28() As String
        Get
            Return Global.W.ap.ItemField28()
        End Get
    End Property
    ''' <summary>
    ''' Separates a value from the one before it and opens the next one as an N-prefixed (Unicode)
    ''' string literal in SQL Server syntax. The only piece here that can close that literal is
    ''' ValueMark's single quote.
    ''' </summary>
    Friend Shared ReadOnly Property NextValueMark() As String
        Get
            Return ", N'"
        End Get
    End Property
    ''' <summary>
    ''' A lone semicolon that ends the statement, so several inserts built this way can be joined
    ''' into one batch text.
    ''' </summary>
    Friend Shared ReadOnly Property StatementEnd() As String
        Get
            Return ";"
        End Get
    End Property
    ''' <summary>
    ''' A bare quote with no N prefix, which can open the first value after ValuesClause or close
    ''' any string value. For example, ") VALUES (" + "'" + "a" + "'" + ", N'" + "b" + "'" + ", 3)"
    ''' + ";" gives ") VALUES ('a', N'b', 3);".
    ''' </summary>
    Friend Shared ReadOnly Property ValueMark() As String
        Get
            Return "'"
        End Get
    End Property
    ''' <summary>
    ''' Closes the column list and opens the value list in a single piece, so the column text before
    ''' it needs no closing parenthesis of its own, giving "...) VALUES (".
    ''' </summary>
    Friend Shared ReadOnly Property ValuesClause() As String
        Get
            Return ") VALUES ("
        End Get
    End Property
End Class
