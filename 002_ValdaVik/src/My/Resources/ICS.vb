' My.Resources.ICS: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class ICS
        ''' <summary>
        ''' Each getter adds nothing of its own: it calls the W.ap member with the same name on
        ''' every read and returns the result as is. Whatever W.ap gives, whether a value, Nothing
        ''' or an exception, reaches the caller unchanged, and nothing here caches it.
        ''' </summary>
        Friend Shared ReadOnly Property bci() As String
            Get
                Return Global.W.ap.bci()
            End Get
        End Property
        ''' <summary>
        ''' Members are listed in alphabetical order of their names, ending with Ο. Every getter
        ''' needs a W.ap member of exactly the same name or the file will not compile, so a new
        ''' entry needs a member there and a forwarding getter here.
        ''' </summary>
        Friend Shared ReadOnly Property bck() As String
            Get
                Return Global.W.ap.bck()
            End Get
        End Property
        Friend Shared ReadOnly Property bcn() As String
            Get
                Return Global.W.ap.bcn()
            End Get
        End Property
        Friend Shared ReadOnly Property bcq() As String
            Get
                Return Global.W.ap.bcq()
            End Get
        End Property
        Friend Shared ReadOnly Property bcr() As String
            Get
                Return Global.W.ap.bcr()
            End Get
        End Property
        Friend Shared ReadOnly Property bcs() As String
            Get
                Return Global.W.ap.bcs()
            End Get
        End Property
        Friend Shared ReadOnly Property bct() As String
            Get
                Return Global.W.ap.bct()
            End Get
        End Property
        Friend Shared ReadOnly Property bcv() As String
            Get
                Return Global.W.ap.bcv()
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
        Friend Shared ReadOnly Property bdd() As String
            Get
                Return Global.W.ap.bdd()
            End Get
        End Property
        Friend Shared ReadOnly Property bde() As String
            Get
                Return Global.W.ap.bde()
            End Get
        End Property
        Friend Shared ReadOnly Property bdg() As String
            Get
                Return Global.W.ap.bdg()
            End Get
        End Property
        Friend Shared ReadOnly Property bdi() As String
            Get
                Return Global.W.ap.bdi()
            End Get
        End Property
        Friend Shared ReadOnly Property bdk() As String
            Get
                Return Global.W.ap.bdk()
            End Get
        End Property
        Friend Shared ReadOnly Property bdm() As String
            Get
                Return Global.W.ap.bdm()
            End Get
        End Property
        Friend Shared ReadOnly Property bdp() As String
            Get
                Return Global.W.ap.bdp()
            End Get
        End Property
        Friend Shared ReadOnly Property bdz() As String
            Get
                Return Global.W.ap.bdz()
            End Get
        End Property
        Friend Shared ReadOnly Property bec() As String
            Get
                Return Global.W.ap.bec()
            End Get
        End Property
        Friend Shared ReadOnly Property bee() As String
            Get
                Return Global.W.ap.bee()
            End Get
        End Property
        Friend Shared ReadOnly Property bel() As String
            Get
                Return Global.W.ap.bel()
            End Get
        End Property
        Friend Shared ReadOnly Property bes() As String
            Get
                Return Global.W.ap.bes()
            End Get
        End Property
        Friend Shared ReadOnly Property bet() As String
            Get
                Return Global.W.ap.bet()
            End Get
        End Property
        Friend Shared ReadOnly Property beu() As String
            Get
                Return Global.W.ap.beu()
            End Get
        End Property
        Friend Shared ReadOnly Property bfc() As String
            Get
                Return Global.W.ap.bfc()
            End Get
        End Property
        Friend Shared ReadOnly Property bgc() As String
            Get
                Return Global.W.ap.bgc()
            End Get
        End Property
        Friend Shared ReadOnly Property bhr() As String
            Get
                Return Global.W.ap.bhr()
            End Get
        End Property
        Friend Shared ReadOnly Property bhs() As String
            Get
                Return Global.W.ap.bhs()
            End Get
        End Property
        Friend Shared ReadOnly Property bjf() As String
            Get
                Return Global.W.ap.bjf()
            End Get
        End Property
        Friend Shared ReadOnly Property bjh() As String
            Get
                Return Global.W.ap.bjh()
            End Get
        End Property
        Friend Shared ReadOnly Property bjl() As String
            Get
                Return Global.W.ap.bjl()
            End Get
        End Property
        Friend Shared ReadOnly Property bjr() As String
            Get
                Return Global.W.ap.bjr()
            End Get
        End Property
        Friend Shared ReadOnly Property bjz() As String
            Get
                Return Global.W.ap.bjz()
            End Get
        End Property
        Friend Shared ReadOnly Property bka() As String
            Get
                Return Global.W.ap.bka()
            End Get
        End Property
        Friend Shared ReadOnly Property bke() As String
            Get
                Return Global.W.ap.bke()
            End Get
        End Property
        Friend Shared ReadOnly Property bow() As String
            Get
                Return Global.W.ap.bow()
            End Get
        End Property
        Friend Shared ReadOnly Property boz() As String
            Get
                Return Global.W.ap.boz()
            End Get
        End Property
        Friend Shared ReadOnly Property ccs() As String
            Get
                Return Global.W.ap.ccs()
            End Get
        End Property
        Friend Shared ReadOnly Property cct() As String
            Get
                Return Global.W.ap.cct()
            End Get
        End Property
        Friend Shared ReadOnly Property ccv() As String
            Get
                Return Global.W.ap.ccv()
            End Get
        End Property
        Friend Shared ReadOnly Property ccw() As String
            Get
                Return Global.W.ap.ccw()
            End Get
        End Property
        Friend Shared ReadOnly Property dmc() As String
            Get
                Return Global.W.ap.dmc()
            End Get
        End Property
        Friend Shared ReadOnly Property dpy() As String
            Get
                Return Global.W.ap.dpy()
            End Get
        End Property
        Friend Shared ReadOnly Property efn() As String
            Get
                Return Global.W.ap.efn()
            End Get
        End Property
        Friend Shared ReadOnly Property ihi() As String
            Get
                Return Global.W.ap.ihi()
            End Get
        End Property
        Friend Shared ReadOnly Property ihj() As String
            Get
                Return Global.W.ap.ihj()
            End Get
        End Property
        Friend Shared ReadOnly Property ihk() As String
            Get
                Return Global.W.ap.ihk()
            End Get
        End Property
        Friend Shared ReadOnly Property ihl() As String
            Get
                Return Global.W.ap.ihl()
            End Get
        End Property
        Friend Shared ReadOnly Property ihm() As String
            Get
                Return Global.W.ap.ihm()
            End Get
        End Property
        Friend Shared ReadOnly Property ihn() As String
            Get
                Return Global.W.ap.ihn()
            End Get
        End Property
        Friend Shared ReadOnly Property iho() As String
            Get
                Return Global.W.ap.iho()
            End Get
        End Property
        Friend Shared ReadOnly Property ihp() As String
            Get
                Return Global.W.ap.ihp()
            End Get
        End Property
        Friend Shared ReadOnly Property ihq() As String
            Get
                Return Global.W.ap.ihq()
            End Get
        End Property
        Friend Shared ReadOnly Property ihr() As String
            Get
                Return Global.W.ap.ihr()
            End Get
        End Property
        Friend Shared ReadOnly Property ihs() As String
            Get
                Return Global.W.ap.ihs()
            End Get
        End Property
        Friend Shared ReadOnly Property iht() As String
            Get
                Return Global.W.ap.iht()
            End Get
        End Property
        Friend Shared ReadOnly Property ihu() As String
            Get
                Return Global.W.ap.ihu()
            End Get
        End Property
        Friend Shared ReadOnly Property ihv() As String
            Get
                Return Global.W.ap.ihv()
            End Get
        End Property
        Friend Shared ReadOnly Property ihw() As String
            Get
                Return Global.W.ap.ihw()
            End Get
        End Property
        Friend Shared ReadOnly Property ihx() As String
            Get
                Return Global.W.ap.ihx()
            End Get
        End Property
        Friend Shared ReadOnly Property ihy() As String
            Get
                Return Global.W.ap.ihy()
            End Get
        End Property
        Friend Shared ReadOnly Property ihz() As String
            Get
                Return Global.W.ap.ihz()
            End Get
        End Property
        Friend Shared ReadOnly Property iia() As String
            Get
                Return Global.W.ap.iia()
            End Get
        End Property
        Friend Shared ReadOnly Property iib() As String
            Get
                Return Global.W.ap.iib()
            End Get
        End Property
        Friend Shared ReadOnly Property iic() As String
            Get
                Return Global.W.ap.iic()
            End Get
        End Property
        Friend Shared ReadOnly Property iid() As String
            Get
                Return Global.W.ap.iid()
            End Get
        End Property
        Friend Shared ReadOnly Property iie() As String
            Get
                Return Global.W.ap.iie()
            End Get
        End Property
        Friend Shared ReadOnly Property iif() As String
            Get
                Return Global.W.ap.iif()
            End Get
        End Property
        Friend Shared ReadOnly Property iig() As String
            Get
                Return Global.W.ap.iig()
            End Get
        End Property
        Friend Shared ReadOnly Property iih() As String
            Get
                Return Global.W.ap.iih()
            End Get
        End Property
        Friend Shared ReadOnly Property iii() As String
            Get
                Return Global.W.ap.iii()
            End Get
        End Property
        Friend Shared ReadOnly Property iij() As String
            Get
                Return Global.W.ap.iij()
            End Get
        End Property
        Friend Shared ReadOnly Property iik() As String
            Get
                Return Global.W.ap.iik()
            End Get
        End Property
        Friend Shared ReadOnly Property iil() As String
            Get
                Return Global.W.ap.iil()
            End Get
        End Property
        Friend Shared ReadOnly Property iim() As String
            Get
                Return Global.W.ap.iim()
            End Get
        End Property
        Friend Shared ReadOnly Property iin() As String
            Get
                Return Global.W.ap.iin()
            End Get
        End Property
        Friend Shared ReadOnly Property iio() As String
            Get
                Return Global.W.ap.iio()
            End Get
        End Property
        Friend Shared ReadOnly Property iip() As String
            Get
                Return Global.W.ap.iip()
            End Get
        End Property
        Friend Shared ReadOnly Property iiq() As String
            Get
                Return Global.W.ap.iiq()
            End Get
        End Property
        Friend Shared ReadOnly Property iir() As String
            Get
                Return Global.W.ap.iir()
            End Get
        End Property
        Friend Shared ReadOnly Property iis() As String
            Get
                Return Global.W.ap.iis()
            End Get
        End Property
        Friend Shared ReadOnly Property iit() As String
            Get
                Return Global.W.ap.iit()
            End Get
        End Property
        Friend Shared ReadOnly Property iiu() As String
            Get
                Return Global.W.ap.iiu()
            End Get
        End Property
        Friend Shared ReadOnly Property iiv() As String
            Get
                Return Global.W.ap.iiv()
            End Get
        End Property
        Friend Shared ReadOnly Property iiw() As String
            Get
                Return Global.W.ap.iiw()
            End Get
        End Property
        Friend Shared ReadOnly Property iiz() As String
            Get
                Return Global.W.ap.iiz()
            End Get
        End Property
        Friend Shared ReadOnly Property ija() As String
            Get
                Return Global.W.ap.ija()
            End Get
        End Property
        Friend Shared ReadOnly Property ijb() As String
            Get
                Return Global.W.ap.ijb()
            End Get
        End Property
        Friend Shared ReadOnly Property ijc() As String
            Get
                Return Global.W.ap.ijc()
            End Get
        End Property
        Friend Shared ReadOnly Property ijd() As String
            Get
                Return Global.W.ap.ijd()
            End Get
        End Property
        Friend Shared ReadOnly Property ije() As String
            Get
                Return Global.W.ap.ije()
            End Get
        End Property
        Friend Shared ReadOnly Property ijf() As String
            Get
                Return Global.W.ap.ijf()
            End Get
        End Property
        Friend Shared ReadOnly Property ijg() As String
            Get
                Return Global.W.ap.ijg()
            End Get
        End Property
        Friend Shared ReadOnly Property ijh() As String
            Get
                Return Global.W.ap.ijh()
            End Get
        End Property
        Friend Shared ReadOnly Property iji() As String
            Get
                Return Global.W.ap.iji()
            End Get
        End Property
        Friend Shared ReadOnly Property ijj() As String
            Get
                Return Global.W.ap.ijj()
            End Get
        End Property
        Friend Shared ReadOnly Property ijk() As String
            Get
                Return Global.W.ap.ijk()
            End Get
        End Property
        Friend Shared ReadOnly Property ijl() As String
            Get
                Return Global.W.ap.ijl()
            End Get
        End Property
        Friend Shared ReadOnly Property ijm() As String
            Get
                Return Global.W.ap.ijm()
            End Get
        End Property
        Friend Shared ReadOnly Property ijn() As String
            Get
                Return Global.W.ap.ijn()
            End Get
        End Property
        Friend Shared ReadOnly Property ijo() As String
            Get
                Return Global.W.ap.ijo()
            End Get
        End Property
        Friend Shared ReadOnly Property ijp() As String
            Get
                Return Global.W.ap.ijp()
            End Get
        End Property
        Friend Shared ReadOnly Property ijq() As String
            Get
                Return Global.W.ap.ijq()
            End Get
        End Property
        Friend Shared ReadOnly Property ijr() As String
            Get
                Return Global.W.ap.ijr()
            End Get
        End Property
        Friend Shared ReadOnly Property ijs() As String
            Get
                Return Global.W.ap.ijs()
            End Get
        End Property
        Friend Shared ReadOnly Property ijt() As String
            Get
                Return Global.W.ap.ijt()
            End Get
        End Property
        Friend Shared ReadOnly Property iju() As String
            Get
                Return Global.W.ap.iju()
            End Get
        End Property
        Friend Shared ReadOnly Property ijv() As String
            Get
                Return Global.W.ap.ijv()
            End Get
        End Property
        Friend Shared ReadOnly Property ijw() As String
            Get
                Return Global.W.ap.ijw()
            End Get
        End Property
        Friend Shared ReadOnly Property ijx() As String
            Get
                Return Global.W.ap.ijx()
            End Get
        End Property
        Friend Shared ReadOnly Property ijy() As String
            Get
                Return Global.W.ap.ijy()
            End Get
        End Property
        Friend Shared ReadOnly Property ijz() As String
            Get
                Return Global.W.ap.ijz()
            End Get
        End Property
        Friend Shared ReadOnly Property ika() As String
            Get
                Return Global.W.ap.ika()
            End Get
        End Property
        Friend Shared ReadOnly Property ikb() As String
            Get
                Return Global.W.ap.ikb()
            End Get
        End Property
        ''' <summary>
        ''' This name is a single character, and callers must use that exact character. A look-alike
        ''' letter from another alphabet would be a different identifier and would not bind to this
        ''' property.
        ''' </summary>
        Friend Shared ReadOnly Property Ο() As String
            Get
                Return Global.W.ap.Ο()
            End Get
        End Property
    End Class
End Namespace
