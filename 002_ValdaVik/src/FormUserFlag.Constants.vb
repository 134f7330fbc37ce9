' FormUserFlag: the SQL pieces and column names of MST_USER_FLAG and the messages, the connection W.ClsConst.CONN_STR_1.
Partial Class FormUserFlag

    ''' <summary>
    ''' Joined in order with values, these pieces give "UPDATE &lt;table&gt; SET is_use1 = 1,
    ''' is_use2 = 0, name1 = N'&lt;text&gt;', name2 = N'&lt;text&gt;'". Every piece after
    ''' UpdateStrMid starts with ", " except the first, so the order must stay is_use1, is_use2,
    ''' name1, name2.
    ''' </summary>
    Private NotInheritable Class ResFormUserFlagCommon
        Friend Shared ReadOnly Property UpdateStrPre() As String
            Get
                Return "UPDATE "
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrMid() As String
            Get
                Return " SET "
            End Get
        End Property
        ''' <summary>
        ''' The is_use pieces have no quote, so their values are written as bare literals. The name
        ''' pieces open an N'…' Unicode literal instead.
        ''' </summary>
        Friend Shared ReadOnly Property UpdateStrIsUse1() As String
            Get
                Return "is_use1 = "
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrIsUse2() As String
            Get
                Return ", is_use2 = "
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrName1() As String
            Get
                Return ", name1 = N'"
            End Get
        End Property
        ''' <summary>
        ''' Closes the literal opened by UpdateStrName1 or UpdateStrName2, so it is needed after
        ''' each of the two name values.
        ''' </summary>
        Friend Shared ReadOnly Property UpdateStrValueEnd() As String
            Get
                Return "'"
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateStrName2() As String
            Get
                Return ", name2 = N'"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' These column names match the names in the UPDATE pieces above; renaming a column means
    ''' changing both places.
    ''' </summary>
    Private NotInheritable Class Word
        Friend Shared ReadOnly Property col_is_use1() As String
            Get
                Return "is_use1"
            End Get
        End Property
        Friend Shared ReadOnly Property col_is_use2() As String
            Get
                Return "is_use2"
            End Get
        End Property
        Friend Shared ReadOnly Property col_name1() As String
            Get
                Return "name1"
            End Get
        End Property
        Friend Shared ReadOnly Property col_name2() As String
            Get
                Return "name2"
            End Get
        End Property
        Friend Shared ReadOnly Property str_confirm() As String
            Get
                Return "確認"
            End Get
        End Property
    End Class

    Private NotInheritable Class ResFormUserFlag
        Friend Shared ReadOnly Property Msg1() As String
            Get
                Return "ユーザーフラグを登録します。よろしいですか？"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Joined with the table name, for example SelectStrPre &amp; Def.MST_USER_FLAG, this gives a
    ''' query for every column of that table.
    ''' </summary>
    Private NotInheritable Class ResFormCommon
        Friend Shared ReadOnly Property SelectStrPre() As String
            Get
                Return "SELECT * FROM "
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Both properties read Global.W.ClsConst on each access and return the value unchanged. Global
    ''' anchors the lookup at the root namespace.
    ''' </summary>
    Private NotInheritable Class Def
        Friend Shared ReadOnly Property ConnectionString() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_USER_FLAG() As String
            Get
                Return Global.W.ClsConst.MST_USER_FLAG
            End Get
        End Property
    End Class

End Class
