' My.Resources.Resource600: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Resource600
        Friend Shared ReadOnly Property bck() As String
            Get
                Return Global.W.ap.bck()
            End Get
        End Property
        Friend Shared ReadOnly Property bcv() As String
            Get
                Return Global.W.ap.bcv()
            End Get
        End Property
        Friend Shared ReadOnly Property bcw() As String
            Get
                Return Global.W.ap.bcw()
            End Get
        End Property
        Friend Shared ReadOnly Property bcz() As String
            Get
                Return Global.W.ap.bcz()
            End Get
        End Property
        Friend Shared ReadOnly Property bda() As String
            Get
                Return Global.W.ap.bda()
            End Get
        End Property
        Friend Shared ReadOnly Property bdb() As String
            Get
                Return Global.W.ap.bdb()
            End Get
        End Property
        Friend Shared ReadOnly Property bdc() As String
            Get
                Return Global.W.ap.bdc()
            End Get
        End Property
        Friend Shared ReadOnly Property bdd() As String
            Get
                Return Global.W.ap.bdd()
            End Get
        End Property
        Friend Shared ReadOnly Property bdg() As String
            Get
                Return Global.W.ap.bdg()
            End Get
        End Property
        Friend Shared ReadOnly Property bdy() As String
            Get
                Return Global.W.ap.bdy()
            End Get
        End Property
        Friend Shared ReadOnly Property bdz() As String
            Get
                Return Global.W.ap.bdz()
            End Get
        End Property
        Friend Shared ReadOnly Property bgc() As String
            Get
                Return Global.W.ap.bgc()
            End Get
        End Property
        Friend Shared ReadOnly Property bke() As String
            Get
                Return Global.W.ap.bke()
            End Get
        End Property
        Friend Shared ReadOnly Property byr() As String
            Get
                Return Global.W.ap.byr()
            End Get
        End Property
        Friend Shared ReadOnly Property bzo() As String
            Get
                Return Global.W.ap.bzo()
            End Get
        End Property
        Friend Shared ReadOnly Property dje() As String
            Get
                Return Global.W.ap.dje()
            End Get
        End Property
        Friend Shared ReadOnly Property htc() As String
            Get
                Return Global.W.ap.htc()
            End Get
        End Property
        Friend Shared ReadOnly Property htd() As String
            Get
                Return Global.W.ap.htd()
            End Get
        End Property
        Friend Shared ReadOnly Property igv() As String
            Get
                Return Global.W.ap.igv()
            End Get
        End Property
        Friend Shared ReadOnly Property igw() As String
            Get
                Return Global.W.ap.igw()
            End Get
        End Property
        Friend Shared ReadOnly Property igx() As String
            Get
                Return Global.W.ap.igx()
            End Get
        End Property
        Friend Shared ReadOnly Property igy() As String
            Get
                Return Global.W.ap.igy()
            End Get
        End Property
        Friend Shared ReadOnly Property igz() As String
            Get
                Return Global.W.ap.igz()
            End Get
        End Property
        Friend Shared ReadOnly Property iha() As String
            Get
                Return Global.W.ap.iha()
            End Get
        End Property
        Friend Shared ReadOnly Property ihb() As String
            Get
                Return Global.W.ap.ihb()
            End Get
        End Property
        Friend Shared ReadOnly Property ihc() As String
            Get
                Return Global.W.ap.ihc()
            End Get
        End Property
        Friend Shared ReadOnly Property ihd() As String
            Get
                Return Global.W.ap.ihd()
            End Get
        End Property
        Friend Shared ReadOnly Property ihe() As String
            Get
                Return Global.W.ap.ihe()
            End Get
        End Property
        Friend Shared ReadOnly Property ihf() As String
            Get
                Return Global.W.ap.ihf()
            End Get
        End Property
        Friend Shared ReadOnly Property ihg() As String
            Get
                Return Global.W.ap.ihg()
            End Get
        End Property
        Friend Shared ReadOnly Property ihh() As String
            Get
                Return Global.W.ap.ihh()
            End Get
        End Property
    End Class
End Namespace
