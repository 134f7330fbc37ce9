' P_OBMELIO_Master_Common.PublicConst: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.P_OBMELIO_Master_Common
    Partial Friend NotInheritable Class PublicConst
        ''' <summary>
        ''' The Global. prefix keeps this class at P_OBMELIO_Master_Common.PublicConst regardless of
        ''' the root namespace. Each of its ten getters returns the W.ap member with the identical
        ''' name, stores nothing and takes no argument.
        ''' </summary>
        Friend Shared ReadOnly Property ss() As String
            Get
                Return Global.W.ap.ss()
            End Get
        End Property
        Friend Shared ReadOnly Property fg() As String
            Get
                Return Global.W.ap.fg()
            End Get
        End Property
        Friend Shared ReadOnly Property ns() As String
            Get
                Return Global.W.ap.ns()
            End Get
        End Property
        ''' <summary>
        ''' Do is a Visual Basic keyword, so both the property name and the call on W.ap need square
        ''' brackets; without them neither line compiles.
        ''' </summary>
        Friend Shared ReadOnly Property [do]() As String
            Get
                Return Global.W.ap.[do]()
            End Get
        End Property
        Friend Shared ReadOnly Property nh() As String
            Get
                Return Global.W.ap.nh()
            End Get
        End Property
        Friend Shared ReadOnly Property sy() As String
            Get
                Return Global.W.ap.sy()
            End Get
        End Property
        Friend Shared ReadOnly Property qc() As String
            Get
                Return Global.W.ap.qc()
            End Get
        End Property
        Friend Shared ReadOnly Property xi() As String
            Get
                Return Global.W.ap.xi()
            End Get
        End Property
        Friend Shared ReadOnly Property ax() As String
            Get
                Return Global.W.ap.ax()
            End Get
        End Property
        Friend Shared ReadOnly Property bq() As String
            Get
                ' bq is the last of the ten; a new one follows the same one-line forward.
                Return Global.W.ap.bq()
            End Get
        End Property
    End Class
End Namespace
