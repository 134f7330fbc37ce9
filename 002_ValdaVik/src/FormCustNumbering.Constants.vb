' FormCustNumbering: the MST_GENERAL columns of the customer numbering setting, the connection W.ClsConst.CONN_STR_1 and W.CommonModule's
' messages under the names its pieces use.
Partial Class FormCustNumbering


    ''' <summary>
    ''' MessageArea adds nothing to W.CommonModule, so the form's parts can reach CommonModule's
    ''' shared members through this name; NotInheritable stops anyone deriving from it further.
    ''' </summary>
    Private NotInheritable Class MessageArea
        Inherits Global.W.CommonModule
    End Class

    ''' <summary>
    ''' ModConst's first two properties forward to W.ClsConst on each read, so a change there flows
    ''' through without editing this class.
    ''' </summary>
    Private NotInheritable Class ModConst
        Friend Shared ReadOnly Property sqlConn() As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property MST_GENERAL() As String
            Get
                Return Global.W.ClsConst.MST_GENERAL
            End Get
        End Property
        ''' <summary>
        ''' These return plain column names as text; nothing here checks them against the table, so
        ''' renaming a column means editing the string.
        ''' </summary>
        Friend Shared ReadOnly Property MST_GENERAL_FIELD_CUST_NO_AUTO() As String
            Get
                Return "CUST_NO_AUTO"
            End Get
        End Property
        Friend Shared ReadOnly Property MST_GENERAL_FIELD_HASHI() As String
            Get
                Return "HASHI"
            End Get
        End Property
        ''' <summary>
        ''' HASHI_NUM is the String "1", not an Integer, so comparing it is a text comparison unless
        ''' the caller converts it.
        ''' </summary>
        Friend Shared ReadOnly Property HASHI_NUM() As String
            Get
                Return "1"
            End Get
        End Property
    End Class

End Class
