' ConstSql: the SQL fragments of DialogSpecEtcCreditCard under their readable names

Friend NotInheritable Class ConstSql
    ''' <summary>
    ''' The value ends with a space so the table name can follow: SELECT_TABLE &amp;
    ''' "MST_CREDITCARD" gives "SELECT * FROM MST_CREDITCARD".
    ''' </summary>
    Friend Shared ReadOnly Property SELECT_TABLE As String
        Get
            Return "SELECT * FROM "
        End Get
    End Property
    Friend Shared ReadOnly Property ORDER_BY As String
        Get
            Return " ORDER BY "
        End Get
    End Property
    Friend Shared ReadOnly Property EQUAL As String
        Get
            Return " = "
        End Get
    End Property
    Friend Shared ReadOnly Property COMMA As String
        Get
            Return ", "
        End Get
    End Property
    ''' <summary>
    ''' BRACKET_L has a leading space and none after, and BRACKET_R has none before: INSERT_INTO
    ''' &amp; "T" &amp; BRACKET_L &amp; "a" &amp; COMMA &amp; "b" &amp; BRACKET_R &amp; VALUES gives
    ''' "INSERT INTO T (a, b) VALUES".
    ''' </summary>
    Friend Shared ReadOnly Property BRACKET_L As String
        Get
            Return " ("
        End Get
    End Property
    Friend Shared ReadOnly Property BRACKET_R As String
        Get
            Return ")"
        End Get
    End Property
    Friend Shared ReadOnly Property VALUES As String
        Get
            Return " VALUES"
        End Get
    End Property
    Friend Shared ReadOnly Property INSERT_INTO As String
        Get
            Return "INSERT INTO "
        End Get
    End Property
    Friend Shared ReadOnly Property SINGLE_QUOTATION As String
        Get
            Return "'"
        End Get
    End Property
    Friend Shared ReadOnly Property C_END As String
        Get
            Return ";"
        End Get
    End Property
    Friend Shared ReadOnly Property DELETE_TABLE As String
        Get
            Return "DELETE FROM "
        End Get
    End Property
    ''' <summary>
    ''' A format string with {0} for the table and {1} for the value; it has no WHERE, so every row
    ''' of the table is set, and it already ends with a semicolon, so C_END is not added.
    ''' </summary>
    Friend Shared ReadOnly Property UPDATE_TABLE As String
        Get
            Return "UPDATE {0} SET use_creditcard_info = {1};"
        End Get
    End Property
    ''' <summary>
    ''' These hold the strings "1" and "0", not Booleans, and fit SQL text such as {1} above; the
    ''' brackets are needed because True and False are keywords.
    ''' </summary>
    Friend Shared ReadOnly Property [TRUE] As String
        Get
            Return "1"
        End Get
    End Property
    Friend Shared ReadOnly Property [FALSE] As String
        Get
            Return "0"
        End Get
    End Property
End Class

