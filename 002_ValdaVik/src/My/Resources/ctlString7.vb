' My.Resources.ctlString7: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources

    ''' <summary>
    ''' Holds only shared read-only properties, so callers write My.Resources.ctlString7.bcz without
    ''' creating an instance, and Friend keeps every member inside this assembly. The Global. prefix
    ''' on the namespace fixes the full name at ValdaVik.My.Resources whatever the project's root
    ''' namespace is.
    ''' </summary>
    Friend NotInheritable Class ctlString7
        ''' <summary>
        ''' Each of the 22 getters returns the W.ap member with exactly the same name and keeps no
        ''' copy, so the value is read again on every access; renaming or removing that W.ap member
        ''' stops the matching line here from compiling.
        ''' </summary>
        Friend Shared ReadOnly Property bcz As String
            Get
                ' The empty parentheses are left off this call, which Visual Basic accepts for a
                ' parameterless member; My.itm writes the same kind of call with (), and the two
                ' forms behave the same.
                Return Global.W.ap.bcz
            End Get
        End Property
        Friend Shared ReadOnly Property bda As String
            Get
                Return Global.W.ap.bda
            End Get
        End Property
        Friend Shared ReadOnly Property bdb As String
            Get
                Return Global.W.ap.bdb
            End Get
        End Property
        Friend Shared ReadOnly Property bdc As String
            Get
                Return Global.W.ap.bdc
            End Get
        End Property
        Friend Shared ReadOnly Property bdg As String
            Get
                Return Global.W.ap.bdg
            End Get
        End Property
        Friend Shared ReadOnly Property bdy As String
            Get
                Return Global.W.ap.bdy
            End Get
        End Property
        Friend Shared ReadOnly Property bdz As String
            Get
                Return Global.W.ap.bdz
            End Get
        End Property
        Friend Shared ReadOnly Property ccy As String
            Get
                Return Global.W.ap.ccy
            End Get
        End Property
        Friend Shared ReadOnly Property ccz As String
            Get
                Return Global.W.ap.ccz
            End Get
        End Property
        Friend Shared ReadOnly Property cda As String
            Get
                Return Global.W.ap.cda
            End Get
        End Property
        Friend Shared ReadOnly Property eqi As String
            Get
                Return Global.W.ap.eqi
            End Get
        End Property
        Friend Shared ReadOnly Property fsk As String
            Get
                Return Global.W.ap.fsk
            End Get
        End Property
        ''' <summary>
        ''' gqj through gqs are ten consecutive names, each read one-to-one from W.ap; the class
        ''' offers no indexer or collection, so a caller has to name each property it wants.
        ''' </summary>
        Friend Shared ReadOnly Property gqj As String
            Get
                Return Global.W.ap.gqj
            End Get
        End Property
        Friend Shared ReadOnly Property gqk As String
            Get
                Return Global.W.ap.gqk
            End Get
        End Property
        Friend Shared ReadOnly Property gql As String
            Get
                Return Global.W.ap.gql
            End Get
        End Property
        Friend Shared ReadOnly Property gqm As String
            Get
                Return Global.W.ap.gqm
            End Get
        End Property
        Friend Shared ReadOnly Property gqn As String
            Get
                Return Global.W.ap.gqn
            End Get
        End Property
        Friend Shared ReadOnly Property gqo As String
            Get
                Return Global.W.ap.gqo
            End Get
        End Property
        Friend Shared ReadOnly Property gqp As String
            Get
                Return Global.W.ap.gqp
            End Get
        End Property
        Friend Shared ReadOnly Property gqq As String
            Get
                Return Global.W.ap.gqq
            End Get
        End Property
        Friend Shared ReadOnly Property gqr As String
            Get
                Return Global.W.ap.gqr
            End Get
        End Property
        ''' <summary>
        ''' gqs is the last member. A new entry needs both a W.ap member and a getter here that
        ''' follows the same one-line forward.
        ''' </summary>
        Friend Shared ReadOnly Property gqs As String
            Get
                Return Global.W.ap.gqs
            End Get
        End Property
    End Class

End Namespace
