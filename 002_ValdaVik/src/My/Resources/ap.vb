' My.Resources.ap: the hidden string table W.ap under another name; each obfuscated member reads W.ap's entry,
' the readable ones (the insurance plan notice) hold their text.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class ap
        ''' <summary>
        ''' Every property in this class except InsPlanAlert and InsPlanAlertTitle returns the
        ''' result of the W.ap member with the same name, untouched. Each read makes a fresh call,
        ''' so the class stores no value.
        ''' </summary>
        Friend Shared ReadOnly Property bci() As String
            Get
                Return Global.W.ap.bci()
            End Get
        End Property
        ''' <summary>
        ''' The members are Shared and the class holds no instance state, so callers read ap.bck
        ''' without creating an object. Friend limits access to this assembly.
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
        ''' <summary>
        ''' The Global. prefix starts the name lookup at the root namespace. That way the call
        ''' reaches W.ap even though this class is also named ap and sits under
        ''' ValdaVik.My.Resources.
        ''' </summary>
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
        ''' <summary>
        ''' If W.ap returns Nothing, this property returns Nothing too. VB's &amp; operator treats
        ''' that as an empty string, but calling a member such as .Length on it throws.
        ''' </summary>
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
        ''' <summary>
        ''' Nothing here catches exceptions, so an exception raised inside W.ap goes straight to
        ''' whoever read the property.
        ''' </summary>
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
        ''' <summary>
        ''' No property has a setter, so assigning to one is a compile error. The text can only
        ''' change on the W.ap side or in the literal.
        ''' </summary>
        Friend Shared ReadOnly Property bes() As String
            Get
                Return Global.W.ap.bes()
            End Get
        End Property
        Friend Shared ReadOnly Property beu() As String
            Get
                Return Global.W.ap.beu()
            End Get
        End Property
        Friend Shared ReadOnly Property bew() As String
            Get
                Return Global.W.ap.bew()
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
        ''' <summary>
        ''' Entries are in case-insensitive alphabetical order. InsPlanAlert and InsPlanAlertTitle
        ''' are filed under I, and the single non-ASCII name comes last, so new entries should go in
        ''' their sorted place.
        ''' </summary>
        Friend Shared ReadOnly Property bim() As String
            Get
                Return Global.W.ap.bim()
            End Get
        End Property
        Friend Shared ReadOnly Property biv() As String
            Get
                Return Global.W.ap.biv()
            End Get
        End Property
        Friend Shared ReadOnly Property biw() As String
            Get
                Return Global.W.ap.biw()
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
        Friend Shared ReadOnly Property bjw() As String
            Get
                Return Global.W.ap.bjw()
            End Get
        End Property
        ''' <summary>
        ''' The call is bound statically by name. Renaming a W.ap member without renaming this
        ''' property, or the reverse, stops the build here rather than failing when the program
        ''' runs.
        ''' </summary>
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
        Friend Shared ReadOnly Property bly() As String
            Get
                Return Global.W.ap.bly()
            End Get
        End Property
        Friend Shared ReadOnly Property bmb() As String
            Get
                Return Global.W.ap.bmb()
            End Get
        End Property
        Friend Shared ReadOnly Property boz() As String
            Get
                Return Global.W.ap.boz()
            End Get
        End Property
        ''' <summary>
        ''' Adding an entry takes two steps: declare the member in W.ap, then add a property here
        ''' with the identical name that returns its result.
        ''' </summary>
        Friend Shared ReadOnly Property bps() As String
            Get
                Return Global.W.ap.bps()
            End Get
        End Property
        Friend Shared ReadOnly Property bpy() As String
            Get
                Return Global.W.ap.bpy()
            End Get
        End Property
        Friend Shared ReadOnly Property bsr() As String
            Get
                Return Global.W.ap.bsr()
            End Get
        End Property
        ''' <summary>
        ''' Reading through this class or calling W.ap directly gives the same string, because
        ''' nothing is added, trimmed or formatted on the way through.
        ''' </summary>
        Friend Shared ReadOnly Property cmn() As String
            Get
                Return Global.W.ap.cmn()
            End Get
        End Property
        Friend Shared ReadOnly Property cmo() As String
            Get
                Return Global.W.ap.cmo()
            End Get
        End Property
        Friend Shared ReadOnly Property cmp() As String
            Get
                Return Global.W.ap.cmp()
            End Get
        End Property
        Friend Shared ReadOnly Property cms() As String
            Get
                Return Global.W.ap.cms()
            End Get
        End Property
        Friend Shared ReadOnly Property cmw() As String
            Get
                Return Global.W.ap.cmw()
            End Get
        End Property
        Friend Shared ReadOnly Property cmx() As String
            Get
                Return Global.W.ap.cmx()
            End Get
        End Property
        Friend Shared ReadOnly Property cmy() As String
            Get
                Return Global.W.ap.cmy()
            End Get
        End Property
        Friend Shared ReadOnly Property cna() As String
            Get
                Return Global.W.ap.cna()
            End Get
        End Property
        Friend Shared ReadOnly Property cnd() As String
            Get
                Return Global.W.ap.cnd()
            End Get
        End Property
        ''' <summary>
        ''' This property takes no parameters, so any value the caller wants to combine with the
        ''' text has to be joined after the read.
        ''' </summary>
        Friend Shared ReadOnly Property cne() As String
            Get
                Return Global.W.ap.cne()
            End Get
        End Property
        Friend Shared ReadOnly Property cnf() As String
            Get
                Return Global.W.ap.cnf()
            End Get
        End Property
        Friend Shared ReadOnly Property cng() As String
            Get
                Return Global.W.ap.cng()
            End Get
        End Property
        Friend Shared ReadOnly Property cnj() As String
            Get
                Return Global.W.ap.cnj()
            End Get
        End Property
        Friend Shared ReadOnly Property cnk() As String
            Get
                Return Global.W.ap.cnk()
            End Get
        End Property
        Friend Shared ReadOnly Property cnl() As String
            Get
                Return Global.W.ap.cnl()
            End Get
        End Property
        Friend Shared ReadOnly Property cnm() As String
            Get
                Return Global.W.ap.cnm()
            End Get
        End Property
        Friend Shared ReadOnly Property cnn() As String
            Get
                Return Global.W.ap.cnn()
            End Get
        End Property
        Friend Shared ReadOnly Property cnw() As String
            Get
                Return Global.W.ap.cnw()
            End Get
        End Property
        ''' <summary>
        ''' Because the class is Partial, a property with the same name declared in another part of
        ''' ap would clash at compile time. Each name may appear only once across all parts.
        ''' </summary>
        Friend Shared ReadOnly Property cpa() As String
            Get
                Return Global.W.ap.cpa()
            End Get
        End Property
        Friend Shared ReadOnly Property cuh() As String
            Get
                Return Global.W.ap.cuh()
            End Get
        End Property
        Friend Shared ReadOnly Property cwy() As String
            Get
                Return Global.W.ap.cwy()
            End Get
        End Property
        Friend Shared ReadOnly Property dbp() As String
            Get
                Return Global.W.ap.dbp()
            End Get
        End Property
        Friend Shared ReadOnly Property dle() As String
            Get
                Return Global.W.ap.dle()
            End Get
        End Property
        Friend Shared ReadOnly Property dqg() As String
            Get
                Return Global.W.ap.dqg()
            End Get
        End Property
        Friend Shared ReadOnly Property dwo() As String
            Get
                Return Global.W.ap.dwo()
            End Get
        End Property
        Friend Shared ReadOnly Property dwy() As String
            Get
                Return Global.W.ap.dwy()
            End Get
        End Property
        ''' <summary>
        ''' dxl, dxn and dxp through dxv forward exactly like the rest; the gaps between names mean
        ''' nothing to the code.
        ''' </summary>
        Friend Shared ReadOnly Property dxl() As String
            Get
                Return Global.W.ap.dxl()
            End Get
        End Property
        Friend Shared ReadOnly Property dxn() As String
            Get
                Return Global.W.ap.dxn()
            End Get
        End Property
        Friend Shared ReadOnly Property dxp() As String
            Get
                Return Global.W.ap.dxp()
            End Get
        End Property
        Friend Shared ReadOnly Property dxq() As String
            Get
                Return Global.W.ap.dxq()
            End Get
        End Property
        Friend Shared ReadOnly Property dxr() As String
            Get
                Return Global.W.ap.dxr()
            End Get
        End Property
        Friend Shared ReadOnly Property dxs() As String
            Get
                Return Global.W.ap.dxs()
            End Get
        End Property
        Friend Shared ReadOnly Property dxt() As String
            Get
                Return Global.W.ap.dxt()
            End Get
        End Property
        Friend Shared ReadOnly Property dxu() As String
            Get
                Return Global.W.ap.dxu()
            End Get
        End Property
        Friend Shared ReadOnly Property dxv() As String
            Get
                Return Global.W.ap.dxv()
            End Get
        End Property
        Friend Shared ReadOnly Property dyr() As String
            Get
                Return Global.W.ap.dyr()
            End Get
        End Property
        ''' <summary>
        ''' The return type is String. Under Option Strict On, the W.ap member must itself produce a
        ''' String, or this line does not compile.
        ''' </summary>
        Friend Shared ReadOnly Property dyy() As String
            Get
                Return Global.W.ap.dyy()
            End Get
        End Property
        Friend Shared ReadOnly Property ecf() As String
            Get
                Return Global.W.ap.ecf()
            End Get
        End Property
        Friend Shared ReadOnly Property ege() As String
            Get
                Return Global.W.ap.ege()
            End Get
        End Property
        Friend Shared ReadOnly Property egh() As String
            Get
                Return Global.W.ap.egh()
            End Get
        End Property
        Friend Shared ReadOnly Property erc() As String
            Get
                Return Global.W.ap.erc()
            End Get
        End Property
        Friend Shared ReadOnly Property erk() As String
            Get
                Return Global.W.ap.erk()
            End Get
        End Property
        Friend Shared ReadOnly Property erq() As String
            Get
                Return Global.W.ap.erq()
            End Get
        End Property
        Friend Shared ReadOnly Property erx() As String
            Get
                Return Global.W.ap.erx()
            End Get
        End Property
        Friend Shared ReadOnly Property esp() As String
            Get
                Return Global.W.ap.esp()
            End Get
        End Property
        ''' <summary>
        ''' Every read goes to W.ap, so if W.ap computes its result, that work is repeated on each
        ''' access. Hot loops should read the value once into a local.
        ''' </summary>
        Friend Shared ReadOnly Property fct() As String
            Get
                Return Global.W.ap.fct()
            End Get
        End Property
        Friend Shared ReadOnly Property fcv() As String
            Get
                Return Global.W.ap.fcv()
            End Get
        End Property
        Friend Shared ReadOnly Property fcy() As String
            Get
                Return Global.W.ap.fcy()
            End Get
        End Property
        ''' <summary>
        ''' The run from fdb through fez is unbroken in sequence. It has no gaps, unlike the b and j
        ''' runs.
        ''' </summary>
        Friend Shared ReadOnly Property fdb() As String
            Get
                Return Global.W.ap.fdb()
            End Get
        End Property
        Friend Shared ReadOnly Property fdc() As String
            Get
                Return Global.W.ap.fdc()
            End Get
        End Property
        Friend Shared ReadOnly Property fdd() As String
            Get
                Return Global.W.ap.fdd()
            End Get
        End Property
        Friend Shared ReadOnly Property fde() As String
            Get
                Return Global.W.ap.fde()
            End Get
        End Property
        Friend Shared ReadOnly Property fdf() As String
            Get
                Return Global.W.ap.fdf()
            End Get
        End Property
        Friend Shared ReadOnly Property fdg() As String
            Get
                Return Global.W.ap.fdg()
            End Get
        End Property
        Friend Shared ReadOnly Property fdh() As String
            Get
                Return Global.W.ap.fdh()
            End Get
        End Property
        Friend Shared ReadOnly Property fdi() As String
            Get
                Return Global.W.ap.fdi()
            End Get
        End Property
        Friend Shared ReadOnly Property fdj() As String
            Get
                Return Global.W.ap.fdj()
            End Get
        End Property
        Friend Shared ReadOnly Property fdk() As String
            Get
                Return Global.W.ap.fdk()
            End Get
        End Property
        ''' <summary>
        ''' To remove an entry, delete this property first, then build; any caller that still uses
        ''' it shows up as a compile error before the W.ap member is touched.
        ''' </summary>
        Friend Shared ReadOnly Property fdl() As String
            Get
                Return Global.W.ap.fdl()
            End Get
        End Property
        Friend Shared ReadOnly Property fdm() As String
            Get
                Return Global.W.ap.fdm()
            End Get
        End Property
        Friend Shared ReadOnly Property fdn() As String
            Get
                Return Global.W.ap.fdn()
            End Get
        End Property
        Friend Shared ReadOnly Property fdo() As String
            Get
                Return Global.W.ap.fdo()
            End Get
        End Property
        Friend Shared ReadOnly Property fdp() As String
            Get
                Return Global.W.ap.fdp()
            End Get
        End Property
        Friend Shared ReadOnly Property fdq() As String
            Get
                Return Global.W.ap.fdq()
            End Get
        End Property
        Friend Shared ReadOnly Property fdr() As String
            Get
                Return Global.W.ap.fdr()
            End Get
        End Property
        Friend Shared ReadOnly Property fds() As String
            Get
                Return Global.W.ap.fds()
            End Get
        End Property
        Friend Shared ReadOnly Property fdt() As String
            Get
                Return Global.W.ap.fdt()
            End Get
        End Property
        Friend Shared ReadOnly Property fdu() As String
            Get
                Return Global.W.ap.fdu()
            End Get
        End Property
        ''' <summary>
        ''' Properties are evaluated when read, not when the class loads, so an error in one entry
        ''' only appears when that entry is read.
        ''' </summary>
        Friend Shared ReadOnly Property fdv() As String
            Get
                Return Global.W.ap.fdv()
            End Get
        End Property
        Friend Shared ReadOnly Property fdw() As String
            Get
                Return Global.W.ap.fdw()
            End Get
        End Property
        Friend Shared ReadOnly Property fdx() As String
            Get
                Return Global.W.ap.fdx()
            End Get
        End Property
        Friend Shared ReadOnly Property fdy() As String
            Get
                Return Global.W.ap.fdy()
            End Get
        End Property
        Friend Shared ReadOnly Property fdz() As String
            Get
                Return Global.W.ap.fdz()
            End Get
        End Property
        Friend Shared ReadOnly Property fea() As String
            Get
                Return Global.W.ap.fea()
            End Get
        End Property
        Friend Shared ReadOnly Property feb() As String
            Get
                Return Global.W.ap.feb()
            End Get
        End Property
        Friend Shared ReadOnly Property fec() As String
            Get
                Return Global.W.ap.fec()
            End Get
        End Property
        Friend Shared ReadOnly Property fed() As String
            Get
                Return Global.W.ap.fed()
            End Get
        End Property
        Friend Shared ReadOnly Property fee() As String
            Get
                Return Global.W.ap.fee()
            End Get
        End Property
        ''' <summary>
        ''' Each property returns whatever text W.ap gives for this name. This layer cannot tell
        ''' message text from fragments meant for concatenation.
        ''' </summary>
        Friend Shared ReadOnly Property fef() As String
            Get
                Return Global.W.ap.fef()
            End Get
        End Property
        Friend Shared ReadOnly Property feg() As String
            Get
                Return Global.W.ap.feg()
            End Get
        End Property
        Friend Shared ReadOnly Property feh() As String
            Get
                Return Global.W.ap.feh()
            End Get
        End Property
        Friend Shared ReadOnly Property fei() As String
            Get
                Return Global.W.ap.fei()
            End Get
        End Property
        Friend Shared ReadOnly Property fej() As String
            Get
                Return Global.W.ap.fej()
            End Get
        End Property
        Friend Shared ReadOnly Property fek() As String
            Get
                Return Global.W.ap.fek()
            End Get
        End Property
        Friend Shared ReadOnly Property fel() As String
            Get
                Return Global.W.ap.fel()
            End Get
        End Property
        Friend Shared ReadOnly Property fem() As String
            Get
                Return Global.W.ap.fem()
            End Get
        End Property
        Friend Shared ReadOnly Property fen() As String
            Get
                Return Global.W.ap.fen()
            End Get
        End Property
        Friend Shared ReadOnly Property feo() As String
            Get
                Return Global.W.ap.feo()
            End Get
        End Property
        ''' <summary>
        ''' A caller that holds the returned string keeps that value; reading the property again
        ''' calls W.ap again rather than updating the earlier string.
        ''' </summary>
        Friend Shared ReadOnly Property fep() As String
            Get
                Return Global.W.ap.fep()
            End Get
        End Property
        Friend Shared ReadOnly Property feq() As String
            Get
                Return Global.W.ap.feq()
            End Get
        End Property
        Friend Shared ReadOnly Property fer() As String
            Get
                Return Global.W.ap.fer()
            End Get
        End Property
        Friend Shared ReadOnly Property fes() As String
            Get
                Return Global.W.ap.fes()
            End Get
        End Property
        Friend Shared ReadOnly Property fet() As String
            Get
                Return Global.W.ap.fet()
            End Get
        End Property
        Friend Shared ReadOnly Property feu() As String
            Get
                Return Global.W.ap.feu()
            End Get
        End Property
        Friend Shared ReadOnly Property fev() As String
            Get
                Return Global.W.ap.fev()
            End Get
        End Property
        Friend Shared ReadOnly Property few() As String
            Get
                Return Global.W.ap.few()
            End Get
        End Property
        Friend Shared ReadOnly Property fex() As String
            Get
                Return Global.W.ap.fex()
            End Get
        End Property
        Friend Shared ReadOnly Property fey() As String
            Get
                Return Global.W.ap.fey()
            End Get
        End Property
        Friend Shared ReadOnly Property fez() As String
            Get
                Return Global.W.ap.fez()
            End Get
        End Property
        ''' <summary>
        ''' A fixed message saying this insurance plan cannot be changed. Unlike the neighbouring
        ''' entries, it is a literal, so its wording is edited here.
        ''' </summary>
        Friend Shared ReadOnly Property InsPlanAlert() As String
            Get
                Return "この保険のプランは変更できません。"
            End Get
        End Property
        ''' <summary>
        ''' Returns "Insurance plan". It pairs with InsPlanAlert as that message's heading.
        ''' </summary>
        Friend Shared ReadOnly Property InsPlanAlertTitle() As String
            Get
                Return "保険プラン"
            End Get
        End Property
        ''' <summary>
        ''' Forwarding resumes here. From jng onward, every property again returns the W.ap member
        ''' with the same name.
        ''' </summary>
        Friend Shared ReadOnly Property jng() As String
            Get
                Return Global.W.ap.jng()
            End Get
        End Property
        Friend Shared ReadOnly Property joh() As String
            Get
                Return Global.W.ap.joh()
            End Get
        End Property
        Friend Shared ReadOnly Property joi() As String
            Get
                Return Global.W.ap.joi()
            End Get
        End Property
        Friend Shared ReadOnly Property joj() As String
            Get
                Return Global.W.ap.joj()
            End Get
        End Property
        Friend Shared ReadOnly Property jok() As String
            Get
                Return Global.W.ap.jok()
            End Get
        End Property
        Friend Shared ReadOnly Property jom() As String
            Get
                Return Global.W.ap.jom()
            End Get
        End Property
        Friend Shared ReadOnly Property joo() As String
            Get
                Return Global.W.ap.joo()
            End Get
        End Property
        Friend Shared ReadOnly Property jor() As String
            Get
                Return Global.W.ap.jor()
            End Get
        End Property
        Friend Shared ReadOnly Property jox() As String
            Get
                Return Global.W.ap.jox()
            End Get
        End Property
        Friend Shared ReadOnly Property joy() As String
            Get
                Return Global.W.ap.joy()
            End Get
        End Property
        ''' <summary>
        ''' From jpc to jpz, the run skips jpf through jpi and jpl through jpr. Adding one of those
        ''' names needs a matching W.ap member first.
        ''' </summary>
        Friend Shared ReadOnly Property jpc() As String
            Get
                Return Global.W.ap.jpc()
            End Get
        End Property
        Friend Shared ReadOnly Property jpd() As String
            Get
                Return Global.W.ap.jpd()
            End Get
        End Property
        Friend Shared ReadOnly Property jpe() As String
            Get
                Return Global.W.ap.jpe()
            End Get
        End Property
        Friend Shared ReadOnly Property jpj() As String
            Get
                Return Global.W.ap.jpj()
            End Get
        End Property
        Friend Shared ReadOnly Property jpk() As String
            Get
                Return Global.W.ap.jpk()
            End Get
        End Property
        Friend Shared ReadOnly Property jps() As String
            Get
                Return Global.W.ap.jps()
            End Get
        End Property
        Friend Shared ReadOnly Property jpt() As String
            Get
                Return Global.W.ap.jpt()
            End Get
        End Property
        Friend Shared ReadOnly Property jpu() As String
            Get
                Return Global.W.ap.jpu()
            End Get
        End Property
        Friend Shared ReadOnly Property jpv() As String
            Get
                Return Global.W.ap.jpv()
            End Get
        End Property
        Friend Shared ReadOnly Property jpw() As String
            Get
                Return Global.W.ap.jpw()
            End Get
        End Property
        Friend Shared ReadOnly Property jpx() As String
            Get
                Return Global.W.ap.jpx()
            End Get
        End Property
        Friend Shared ReadOnly Property jpy() As String
            Get
                Return Global.W.ap.jpy()
            End Get
        End Property
        Friend Shared ReadOnly Property jpz() As String
            Get
                Return Global.W.ap.jpz()
            End Get
        End Property
        ''' <summary>
        ''' The jq names are sparse (jqa, jqj, jql, jqo, jqp, jqz), but each one forwards in the
        ''' same way as all the others.
        ''' </summary>
        Friend Shared ReadOnly Property jqa() As String
            Get
                Return Global.W.ap.jqa()
            End Get
        End Property
        Friend Shared ReadOnly Property jqj() As String
            Get
                Return Global.W.ap.jqj()
            End Get
        End Property
        Friend Shared ReadOnly Property jql() As String
            Get
                Return Global.W.ap.jql()
            End Get
        End Property
        Friend Shared ReadOnly Property jqo() As String
            Get
                Return Global.W.ap.jqo()
            End Get
        End Property
        Friend Shared ReadOnly Property jqp() As String
            Get
                Return Global.W.ap.jqp()
            End Get
        End Property
        Friend Shared ReadOnly Property jqz() As String
            Get
                Return Global.W.ap.jqz()
            End Get
        End Property
        Friend Shared ReadOnly Property jra() As String
            Get
                Return Global.W.ap.jra()
            End Get
        End Property
        Friend Shared ReadOnly Property jrp() As String
            Get
                Return Global.W.ap.jrp()
            End Get
        End Property
        Friend Shared ReadOnly Property jrq() As String
            Get
                Return Global.W.ap.jrq()
            End Get
        End Property
        Friend Shared ReadOnly Property jrr() As String
            Get
                Return Global.W.ap.jrr()
            End Get
        End Property
        Friend Shared ReadOnly Property jrs() As String
            Get
                Return Global.W.ap.jrs()
            End Get
        End Property
        Friend Shared ReadOnly Property jrt() As String
            Get
                Return Global.W.ap.jrt()
            End Get
        End Property
        Friend Shared ReadOnly Property jru() As String
            Get
                Return Global.W.ap.jru()
            End Get
        End Property
        Friend Shared ReadOnly Property jrv() As String
            Get
                Return Global.W.ap.jrv()
            End Get
        End Property
        Friend Shared ReadOnly Property jrw() As String
            Get
                Return Global.W.ap.jrw()
            End Get
        End Property
        Friend Shared ReadOnly Property jrx() As String
            Get
                Return Global.W.ap.jrx()
            End Get
        End Property
        Friend Shared ReadOnly Property jry() As String
            Get
                Return Global.W.ap.jry()
            End Get
        End Property
        Friend Shared ReadOnly Property jrz() As String
            Get
                Return Global.W.ap.jrz()
            End Get
        End Property
        ''' <summary>
        ''' jsa through jsz run unbroken. Each calls its own W.ap member, so two properties never
        ''' share one underlying entry.
        ''' </summary>
        Friend Shared ReadOnly Property jsa() As String
            Get
                Return Global.W.ap.jsa()
            End Get
        End Property
        Friend Shared ReadOnly Property jsb() As String
            Get
                Return Global.W.ap.jsb()
            End Get
        End Property
        Friend Shared ReadOnly Property jsc() As String
            Get
                Return Global.W.ap.jsc()
            End Get
        End Property
        Friend Shared ReadOnly Property jsd() As String
            Get
                Return Global.W.ap.jsd()
            End Get
        End Property
        Friend Shared ReadOnly Property jse() As String
            Get
                Return Global.W.ap.jse()
            End Get
        End Property
        Friend Shared ReadOnly Property jsf() As String
            Get
                Return Global.W.ap.jsf()
            End Get
        End Property
        Friend Shared ReadOnly Property jsg() As String
            Get
                Return Global.W.ap.jsg()
            End Get
        End Property
        Friend Shared ReadOnly Property jsh() As String
            Get
                Return Global.W.ap.jsh()
            End Get
        End Property
        Friend Shared ReadOnly Property jsi() As String
            Get
                Return Global.W.ap.jsi()
            End Get
        End Property
        Friend Shared ReadOnly Property jsj() As String
            Get
                Return Global.W.ap.jsj()
            End Get
        End Property
        Friend Shared ReadOnly Property jsk() As String
            Get
                Return Global.W.ap.jsk()
            End Get
        End Property
        Friend Shared ReadOnly Property jsl() As String
            Get
                Return Global.W.ap.jsl()
            End Get
        End Property
        Friend Shared ReadOnly Property jsm() As String
            Get
                Return Global.W.ap.jsm()
            End Get
        End Property
        Friend Shared ReadOnly Property jsn() As String
            Get
                Return Global.W.ap.jsn()
            End Get
        End Property
        Friend Shared ReadOnly Property jso() As String
            Get
                Return Global.W.ap.jso()
            End Get
        End Property
        Friend Shared ReadOnly Property jsp() As String
            Get
                Return Global.W.ap.jsp()
            End Get
        End Property
        Friend Shared ReadOnly Property jsq() As String
            Get
                Return Global.W.ap.jsq()
            End Get
        End Property
        Friend Shared ReadOnly Property jsr() As String
            Get
                Return Global.W.ap.jsr()
            End Get
        End Property
        Friend Shared ReadOnly Property jss() As String
            Get
                Return Global.W.ap.jss()
            End Get
        End Property
        Friend Shared ReadOnly Property jst() As String
            Get
                Return Global.W.ap.jst()
            End Get
        End Property
        Friend Shared ReadOnly Property jsu() As String
            Get
                Return Global.W.ap.jsu()
            End Get
        End Property
        Friend Shared ReadOnly Property jsv() As String
            Get
                Return Global.W.ap.jsv()
            End Get
        End Property
        Friend Shared ReadOnly Property jsw() As String
            Get
                Return Global.W.ap.jsw()
            End Get
        End Property
        Friend Shared ReadOnly Property jsx() As String
            Get
                Return Global.W.ap.jsx()
            End Get
        End Property
        Friend Shared ReadOnly Property jsy() As String
            Get
                Return Global.W.ap.jsy()
            End Get
        End Property
        Friend Shared ReadOnly Property jsz() As String
            Get
                Return Global.W.ap.jsz()
            End Get
        End Property
        ''' <summary>
        ''' Nothing is trimmed, so any leading or trailing spaces in W.ap's result stay in the
        ''' returned text.
        ''' </summary>
        Friend Shared ReadOnly Property jta() As String
            Get
                Return Global.W.ap.jta()
            End Get
        End Property
        Friend Shared ReadOnly Property jtb() As String
            Get
                Return Global.W.ap.jtb()
            End Get
        End Property
        Friend Shared ReadOnly Property jtc() As String
            Get
                Return Global.W.ap.jtc()
            End Get
        End Property
        Friend Shared ReadOnly Property jtd() As String
            Get
                Return Global.W.ap.jtd()
            End Get
        End Property
        Friend Shared ReadOnly Property jte() As String
            Get
                Return Global.W.ap.jte()
            End Get
        End Property
        Friend Shared ReadOnly Property jtf() As String
            Get
                Return Global.W.ap.jtf()
            End Get
        End Property
        Friend Shared ReadOnly Property jtg() As String
            Get
                Return Global.W.ap.jtg()
            End Get
        End Property
        Friend Shared ReadOnly Property jth() As String
            Get
                Return Global.W.ap.jth()
            End Get
        End Property
        Friend Shared ReadOnly Property jti() As String
            Get
                Return Global.W.ap.jti()
            End Get
        End Property
        Friend Shared ReadOnly Property jtj() As String
            Get
                Return Global.W.ap.jtj()
            End Get
        End Property
        Friend Shared ReadOnly Property jtk() As String
            Get
                Return Global.W.ap.jtk()
            End Get
        End Property
        Friend Shared ReadOnly Property jtl() As String
            Get
                Return Global.W.ap.jtl()
            End Get
        End Property
        Friend Shared ReadOnly Property jtm() As String
            Get
                Return Global.W.ap.jtm()
            End Get
        End Property
        Friend Shared ReadOnly Property jtn() As String
            Get
                Return Global.W.ap.jtn()
            End Get
        End Property
        Friend Shared ReadOnly Property jto() As String
            Get
                Return Global.W.ap.jto()
            End Get
        End Property
        Friend Shared ReadOnly Property jtp() As String
            Get
                Return Global.W.ap.jtp()
            End Get
        End Property
        Friend Shared ReadOnly Property jtq() As String
            Get
                Return Global.W.ap.jtq()
            End Get
        End Property
        Friend Shared ReadOnly Property jtr() As String
            Get
                Return Global.W.ap.jtr()
            End Get
        End Property
        ''' <summary>
        ''' jtt, jtv and jtw follow jtr with jts and jtu absent. Like every other member, each needs
        ''' its exact W.ap counterpart.
        ''' </summary>
        Friend Shared ReadOnly Property jtt() As String
            Get
                Return Global.W.ap.jtt()
            End Get
        End Property
        Friend Shared ReadOnly Property jtv() As String
            Get
                Return Global.W.ap.jtv()
            End Get
        End Property
        Friend Shared ReadOnly Property jtw() As String
            Get
                Return Global.W.ap.jtw()
            End Get
        End Property
        Friend Shared ReadOnly Property jtx() As String
            Get
                Return Global.W.ap.jtx()
            End Get
        End Property
        Friend Shared ReadOnly Property jty() As String
            Get
                Return Global.W.ap.jty()
            End Get
        End Property
        Friend Shared ReadOnly Property jtz() As String
            Get
                Return Global.W.ap.jtz()
            End Get
        End Property
        Friend Shared ReadOnly Property jua() As String
            Get
                Return Global.W.ap.jua()
            End Get
        End Property
        ''' <summary>
        ''' After jua, the sequence jumps to jxv. Sorted order still holds across the jump.
        ''' </summary>
        Friend Shared ReadOnly Property jxv() As String
            Get
                Return Global.W.ap.jxv()
            End Get
        End Property
        Friend Shared ReadOnly Property jxw() As String
            Get
                Return Global.W.ap.jxw()
            End Get
        End Property
        Friend Shared ReadOnly Property jxx() As String
            Get
                Return Global.W.ap.jxx()
            End Get
        End Property
        Friend Shared ReadOnly Property jyc() As String
            Get
                Return Global.W.ap.jyc()
            End Get
        End Property
        Friend Shared ReadOnly Property jyd() As String
            Get
                Return Global.W.ap.jyd()
            End Get
        End Property
        Friend Shared ReadOnly Property jye() As String
            Get
                Return Global.W.ap.jye()
            End Get
        End Property
        Friend Shared ReadOnly Property jyf() As String
            Get
                Return Global.W.ap.jyf()
            End Get
        End Property
        Friend Shared ReadOnly Property jyg() As String
            Get
                Return Global.W.ap.jyg()
            End Get
        End Property
        Friend Shared ReadOnly Property jyn() As String
            Get
                Return Global.W.ap.jyn()
            End Get
        End Property
        Friend Shared ReadOnly Property jyo() As String
            Get
                Return Global.W.ap.jyo()
            End Get
        End Property
        Friend Shared ReadOnly Property jyp() As String
            Get
                Return Global.W.ap.jyp()
            End Get
        End Property
        Friend Shared ReadOnly Property jyq() As String
            Get
                Return Global.W.ap.jyq()
            End Get
        End Property
        Friend Shared ReadOnly Property jyr() As String
            Get
                Return Global.W.ap.jyr()
            End Get
        End Property
        Friend Shared ReadOnly Property jys() As String
            Get
                Return Global.W.ap.jys()
            End Get
        End Property
        Friend Shared ReadOnly Property jyt() As String
            Get
                Return Global.W.ap.jyt()
            End Get
        End Property
        Friend Shared ReadOnly Property jyu() As String
            Get
                Return Global.W.ap.jyu()
            End Get
        End Property
        Friend Shared ReadOnly Property jyv() As String
            Get
                Return Global.W.ap.jyv()
            End Get
        End Property
        Friend Shared ReadOnly Property jyw() As String
            Get
                Return Global.W.ap.jyw()
            End Get
        End Property
        Friend Shared ReadOnly Property jyx() As String
            Get
                Return Global.W.ap.jyx()
            End Get
        End Property
        Friend Shared ReadOnly Property jyy() As String
            Get
                Return Global.W.ap.jyy()
            End Get
        End Property
        Friend Shared ReadOnly Property jyz() As String
            Get
                Return Global.W.ap.jyz()
            End Get
        End Property
        ''' <summary>
        ''' jza through jzz run unbroken, and each forwards on every read, as all the others do.
        ''' </summary>
        Friend Shared ReadOnly Property jza() As String
            Get
                Return Global.W.ap.jza()
            End Get
        End Property
        Friend Shared ReadOnly Property jzb() As String
            Get
                Return Global.W.ap.jzb()
            End Get
        End Property
        Friend Shared ReadOnly Property jzc() As String
            Get
                Return Global.W.ap.jzc()
            End Get
        End Property
        Friend Shared ReadOnly Property jzd() As String
            Get
                Return Global.W.ap.jzd()
            End Get
        End Property
        Friend Shared ReadOnly Property jze() As String
            Get
                Return Global.W.ap.jze()
            End Get
        End Property
        Friend Shared ReadOnly Property jzf() As String
            Get
                Return Global.W.ap.jzf()
            End Get
        End Property
        Friend Shared ReadOnly Property jzg() As String
            Get
                Return Global.W.ap.jzg()
            End Get
        End Property
        Friend Shared ReadOnly Property jzh() As String
            Get
                Return Global.W.ap.jzh()
            End Get
        End Property
        Friend Shared ReadOnly Property jzi() As String
            Get
                Return Global.W.ap.jzi()
            End Get
        End Property
        Friend Shared ReadOnly Property jzj() As String
            Get
                Return Global.W.ap.jzj()
            End Get
        End Property
        Friend Shared ReadOnly Property jzk() As String
            Get
                Return Global.W.ap.jzk()
            End Get
        End Property
        Friend Shared ReadOnly Property jzl() As String
            Get
                Return Global.W.ap.jzl()
            End Get
        End Property
        Friend Shared ReadOnly Property jzm() As String
            Get
                Return Global.W.ap.jzm()
            End Get
        End Property
        Friend Shared ReadOnly Property jzn() As String
            Get
                Return Global.W.ap.jzn()
            End Get
        End Property
        Friend Shared ReadOnly Property jzo() As String
            Get
                Return Global.W.ap.jzo()
            End Get
        End Property
        Friend Shared ReadOnly Property jzp() As String
            Get
                Return Global.W.ap.jzp()
            End Get
        End Property
        Friend Shared ReadOnly Property jzq() As String
            Get
                Return Global.W.ap.jzq()
            End Get
        End Property
        Friend Shared ReadOnly Property jzr() As String
            Get
                Return Global.W.ap.jzr()
            End Get
        End Property
        Friend Shared ReadOnly Property jzs() As String
            Get
                Return Global.W.ap.jzs()
            End Get
        End Property
        Friend Shared ReadOnly Property jzt() As String
            Get
                Return Global.W.ap.jzt()
            End Get
        End Property
        Friend Shared ReadOnly Property jzu() As String
            Get
                Return Global.W.ap.jzu()
            End Get
        End Property
        Friend Shared ReadOnly Property jzv() As String
            Get
                Return Global.W.ap.jzv()
            End Get
        End Property
        Friend Shared ReadOnly Property jzw() As String
            Get
                Return Global.W.ap.jzw()
            End Get
        End Property
        Friend Shared ReadOnly Property jzx() As String
            Get
                Return Global.W.ap.jzx()
            End Get
        End Property
        Friend Shared ReadOnly Property jzy() As String
            Get
                Return Global.W.ap.jzy()
            End Get
        End Property
        Friend Shared ReadOnly Property jzz() As String
            Get
                Return Global.W.ap.jzz()
            End Get
        End Property
        ''' <summary>
        ''' kaa through kah are the last entries in Latin letters; only the non-ASCII name sorts
        ''' after them.
        ''' </summary>
        Friend Shared ReadOnly Property kaa() As String
            Get
                Return Global.W.ap.kaa()
            End Get
        End Property
        Friend Shared ReadOnly Property kab() As String
            Get
                Return Global.W.ap.kab()
            End Get
        End Property
        Friend Shared ReadOnly Property kac() As String
            Get
                Return Global.W.ap.kac()
            End Get
        End Property
        Friend Shared ReadOnly Property kad() As String
            Get
                Return Global.W.ap.kad()
            End Get
        End Property
        Friend Shared ReadOnly Property kae() As String
            Get
                Return Global.W.ap.kae()
            End Get
        End Property
        Friend Shared ReadOnly Property kaf() As String
            Get
                Return Global.W.ap.kaf()
            End Get
        End Property
        Friend Shared ReadOnly Property kag() As String
            Get
                Return Global.W.ap.kag()
            End Get
        End Property
        Friend Shared ReadOnly Property kah() As String
            Get
                Return Global.W.ap.kah()
            End Get
        End Property
        ''' <summary>
        ''' The name is a single non-Latin letter that looks like a capital O. Typing a Latin O will
        ''' not find this property or its W.ap counterpart, so copy the character when calling it.
        ''' </summary>
        Friend Shared ReadOnly Property Ο() As String
            Get
                Return Global.W.ap.Ο()
            End Get
        End Property
    End Class
End Namespace
