' My.Resources.JP: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class JP
        ''' <summary>
        ''' Each getter here calls the W.ap member of the same name on every read and returns its
        ''' result unchanged: nothing is cached, checked or converted, so whatever W.ap gives
        ''' reaches the caller as is.
        ''' </summary>
        Friend Shared ReadOnly Property jgc() As String
            Get
                ' Keep the property name and the called name identical; JP.jgc and W.ap.jgc then
                ' stay interchangeable, and the list can be checked by eye for mismatches.
                Return Global.W.ap.jgc()
            End Get
        End Property
        ''' <summary>
        ''' The gx* and gw* entries are interleaved rather than sorted, so search by name, not by
        ''' position, before adding one; a duplicate name in any part of this Partial class stops
        ''' the build.
        ''' </summary>
        Friend Shared ReadOnly Property gxx() As String
            Get
                Return Global.W.ap.gxx()
            End Get
        End Property
        ''' <summary>
        ''' jgc, jgd and jge are consecutive names split across the list; each forwards
        ''' independently, so removing one leaves the others working.
        ''' </summary>
        Friend Shared ReadOnly Property jgd() As String
            Get
                Return Global.W.ap.jgd()
            End Get
        End Property
        Friend Shared ReadOnly Property gxm() As String
            Get
                Return Global.W.ap.gxm()
            End Get
        End Property
        Friend Shared ReadOnly Property jge() As String
            Get
                Return Global.W.ap.jge()
            End Get
        End Property
        Friend Shared ReadOnly Property gxb() As String
            Get
                Return Global.W.ap.gxb()
            End Get
        End Property
        ''' <summary>
        ''' bdm comes before bdk here; the order has no effect, since every member is looked up by
        ''' name.
        ''' </summary>
        Friend Shared ReadOnly Property bdm() As String
            Get
                Return Global.W.ap.bdm()
            End Get
        End Property
        Friend Shared ReadOnly Property bdk() As String
            Get
                Return Global.W.ap.bdk()
            End Get
        End Property
        Friend Shared ReadOnly Property gwu() As String
            Get
                Return Global.W.ap.gwu()
            End Get
        End Property
        Friend Shared ReadOnly Property gwq() As String
            Get
                Return Global.W.ap.gwq()
            End Get
        End Property
        Friend Shared ReadOnly Property gwm() As String
            Get
                Return Global.W.ap.gwm()
            End Get
        End Property
        Friend Shared ReadOnly Property gxy() As String
            Get
                Return Global.W.ap.gxy()
            End Get
        End Property
        Friend Shared ReadOnly Property gye() As String
            Get
                Return Global.W.ap.gye()
            End Get
        End Property
        Friend Shared ReadOnly Property gwv() As String
            Get
                Return Global.W.ap.gwv()
            End Get
        End Property
        Friend Shared ReadOnly Property gxn() As String
            Get
                Return Global.W.ap.gxn()
            End Get
        End Property
        Friend Shared ReadOnly Property gxt() As String
            Get
                Return Global.W.ap.gxt()
            End Get
        End Property
        Friend Shared ReadOnly Property gwr() As String
            Get
                Return Global.W.ap.gwr()
            End Get
        End Property
        Friend Shared ReadOnly Property gxc() As String
            Get
                Return Global.W.ap.gxc()
            End Get
        End Property
        Friend Shared ReadOnly Property gxi() As String
            Get
                Return Global.W.ap.gxi()
            End Get
        End Property
        ''' <summary>
        ''' Being Shared ReadOnly, every member is read as JP.gwn with no instance and cannot be
        ''' assigned; a different value has to come from the W.ap side.
        ''' </summary>
        Friend Shared ReadOnly Property gwn() As String
            Get
                Return Global.W.ap.gwn()
            End Get
        End Property
    End Class
End Namespace
