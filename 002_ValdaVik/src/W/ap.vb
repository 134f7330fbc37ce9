' ******************************************************
'
'   ap : 文字列リソース (リソース "W.ap.civ")
'
'   W.ap は文字列リソースを引く読み取り専用のクラス:
'   各メンバーは自分の名前のエントリをリソースから読む。
'
' ******************************************************

Namespace Global.W

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend NotInheritable Class ap

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("W.ap.civ", GetType(ap).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property _is_equal() As String
            Get
                Return ResourceManager.GetString("_is_equal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property A() As String
            Get
                Return ResourceManager.GetString("A", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property aCLINIC_DC() As String
            Get
                Return ResourceManager.GetString("aCLINIC_DC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ADD_NEWLINE() As String
            Get
                Return ResourceManager.GetString("ADD_NEWLINE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ax() As String
            Get
                Return ResourceManager.GetString("ax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property azCLINIC_PC_FL() As String
            Get
                Return ResourceManager.GetString("azCLINIC_PC_FL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bci() As String
            Get
                Return ResourceManager.GetString("bci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcj() As String
            Get
                Return ResourceManager.GetString("bcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bck() As String
            Get
                Return ResourceManager.GetString("bck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcl() As String
            Get
                Return ResourceManager.GetString("bcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcm() As String
            Get
                Return ResourceManager.GetString("bcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcn() As String
            Get
                Return ResourceManager.GetString("bcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bco() As String
            Get
                Return ResourceManager.GetString("bco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcp() As String
            Get
                Return ResourceManager.GetString("bcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcq() As String
            Get
                Return ResourceManager.GetString("bcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcr() As String
            Get
                Return ResourceManager.GetString("bcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcs() As String
            Get
                Return ResourceManager.GetString("bcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bct() As String
            Get
                Return ResourceManager.GetString("bct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcu() As String
            Get
                Return ResourceManager.GetString("bcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcv() As String
            Get
                Return ResourceManager.GetString("bcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcw() As String
            Get
                Return ResourceManager.GetString("bcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcx() As String
            Get
                Return ResourceManager.GetString("bcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcy() As String
            Get
                Return ResourceManager.GetString("bcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bcz() As String
            Get
                Return ResourceManager.GetString("bcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bda() As String
            Get
                Return ResourceManager.GetString("bda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdb() As String
            Get
                Return ResourceManager.GetString("bdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdc() As String
            Get
                Return ResourceManager.GetString("bdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdd() As String
            Get
                Return ResourceManager.GetString("bdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bde() As String
            Get
                Return ResourceManager.GetString("bde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdf() As String
            Get
                Return ResourceManager.GetString("bdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdg() As String
            Get
                Return ResourceManager.GetString("bdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdh() As String
            Get
                Return ResourceManager.GetString("bdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdi() As String
            Get
                Return ResourceManager.GetString("bdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdj() As String
            Get
                Return ResourceManager.GetString("bdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdk() As String
            Get
                Return ResourceManager.GetString("bdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdl() As String
            Get
                Return ResourceManager.GetString("bdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdm() As String
            Get
                Return ResourceManager.GetString("bdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdn() As String
            Get
                Return ResourceManager.GetString("bdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdo() As String
            Get
                Return ResourceManager.GetString("bdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdp() As String
            Get
                Return ResourceManager.GetString("bdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdq() As String
            Get
                Return ResourceManager.GetString("bdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdr() As String
            Get
                Return ResourceManager.GetString("bdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdy() As String
            Get
                Return ResourceManager.GetString("bdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bdz() As String
            Get
                Return ResourceManager.GetString("bdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beb() As String
            Get
                Return ResourceManager.GetString("beb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bec() As String
            Get
                Return ResourceManager.GetString("bec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bee() As String
            Get
                Return ResourceManager.GetString("bee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bef() As String
            Get
                Return ResourceManager.GetString("bef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beg() As String
            Get
                Return ResourceManager.GetString("beg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bel() As String
            Get
                Return ResourceManager.GetString("bel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ben() As String
            Get
                Return ResourceManager.GetString("ben", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beo() As String
            Get
                Return ResourceManager.GetString("beo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bep() As String
            Get
                Return ResourceManager.GetString("bep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beq() As String
            Get
                Return ResourceManager.GetString("beq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ber() As String
            Get
                Return ResourceManager.GetString("ber", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bes() As String
            Get
                Return ResourceManager.GetString("bes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bet() As String
            Get
                Return ResourceManager.GetString("bet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property beu() As String
            Get
                Return ResourceManager.GetString("beu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bev() As String
            Get
                Return ResourceManager.GetString("bev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bew() As String
            Get
                Return ResourceManager.GetString("bew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bex() As String
            Get
                Return ResourceManager.GetString("bex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bez() As String
            Get
                Return ResourceManager.GetString("bez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfa() As String
            Get
                Return ResourceManager.GetString("bfa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfc() As String
            Get
                Return ResourceManager.GetString("bfc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfi() As String
            Get
                Return ResourceManager.GetString("bfi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfj() As String
            Get
                Return ResourceManager.GetString("bfj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfk() As String
            Get
                Return ResourceManager.GetString("bfk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfm() As String
            Get
                Return ResourceManager.GetString("bfm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfn() As String
            Get
                Return ResourceManager.GetString("bfn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfo() As String
            Get
                Return ResourceManager.GetString("bfo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfp() As String
            Get
                Return ResourceManager.GetString("bfp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfq() As String
            Get
                Return ResourceManager.GetString("bfq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfr() As String
            Get
                Return ResourceManager.GetString("bfr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfs() As String
            Get
                Return ResourceManager.GetString("bfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfw() As String
            Get
                Return ResourceManager.GetString("bfw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfx() As String
            Get
                Return ResourceManager.GetString("bfx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfy() As String
            Get
                Return ResourceManager.GetString("bfy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bfz() As String
            Get
                Return ResourceManager.GetString("bfz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bga() As String
            Get
                Return ResourceManager.GetString("bga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgb() As String
            Get
                Return ResourceManager.GetString("bgb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgc() As String
            Get
                Return ResourceManager.GetString("bgc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgd() As String
            Get
                Return ResourceManager.GetString("bgd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bge() As String
            Get
                Return ResourceManager.GetString("bge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgf() As String
            Get
                Return ResourceManager.GetString("bgf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgg() As String
            Get
                Return ResourceManager.GetString("bgg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgj() As String
            Get
                Return ResourceManager.GetString("bgj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgl() As String
            Get
                Return ResourceManager.GetString("bgl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgn() As String
            Get
                Return ResourceManager.GetString("bgn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bgw() As String
            Get
                Return ResourceManager.GetString("bgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bhr() As String
            Get
                Return ResourceManager.GetString("bhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bhs() As String
            Get
                Return ResourceManager.GetString("bhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bim() As String
            Get
                Return ResourceManager.GetString("bim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biq() As String
            Get
                Return ResourceManager.GetString("biq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biv() As String
            Get
                Return ResourceManager.GetString("biv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biw() As String
            Get
                Return ResourceManager.GetString("biw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bix() As String
            Get
                Return ResourceManager.GetString("bix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property biy() As String
            Get
                Return ResourceManager.GetString("biy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjf() As String
            Get
                Return ResourceManager.GetString("bjf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjh() As String
            Get
                Return ResourceManager.GetString("bjh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bji() As String
            Get
                Return ResourceManager.GetString("bji", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjl() As String
            Get
                Return ResourceManager.GetString("bjl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjm() As String
            Get
                Return ResourceManager.GetString("bjm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjr() As String
            Get
                Return ResourceManager.GetString("bjr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjw() As String
            Get
                Return ResourceManager.GetString("bjw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bjz() As String
            Get
                Return ResourceManager.GetString("bjz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bka() As String
            Get
                Return ResourceManager.GetString("bka", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bkc() As String
            Get
                Return ResourceManager.GetString("bkc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bke() As String
            Get
                Return ResourceManager.GetString("bke", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property blv() As String
            Get
                Return ResourceManager.GetString("blv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bly() As String
            Get
                Return ResourceManager.GetString("bly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bmb() As String
            Get
                Return ResourceManager.GetString("bmb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bna() As String
            Get
                Return ResourceManager.GetString("bna", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bno() As String
            Get
                Return ResourceManager.GetString("bno", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnq() As String
            Get
                Return ResourceManager.GetString("bnq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnr() As String
            Get
                Return ResourceManager.GetString("bnr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnu() As String
            Get
                Return ResourceManager.GetString("bnu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bny() As String
            Get
                Return ResourceManager.GetString("bny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bnz() As String
            Get
                Return ResourceManager.GetString("bnz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boa() As String
            Get
                Return ResourceManager.GetString("boa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bob() As String
            Get
                Return ResourceManager.GetString("bob", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boc() As String
            Get
                Return ResourceManager.GetString("boc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bod() As String
            Get
                Return ResourceManager.GetString("bod", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boe() As String
            Get
                Return ResourceManager.GetString("boe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bof() As String
            Get
                Return ResourceManager.GetString("bof", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bog() As String
            Get
                Return ResourceManager.GetString("bog", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boh() As String
            Get
                Return ResourceManager.GetString("boh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boi() As String
            Get
                Return ResourceManager.GetString("boi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boj() As String
            Get
                Return ResourceManager.GetString("boj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bok() As String
            Get
                Return ResourceManager.GetString("bok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bow() As String
            Get
                Return ResourceManager.GetString("bow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property boz() As String
            Get
                Return ResourceManager.GetString("boz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpf() As String
            Get
                Return ResourceManager.GetString("bpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpl() As String
            Get
                Return ResourceManager.GetString("bpl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpm() As String
            Get
                Return ResourceManager.GetString("bpm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bps() As String
            Get
                Return ResourceManager.GetString("bps", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpt() As String
            Get
                Return ResourceManager.GetString("bpt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bpy() As String
            Get
                Return ResourceManager.GetString("bpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bq() As String
            Get
                Return ResourceManager.GetString("bq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bqg() As String
            Get
                Return ResourceManager.GetString("bqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brn() As String
            Get
                Return ResourceManager.GetString("brn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brp() As String
            Get
                Return ResourceManager.GetString("brp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property brr() As String
            Get
                Return ResourceManager.GetString("brr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bs() As String
            Get
                Return ResourceManager.GetString("bs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bse() As String
            Get
                Return ResourceManager.GetString("bse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bsp() As String
            Get
                Return ResourceManager.GetString("bsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bsr() As String
            Get
                Return ResourceManager.GetString("bsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bt() As String
            Get
                Return ResourceManager.GetString("bt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btk() As String
            Get
                Return ResourceManager.GetString("btk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btl() As String
            Get
                Return ResourceManager.GetString("btl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btm() As String
            Get
                Return ResourceManager.GetString("btm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property btu() As String
            Get
                Return ResourceManager.GetString("btu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property buc() As String
            Get
                Return ResourceManager.GetString("buc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bvc() As String
            Get
                Return ResourceManager.GetString("bvc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bvd() As String
            Get
                Return ResourceManager.GetString("bvd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bx() As String
            Get
                Return ResourceManager.GetString("bx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bym() As String
            Get
                Return ResourceManager.GetString("bym", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byp() As String
            Get
                Return ResourceManager.GetString("byp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byr() As String
            Get
                Return ResourceManager.GetString("byr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property byv() As String
            Get
                Return ResourceManager.GetString("byv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzg() As String
            Get
                Return ResourceManager.GetString("bzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzo() As String
            Get
                Return ResourceManager.GetString("bzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzr() As String
            Get
                Return ResourceManager.GetString("bzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property bzz() As String
            Get
                Return ResourceManager.GetString("bzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1And3Str() As String
            Get
                Return ResourceManager.GetString("c1And3Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c1Str() As String
            Get
                Return ResourceManager.GetString("c1Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property c3Str() As String
            Get
                Return ResourceManager.GetString("c3Str", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ca() As String
            Get
                Return ResourceManager.GetString("ca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cac() As String
            Get
                Return ResourceManager.GetString("cac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cad() As String
            Get
                Return ResourceManager.GetString("cad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cae() As String
            Get
                Return ResourceManager.GetString("cae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caf() As String
            Get
                Return ResourceManager.GetString("caf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cag() As String
            Get
                Return ResourceManager.GetString("cag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cai() As String
            Get
                Return ResourceManager.GetString("cai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caj() As String
            Get
                Return ResourceManager.GetString("caj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cal() As String
            Get
                Return ResourceManager.GetString("cal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_A_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_A_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_A_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_A_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_G_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_G_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_G_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_G_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_K_HIGH() As String
            Get
                Return ResourceManager.GetString("CAT_K_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CAT_K_LOW() As String
            Get
                Return ResourceManager.GetString("CAT_K_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CATEGORY() As String
            Get
                Return ResourceManager.GetString("CATEGORY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property caw() As String
            Get
                Return ResourceManager.GetString("caw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cby() As String
            Get
                Return ResourceManager.GetString("cby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cbz() As String
            Get
                Return ResourceManager.GetString("cbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccb() As String
            Get
                Return ResourceManager.GetString("ccb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccd() As String
            Get
                Return ResourceManager.GetString("ccd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cce() As String
            Get
                Return ResourceManager.GetString("cce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccf() As String
            Get
                Return ResourceManager.GetString("ccf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cch() As String
            Get
                Return ResourceManager.GetString("cch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cci() As String
            Get
                Return ResourceManager.GetString("cci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccs() As String
            Get
                Return ResourceManager.GetString("ccs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cct() As String
            Get
                Return ResourceManager.GetString("cct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccv() As String
            Get
                Return ResourceManager.GetString("ccv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccw() As String
            Get
                Return ResourceManager.GetString("ccw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccy() As String
            Get
                Return ResourceManager.GetString("ccy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ccz() As String
            Get
                Return ResourceManager.GetString("ccz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cda() As String
            Get
                Return ResourceManager.GetString("cda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cdg() As String
            Get
                Return ResourceManager.GetString("cdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ce() As String
            Get
                Return ResourceManager.GetString("ce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cg() As String
            Get
                Return ResourceManager.GetString("cg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ciw() As String
            Get
                Return ResourceManager.GetString("ciw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cix() As String
            Get
                Return ResourceManager.GetString("cix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ciz() As String
            Get
                Return ResourceManager.GetString("ciz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cjn() As String
            Get
                Return ResourceManager.GetString("cjn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmh() As String
            Get
                Return ResourceManager.GetString("cmh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmn() As String
            Get
                Return ResourceManager.GetString("cmn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmo() As String
            Get
                Return ResourceManager.GetString("cmo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmp() As String
            Get
                Return ResourceManager.GetString("cmp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cms() As String
            Get
                Return ResourceManager.GetString("cms", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmw() As String
            Get
                Return ResourceManager.GetString("cmw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmx() As String
            Get
                Return ResourceManager.GetString("cmx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cmy() As String
            Get
                Return ResourceManager.GetString("cmy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cna() As String
            Get
                Return ResourceManager.GetString("cna", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnd() As String
            Get
                Return ResourceManager.GetString("cnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cne() As String
            Get
                Return ResourceManager.GetString("cne", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnf() As String
            Get
                Return ResourceManager.GetString("cnf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cng() As String
            Get
                Return ResourceManager.GetString("cng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnj() As String
            Get
                Return ResourceManager.GetString("cnj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnk() As String
            Get
                Return ResourceManager.GetString("cnk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnl() As String
            Get
                Return ResourceManager.GetString("cnl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnm() As String
            Get
                Return ResourceManager.GetString("cnm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnn() As String
            Get
                Return ResourceManager.GetString("cnn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cnw() As String
            Get
                Return ResourceManager.GetString("cnw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CODE() As String
            Get
                Return ResourceManager.GetString("CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property codeToBrowse() As String
            Get
                Return ResourceManager.GetString("codeToBrowse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONFIRM1() As String
            Get
                Return ResourceManager.GetString("CONFIRM1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CONFIRM_NAME() As String
            Get
                Return ResourceManager.GetString("CONFIRM_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_reg() As String
            Get
                Return ResourceManager.GetString("confirm_reg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_reg_title() As String
            Get
                Return ResourceManager.GetString("confirm_reg_title", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_ryokin() As String
            Get
                Return ResourceManager.GetString("confirm_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property confirm_upd() As String
            Get
                Return ResourceManager.GetString("confirm_upd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cos() As String
            Get
                Return ResourceManager.GetString("cos", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property COUNTER() As String
            Get
                Return ResourceManager.GetString("COUNTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cox() As String
            Get
                Return ResourceManager.GetString("cox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpa() As String
            Get
                Return ResourceManager.GetString("cpa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpd() As String
            Get
                Return ResourceManager.GetString("cpd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpw() As String
            Get
                Return ResourceManager.GetString("cpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cpz() As String
            Get
                Return ResourceManager.GetString("cpz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqa() As String
            Get
                Return ResourceManager.GetString("cqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqb() As String
            Get
                Return ResourceManager.GetString("cqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqc() As String
            Get
                Return ResourceManager.GetString("cqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqd() As String
            Get
                Return ResourceManager.GetString("cqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqe() As String
            Get
                Return ResourceManager.GetString("cqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqf() As String
            Get
                Return ResourceManager.GetString("cqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqg() As String
            Get
                Return ResourceManager.GetString("cqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqh() As String
            Get
                Return ResourceManager.GetString("cqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqi() As String
            Get
                Return ResourceManager.GetString("cqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqj() As String
            Get
                Return ResourceManager.GetString("cqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqk() As String
            Get
                Return ResourceManager.GetString("cqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cql() As String
            Get
                Return ResourceManager.GetString("cql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqm() As String
            Get
                Return ResourceManager.GetString("cqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqn() As String
            Get
                Return ResourceManager.GetString("cqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqo() As String
            Get
                Return ResourceManager.GetString("cqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqp() As String
            Get
                Return ResourceManager.GetString("cqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqq() As String
            Get
                Return ResourceManager.GetString("cqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqr() As String
            Get
                Return ResourceManager.GetString("cqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqs() As String
            Get
                Return ResourceManager.GetString("cqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqt() As String
            Get
                Return ResourceManager.GetString("cqt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cqx() As String
            Get
                Return ResourceManager.GetString("cqx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CryptKey() As String
            Get
                Return ResourceManager.GetString("CryptKey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property csa() As String
            Get
                Return ResourceManager.GetString("csa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctf() As String
            Get
                Return ResourceManager.GetString("ctf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cti() As String
            Get
                Return ResourceManager.GetString("cti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctq() As String
            Get
                Return ResourceManager.GetString("ctq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctr() As String
            Get
                Return ResourceManager.GetString("ctr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cts() As String
            Get
                Return ResourceManager.GetString("cts", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ctt() As String
            Get
                Return ResourceManager.GetString("ctt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cuh() As String
            Get
                Return ResourceManager.GetString("cuh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cuj() As String
            Get
                Return ResourceManager.GetString("cuj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cul() As String
            Get
                Return ResourceManager.GetString("cul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cum() As String
            Get
                Return ResourceManager.GetString("cum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cus() As String
            Get
                Return ResourceManager.GetString("cus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cut() As String
            Get
                Return ResourceManager.GetString("cut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvt() As String
            Get
                Return ResourceManager.GetString("cvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvu() As String
            Get
                Return ResourceManager.GetString("cvu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvv() As String
            Get
                Return ResourceManager.GetString("cvv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvw() As String
            Get
                Return ResourceManager.GetString("cvw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvx() As String
            Get
                Return ResourceManager.GetString("cvx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvy() As String
            Get
                Return ResourceManager.GetString("cvy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cvz() As String
            Get
                Return ResourceManager.GetString("cvz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwa() As String
            Get
                Return ResourceManager.GetString("cwa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwb() As String
            Get
                Return ResourceManager.GetString("cwb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwc() As String
            Get
                Return ResourceManager.GetString("cwc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwe() As String
            Get
                Return ResourceManager.GetString("cwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwf() As String
            Get
                Return ResourceManager.GetString("cwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwg() As String
            Get
                Return ResourceManager.GetString("cwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cww() As String
            Get
                Return ResourceManager.GetString("cww", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cwy() As String
            Get
                Return ResourceManager.GetString("cwy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cxn() As String
            Get
                Return ResourceManager.GetString("cxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cys() As String
            Get
                Return ResourceManager.GetString("cys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyt() As String
            Get
                Return ResourceManager.GetString("cyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyu() As String
            Get
                Return ResourceManager.GetString("cyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyv() As String
            Get
                Return ResourceManager.GetString("cyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyw() As String
            Get
                Return ResourceManager.GetString("cyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyx() As String
            Get
                Return ResourceManager.GetString("cyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyy() As String
            Get
                Return ResourceManager.GetString("cyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cyz() As String
            Get
                Return ResourceManager.GetString("cyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cza() As String
            Get
                Return ResourceManager.GetString("cza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czb() As String
            Get
                Return ResourceManager.GetString("czb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czc() As String
            Get
                Return ResourceManager.GetString("czc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czd() As String
            Get
                Return ResourceManager.GetString("czd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property cze() As String
            Get
                Return ResourceManager.GetString("cze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czf() As String
            Get
                Return ResourceManager.GetString("czf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czg() As String
            Get
                Return ResourceManager.GetString("czg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czh() As String
            Get
                Return ResourceManager.GetString("czh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czi() As String
            Get
                Return ResourceManager.GetString("czi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czj() As String
            Get
                Return ResourceManager.GetString("czj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czk() As String
            Get
                Return ResourceManager.GetString("czk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czl() As String
            Get
                Return ResourceManager.GetString("czl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czm() As String
            Get
                Return ResourceManager.GetString("czm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czn() As String
            Get
                Return ResourceManager.GetString("czn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czo() As String
            Get
                Return ResourceManager.GetString("czo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czp() As String
            Get
                Return ResourceManager.GetString("czp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czq() As String
            Get
                Return ResourceManager.GetString("czq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czr() As String
            Get
                Return ResourceManager.GetString("czr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czs() As String
            Get
                Return ResourceManager.GetString("czs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czt() As String
            Get
                Return ResourceManager.GetString("czt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czu() As String
            Get
                Return ResourceManager.GetString("czu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czv() As String
            Get
                Return ResourceManager.GetString("czv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czw() As String
            Get
                Return ResourceManager.GetString("czw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czx() As String
            Get
                Return ResourceManager.GetString("czx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czy() As String
            Get
                Return ResourceManager.GetString("czy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property czz() As String
            Get
                Return ResourceManager.GetString("czz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property d() As String
            Get
                Return ResourceManager.GetString("d", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daa() As String
            Get
                Return ResourceManager.GetString("daa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dab() As String
            Get
                Return ResourceManager.GetString("dab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dac() As String
            Get
                Return ResourceManager.GetString("dac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dad() As String
            Get
                Return ResourceManager.GetString("dad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dae() As String
            Get
                Return ResourceManager.GetString("dae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daf() As String
            Get
                Return ResourceManager.GetString("daf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dag() As String
            Get
                Return ResourceManager.GetString("dag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dah() As String
            Get
                Return ResourceManager.GetString("dah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dai() As String
            Get
                Return ResourceManager.GetString("dai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daj() As String
            Get
                Return ResourceManager.GetString("daj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dak() As String
            Get
                Return ResourceManager.GetString("dak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dal() As String
            Get
                Return ResourceManager.GetString("dal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dam() As String
            Get
                Return ResourceManager.GetString("dam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dan() As String
            Get
                Return ResourceManager.GetString("dan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dao() As String
            Get
                Return ResourceManager.GetString("dao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dap() As String
            Get
                Return ResourceManager.GetString("dap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daq() As String
            Get
                Return ResourceManager.GetString("daq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dar() As String
            Get
                Return ResourceManager.GetString("dar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property das() As String
            Get
                Return ResourceManager.GetString("das", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dat() As String
            Get
                Return ResourceManager.GetString("dat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dau() As String
            Get
                Return ResourceManager.GetString("dau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dav() As String
            Get
                Return ResourceManager.GetString("dav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daw() As String
            Get
                Return ResourceManager.GetString("daw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dax() As String
            Get
                Return ResourceManager.GetString("dax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property day() As String
            Get
                Return ResourceManager.GetString("day", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property daz() As String
            Get
                Return ResourceManager.GetString("daz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dba() As String
            Get
                Return ResourceManager.GetString("dba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbb() As String
            Get
                Return ResourceManager.GetString("dbb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbc() As String
            Get
                Return ResourceManager.GetString("dbc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dbp() As String
            Get
                Return ResourceManager.GetString("dbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dce() As String
            Get
                Return ResourceManager.GetString("dce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcf() As String
            Get
                Return ResourceManager.GetString("dcf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcg() As String
            Get
                Return ResourceManager.GetString("dcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dch() As String
            Get
                Return ResourceManager.GetString("dch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcm() As String
            Get
                Return ResourceManager.GetString("dcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcn() As String
            Get
                Return ResourceManager.GetString("dcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dct() As String
            Get
                Return ResourceManager.GetString("dct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcv() As String
            Get
                Return ResourceManager.GetString("dcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcx() As String
            Get
                Return ResourceManager.GetString("dcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcy() As String
            Get
                Return ResourceManager.GetString("dcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dcz() As String
            Get
                Return ResourceManager.GetString("dcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dda() As String
            Get
                Return ResourceManager.GetString("dda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddb() As String
            Get
                Return ResourceManager.GetString("ddb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddc() As String
            Get
                Return ResourceManager.GetString("ddc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddd() As String
            Get
                Return ResourceManager.GetString("ddd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dde() As String
            Get
                Return ResourceManager.GetString("dde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddf() As String
            Get
                Return ResourceManager.GetString("ddf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddg() As String
            Get
                Return ResourceManager.GetString("ddg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddi() As String
            Get
                Return ResourceManager.GetString("ddi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddk() As String
            Get
                Return ResourceManager.GetString("ddk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ddl() As String
            Get
                Return ResourceManager.GetString("ddl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property def_discount1_slash() As String
            Get
                Return ResourceManager.GetString("def_discount1_slash", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_() As String
            Get
                Return ResourceManager.GetString("delete_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property delete_done() As String
            Get
                Return ResourceManager.GetString("delete_done", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhm() As String
            Get
                Return ResourceManager.GetString("dhm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhn() As String
            Get
                Return ResourceManager.GetString("dhn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dho() As String
            Get
                Return ResourceManager.GetString("dho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhp() As String
            Get
                Return ResourceManager.GetString("dhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhq() As String
            Get
                Return ResourceManager.GetString("dhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhr() As String
            Get
                Return ResourceManager.GetString("dhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhs() As String
            Get
                Return ResourceManager.GetString("dhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dht() As String
            Get
                Return ResourceManager.GetString("dht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhu() As String
            Get
                Return ResourceManager.GetString("dhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhv() As String
            Get
                Return ResourceManager.GetString("dhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhw() As String
            Get
                Return ResourceManager.GetString("dhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhx() As String
            Get
                Return ResourceManager.GetString("dhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhy() As String
            Get
                Return ResourceManager.GetString("dhy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dhz() As String
            Get
                Return ResourceManager.GetString("dhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dia() As String
            Get
                Return ResourceManager.GetString("dia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DIALOG_TITLE_16() As String
            Get
                Return ResourceManager.GetString("DIALOG_TITLE_16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dib() As String
            Get
                Return ResourceManager.GetString("dib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dic() As String
            Get
                Return ResourceManager.GetString("dic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property did() As String
            Get
                Return ResourceManager.GetString("did", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property die() As String
            Get
                Return ResourceManager.GetString("die", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dif() As String
            Get
                Return ResourceManager.GetString("dif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dig() As String
            Get
                Return ResourceManager.GetString("dig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dio() As String
            Get
                Return ResourceManager.GetString("dio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount1() As String
            Get
                Return ResourceManager.GetString("discount1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount1_out() As String
            Get
                Return ResourceManager.GetString("discount1_out", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property discount2() As String
            Get
                Return ResourceManager.GetString("discount2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DivGroup_Code() As String
            Get
                Return ResourceManager.GetString("DivGroup_Code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dje() As String
            Get
                Return ResourceManager.GetString("dje", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property djj() As String
            Get
                Return ResourceManager.GetString("djj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkd() As String
            Get
                Return ResourceManager.GetString("dkd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dke() As String
            Get
                Return ResourceManager.GetString("dke", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkf() As String
            Get
                Return ResourceManager.GetString("dkf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkn() As String
            Get
                Return ResourceManager.GetString("dkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dko() As String
            Get
                Return ResourceManager.GetString("dko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dkp() As String
            Get
                Return ResourceManager.GetString("dkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dks() As String
            Get
                Return ResourceManager.GetString("dks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dle() As String
            Get
                Return ResourceManager.GetString("dle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlt() As String
            Get
                Return ResourceManager.GetString("dlt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlv() As String
            Get
                Return ResourceManager.GetString("dlv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlw() As String
            Get
                Return ResourceManager.GetString("dlw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlx() As String
            Get
                Return ResourceManager.GetString("dlx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dly() As String
            Get
                Return ResourceManager.GetString("dly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dlz() As String
            Get
                Return ResourceManager.GetString("dlz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmc() As String
            Get
                Return ResourceManager.GetString("dmc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol01() As String
            Get
                Return ResourceManager.GetString("DmCol01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol02() As String
            Get
                Return ResourceManager.GetString("DmCol02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol03() As String
            Get
                Return ResourceManager.GetString("DmCol03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol04() As String
            Get
                Return ResourceManager.GetString("DmCol04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol05() As String
            Get
                Return ResourceManager.GetString("DmCol05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol06() As String
            Get
                Return ResourceManager.GetString("DmCol06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol07() As String
            Get
                Return ResourceManager.GetString("DmCol07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol08() As String
            Get
                Return ResourceManager.GetString("DmCol08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol09() As String
            Get
                Return ResourceManager.GetString("DmCol09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol10() As String
            Get
                Return ResourceManager.GetString("DmCol10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol11() As String
            Get
                Return ResourceManager.GetString("DmCol11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol12() As String
            Get
                Return ResourceManager.GetString("DmCol12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol13() As String
            Get
                Return ResourceManager.GetString("DmCol13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol14() As String
            Get
                Return ResourceManager.GetString("DmCol14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmCol15() As String
            Get
                Return ResourceManager.GetString("DmCol15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmSampleText1() As String
            Get
                Return ResourceManager.GetString("DmSampleText1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmSampleText5() As String
            Get
                Return ResourceManager.GetString("DmSampleText5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmv() As String
            Get
                Return ResourceManager.GetString("dmv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue01() As String
            Get
                Return ResourceManager.GetString("DmValue01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue02() As String
            Get
                Return ResourceManager.GetString("DmValue02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue03() As String
            Get
                Return ResourceManager.GetString("DmValue03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue04() As String
            Get
                Return ResourceManager.GetString("DmValue04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue05() As String
            Get
                Return ResourceManager.GetString("DmValue05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue06() As String
            Get
                Return ResourceManager.GetString("DmValue06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue07() As String
            Get
                Return ResourceManager.GetString("DmValue07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue08() As String
            Get
                Return ResourceManager.GetString("DmValue08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue09() As String
            Get
                Return ResourceManager.GetString("DmValue09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValue10() As String
            Get
                Return ResourceManager.GetString("DmValue10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValueCommon1() As String
            Get
                Return ResourceManager.GetString("DmValueCommon1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DmValueCommon2() As String
            Get
                Return ResourceManager.GetString("DmValueCommon2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dmw() As String
            Get
                Return ResourceManager.GetString("dmw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dnn() As String
            Get
                Return ResourceManager.GetString("dnn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dny() As String
            Get
                Return ResourceManager.GetString("dny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dnz() As String
            Get
                Return ResourceManager.GetString("dnz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [do]() As String
            Get
                Return ResourceManager.GetString("do", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property doc() As String
            Get
                Return ResourceManager.GetString("doc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property doe() As String
            Get
                Return ResourceManager.GetString("doe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_A_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_A_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_A_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_A_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_G_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_G_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_G_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_G_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_P_HIGH() As String
            Get
                Return ResourceManager.GetString("DOG_P_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DOG_P_LOW() As String
            Get
                Return ResourceManager.GetString("DOG_P_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property don() As String
            Get
                Return ResourceManager.GetString("don", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dop() As String
            Get
                Return ResourceManager.GetString("dop", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dou() As String
            Get
                Return ResourceManager.GetString("dou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpf() As String
            Get
                Return ResourceManager.GetString("dpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpr() As String
            Get
                Return ResourceManager.GetString("dpr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpu() As String
            Get
                Return ResourceManager.GetString("dpu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dpy() As String
            Get
                Return ResourceManager.GetString("dpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dqg() As String
            Get
                Return ResourceManager.GetString("dqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dsa() As String
            Get
                Return ResourceManager.GetString("dsa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dsc() As String
            Get
                Return ResourceManager.GetString("dsc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dtk() As String
            Get
                Return ResourceManager.GetString("dtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dtl() As String
            Get
                Return ResourceManager.GetString("dtl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property due() As String
            Get
                Return ResourceManager.GetString("due", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dvt() As String
            Get
                Return ResourceManager.GetString("dvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dvy() As String
            Get
                Return ResourceManager.GetString("dvy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dwo() As String
            Get
                Return ResourceManager.GetString("dwo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dwy() As String
            Get
                Return ResourceManager.GetString("dwy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxl() As String
            Get
                Return ResourceManager.GetString("dxl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxn() As String
            Get
                Return ResourceManager.GetString("dxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxp() As String
            Get
                Return ResourceManager.GetString("dxp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxq() As String
            Get
                Return ResourceManager.GetString("dxq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxr() As String
            Get
                Return ResourceManager.GetString("dxr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxs() As String
            Get
                Return ResourceManager.GetString("dxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxt() As String
            Get
                Return ResourceManager.GetString("dxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxu() As String
            Get
                Return ResourceManager.GetString("dxu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dxv() As String
            Get
                Return ResourceManager.GetString("dxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyr() As String
            Get
                Return ResourceManager.GetString("dyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dys() As String
            Get
                Return ResourceManager.GetString("dys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyu() As String
            Get
                Return ResourceManager.GetString("dyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dyy() As String
            Get
                Return ResourceManager.GetString("dyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzb() As String
            Get
                Return ResourceManager.GetString("dzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzc() As String
            Get
                Return ResourceManager.GetString("dzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzd() As String
            Get
                Return ResourceManager.GetString("dzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dze() As String
            Get
                Return ResourceManager.GetString("dze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzf() As String
            Get
                Return ResourceManager.GetString("dzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzg() As String
            Get
                Return ResourceManager.GetString("dzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzh() As String
            Get
                Return ResourceManager.GetString("dzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzi() As String
            Get
                Return ResourceManager.GetString("dzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzj() As String
            Get
                Return ResourceManager.GetString("dzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzk() As String
            Get
                Return ResourceManager.GetString("dzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzl() As String
            Get
                Return ResourceManager.GetString("dzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzm() As String
            Get
                Return ResourceManager.GetString("dzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzn() As String
            Get
                Return ResourceManager.GetString("dzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzo() As String
            Get
                Return ResourceManager.GetString("dzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzp() As String
            Get
                Return ResourceManager.GetString("dzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzq() As String
            Get
                Return ResourceManager.GetString("dzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzr() As String
            Get
                Return ResourceManager.GetString("dzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzs() As String
            Get
                Return ResourceManager.GetString("dzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzt() As String
            Get
                Return ResourceManager.GetString("dzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzu() As String
            Get
                Return ResourceManager.GetString("dzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzv() As String
            Get
                Return ResourceManager.GetString("dzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzw() As String
            Get
                Return ResourceManager.GetString("dzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzx() As String
            Get
                Return ResourceManager.GetString("dzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzy() As String
            Get
                Return ResourceManager.GetString("dzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property dzz() As String
            Get
                Return ResourceManager.GetString("dzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property E() As String
            Get
                Return ResourceManager.GetString("E", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaa() As String
            Get
                Return ResourceManager.GetString("eaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eab() As String
            Get
                Return ResourceManager.GetString("eab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eac() As String
            Get
                Return ResourceManager.GetString("eac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ead() As String
            Get
                Return ResourceManager.GetString("ead", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eae() As String
            Get
                Return ResourceManager.GetString("eae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaf() As String
            Get
                Return ResourceManager.GetString("eaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eag() As String
            Get
                Return ResourceManager.GetString("eag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eah() As String
            Get
                Return ResourceManager.GetString("eah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eai() As String
            Get
                Return ResourceManager.GetString("eai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaj() As String
            Get
                Return ResourceManager.GetString("eaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eak() As String
            Get
                Return ResourceManager.GetString("eak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eal() As String
            Get
                Return ResourceManager.GetString("eal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eam() As String
            Get
                Return ResourceManager.GetString("eam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ean() As String
            Get
                Return ResourceManager.GetString("ean", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eao() As String
            Get
                Return ResourceManager.GetString("eao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eap() As String
            Get
                Return ResourceManager.GetString("eap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaq() As String
            Get
                Return ResourceManager.GetString("eaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ear() As String
            Get
                Return ResourceManager.GetString("ear", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eas() As String
            Get
                Return ResourceManager.GetString("eas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eat() As String
            Get
                Return ResourceManager.GetString("eat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eau() As String
            Get
                Return ResourceManager.GetString("eau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eav() As String
            Get
                Return ResourceManager.GetString("eav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaw() As String
            Get
                Return ResourceManager.GetString("eaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eax() As String
            Get
                Return ResourceManager.GetString("eax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eay() As String
            Get
                Return ResourceManager.GetString("eay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eaz() As String
            Get
                Return ResourceManager.GetString("eaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eba() As String
            Get
                Return ResourceManager.GetString("eba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebb() As String
            Get
                Return ResourceManager.GetString("ebb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebc() As String
            Get
                Return ResourceManager.GetString("ebc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebd() As String
            Get
                Return ResourceManager.GetString("ebd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebe() As String
            Get
                Return ResourceManager.GetString("ebe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebf() As String
            Get
                Return ResourceManager.GetString("ebf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebg() As String
            Get
                Return ResourceManager.GetString("ebg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebh() As String
            Get
                Return ResourceManager.GetString("ebh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebi() As String
            Get
                Return ResourceManager.GetString("ebi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebj() As String
            Get
                Return ResourceManager.GetString("ebj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebk() As String
            Get
                Return ResourceManager.GetString("ebk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebl() As String
            Get
                Return ResourceManager.GetString("ebl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebm() As String
            Get
                Return ResourceManager.GetString("ebm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebn() As String
            Get
                Return ResourceManager.GetString("ebn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebo() As String
            Get
                Return ResourceManager.GetString("ebo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebp() As String
            Get
                Return ResourceManager.GetString("ebp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebq() As String
            Get
                Return ResourceManager.GetString("ebq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebr() As String
            Get
                Return ResourceManager.GetString("ebr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebs() As String
            Get
                Return ResourceManager.GetString("ebs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebt() As String
            Get
                Return ResourceManager.GetString("ebt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebu() As String
            Get
                Return ResourceManager.GetString("ebu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebv() As String
            Get
                Return ResourceManager.GetString("ebv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebw() As String
            Get
                Return ResourceManager.GetString("ebw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebx() As String
            Get
                Return ResourceManager.GetString("ebx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eby() As String
            Get
                Return ResourceManager.GetString("eby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ebz() As String
            Get
                Return ResourceManager.GetString("ebz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eca() As String
            Get
                Return ResourceManager.GetString("eca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecb() As String
            Get
                Return ResourceManager.GetString("ecb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecc() As String
            Get
                Return ResourceManager.GetString("ecc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecd() As String
            Get
                Return ResourceManager.GetString("ecd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ece() As String
            Get
                Return ResourceManager.GetString("ece", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecf() As String
            Get
                Return ResourceManager.GetString("ecf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecg() As String
            Get
                Return ResourceManager.GetString("ecg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ech() As String
            Get
                Return ResourceManager.GetString("ech", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eci() As String
            Get
                Return ResourceManager.GetString("eci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecj() As String
            Get
                Return ResourceManager.GetString("ecj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eck() As String
            Get
                Return ResourceManager.GetString("eck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecl() As String
            Get
                Return ResourceManager.GetString("ecl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecm() As String
            Get
                Return ResourceManager.GetString("ecm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecn() As String
            Get
                Return ResourceManager.GetString("ecn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eco() As String
            Get
                Return ResourceManager.GetString("eco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecp() As String
            Get
                Return ResourceManager.GetString("ecp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecq() As String
            Get
                Return ResourceManager.GetString("ecq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecr() As String
            Get
                Return ResourceManager.GetString("ecr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecs() As String
            Get
                Return ResourceManager.GetString("ecs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ect() As String
            Get
                Return ResourceManager.GetString("ect", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecu() As String
            Get
                Return ResourceManager.GetString("ecu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecv() As String
            Get
                Return ResourceManager.GetString("ecv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecw() As String
            Get
                Return ResourceManager.GetString("ecw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecx() As String
            Get
                Return ResourceManager.GetString("ecx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecy() As String
            Get
                Return ResourceManager.GetString("ecy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ecz() As String
            Get
                Return ResourceManager.GetString("ecz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eda() As String
            Get
                Return ResourceManager.GetString("eda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edb() As String
            Get
                Return ResourceManager.GetString("edb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edc() As String
            Get
                Return ResourceManager.GetString("edc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edd() As String
            Get
                Return ResourceManager.GetString("edd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ede() As String
            Get
                Return ResourceManager.GetString("ede", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edf() As String
            Get
                Return ResourceManager.GetString("edf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edg() As String
            Get
                Return ResourceManager.GetString("edg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edh() As String
            Get
                Return ResourceManager.GetString("edh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edi() As String
            Get
                Return ResourceManager.GetString("edi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edj() As String
            Get
                Return ResourceManager.GetString("edj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edk() As String
            Get
                Return ResourceManager.GetString("edk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edl() As String
            Get
                Return ResourceManager.GetString("edl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edm() As String
            Get
                Return ResourceManager.GetString("edm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edn() As String
            Get
                Return ResourceManager.GetString("edn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edo() As String
            Get
                Return ResourceManager.GetString("edo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edp() As String
            Get
                Return ResourceManager.GetString("edp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edq() As String
            Get
                Return ResourceManager.GetString("edq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edr() As String
            Get
                Return ResourceManager.GetString("edr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eds() As String
            Get
                Return ResourceManager.GetString("eds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edt() As String
            Get
                Return ResourceManager.GetString("edt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edu() As String
            Get
                Return ResourceManager.GetString("edu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edv() As String
            Get
                Return ResourceManager.GetString("edv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edw() As String
            Get
                Return ResourceManager.GetString("edw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edx() As String
            Get
                Return ResourceManager.GetString("edx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edy() As String
            Get
                Return ResourceManager.GetString("edy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property edz() As String
            Get
                Return ResourceManager.GetString("edz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eea() As String
            Get
                Return ResourceManager.GetString("eea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeb() As String
            Get
                Return ResourceManager.GetString("eeb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eec() As String
            Get
                Return ResourceManager.GetString("eec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eed() As String
            Get
                Return ResourceManager.GetString("eed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eee() As String
            Get
                Return ResourceManager.GetString("eee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eef() As String
            Get
                Return ResourceManager.GetString("eef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeg() As String
            Get
                Return ResourceManager.GetString("eeg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeh() As String
            Get
                Return ResourceManager.GetString("eeh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eei() As String
            Get
                Return ResourceManager.GetString("eei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eej() As String
            Get
                Return ResourceManager.GetString("eej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eek() As String
            Get
                Return ResourceManager.GetString("eek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eel() As String
            Get
                Return ResourceManager.GetString("eel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eem() As String
            Get
                Return ResourceManager.GetString("eem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property een() As String
            Get
                Return ResourceManager.GetString("een", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeo() As String
            Get
                Return ResourceManager.GetString("eeo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eep() As String
            Get
                Return ResourceManager.GetString("eep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeq() As String
            Get
                Return ResourceManager.GetString("eeq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eer() As String
            Get
                Return ResourceManager.GetString("eer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ees() As String
            Get
                Return ResourceManager.GetString("ees", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eet() As String
            Get
                Return ResourceManager.GetString("eet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eeu() As String
            Get
                Return ResourceManager.GetString("eeu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eev() As String
            Get
                Return ResourceManager.GetString("eev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eew() As String
            Get
                Return ResourceManager.GetString("eew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eex() As String
            Get
                Return ResourceManager.GetString("eex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eey() As String
            Get
                Return ResourceManager.GetString("eey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eez() As String
            Get
                Return ResourceManager.GetString("eez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efa() As String
            Get
                Return ResourceManager.GetString("efa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efb() As String
            Get
                Return ResourceManager.GetString("efb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efc() As String
            Get
                Return ResourceManager.GetString("efc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efd() As String
            Get
                Return ResourceManager.GetString("efd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efe() As String
            Get
                Return ResourceManager.GetString("efe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eff() As String
            Get
                Return ResourceManager.GetString("eff", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efg() As String
            Get
                Return ResourceManager.GetString("efg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efh() As String
            Get
                Return ResourceManager.GetString("efh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efi() As String
            Get
                Return ResourceManager.GetString("efi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efj() As String
            Get
                Return ResourceManager.GetString("efj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efk() As String
            Get
                Return ResourceManager.GetString("efk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efl() As String
            Get
                Return ResourceManager.GetString("efl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efm() As String
            Get
                Return ResourceManager.GetString("efm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efn() As String
            Get
                Return ResourceManager.GetString("efn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efo() As String
            Get
                Return ResourceManager.GetString("efo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efp() As String
            Get
                Return ResourceManager.GetString("efp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efq() As String
            Get
                Return ResourceManager.GetString("efq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efr() As String
            Get
                Return ResourceManager.GetString("efr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efs() As String
            Get
                Return ResourceManager.GetString("efs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eft() As String
            Get
                Return ResourceManager.GetString("eft", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efu() As String
            Get
                Return ResourceManager.GetString("efu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efv() As String
            Get
                Return ResourceManager.GetString("efv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efw() As String
            Get
                Return ResourceManager.GetString("efw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efx() As String
            Get
                Return ResourceManager.GetString("efx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efy() As String
            Get
                Return ResourceManager.GetString("efy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property efz() As String
            Get
                Return ResourceManager.GetString("efz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ege() As String
            Get
                Return ResourceManager.GetString("ege", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egh() As String
            Get
                Return ResourceManager.GetString("egh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egl() As String
            Get
                Return ResourceManager.GetString("egl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egn() As String
            Get
                Return ResourceManager.GetString("egn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egp() As String
            Get
                Return ResourceManager.GetString("egp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egs() As String
            Get
                Return ResourceManager.GetString("egs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property egy() As String
            Get
                Return ResourceManager.GetString("egy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehg() As String
            Get
                Return ResourceManager.GetString("ehg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehh() As String
            Get
                Return ResourceManager.GetString("ehh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehi() As String
            Get
                Return ResourceManager.GetString("ehi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehj() As String
            Get
                Return ResourceManager.GetString("ehj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehk() As String
            Get
                Return ResourceManager.GetString("ehk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehl() As String
            Get
                Return ResourceManager.GetString("ehl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehm() As String
            Get
                Return ResourceManager.GetString("ehm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehn() As String
            Get
                Return ResourceManager.GetString("ehn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eho() As String
            Get
                Return ResourceManager.GetString("eho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehp() As String
            Get
                Return ResourceManager.GetString("ehp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehq() As String
            Get
                Return ResourceManager.GetString("ehq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehr() As String
            Get
                Return ResourceManager.GetString("ehr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehs() As String
            Get
                Return ResourceManager.GetString("ehs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eht() As String
            Get
                Return ResourceManager.GetString("eht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehu() As String
            Get
                Return ResourceManager.GetString("ehu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehv() As String
            Get
                Return ResourceManager.GetString("ehv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehw() As String
            Get
                Return ResourceManager.GetString("ehw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehx() As String
            Get
                Return ResourceManager.GetString("ehx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehy() As String
            Get
                Return ResourceManager.GetString("ehy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ehz() As String
            Get
                Return ResourceManager.GetString("ehz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eia() As String
            Get
                Return ResourceManager.GetString("eia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eib() As String
            Get
                Return ResourceManager.GetString("eib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eic() As String
            Get
                Return ResourceManager.GetString("eic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eid() As String
            Get
                Return ResourceManager.GetString("eid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eie() As String
            Get
                Return ResourceManager.GetString("eie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eif() As String
            Get
                Return ResourceManager.GetString("eif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eig() As String
            Get
                Return ResourceManager.GetString("eig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eih() As String
            Get
                Return ResourceManager.GetString("eih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eii() As String
            Get
                Return ResourceManager.GetString("eii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eij() As String
            Get
                Return ResourceManager.GetString("eij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eik() As String
            Get
                Return ResourceManager.GetString("eik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eil() As String
            Get
                Return ResourceManager.GetString("eil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eim() As String
            Get
                Return ResourceManager.GetString("eim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ein() As String
            Get
                Return ResourceManager.GetString("ein", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eio() As String
            Get
                Return ResourceManager.GetString("eio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eip() As String
            Get
                Return ResourceManager.GetString("eip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiq() As String
            Get
                Return ResourceManager.GetString("eiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eir() As String
            Get
                Return ResourceManager.GetString("eir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eis() As String
            Get
                Return ResourceManager.GetString("eis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eit() As String
            Get
                Return ResourceManager.GetString("eit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiu() As String
            Get
                Return ResourceManager.GetString("eiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiv() As String
            Get
                Return ResourceManager.GetString("eiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiw() As String
            Get
                Return ResourceManager.GetString("eiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eix() As String
            Get
                Return ResourceManager.GetString("eix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eiy() As String
            Get
                Return ResourceManager.GetString("eiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejg() As String
            Get
                Return ResourceManager.GetString("ejg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejq() As String
            Get
                Return ResourceManager.GetString("ejq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejr() As String
            Get
                Return ResourceManager.GetString("ejr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejs() As String
            Get
                Return ResourceManager.GetString("ejs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ejt() As String
            Get
                Return ResourceManager.GetString("ejt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ekf() As String
            Get
                Return ResourceManager.GetString("ekf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText10() As String
            Get
                Return ResourceManager.GetString("EkPsFileText10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText11() As String
            Get
                Return ResourceManager.GetString("EkPsFileText11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText12() As String
            Get
                Return ResourceManager.GetString("EkPsFileText12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText4() As String
            Get
                Return ResourceManager.GetString("EkPsFileText4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText5() As String
            Get
                Return ResourceManager.GetString("EkPsFileText5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText6() As String
            Get
                Return ResourceManager.GetString("EkPsFileText6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText7() As String
            Get
                Return ResourceManager.GetString("EkPsFileText7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText8() As String
            Get
                Return ResourceManager.GetString("EkPsFileText8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EkPsFileText9() As String
            Get
                Return ResourceManager.GetString("EkPsFileText9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property enb() As String
            Get
                Return ResourceManager.GetString("enb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epp() As String
            Get
                Return ResourceManager.GetString("epp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epq() As String
            Get
                Return ResourceManager.GetString("epq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ept() As String
            Get
                Return ResourceManager.GetString("ept", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epw() As String
            Get
                Return ResourceManager.GetString("epw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epx() As String
            Get
                Return ResourceManager.GetString("epx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epy() As String
            Get
                Return ResourceManager.GetString("epy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property epz() As String
            Get
                Return ResourceManager.GetString("epz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqa() As String
            Get
                Return ResourceManager.GetString("eqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqb() As String
            Get
                Return ResourceManager.GetString("eqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqc() As String
            Get
                Return ResourceManager.GetString("eqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqd() As String
            Get
                Return ResourceManager.GetString("eqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqe() As String
            Get
                Return ResourceManager.GetString("eqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqf() As String
            Get
                Return ResourceManager.GetString("eqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqg() As String
            Get
                Return ResourceManager.GetString("eqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqh() As String
            Get
                Return ResourceManager.GetString("eqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqi() As String
            Get
                Return ResourceManager.GetString("eqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqj() As String
            Get
                Return ResourceManager.GetString("eqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqk() As String
            Get
                Return ResourceManager.GetString("eqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eql() As String
            Get
                Return ResourceManager.GetString("eql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqm() As String
            Get
                Return ResourceManager.GetString("eqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqn() As String
            Get
                Return ResourceManager.GetString("eqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqo() As String
            Get
                Return ResourceManager.GetString("eqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqq() As String
            Get
                Return ResourceManager.GetString("eqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqr() As String
            Get
                Return ResourceManager.GetString("eqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eqs() As String
            Get
                Return ResourceManager.GetString("eqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erb() As String
            Get
                Return ResourceManager.GetString("erb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erc() As String
            Get
                Return ResourceManager.GetString("erc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ere() As String
            Get
                Return ResourceManager.GetString("ere", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erk() As String
            Get
                Return ResourceManager.GetString("erk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erq() As String
            Get
                Return ResourceManager.GetString("erq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ERR_C_00032() As String
            Get
                Return ResourceManager.GetString("ERR_C_00032", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_cap_regist_ryokin() As String
            Get
                Return ResourceManager.GetString("err_cap_regist_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_msg_regist_ryokin() As String
            Get
                Return ResourceManager.GetString("err_msg_regist_ryokin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property err_same_ryokin_code() As String
            Get
                Return ResourceManager.GetString("err_same_ryokin_code", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property erx() As String
            Get
                Return ResourceManager.GetString("erx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property esp() As String
            Get
                Return ResourceManager.GetString("esp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ett() As String
            Get
                Return ResourceManager.GetString("ett", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_HIGH() As String
            Get
                Return ResourceManager.GetString("EVAL_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_LOW() As String
            Get
                Return ResourceManager.GetString("EVAL_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property EVAL_NRML() As String
            Get
                Return ResourceManager.GetString("EVAL_NRML", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evt() As String
            Get
                Return ResourceManager.GetString("evt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evu() As String
            Get
                Return ResourceManager.GetString("evu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evv() As String
            Get
                Return ResourceManager.GetString("evv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evw() As String
            Get
                Return ResourceManager.GetString("evw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evx() As String
            Get
                Return ResourceManager.GetString("evx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evy() As String
            Get
                Return ResourceManager.GetString("evy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property evz() As String
            Get
                Return ResourceManager.GetString("evz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ew() As String
            Get
                Return ResourceManager.GetString("ew", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewa() As String
            Get
                Return ResourceManager.GetString("ewa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewb() As String
            Get
                Return ResourceManager.GetString("ewb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewc() As String
            Get
                Return ResourceManager.GetString("ewc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewd() As String
            Get
                Return ResourceManager.GetString("ewd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewe() As String
            Get
                Return ResourceManager.GetString("ewe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewh() As String
            Get
                Return ResourceManager.GetString("ewh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewi() As String
            Get
                Return ResourceManager.GetString("ewi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewl() As String
            Get
                Return ResourceManager.GetString("ewl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewm() As String
            Get
                Return ResourceManager.GetString("ewm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewn() As String
            Get
                Return ResourceManager.GetString("ewn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewo() As String
            Get
                Return ResourceManager.GetString("ewo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewp() As String
            Get
                Return ResourceManager.GetString("ewp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewq() As String
            Get
                Return ResourceManager.GetString("ewq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ews() As String
            Get
                Return ResourceManager.GetString("ews", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewx() As String
            Get
                Return ResourceManager.GetString("ewx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewy() As String
            Get
                Return ResourceManager.GetString("ewy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ewz() As String
            Get
                Return ResourceManager.GetString("ewz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exa() As String
            Get
                Return ResourceManager.GetString("exa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exb() As String
            Get
                Return ResourceManager.GetString("exb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exc() As String
            Get
                Return ResourceManager.GetString("exc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exd() As String
            Get
                Return ResourceManager.GetString("exd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exi() As String
            Get
                Return ResourceManager.GetString("exi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exj() As String
            Get
                Return ResourceManager.GetString("exj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exr() As String
            Get
                Return ResourceManager.GetString("exr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exs() As String
            Get
                Return ResourceManager.GetString("exs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ext() As String
            Get
                Return ResourceManager.GetString("ext", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exu() As String
            Get
                Return ResourceManager.GetString("exu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exv() As String
            Get
                Return ResourceManager.GetString("exv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exw() As String
            Get
                Return ResourceManager.GetString("exw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exx() As String
            Get
                Return ResourceManager.GetString("exx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exy() As String
            Get
                Return ResourceManager.GetString("exy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property exz() As String
            Get
                Return ResourceManager.GetString("exz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyg() As String
            Get
                Return ResourceManager.GetString("eyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyh() As String
            Get
                Return ResourceManager.GetString("eyh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyi() As String
            Get
                Return ResourceManager.GetString("eyi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyj() As String
            Get
                Return ResourceManager.GetString("eyj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyk() As String
            Get
                Return ResourceManager.GetString("eyk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyl() As String
            Get
                Return ResourceManager.GetString("eyl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eym() As String
            Get
                Return ResourceManager.GetString("eym", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyn() As String
            Get
                Return ResourceManager.GetString("eyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyo() As String
            Get
                Return ResourceManager.GetString("eyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyp() As String
            Get
                Return ResourceManager.GetString("eyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyq() As String
            Get
                Return ResourceManager.GetString("eyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyr() As String
            Get
                Return ResourceManager.GetString("eyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eys() As String
            Get
                Return ResourceManager.GetString("eys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyt() As String
            Get
                Return ResourceManager.GetString("eyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyu() As String
            Get
                Return ResourceManager.GetString("eyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyv() As String
            Get
                Return ResourceManager.GetString("eyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyw() As String
            Get
                Return ResourceManager.GetString("eyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyx() As String
            Get
                Return ResourceManager.GetString("eyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyy() As String
            Get
                Return ResourceManager.GetString("eyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eyz() As String
            Get
                Return ResourceManager.GetString("eyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eza() As String
            Get
                Return ResourceManager.GetString("eza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezb() As String
            Get
                Return ResourceManager.GetString("ezb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezc() As String
            Get
                Return ResourceManager.GetString("ezc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezd() As String
            Get
                Return ResourceManager.GetString("ezd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property eze() As String
            Get
                Return ResourceManager.GetString("eze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezf() As String
            Get
                Return ResourceManager.GetString("ezf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezg() As String
            Get
                Return ResourceManager.GetString("ezg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezh() As String
            Get
                Return ResourceManager.GetString("ezh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezi() As String
            Get
                Return ResourceManager.GetString("ezi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezj() As String
            Get
                Return ResourceManager.GetString("ezj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezk() As String
            Get
                Return ResourceManager.GetString("ezk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezl() As String
            Get
                Return ResourceManager.GetString("ezl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezm() As String
            Get
                Return ResourceManager.GetString("ezm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezn() As String
            Get
                Return ResourceManager.GetString("ezn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezo() As String
            Get
                Return ResourceManager.GetString("ezo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezp() As String
            Get
                Return ResourceManager.GetString("ezp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezq() As String
            Get
                Return ResourceManager.GetString("ezq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezr() As String
            Get
                Return ResourceManager.GetString("ezr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezs() As String
            Get
                Return ResourceManager.GetString("ezs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezt() As String
            Get
                Return ResourceManager.GetString("ezt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ezu() As String
            Get
                Return ResourceManager.GetString("ezu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property F() As String
            Get
                Return ResourceManager.GetString("F", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcg() As String
            Get
                Return ResourceManager.GetString("fcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fch() As String
            Get
                Return ResourceManager.GetString("fch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fci() As String
            Get
                Return ResourceManager.GetString("fci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcj() As String
            Get
                Return ResourceManager.GetString("fcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fck() As String
            Get
                Return ResourceManager.GetString("fck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcl() As String
            Get
                Return ResourceManager.GetString("fcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcm() As String
            Get
                Return ResourceManager.GetString("fcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcn() As String
            Get
                Return ResourceManager.GetString("fcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fco() As String
            Get
                Return ResourceManager.GetString("fco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcp() As String
            Get
                Return ResourceManager.GetString("fcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcq() As String
            Get
                Return ResourceManager.GetString("fcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcr() As String
            Get
                Return ResourceManager.GetString("fcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcs() As String
            Get
                Return ResourceManager.GetString("fcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fct() As String
            Get
                Return ResourceManager.GetString("fct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcu() As String
            Get
                Return ResourceManager.GetString("fcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcv() As String
            Get
                Return ResourceManager.GetString("fcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcw() As String
            Get
                Return ResourceManager.GetString("fcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcx() As String
            Get
                Return ResourceManager.GetString("fcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcy() As String
            Get
                Return ResourceManager.GetString("fcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fcz() As String
            Get
                Return ResourceManager.GetString("fcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fda() As String
            Get
                Return ResourceManager.GetString("fda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdb() As String
            Get
                Return ResourceManager.GetString("fdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdc() As String
            Get
                Return ResourceManager.GetString("fdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdd() As String
            Get
                Return ResourceManager.GetString("fdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fde() As String
            Get
                Return ResourceManager.GetString("fde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdf() As String
            Get
                Return ResourceManager.GetString("fdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdg() As String
            Get
                Return ResourceManager.GetString("fdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdh() As String
            Get
                Return ResourceManager.GetString("fdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdi() As String
            Get
                Return ResourceManager.GetString("fdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdj() As String
            Get
                Return ResourceManager.GetString("fdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdk() As String
            Get
                Return ResourceManager.GetString("fdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdl() As String
            Get
                Return ResourceManager.GetString("fdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdm() As String
            Get
                Return ResourceManager.GetString("fdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdn() As String
            Get
                Return ResourceManager.GetString("fdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdo() As String
            Get
                Return ResourceManager.GetString("fdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdp() As String
            Get
                Return ResourceManager.GetString("fdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdq() As String
            Get
                Return ResourceManager.GetString("fdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdr() As String
            Get
                Return ResourceManager.GetString("fdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fds() As String
            Get
                Return ResourceManager.GetString("fds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdt() As String
            Get
                Return ResourceManager.GetString("fdt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdu() As String
            Get
                Return ResourceManager.GetString("fdu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdv() As String
            Get
                Return ResourceManager.GetString("fdv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdw() As String
            Get
                Return ResourceManager.GetString("fdw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdx() As String
            Get
                Return ResourceManager.GetString("fdx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdy() As String
            Get
                Return ResourceManager.GetString("fdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fdz() As String
            Get
                Return ResourceManager.GetString("fdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fea() As String
            Get
                Return ResourceManager.GetString("fea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feb() As String
            Get
                Return ResourceManager.GetString("feb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fec() As String
            Get
                Return ResourceManager.GetString("fec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fed() As String
            Get
                Return ResourceManager.GetString("fed", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fee() As String
            Get
                Return ResourceManager.GetString("fee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fef() As String
            Get
                Return ResourceManager.GetString("fef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feg() As String
            Get
                Return ResourceManager.GetString("feg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feh() As String
            Get
                Return ResourceManager.GetString("feh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fei() As String
            Get
                Return ResourceManager.GetString("fei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fej() As String
            Get
                Return ResourceManager.GetString("fej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fek() As String
            Get
                Return ResourceManager.GetString("fek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fel() As String
            Get
                Return ResourceManager.GetString("fel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fem() As String
            Get
                Return ResourceManager.GetString("fem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fen() As String
            Get
                Return ResourceManager.GetString("fen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feo() As String
            Get
                Return ResourceManager.GetString("feo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fep() As String
            Get
                Return ResourceManager.GetString("fep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feq() As String
            Get
                Return ResourceManager.GetString("feq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fer() As String
            Get
                Return ResourceManager.GetString("fer", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fes() As String
            Get
                Return ResourceManager.GetString("fes", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fet() As String
            Get
                Return ResourceManager.GetString("fet", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property feu() As String
            Get
                Return ResourceManager.GetString("feu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fev() As String
            Get
                Return ResourceManager.GetString("fev", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property few() As String
            Get
                Return ResourceManager.GetString("few", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fex() As String
            Get
                Return ResourceManager.GetString("fex", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fey() As String
            Get
                Return ResourceManager.GetString("fey", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fez() As String
            Get
                Return ResourceManager.GetString("fez", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ffa() As String
            Get
                Return ResourceManager.GetString("ffa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fg() As String
            Get
                Return ResourceManager.GetString("fg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fho() As String
            Get
                Return ResourceManager.GetString("fho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhp() As String
            Get
                Return ResourceManager.GetString("fhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhq() As String
            Get
                Return ResourceManager.GetString("fhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhr() As String
            Get
                Return ResourceManager.GetString("fhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhs() As String
            Get
                Return ResourceManager.GetString("fhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fht() As String
            Get
                Return ResourceManager.GetString("fht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhu() As String
            Get
                Return ResourceManager.GetString("fhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhv() As String
            Get
                Return ResourceManager.GetString("fhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhw() As String
            Get
                Return ResourceManager.GetString("fhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhx() As String
            Get
                Return ResourceManager.GetString("fhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fhz() As String
            Get
                Return ResourceManager.GetString("fhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fib() As String
            Get
                Return ResourceManager.GetString("fib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fis() As String
            Get
                Return ResourceManager.GetString("fis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fit() As String
            Get
                Return ResourceManager.GetString("fit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiu() As String
            Get
                Return ResourceManager.GetString("fiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiv() As String
            Get
                Return ResourceManager.GetString("fiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiw() As String
            Get
                Return ResourceManager.GetString("fiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fix() As String
            Get
                Return ResourceManager.GetString("fix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiy() As String
            Get
                Return ResourceManager.GetString("fiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fiz() As String
            Get
                Return ResourceManager.GetString("fiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fja() As String
            Get
                Return ResourceManager.GetString("fja", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fjb() As String
            Get
                Return ResourceManager.GetString("fjb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkl() As String
            Get
                Return ResourceManager.GetString("fkl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkm() As String
            Get
                Return ResourceManager.GetString("fkm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkn() As String
            Get
                Return ResourceManager.GetString("fkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fko() As String
            Get
                Return ResourceManager.GetString("fko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkp() As String
            Get
                Return ResourceManager.GetString("fkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkq() As String
            Get
                Return ResourceManager.GetString("fkq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkr() As String
            Get
                Return ResourceManager.GetString("fkr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fks() As String
            Get
                Return ResourceManager.GetString("fks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkt() As String
            Get
                Return ResourceManager.GetString("fkt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fku() As String
            Get
                Return ResourceManager.GetString("fku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkv() As String
            Get
                Return ResourceManager.GetString("fkv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkw() As String
            Get
                Return ResourceManager.GetString("fkw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkx() As String
            Get
                Return ResourceManager.GetString("fkx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fky() As String
            Get
                Return ResourceManager.GetString("fky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fkz() As String
            Get
                Return ResourceManager.GetString("fkz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fla() As String
            Get
                Return ResourceManager.GetString("fla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flb() As String
            Get
                Return ResourceManager.GetString("flb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flc() As String
            Get
                Return ResourceManager.GetString("flc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fld() As String
            Get
                Return ResourceManager.GetString("fld", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm1() As String
            Get
                Return ResourceManager.GetString("FldDm1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm2() As String
            Get
                Return ResourceManager.GetString("FldDm2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm3() As String
            Get
                Return ResourceManager.GetString("FldDm3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm4() As String
            Get
                Return ResourceManager.GetString("FldDm4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FldDm5() As String
            Get
                Return ResourceManager.GetString("FldDm5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fle() As String
            Get
                Return ResourceManager.GetString("fle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flf() As String
            Get
                Return ResourceManager.GetString("flf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flg() As String
            Get
                Return ResourceManager.GetString("flg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flh() As String
            Get
                Return ResourceManager.GetString("flh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fli() As String
            Get
                Return ResourceManager.GetString("fli", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property flp() As String
            Get
                Return ResourceManager.GetString("flp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fmr() As String
            Get
                Return ResourceManager.GetString("fmr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_CREATE_MSG1() As String
            Get
                Return ResourceManager.GetString("FOLDER_CREATE_MSG1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_CREATE_MSG2() As String
            Get
                Return ResourceManager.GetString("FOLDER_CREATE_MSG2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_IS_USED() As String
            Get
                Return ResourceManager.GetString("FOLDER_IS_USED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property FOLDER_WHICH_DO_YOU_SELECT() As String
            Get
                Return ResourceManager.GetString("FOLDER_WHICH_DO_YOU_SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fqi() As String
            Get
                Return ResourceManager.GetString("fqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fsk() As String
            Get
                Return ResourceManager.GetString("fsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fth() As String
            Get
                Return ResourceManager.GetString("fth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fux() As String
            Get
                Return ResourceManager.GetString("fux", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fuz() As String
            Get
                Return ResourceManager.GetString("fuz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwa() As String
            Get
                Return ResourceManager.GetString("fwa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwb() As String
            Get
                Return ResourceManager.GetString("fwb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwc() As String
            Get
                Return ResourceManager.GetString("fwc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwd() As String
            Get
                Return ResourceManager.GetString("fwd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwe() As String
            Get
                Return ResourceManager.GetString("fwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwf() As String
            Get
                Return ResourceManager.GetString("fwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fwg() As String
            Get
                Return ResourceManager.GetString("fwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxb() As String
            Get
                Return ResourceManager.GetString("fxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxn() As String
            Get
                Return ResourceManager.GetString("fxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxo() As String
            Get
                Return ResourceManager.GetString("fxo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxp() As String
            Get
                Return ResourceManager.GetString("fxp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxq() As String
            Get
                Return ResourceManager.GetString("fxq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxr() As String
            Get
                Return ResourceManager.GetString("fxr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxs() As String
            Get
                Return ResourceManager.GetString("fxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fxt() As String
            Get
                Return ResourceManager.GetString("fxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyc() As String
            Get
                Return ResourceManager.GetString("fyc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyd() As String
            Get
                Return ResourceManager.GetString("fyd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fye() As String
            Get
                Return ResourceManager.GetString("fye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyf() As String
            Get
                Return ResourceManager.GetString("fyf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyg() As String
            Get
                Return ResourceManager.GetString("fyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyh() As String
            Get
                Return ResourceManager.GetString("fyh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyi() As String
            Get
                Return ResourceManager.GetString("fyi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyj() As String
            Get
                Return ResourceManager.GetString("fyj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyw() As String
            Get
                Return ResourceManager.GetString("fyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyx() As String
            Get
                Return ResourceManager.GetString("fyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyy() As String
            Get
                Return ResourceManager.GetString("fyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fyz() As String
            Get
                Return ResourceManager.GetString("fyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fza() As String
            Get
                Return ResourceManager.GetString("fza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property fzh() As String
            Get
                Return ResourceManager.GetString("fzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gaq() As String
            Get
                Return ResourceManager.GetString("gaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbj() As String
            Get
                Return ResourceManager.GetString("gbj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbk() As String
            Get
                Return ResourceManager.GetString("gbk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbl() As String
            Get
                Return ResourceManager.GetString("gbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gblCLINIC_LG() As String
            Get
                Return ResourceManager.GetString("gblCLINIC_LG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbm() As String
            Get
                Return ResourceManager.GetString("gbm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbn() As String
            Get
                Return ResourceManager.GetString("gbn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbo() As String
            Get
                Return ResourceManager.GetString("gbo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbp() As String
            Get
                Return ResourceManager.GetString("gbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbq() As String
            Get
                Return ResourceManager.GetString("gbq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbr() As String
            Get
                Return ResourceManager.GetString("gbr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbs() As String
            Get
                Return ResourceManager.GetString("gbs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbt() As String
            Get
                Return ResourceManager.GetString("gbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbu() As String
            Get
                Return ResourceManager.GetString("gbu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbv() As String
            Get
                Return ResourceManager.GetString("gbv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbw() As String
            Get
                Return ResourceManager.GetString("gbw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbx() As String
            Get
                Return ResourceManager.GetString("gbx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gby() As String
            Get
                Return ResourceManager.GetString("gby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gbz() As String
            Get
                Return ResourceManager.GetString("gbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gca() As String
            Get
                Return ResourceManager.GetString("gca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcb() As String
            Get
                Return ResourceManager.GetString("gcb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcc() As String
            Get
                Return ResourceManager.GetString("gcc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcd() As String
            Get
                Return ResourceManager.GetString("gcd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gce() As String
            Get
                Return ResourceManager.GetString("gce", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcf() As String
            Get
                Return ResourceManager.GetString("gcf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcg() As String
            Get
                Return ResourceManager.GetString("gcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gch() As String
            Get
                Return ResourceManager.GetString("gch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gci() As String
            Get
                Return ResourceManager.GetString("gci", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcj() As String
            Get
                Return ResourceManager.GetString("gcj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gck() As String
            Get
                Return ResourceManager.GetString("gck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcl() As String
            Get
                Return ResourceManager.GetString("gcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcm() As String
            Get
                Return ResourceManager.GetString("gcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcn() As String
            Get
                Return ResourceManager.GetString("gcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gco() As String
            Get
                Return ResourceManager.GetString("gco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcp() As String
            Get
                Return ResourceManager.GetString("gcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcq() As String
            Get
                Return ResourceManager.GetString("gcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcr() As String
            Get
                Return ResourceManager.GetString("gcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcs() As String
            Get
                Return ResourceManager.GetString("gcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gct() As String
            Get
                Return ResourceManager.GetString("gct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcu() As String
            Get
                Return ResourceManager.GetString("gcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcv() As String
            Get
                Return ResourceManager.GetString("gcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcw() As String
            Get
                Return ResourceManager.GetString("gcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcx() As String
            Get
                Return ResourceManager.GetString("gcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcy() As String
            Get
                Return ResourceManager.GetString("gcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gcz() As String
            Get
                Return ResourceManager.GetString("gcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gda() As String
            Get
                Return ResourceManager.GetString("gda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdb() As String
            Get
                Return ResourceManager.GetString("gdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdc() As String
            Get
                Return ResourceManager.GetString("gdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdd() As String
            Get
                Return ResourceManager.GetString("gdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gde() As String
            Get
                Return ResourceManager.GetString("gde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdf() As String
            Get
                Return ResourceManager.GetString("gdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdg() As String
            Get
                Return ResourceManager.GetString("gdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdh() As String
            Get
                Return ResourceManager.GetString("gdh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdi() As String
            Get
                Return ResourceManager.GetString("gdi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdj() As String
            Get
                Return ResourceManager.GetString("gdj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdk() As String
            Get
                Return ResourceManager.GetString("gdk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdl() As String
            Get
                Return ResourceManager.GetString("gdl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdm() As String
            Get
                Return ResourceManager.GetString("gdm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdn() As String
            Get
                Return ResourceManager.GetString("gdn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdo() As String
            Get
                Return ResourceManager.GetString("gdo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdp() As String
            Get
                Return ResourceManager.GetString("gdp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdq() As String
            Get
                Return ResourceManager.GetString("gdq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdr() As String
            Get
                Return ResourceManager.GetString("gdr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gds() As String
            Get
                Return ResourceManager.GetString("gds", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdt() As String
            Get
                Return ResourceManager.GetString("gdt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdu() As String
            Get
                Return ResourceManager.GetString("gdu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdv() As String
            Get
                Return ResourceManager.GetString("gdv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdw() As String
            Get
                Return ResourceManager.GetString("gdw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdx() As String
            Get
                Return ResourceManager.GetString("gdx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdy() As String
            Get
                Return ResourceManager.GetString("gdy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gdz() As String
            Get
                Return ResourceManager.GetString("gdz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gea() As String
            Get
                Return ResourceManager.GetString("gea", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geb() As String
            Get
                Return ResourceManager.GetString("geb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gec() As String
            Get
                Return ResourceManager.GetString("gec", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ged() As String
            Get
                Return ResourceManager.GetString("ged", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gee() As String
            Get
                Return ResourceManager.GetString("gee", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gef() As String
            Get
                Return ResourceManager.GetString("gef", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geg() As String
            Get
                Return ResourceManager.GetString("geg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geh() As String
            Get
                Return ResourceManager.GetString("geh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gei() As String
            Get
                Return ResourceManager.GetString("gei", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gej() As String
            Get
                Return ResourceManager.GetString("gej", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gek() As String
            Get
                Return ResourceManager.GetString("gek", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gel() As String
            Get
                Return ResourceManager.GetString("gel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gem() As String
            Get
                Return ResourceManager.GetString("gem", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gen() As String
            Get
                Return ResourceManager.GetString("gen", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geo() As String
            Get
                Return ResourceManager.GetString("geo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gep() As String
            Get
                Return ResourceManager.GetString("gep", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property geu() As String
            Get
                Return ResourceManager.GetString("geu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gfe() As String
            Get
                Return ResourceManager.GetString("gfe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gfs() As String
            Get
                Return ResourceManager.GetString("gfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gga() As String
            Get
                Return ResourceManager.GetString("gga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjo() As String
            Get
                Return ResourceManager.GetString("gjo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjp() As String
            Get
                Return ResourceManager.GetString("gjp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjq() As String
            Get
                Return ResourceManager.GetString("gjq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjr() As String
            Get
                Return ResourceManager.GetString("gjr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjs() As String
            Get
                Return ResourceManager.GetString("gjs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjt() As String
            Get
                Return ResourceManager.GetString("gjt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjv() As String
            Get
                Return ResourceManager.GetString("gjv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjx() As String
            Get
                Return ResourceManager.GetString("gjx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gjz() As String
            Get
                Return ResourceManager.GetString("gjz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkb() As String
            Get
                Return ResourceManager.GetString("gkb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkd() As String
            Get
                Return ResourceManager.GetString("gkd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkf() As String
            Get
                Return ResourceManager.GetString("gkf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkh() As String
            Get
                Return ResourceManager.GetString("gkh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkj() As String
            Get
                Return ResourceManager.GetString("gkj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkk() As String
            Get
                Return ResourceManager.GetString("gkk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkl() As String
            Get
                Return ResourceManager.GetString("gkl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkm() As String
            Get
                Return ResourceManager.GetString("gkm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkn() As String
            Get
                Return ResourceManager.GetString("gkn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gko() As String
            Get
                Return ResourceManager.GetString("gko", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkp() As String
            Get
                Return ResourceManager.GetString("gkp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkr() As String
            Get
                Return ResourceManager.GetString("gkr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkt() As String
            Get
                Return ResourceManager.GetString("gkt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gku() As String
            Get
                Return ResourceManager.GetString("gku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkv() As String
            Get
                Return ResourceManager.GetString("gkv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkw() As String
            Get
                Return ResourceManager.GetString("gkw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkx() As String
            Get
                Return ResourceManager.GetString("gkx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gky() As String
            Get
                Return ResourceManager.GetString("gky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gkz() As String
            Get
                Return ResourceManager.GetString("gkz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gla() As String
            Get
                Return ResourceManager.GetString("gla", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glb() As String
            Get
                Return ResourceManager.GetString("glb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glc() As String
            Get
                Return ResourceManager.GetString("glc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gld() As String
            Get
                Return ResourceManager.GetString("gld", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gle() As String
            Get
                Return ResourceManager.GetString("gle", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gll() As String
            Get
                Return ResourceManager.GetString("gll", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glm() As String
            Get
                Return ResourceManager.GetString("glm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gln() As String
            Get
                Return ResourceManager.GetString("gln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glo() As String
            Get
                Return ResourceManager.GetString("glo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glp() As String
            Get
                Return ResourceManager.GetString("glp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glq() As String
            Get
                Return ResourceManager.GetString("glq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glr() As String
            Get
                Return ResourceManager.GetString("glr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gls() As String
            Get
                Return ResourceManager.GetString("gls", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glt() As String
            Get
                Return ResourceManager.GetString("glt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glu() As String
            Get
                Return ResourceManager.GetString("glu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glv() As String
            Get
                Return ResourceManager.GetString("glv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glw() As String
            Get
                Return ResourceManager.GetString("glw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glx() As String
            Get
                Return ResourceManager.GetString("glx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gly() As String
            Get
                Return ResourceManager.GetString("gly", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property glz() As String
            Get
                Return ResourceManager.GetString("glz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gm() As String
            Get
                Return ResourceManager.GetString("gm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmf() As String
            Get
                Return ResourceManager.GetString("gmf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmg() As String
            Get
                Return ResourceManager.GetString("gmg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmh() As String
            Get
                Return ResourceManager.GetString("gmh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gmi() As String
            Get
                Return ResourceManager.GetString("gmi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gp() As String
            Get
                Return ResourceManager.GetString("gp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpf() As String
            Get
                Return ResourceManager.GetString("gpf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpg() As String
            Get
                Return ResourceManager.GetString("gpg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpk() As String
            Get
                Return ResourceManager.GetString("gpk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpl() As String
            Get
                Return ResourceManager.GetString("gpl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpp() As String
            Get
                Return ResourceManager.GetString("gpp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpq() As String
            Get
                Return ResourceManager.GetString("gpq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gpw() As String
            Get
                Return ResourceManager.GetString("gpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqj() As String
            Get
                Return ResourceManager.GetString("gqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqk() As String
            Get
                Return ResourceManager.GetString("gqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gql() As String
            Get
                Return ResourceManager.GetString("gql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqm() As String
            Get
                Return ResourceManager.GetString("gqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqn() As String
            Get
                Return ResourceManager.GetString("gqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqo() As String
            Get
                Return ResourceManager.GetString("gqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqp() As String
            Get
                Return ResourceManager.GetString("gqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqq() As String
            Get
                Return ResourceManager.GetString("gqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqr() As String
            Get
                Return ResourceManager.GetString("gqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gqs() As String
            Get
                Return ResourceManager.GetString("gqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsk() As String
            Get
                Return ResourceManager.GetString("gsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsl() As String
            Get
                Return ResourceManager.GetString("gsl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsm() As String
            Get
                Return ResourceManager.GetString("gsm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsn() As String
            Get
                Return ResourceManager.GetString("gsn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gso() As String
            Get
                Return ResourceManager.GetString("gso", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsp() As String
            Get
                Return ResourceManager.GetString("gsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsq() As String
            Get
                Return ResourceManager.GetString("gsq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsr() As String
            Get
                Return ResourceManager.GetString("gsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gss() As String
            Get
                Return ResourceManager.GetString("gss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gst() As String
            Get
                Return ResourceManager.GetString("gst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsu() As String
            Get
                Return ResourceManager.GetString("gsu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsv() As String
            Get
                Return ResourceManager.GetString("gsv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsw() As String
            Get
                Return ResourceManager.GetString("gsw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsx() As String
            Get
                Return ResourceManager.GetString("gsx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsy() As String
            Get
                Return ResourceManager.GetString("gsy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gsz() As String
            Get
                Return ResourceManager.GetString("gsz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gta() As String
            Get
                Return ResourceManager.GetString("gta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtb() As String
            Get
                Return ResourceManager.GetString("gtb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtc() As String
            Get
                Return ResourceManager.GetString("gtc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtd() As String
            Get
                Return ResourceManager.GetString("gtd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gte() As String
            Get
                Return ResourceManager.GetString("gte", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtf() As String
            Get
                Return ResourceManager.GetString("gtf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtg() As String
            Get
                Return ResourceManager.GetString("gtg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gth() As String
            Get
                Return ResourceManager.GetString("gth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gti() As String
            Get
                Return ResourceManager.GetString("gti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtj() As String
            Get
                Return ResourceManager.GetString("gtj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtk() As String
            Get
                Return ResourceManager.GetString("gtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gtp() As String
            Get
                Return ResourceManager.GetString("gtp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gvt() As String
            Get
                Return ResourceManager.GetString("gvt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwm() As String
            Get
                Return ResourceManager.GetString("gwm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwn() As String
            Get
                Return ResourceManager.GetString("gwn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwq() As String
            Get
                Return ResourceManager.GetString("gwq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwr() As String
            Get
                Return ResourceManager.GetString("gwr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwu() As String
            Get
                Return ResourceManager.GetString("gwu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gwv() As String
            Get
                Return ResourceManager.GetString("gwv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxb() As String
            Get
                Return ResourceManager.GetString("gxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxc() As String
            Get
                Return ResourceManager.GetString("gxc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxi() As String
            Get
                Return ResourceManager.GetString("gxi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxm() As String
            Get
                Return ResourceManager.GetString("gxm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxn() As String
            Get
                Return ResourceManager.GetString("gxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxt() As String
            Get
                Return ResourceManager.GetString("gxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxx() As String
            Get
                Return ResourceManager.GetString("gxx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gxy() As String
            Get
                Return ResourceManager.GetString("gxy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gye() As String
            Get
                Return ResourceManager.GetString("gye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzd() As String
            Get
                Return ResourceManager.GetString("gzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gze() As String
            Get
                Return ResourceManager.GetString("gze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzf() As String
            Get
                Return ResourceManager.GetString("gzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzg() As String
            Get
                Return ResourceManager.GetString("gzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzh() As String
            Get
                Return ResourceManager.GetString("gzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzi() As String
            Get
                Return ResourceManager.GetString("gzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzj() As String
            Get
                Return ResourceManager.GetString("gzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzk() As String
            Get
                Return ResourceManager.GetString("gzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzl() As String
            Get
                Return ResourceManager.GetString("gzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzm() As String
            Get
                Return ResourceManager.GetString("gzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzn() As String
            Get
                Return ResourceManager.GetString("gzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzo() As String
            Get
                Return ResourceManager.GetString("gzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzp() As String
            Get
                Return ResourceManager.GetString("gzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property gzq() As String
            Get
                Return ResourceManager.GetString("gzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property h() As String
            Get
                Return ResourceManager.GetString("h", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgq() As String
            Get
                Return ResourceManager.GetString("hgq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgr() As String
            Get
                Return ResourceManager.GetString("hgr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgs() As String
            Get
                Return ResourceManager.GetString("hgs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgt() As String
            Get
                Return ResourceManager.GetString("hgt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgu() As String
            Get
                Return ResourceManager.GetString("hgu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgv() As String
            Get
                Return ResourceManager.GetString("hgv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgw() As String
            Get
                Return ResourceManager.GetString("hgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgx() As String
            Get
                Return ResourceManager.GetString("hgx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgy() As String
            Get
                Return ResourceManager.GetString("hgy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hgz() As String
            Get
                Return ResourceManager.GetString("hgz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hha() As String
            Get
                Return ResourceManager.GetString("hha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhb() As String
            Get
                Return ResourceManager.GetString("hhb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhc() As String
            Get
                Return ResourceManager.GetString("hhc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhd() As String
            Get
                Return ResourceManager.GetString("hhd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhe() As String
            Get
                Return ResourceManager.GetString("hhe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhf() As String
            Get
                Return ResourceManager.GetString("hhf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhg() As String
            Get
                Return ResourceManager.GetString("hhg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhh() As String
            Get
                Return ResourceManager.GetString("hhh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhi() As String
            Get
                Return ResourceManager.GetString("hhi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhj() As String
            Get
                Return ResourceManager.GetString("hhj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhk() As String
            Get
                Return ResourceManager.GetString("hhk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhl() As String
            Get
                Return ResourceManager.GetString("hhl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhm() As String
            Get
                Return ResourceManager.GetString("hhm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhn() As String
            Get
                Return ResourceManager.GetString("hhn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hho() As String
            Get
                Return ResourceManager.GetString("hho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhp() As String
            Get
                Return ResourceManager.GetString("hhp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhq() As String
            Get
                Return ResourceManager.GetString("hhq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhr() As String
            Get
                Return ResourceManager.GetString("hhr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhs() As String
            Get
                Return ResourceManager.GetString("hhs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hht() As String
            Get
                Return ResourceManager.GetString("hht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhu() As String
            Get
                Return ResourceManager.GetString("hhu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhv() As String
            Get
                Return ResourceManager.GetString("hhv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhw() As String
            Get
                Return ResourceManager.GetString("hhw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhx() As String
            Get
                Return ResourceManager.GetString("hhx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhy() As String
            Get
                Return ResourceManager.GetString("hhy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hhz() As String
            Get
                Return ResourceManager.GetString("hhz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hia() As String
            Get
                Return ResourceManager.GetString("hia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hib() As String
            Get
                Return ResourceManager.GetString("hib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hic() As String
            Get
                Return ResourceManager.GetString("hic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hid() As String
            Get
                Return ResourceManager.GetString("hid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hie() As String
            Get
                Return ResourceManager.GetString("hie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hif() As String
            Get
                Return ResourceManager.GetString("hif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hig() As String
            Get
                Return ResourceManager.GetString("hig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hih() As String
            Get
                Return ResourceManager.GetString("hih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hii() As String
            Get
                Return ResourceManager.GetString("hii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hiu() As String
            Get
                Return ResourceManager.GetString("hiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hjc() As String
            Get
                Return ResourceManager.GetString("hjc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hln() As String
            Get
                Return ResourceManager.GetString("hln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hqy() As String
            Get
                Return ResourceManager.GetString("hqy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hsr() As String
            Get
                Return ResourceManager.GetString("hsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hss() As String
            Get
                Return ResourceManager.GetString("hss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property htc() As String
            Get
                Return ResourceManager.GetString("htc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property htd() As String
            Get
                Return ResourceManager.GetString("htd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwd() As String
            Get
                Return ResourceManager.GetString("hwd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwe() As String
            Get
                Return ResourceManager.GetString("hwe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwf() As String
            Get
                Return ResourceManager.GetString("hwf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwg() As String
            Get
                Return ResourceManager.GetString("hwg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwh() As String
            Get
                Return ResourceManager.GetString("hwh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwi() As String
            Get
                Return ResourceManager.GetString("hwi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwj() As String
            Get
                Return ResourceManager.GetString("hwj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwk() As String
            Get
                Return ResourceManager.GetString("hwk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hwq() As String
            Get
                Return ResourceManager.GetString("hwq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxb() As String
            Get
                Return ResourceManager.GetString("hxb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxn() As String
            Get
                Return ResourceManager.GetString("hxn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxo() As String
            Get
                Return ResourceManager.GetString("hxo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxs() As String
            Get
                Return ResourceManager.GetString("hxs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxt() As String
            Get
                Return ResourceManager.GetString("hxt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxu() As String
            Get
                Return ResourceManager.GetString("hxu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hxv() As String
            Get
                Return ResourceManager.GetString("hxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyn() As String
            Get
                Return ResourceManager.GetString("hyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyo() As String
            Get
                Return ResourceManager.GetString("hyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyp() As String
            Get
                Return ResourceManager.GetString("hyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyq() As String
            Get
                Return ResourceManager.GetString("hyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyr() As String
            Get
                Return ResourceManager.GetString("hyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hys() As String
            Get
                Return ResourceManager.GetString("hys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyt() As String
            Get
                Return ResourceManager.GetString("hyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyu() As String
            Get
                Return ResourceManager.GetString("hyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyv() As String
            Get
                Return ResourceManager.GetString("hyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyw() As String
            Get
                Return ResourceManager.GetString("hyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyx() As String
            Get
                Return ResourceManager.GetString("hyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyy() As String
            Get
                Return ResourceManager.GetString("hyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hyz() As String
            Get
                Return ResourceManager.GetString("hyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hza() As String
            Get
                Return ResourceManager.GetString("hza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzb() As String
            Get
                Return ResourceManager.GetString("hzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzc() As String
            Get
                Return ResourceManager.GetString("hzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzd() As String
            Get
                Return ResourceManager.GetString("hzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hze() As String
            Get
                Return ResourceManager.GetString("hze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzf() As String
            Get
                Return ResourceManager.GetString("hzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzg() As String
            Get
                Return ResourceManager.GetString("hzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzh() As String
            Get
                Return ResourceManager.GetString("hzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzi() As String
            Get
                Return ResourceManager.GetString("hzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzj() As String
            Get
                Return ResourceManager.GetString("hzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzk() As String
            Get
                Return ResourceManager.GetString("hzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzl() As String
            Get
                Return ResourceManager.GetString("hzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzm() As String
            Get
                Return ResourceManager.GetString("hzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzn() As String
            Get
                Return ResourceManager.GetString("hzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzo() As String
            Get
                Return ResourceManager.GetString("hzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzp() As String
            Get
                Return ResourceManager.GetString("hzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzq() As String
            Get
                Return ResourceManager.GetString("hzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzr() As String
            Get
                Return ResourceManager.GetString("hzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzs() As String
            Get
                Return ResourceManager.GetString("hzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzt() As String
            Get
                Return ResourceManager.GetString("hzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzu() As String
            Get
                Return ResourceManager.GetString("hzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzv() As String
            Get
                Return ResourceManager.GetString("hzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzw() As String
            Get
                Return ResourceManager.GetString("hzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzx() As String
            Get
                Return ResourceManager.GetString("hzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzy() As String
            Get
                Return ResourceManager.GetString("hzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property hzz() As String
            Get
                Return ResourceManager.GetString("hzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property i() As String
            Get
                Return ResourceManager.GetString("i", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaa() As String
            Get
                Return ResourceManager.GetString("iaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iab() As String
            Get
                Return ResourceManager.GetString("iab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iac() As String
            Get
                Return ResourceManager.GetString("iac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iad() As String
            Get
                Return ResourceManager.GetString("iad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iae() As String
            Get
                Return ResourceManager.GetString("iae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaf() As String
            Get
                Return ResourceManager.GetString("iaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iag() As String
            Get
                Return ResourceManager.GetString("iag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iah() As String
            Get
                Return ResourceManager.GetString("iah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iai() As String
            Get
                Return ResourceManager.GetString("iai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaj() As String
            Get
                Return ResourceManager.GetString("iaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iak() As String
            Get
                Return ResourceManager.GetString("iak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ial() As String
            Get
                Return ResourceManager.GetString("ial", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iam() As String
            Get
                Return ResourceManager.GetString("iam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ian() As String
            Get
                Return ResourceManager.GetString("ian", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iao() As String
            Get
                Return ResourceManager.GetString("iao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iap() As String
            Get
                Return ResourceManager.GetString("iap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaq() As String
            Get
                Return ResourceManager.GetString("iaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iar() As String
            Get
                Return ResourceManager.GetString("iar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ias() As String
            Get
                Return ResourceManager.GetString("ias", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iat() As String
            Get
                Return ResourceManager.GetString("iat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iau() As String
            Get
                Return ResourceManager.GetString("iau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iav() As String
            Get
                Return ResourceManager.GetString("iav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaw() As String
            Get
                Return ResourceManager.GetString("iaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iax() As String
            Get
                Return ResourceManager.GetString("iax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iay() As String
            Get
                Return ResourceManager.GetString("iay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iaz() As String
            Get
                Return ResourceManager.GetString("iaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iba() As String
            Get
                Return ResourceManager.GetString("iba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibb() As String
            Get
                Return ResourceManager.GetString("ibb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibc() As String
            Get
                Return ResourceManager.GetString("ibc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibd() As String
            Get
                Return ResourceManager.GetString("ibd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibe() As String
            Get
                Return ResourceManager.GetString("ibe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibf() As String
            Get
                Return ResourceManager.GetString("ibf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibg() As String
            Get
                Return ResourceManager.GetString("ibg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibh() As String
            Get
                Return ResourceManager.GetString("ibh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibi() As String
            Get
                Return ResourceManager.GetString("ibi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibj() As String
            Get
                Return ResourceManager.GetString("ibj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibk() As String
            Get
                Return ResourceManager.GetString("ibk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibr() As String
            Get
                Return ResourceManager.GetString("ibr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibs() As String
            Get
                Return ResourceManager.GetString("ibs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibt() As String
            Get
                Return ResourceManager.GetString("ibt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ibu() As String
            Get
                Return ResourceManager.GetString("ibu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifj() As String
            Get
                Return ResourceManager.GetString("ifj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifk() As String
            Get
                Return ResourceManager.GetString("ifk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifo() As String
            Get
                Return ResourceManager.GetString("ifo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifp() As String
            Get
                Return ResourceManager.GetString("ifp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifq() As String
            Get
                Return ResourceManager.GetString("ifq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifr() As String
            Get
                Return ResourceManager.GetString("ifr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifs() As String
            Get
                Return ResourceManager.GetString("ifs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ift() As String
            Get
                Return ResourceManager.GetString("ift", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifu() As String
            Get
                Return ResourceManager.GetString("ifu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifv() As String
            Get
                Return ResourceManager.GetString("ifv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifw() As String
            Get
                Return ResourceManager.GetString("ifw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifx() As String
            Get
                Return ResourceManager.GetString("ifx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ify() As String
            Get
                Return ResourceManager.GetString("ify", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ifz() As String
            Get
                Return ResourceManager.GetString("ifz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iga() As String
            Get
                Return ResourceManager.GetString("iga", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igb() As String
            Get
                Return ResourceManager.GetString("igb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igc() As String
            Get
                Return ResourceManager.GetString("igc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igd() As String
            Get
                Return ResourceManager.GetString("igd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igv() As String
            Get
                Return ResourceManager.GetString("igv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igw() As String
            Get
                Return ResourceManager.GetString("igw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igx() As String
            Get
                Return ResourceManager.GetString("igx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igy() As String
            Get
                Return ResourceManager.GetString("igy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property igz() As String
            Get
                Return ResourceManager.GetString("igz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iha() As String
            Get
                Return ResourceManager.GetString("iha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihb() As String
            Get
                Return ResourceManager.GetString("ihb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihc() As String
            Get
                Return ResourceManager.GetString("ihc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihd() As String
            Get
                Return ResourceManager.GetString("ihd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihe() As String
            Get
                Return ResourceManager.GetString("ihe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihf() As String
            Get
                Return ResourceManager.GetString("ihf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihg() As String
            Get
                Return ResourceManager.GetString("ihg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihh() As String
            Get
                Return ResourceManager.GetString("ihh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihi() As String
            Get
                Return ResourceManager.GetString("ihi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihj() As String
            Get
                Return ResourceManager.GetString("ihj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihk() As String
            Get
                Return ResourceManager.GetString("ihk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihl() As String
            Get
                Return ResourceManager.GetString("ihl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihm() As String
            Get
                Return ResourceManager.GetString("ihm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihn() As String
            Get
                Return ResourceManager.GetString("ihn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iho() As String
            Get
                Return ResourceManager.GetString("iho", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihp() As String
            Get
                Return ResourceManager.GetString("ihp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihq() As String
            Get
                Return ResourceManager.GetString("ihq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihr() As String
            Get
                Return ResourceManager.GetString("ihr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihs() As String
            Get
                Return ResourceManager.GetString("ihs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iht() As String
            Get
                Return ResourceManager.GetString("iht", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihu() As String
            Get
                Return ResourceManager.GetString("ihu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihv() As String
            Get
                Return ResourceManager.GetString("ihv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihw() As String
            Get
                Return ResourceManager.GetString("ihw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihx() As String
            Get
                Return ResourceManager.GetString("ihx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihy() As String
            Get
                Return ResourceManager.GetString("ihy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ihz() As String
            Get
                Return ResourceManager.GetString("ihz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iia() As String
            Get
                Return ResourceManager.GetString("iia", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iib() As String
            Get
                Return ResourceManager.GetString("iib", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iic() As String
            Get
                Return ResourceManager.GetString("iic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iid() As String
            Get
                Return ResourceManager.GetString("iid", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iie() As String
            Get
                Return ResourceManager.GetString("iie", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iif() As String
            Get
                Return ResourceManager.GetString("iif", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iig() As String
            Get
                Return ResourceManager.GetString("iig", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iih() As String
            Get
                Return ResourceManager.GetString("iih", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iii() As String
            Get
                Return ResourceManager.GetString("iii", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iij() As String
            Get
                Return ResourceManager.GetString("iij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iik() As String
            Get
                Return ResourceManager.GetString("iik", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iil() As String
            Get
                Return ResourceManager.GetString("iil", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iim() As String
            Get
                Return ResourceManager.GetString("iim", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iin() As String
            Get
                Return ResourceManager.GetString("iin", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iio() As String
            Get
                Return ResourceManager.GetString("iio", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iip() As String
            Get
                Return ResourceManager.GetString("iip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiq() As String
            Get
                Return ResourceManager.GetString("iiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iir() As String
            Get
                Return ResourceManager.GetString("iir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iis() As String
            Get
                Return ResourceManager.GetString("iis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iit() As String
            Get
                Return ResourceManager.GetString("iit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiu() As String
            Get
                Return ResourceManager.GetString("iiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiv() As String
            Get
                Return ResourceManager.GetString("iiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiw() As String
            Get
                Return ResourceManager.GetString("iiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iiz() As String
            Get
                Return ResourceManager.GetString("iiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ija() As String
            Get
                Return ResourceManager.GetString("ija", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijb() As String
            Get
                Return ResourceManager.GetString("ijb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijc() As String
            Get
                Return ResourceManager.GetString("ijc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijd() As String
            Get
                Return ResourceManager.GetString("ijd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ije() As String
            Get
                Return ResourceManager.GetString("ije", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijf() As String
            Get
                Return ResourceManager.GetString("ijf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijg() As String
            Get
                Return ResourceManager.GetString("ijg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijh() As String
            Get
                Return ResourceManager.GetString("ijh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iji() As String
            Get
                Return ResourceManager.GetString("iji", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijj() As String
            Get
                Return ResourceManager.GetString("ijj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijk() As String
            Get
                Return ResourceManager.GetString("ijk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijl() As String
            Get
                Return ResourceManager.GetString("ijl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijm() As String
            Get
                Return ResourceManager.GetString("ijm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijn() As String
            Get
                Return ResourceManager.GetString("ijn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijo() As String
            Get
                Return ResourceManager.GetString("ijo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijp() As String
            Get
                Return ResourceManager.GetString("ijp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijq() As String
            Get
                Return ResourceManager.GetString("ijq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijr() As String
            Get
                Return ResourceManager.GetString("ijr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijs() As String
            Get
                Return ResourceManager.GetString("ijs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijt() As String
            Get
                Return ResourceManager.GetString("ijt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iju() As String
            Get
                Return ResourceManager.GetString("iju", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijv() As String
            Get
                Return ResourceManager.GetString("ijv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijw() As String
            Get
                Return ResourceManager.GetString("ijw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijx() As String
            Get
                Return ResourceManager.GetString("ijx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijy() As String
            Get
                Return ResourceManager.GetString("ijy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ijz() As String
            Get
                Return ResourceManager.GetString("ijz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ika() As String
            Get
                Return ResourceManager.GetString("ika", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikb() As String
            Get
                Return ResourceManager.GetString("ikb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikk() As String
            Get
                Return ResourceManager.GetString("ikk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikl() As String
            Get
                Return ResourceManager.GetString("ikl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikp() As String
            Get
                Return ResourceManager.GetString("ikp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikr() As String
            Get
                Return ResourceManager.GetString("ikr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iks() As String
            Get
                Return ResourceManager.GetString("iks", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikt() As String
            Get
                Return ResourceManager.GetString("ikt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iku() As String
            Get
                Return ResourceManager.GetString("iku", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikv() As String
            Get
                Return ResourceManager.GetString("ikv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikw() As String
            Get
                Return ResourceManager.GetString("ikw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikx() As String
            Get
                Return ResourceManager.GetString("ikx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iky() As String
            Get
                Return ResourceManager.GetString("iky", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ikz() As String
            Get
                Return ResourceManager.GetString("ikz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ila() As String
            Get
                Return ResourceManager.GetString("ila", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilb() As String
            Get
                Return ResourceManager.GetString("ilb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilc() As String
            Get
                Return ResourceManager.GetString("ilc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ild() As String
            Get
                Return ResourceManager.GetString("ild", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ile() As String
            Get
                Return ResourceManager.GetString("ile", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilf() As String
            Get
                Return ResourceManager.GetString("ilf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilg() As String
            Get
                Return ResourceManager.GetString("ilg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilh() As String
            Get
                Return ResourceManager.GetString("ilh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ili() As String
            Get
                Return ResourceManager.GetString("ili", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilj() As String
            Get
                Return ResourceManager.GetString("ilj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilk() As String
            Get
                Return ResourceManager.GetString("ilk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ill() As String
            Get
                Return ResourceManager.GetString("ill", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilm() As String
            Get
                Return ResourceManager.GetString("ilm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iln() As String
            Get
                Return ResourceManager.GetString("iln", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilo() As String
            Get
                Return ResourceManager.GetString("ilo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilp() As String
            Get
                Return ResourceManager.GetString("ilp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilq() As String
            Get
                Return ResourceManager.GetString("ilq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilr() As String
            Get
                Return ResourceManager.GetString("ilr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ils() As String
            Get
                Return ResourceManager.GetString("ils", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilt() As String
            Get
                Return ResourceManager.GetString("ilt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilu() As String
            Get
                Return ResourceManager.GetString("ilu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilv() As String
            Get
                Return ResourceManager.GetString("ilv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilw() As String
            Get
                Return ResourceManager.GetString("ilw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilx() As String
            Get
                Return ResourceManager.GetString("ilx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ily() As String
            Get
                Return ResourceManager.GetString("ily", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ilz() As String
            Get
                Return ResourceManager.GetString("ilz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ima() As String
            Get
                Return ResourceManager.GetString("ima", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imb() As String
            Get
                Return ResourceManager.GetString("imb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imc() As String
            Get
                Return ResourceManager.GetString("imc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imd() As String
            Get
                Return ResourceManager.GetString("imd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ime() As String
            Get
                Return ResourceManager.GetString("ime", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imf() As String
            Get
                Return ResourceManager.GetString("imf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imh() As String
            Get
                Return ResourceManager.GetString("imh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imi() As String
            Get
                Return ResourceManager.GetString("imi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imj() As String
            Get
                Return ResourceManager.GetString("imj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imk() As String
            Get
                Return ResourceManager.GetString("imk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iml() As String
            Get
                Return ResourceManager.GetString("iml", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imm() As String
            Get
                Return ResourceManager.GetString("imm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imn() As String
            Get
                Return ResourceManager.GetString("imn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imo() As String
            Get
                Return ResourceManager.GetString("imo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imp() As String
            Get
                Return ResourceManager.GetString("imp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imq() As String
            Get
                Return ResourceManager.GetString("imq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imr() As String
            Get
                Return ResourceManager.GetString("imr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ims() As String
            Get
                Return ResourceManager.GetString("ims", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imt() As String
            Get
                Return ResourceManager.GetString("imt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imu() As String
            Get
                Return ResourceManager.GetString("imu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property imv() As String
            Get
                Return ResourceManager.GetString("imv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00013() As String
            Get
                Return ResourceManager.GetString("INF_C_00013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00014() As String
            Get
                Return ResourceManager.GetString("INF_C_00014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00021() As String
            Get
                Return ResourceManager.GetString("INF_C_00021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00022() As String
            Get
                Return ResourceManager.GetString("INF_C_00022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00023() As String
            Get
                Return ResourceManager.GetString("INF_C_00023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property INF_C_00024() As String
            Get
                Return ResourceManager.GetString("INF_C_00024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins1() As String
            Get
                Return ResourceManager.GetString("ins1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins2() As String
            Get
                Return ResourceManager.GetString("ins2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins3() As String
            Get
                Return ResourceManager.GetString("ins3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins4() As String
            Get
                Return ResourceManager.GetString("ins4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ins5() As String
            Get
                Return ResourceManager.GetString("ins5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn01() As String
            Get
                Return ResourceManager.GetString("InsertColumn01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn02() As String
            Get
                Return ResourceManager.GetString("InsertColumn02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn03() As String
            Get
                Return ResourceManager.GetString("InsertColumn03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn04() As String
            Get
                Return ResourceManager.GetString("InsertColumn04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn05() As String
            Get
                Return ResourceManager.GetString("InsertColumn05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn06() As String
            Get
                Return ResourceManager.GetString("InsertColumn06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn07() As String
            Get
                Return ResourceManager.GetString("InsertColumn07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn08() As String
            Get
                Return ResourceManager.GetString("InsertColumn08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn09() As String
            Get
                Return ResourceManager.GetString("InsertColumn09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn10() As String
            Get
                Return ResourceManager.GetString("InsertColumn10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn11() As String
            Get
                Return ResourceManager.GetString("InsertColumn11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn12() As String
            Get
                Return ResourceManager.GetString("InsertColumn12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn13() As String
            Get
                Return ResourceManager.GetString("InsertColumn13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn14() As String
            Get
                Return ResourceManager.GetString("InsertColumn14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn15() As String
            Get
                Return ResourceManager.GetString("InsertColumn15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn16() As String
            Get
                Return ResourceManager.GetString("InsertColumn16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn17() As String
            Get
                Return ResourceManager.GetString("InsertColumn17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn18() As String
            Get
                Return ResourceManager.GetString("InsertColumn18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn19() As String
            Get
                Return ResourceManager.GetString("InsertColumn19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn20() As String
            Get
                Return ResourceManager.GetString("InsertColumn20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn21() As String
            Get
                Return ResourceManager.GetString("InsertColumn21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn22() As String
            Get
                Return ResourceManager.GetString("InsertColumn22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn23() As String
            Get
                Return ResourceManager.GetString("InsertColumn23", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn24() As String
            Get
                Return ResourceManager.GetString("InsertColumn24", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn25() As String
            Get
                Return ResourceManager.GetString("InsertColumn25", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn26() As String
            Get
                Return ResourceManager.GetString("InsertColumn26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn27() As String
            Get
                Return ResourceManager.GetString("InsertColumn27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property InsertColumn28() As String
            Get
                Return ResourceManager.GetString("InsertColumn28", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property inx() As String
            Get
                Return ResourceManager.GetString("inx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iny() As String
            Get
                Return ResourceManager.GetString("iny", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property inz() As String
            Get
                Return ResourceManager.GetString("inz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioa() As String
            Get
                Return ResourceManager.GetString("ioa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iob() As String
            Get
                Return ResourceManager.GetString("iob", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioc() As String
            Get
                Return ResourceManager.GetString("ioc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iod() As String
            Get
                Return ResourceManager.GetString("iod", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioe() As String
            Get
                Return ResourceManager.GetString("ioe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iof() As String
            Get
                Return ResourceManager.GetString("iof", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iog() As String
            Get
                Return ResourceManager.GetString("iog", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioh() As String
            Get
                Return ResourceManager.GetString("ioh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioi() As String
            Get
                Return ResourceManager.GetString("ioi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioj() As String
            Get
                Return ResourceManager.GetString("ioj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iok() As String
            Get
                Return ResourceManager.GetString("iok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iol() As String
            Get
                Return ResourceManager.GetString("iol", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iom() As String
            Get
                Return ResourceManager.GetString("iom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ion() As String
            Get
                Return ResourceManager.GetString("ion", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioo() As String
            Get
                Return ResourceManager.GetString("ioo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iop() As String
            Get
                Return ResourceManager.GetString("iop", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ioq() As String
            Get
                Return ResourceManager.GetString("ioq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ior() As String
            Get
                Return ResourceManager.GetString("ior", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ios() As String
            Get
                Return ResourceManager.GetString("ios", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iot() As String
            Get
                Return ResourceManager.GetString("iot", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iou() As String
            Get
                Return ResourceManager.GetString("iou", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iov() As String
            Get
                Return ResourceManager.GetString("iov", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iow() As String
            Get
                Return ResourceManager.GetString("iow", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipa() As String
            Get
                Return ResourceManager.GetString("ipa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipb() As String
            Get
                Return ResourceManager.GetString("ipb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipc() As String
            Get
                Return ResourceManager.GetString("ipc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipd() As String
            Get
                Return ResourceManager.GetString("ipd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipe() As String
            Get
                Return ResourceManager.GetString("ipe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipf() As String
            Get
                Return ResourceManager.GetString("ipf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipg() As String
            Get
                Return ResourceManager.GetString("ipg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iph() As String
            Get
                Return ResourceManager.GetString("iph", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipi() As String
            Get
                Return ResourceManager.GetString("ipi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipj() As String
            Get
                Return ResourceManager.GetString("ipj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipk() As String
            Get
                Return ResourceManager.GetString("ipk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipl() As String
            Get
                Return ResourceManager.GetString("ipl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipm() As String
            Get
                Return ResourceManager.GetString("ipm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipn() As String
            Get
                Return ResourceManager.GetString("ipn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipo() As String
            Get
                Return ResourceManager.GetString("ipo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipp() As String
            Get
                Return ResourceManager.GetString("ipp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipq() As String
            Get
                Return ResourceManager.GetString("ipq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipr() As String
            Get
                Return ResourceManager.GetString("ipr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ips() As String
            Get
                Return ResourceManager.GetString("ips", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipt() As String
            Get
                Return ResourceManager.GetString("ipt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipu() As String
            Get
                Return ResourceManager.GetString("ipu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipv() As String
            Get
                Return ResourceManager.GetString("ipv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipw() As String
            Get
                Return ResourceManager.GetString("ipw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipx() As String
            Get
                Return ResourceManager.GetString("ipx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipy() As String
            Get
                Return ResourceManager.GetString("ipy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ipz() As String
            Get
                Return ResourceManager.GetString("ipz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqa() As String
            Get
                Return ResourceManager.GetString("iqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqb() As String
            Get
                Return ResourceManager.GetString("iqb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqc() As String
            Get
                Return ResourceManager.GetString("iqc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqd() As String
            Get
                Return ResourceManager.GetString("iqd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqe() As String
            Get
                Return ResourceManager.GetString("iqe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqf() As String
            Get
                Return ResourceManager.GetString("iqf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqg() As String
            Get
                Return ResourceManager.GetString("iqg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqh() As String
            Get
                Return ResourceManager.GetString("iqh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqi() As String
            Get
                Return ResourceManager.GetString("iqi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqj() As String
            Get
                Return ResourceManager.GetString("iqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqk() As String
            Get
                Return ResourceManager.GetString("iqk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iql() As String
            Get
                Return ResourceManager.GetString("iql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqm() As String
            Get
                Return ResourceManager.GetString("iqm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqn() As String
            Get
                Return ResourceManager.GetString("iqn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqo() As String
            Get
                Return ResourceManager.GetString("iqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqp() As String
            Get
                Return ResourceManager.GetString("iqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqq() As String
            Get
                Return ResourceManager.GetString("iqq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqr() As String
            Get
                Return ResourceManager.GetString("iqr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqs() As String
            Get
                Return ResourceManager.GetString("iqs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqt() As String
            Get
                Return ResourceManager.GetString("iqt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqu() As String
            Get
                Return ResourceManager.GetString("iqu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqv() As String
            Get
                Return ResourceManager.GetString("iqv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqw() As String
            Get
                Return ResourceManager.GetString("iqw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqx() As String
            Get
                Return ResourceManager.GetString("iqx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqy() As String
            Get
                Return ResourceManager.GetString("iqy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property iqz() As String
            Get
                Return ResourceManager.GetString("iqz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ira() As String
            Get
                Return ResourceManager.GetString("ira", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property irb() As String
            Get
                Return ResourceManager.GetString("irb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ISEQUAL() As String
            Get
                Return ResourceManager.GetString("ISEQUAL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField01() As String
            Get
                Return ResourceManager.GetString("ItemField01", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField02() As String
            Get
                Return ResourceManager.GetString("ItemField02", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField03() As String
            Get
                Return ResourceManager.GetString("ItemField03", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField04() As String
            Get
                Return ResourceManager.GetString("ItemField04", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField05() As String
            Get
                Return ResourceManager.GetString("ItemField05", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField06() As String
            Get
                Return ResourceManager.GetString("ItemField06", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField07() As String
            Get
                Return ResourceManager.GetString("ItemField07", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField08() As String
            Get
                Return ResourceManager.GetString("ItemField08", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField09() As String
            Get
                Return ResourceManager.GetString("ItemField09", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField10() As String
            Get
                Return ResourceManager.GetString("ItemField10", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField11() As String
            Get
                Return ResourceManager.GetString("ItemField11", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField12() As String
            Get
                Return ResourceManager.GetString("ItemField12", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField13() As String
            Get
                Return ResourceManager.GetString("ItemField13", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField14() As String
            Get
                Return ResourceManager.GetString("ItemField14", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField15() As String
            Get
                Return ResourceManager.GetString("ItemField15", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField16() As String
            Get
                Return ResourceManager.GetString("ItemField16", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField17() As String
            Get
                Return ResourceManager.GetString("ItemField17", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField18() As String
            Get
                Return ResourceManager.GetString("ItemField18", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField19() As String
            Get
                Return ResourceManager.GetString("ItemField19", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField20() As String
            Get
                Return ResourceManager.GetString("ItemField20", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField21() As String
            Get
                Return ResourceManager.GetString("ItemField21", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField22() As String
            Get
                Return ResourceManager.GetString("ItemField22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField23() As String
            Get
                Return ResourceManager.GetString("ItemField23", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField24() As String
            Get
                Return ResourceManager.GetString("ItemField24", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField25() As String
            Get
                Return ResourceManager.GetString("ItemField25", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField26() As String
            Get
                Return ResourceManager.GetString("ItemField26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField27() As String
            Get
                Return ResourceManager.GetString("ItemField27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemField28() As String
            Get
                Return ResourceManager.GetString("ItemField28", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixv() As String
            Get
                Return ResourceManager.GetString("ixv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixw() As String
            Get
                Return ResourceManager.GetString("ixw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ixx() As String
            Get
                Return ResourceManager.GetString("ixx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izf() As String
            Get
                Return ResourceManager.GetString("izf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izg() As String
            Get
                Return ResourceManager.GetString("izg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izh() As String
            Get
                Return ResourceManager.GetString("izh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izi() As String
            Get
                Return ResourceManager.GetString("izi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izj() As String
            Get
                Return ResourceManager.GetString("izj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izk() As String
            Get
                Return ResourceManager.GetString("izk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izl() As String
            Get
                Return ResourceManager.GetString("izl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izm() As String
            Get
                Return ResourceManager.GetString("izm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izn() As String
            Get
                Return ResourceManager.GetString("izn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izo() As String
            Get
                Return ResourceManager.GetString("izo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izp() As String
            Get
                Return ResourceManager.GetString("izp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izq() As String
            Get
                Return ResourceManager.GetString("izq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izr() As String
            Get
                Return ResourceManager.GetString("izr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izs() As String
            Get
                Return ResourceManager.GetString("izs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izt() As String
            Get
                Return ResourceManager.GetString("izt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izu() As String
            Get
                Return ResourceManager.GetString("izu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izv() As String
            Get
                Return ResourceManager.GetString("izv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izw() As String
            Get
                Return ResourceManager.GetString("izw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izx() As String
            Get
                Return ResourceManager.GetString("izx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izy() As String
            Get
                Return ResourceManager.GetString("izy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property izz() As String
            Get
                Return ResourceManager.GetString("izz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property j() As String
            Get
                Return ResourceManager.GetString("j", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaa() As String
            Get
                Return ResourceManager.GetString("jaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jab() As String
            Get
                Return ResourceManager.GetString("jab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jac() As String
            Get
                Return ResourceManager.GetString("jac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jad() As String
            Get
                Return ResourceManager.GetString("jad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jae() As String
            Get
                Return ResourceManager.GetString("jae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaf() As String
            Get
                Return ResourceManager.GetString("jaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jag() As String
            Get
                Return ResourceManager.GetString("jag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jah() As String
            Get
                Return ResourceManager.GetString("jah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jai() As String
            Get
                Return ResourceManager.GetString("jai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaj() As String
            Get
                Return ResourceManager.GetString("jaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jak() As String
            Get
                Return ResourceManager.GetString("jak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jal() As String
            Get
                Return ResourceManager.GetString("jal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jam() As String
            Get
                Return ResourceManager.GetString("jam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jan() As String
            Get
                Return ResourceManager.GetString("jan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jao() As String
            Get
                Return ResourceManager.GetString("jao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jap() As String
            Get
                Return ResourceManager.GetString("jap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaq() As String
            Get
                Return ResourceManager.GetString("jaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jar() As String
            Get
                Return ResourceManager.GetString("jar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jas() As String
            Get
                Return ResourceManager.GetString("jas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jat() As String
            Get
                Return ResourceManager.GetString("jat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jau() As String
            Get
                Return ResourceManager.GetString("jau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jav() As String
            Get
                Return ResourceManager.GetString("jav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaw() As String
            Get
                Return ResourceManager.GetString("jaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jax() As String
            Get
                Return ResourceManager.GetString("jax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jay() As String
            Get
                Return ResourceManager.GetString("jay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jaz() As String
            Get
                Return ResourceManager.GetString("jaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jba() As String
            Get
                Return ResourceManager.GetString("jba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jbb() As String
            Get
                Return ResourceManager.GetString("jbb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jbc() As String
            Get
                Return ResourceManager.GetString("jbc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jbd() As String
            Get
                Return ResourceManager.GetString("jbd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jbe() As String
            Get
                Return ResourceManager.GetString("jbe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfh() As String
            Get
                Return ResourceManager.GetString("jfh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfi() As String
            Get
                Return ResourceManager.GetString("jfi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfj() As String
            Get
                Return ResourceManager.GetString("jfj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfk() As String
            Get
                Return ResourceManager.GetString("jfk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfq() As String
            Get
                Return ResourceManager.GetString("jfq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfr() As String
            Get
                Return ResourceManager.GetString("jfr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfs() As String
            Get
                Return ResourceManager.GetString("jfs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jft() As String
            Get
                Return ResourceManager.GetString("jft", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfu() As String
            Get
                Return ResourceManager.GetString("jfu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfv() As String
            Get
                Return ResourceManager.GetString("jfv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfw() As String
            Get
                Return ResourceManager.GetString("jfw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jfx() As String
            Get
                Return ResourceManager.GetString("jfx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgc() As String
            Get
                Return ResourceManager.GetString("jgc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgd() As String
            Get
                Return ResourceManager.GetString("jgd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jge() As String
            Get
                Return ResourceManager.GetString("jge", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgf() As String
            Get
                Return ResourceManager.GetString("jgf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgn() As String
            Get
                Return ResourceManager.GetString("jgn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgo() As String
            Get
                Return ResourceManager.GetString("jgo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgv() As String
            Get
                Return ResourceManager.GetString("jgv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgw() As String
            Get
                Return ResourceManager.GetString("jgw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgx() As String
            Get
                Return ResourceManager.GetString("jgx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgy() As String
            Get
                Return ResourceManager.GetString("jgy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jgz() As String
            Get
                Return ResourceManager.GetString("jgz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jha() As String
            Get
                Return ResourceManager.GetString("jha", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhb() As String
            Get
                Return ResourceManager.GetString("jhb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhc() As String
            Get
                Return ResourceManager.GetString("jhc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhd() As String
            Get
                Return ResourceManager.GetString("jhd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhe() As String
            Get
                Return ResourceManager.GetString("jhe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhf() As String
            Get
                Return ResourceManager.GetString("jhf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhg() As String
            Get
                Return ResourceManager.GetString("jhg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhh() As String
            Get
                Return ResourceManager.GetString("jhh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jhi() As String
            Get
                Return ResourceManager.GetString("jhi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property JIGENIKOU_YAKUSOU() As String
            Get
                Return ResourceManager.GetString("JIGENIKOU_YAKUSOU", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jng() As String
            Get
                Return ResourceManager.GetString("jng", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joh() As String
            Get
                Return ResourceManager.GetString("joh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joi() As String
            Get
                Return ResourceManager.GetString("joi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joj() As String
            Get
                Return ResourceManager.GetString("joj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jok() As String
            Get
                Return ResourceManager.GetString("jok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jom() As String
            Get
                Return ResourceManager.GetString("jom", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joo() As String
            Get
                Return ResourceManager.GetString("joo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jor() As String
            Get
                Return ResourceManager.GetString("jor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jox() As String
            Get
                Return ResourceManager.GetString("jox", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property joy() As String
            Get
                Return ResourceManager.GetString("joy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpc() As String
            Get
                Return ResourceManager.GetString("jpc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpd() As String
            Get
                Return ResourceManager.GetString("jpd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpe() As String
            Get
                Return ResourceManager.GetString("jpe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpj() As String
            Get
                Return ResourceManager.GetString("jpj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpk() As String
            Get
                Return ResourceManager.GetString("jpk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jps() As String
            Get
                Return ResourceManager.GetString("jps", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpt() As String
            Get
                Return ResourceManager.GetString("jpt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpu() As String
            Get
                Return ResourceManager.GetString("jpu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpv() As String
            Get
                Return ResourceManager.GetString("jpv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpw() As String
            Get
                Return ResourceManager.GetString("jpw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpx() As String
            Get
                Return ResourceManager.GetString("jpx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpy() As String
            Get
                Return ResourceManager.GetString("jpy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jpz() As String
            Get
                Return ResourceManager.GetString("jpz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqa() As String
            Get
                Return ResourceManager.GetString("jqa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqj() As String
            Get
                Return ResourceManager.GetString("jqj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jql() As String
            Get
                Return ResourceManager.GetString("jql", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqo() As String
            Get
                Return ResourceManager.GetString("jqo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqp() As String
            Get
                Return ResourceManager.GetString("jqp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jqz() As String
            Get
                Return ResourceManager.GetString("jqz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jra() As String
            Get
                Return ResourceManager.GetString("jra", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrp() As String
            Get
                Return ResourceManager.GetString("jrp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrq() As String
            Get
                Return ResourceManager.GetString("jrq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrr() As String
            Get
                Return ResourceManager.GetString("jrr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrs() As String
            Get
                Return ResourceManager.GetString("jrs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrt() As String
            Get
                Return ResourceManager.GetString("jrt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jru() As String
            Get
                Return ResourceManager.GetString("jru", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrv() As String
            Get
                Return ResourceManager.GetString("jrv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrw() As String
            Get
                Return ResourceManager.GetString("jrw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrx() As String
            Get
                Return ResourceManager.GetString("jrx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jry() As String
            Get
                Return ResourceManager.GetString("jry", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jrz() As String
            Get
                Return ResourceManager.GetString("jrz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsa() As String
            Get
                Return ResourceManager.GetString("jsa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsb() As String
            Get
                Return ResourceManager.GetString("jsb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsc() As String
            Get
                Return ResourceManager.GetString("jsc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsd() As String
            Get
                Return ResourceManager.GetString("jsd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jse() As String
            Get
                Return ResourceManager.GetString("jse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsf() As String
            Get
                Return ResourceManager.GetString("jsf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsg() As String
            Get
                Return ResourceManager.GetString("jsg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsh() As String
            Get
                Return ResourceManager.GetString("jsh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsi() As String
            Get
                Return ResourceManager.GetString("jsi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsj() As String
            Get
                Return ResourceManager.GetString("jsj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsk() As String
            Get
                Return ResourceManager.GetString("jsk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsl() As String
            Get
                Return ResourceManager.GetString("jsl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsm() As String
            Get
                Return ResourceManager.GetString("jsm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsn() As String
            Get
                Return ResourceManager.GetString("jsn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jso() As String
            Get
                Return ResourceManager.GetString("jso", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsp() As String
            Get
                Return ResourceManager.GetString("jsp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsq() As String
            Get
                Return ResourceManager.GetString("jsq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsr() As String
            Get
                Return ResourceManager.GetString("jsr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jss() As String
            Get
                Return ResourceManager.GetString("jss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jst() As String
            Get
                Return ResourceManager.GetString("jst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsu() As String
            Get
                Return ResourceManager.GetString("jsu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsv() As String
            Get
                Return ResourceManager.GetString("jsv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsw() As String
            Get
                Return ResourceManager.GetString("jsw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsx() As String
            Get
                Return ResourceManager.GetString("jsx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsy() As String
            Get
                Return ResourceManager.GetString("jsy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jsz() As String
            Get
                Return ResourceManager.GetString("jsz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jta() As String
            Get
                Return ResourceManager.GetString("jta", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtb() As String
            Get
                Return ResourceManager.GetString("jtb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtc() As String
            Get
                Return ResourceManager.GetString("jtc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtd() As String
            Get
                Return ResourceManager.GetString("jtd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jte() As String
            Get
                Return ResourceManager.GetString("jte", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtf() As String
            Get
                Return ResourceManager.GetString("jtf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtg() As String
            Get
                Return ResourceManager.GetString("jtg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jth() As String
            Get
                Return ResourceManager.GetString("jth", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jti() As String
            Get
                Return ResourceManager.GetString("jti", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtj() As String
            Get
                Return ResourceManager.GetString("jtj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtk() As String
            Get
                Return ResourceManager.GetString("jtk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtl() As String
            Get
                Return ResourceManager.GetString("jtl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtm() As String
            Get
                Return ResourceManager.GetString("jtm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtn() As String
            Get
                Return ResourceManager.GetString("jtn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jto() As String
            Get
                Return ResourceManager.GetString("jto", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtp() As String
            Get
                Return ResourceManager.GetString("jtp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtq() As String
            Get
                Return ResourceManager.GetString("jtq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtr() As String
            Get
                Return ResourceManager.GetString("jtr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtt() As String
            Get
                Return ResourceManager.GetString("jtt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtv() As String
            Get
                Return ResourceManager.GetString("jtv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtw() As String
            Get
                Return ResourceManager.GetString("jtw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtx() As String
            Get
                Return ResourceManager.GetString("jtx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jty() As String
            Get
                Return ResourceManager.GetString("jty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jtz() As String
            Get
                Return ResourceManager.GetString("jtz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jua() As String
            Get
                Return ResourceManager.GetString("jua", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jug() As String
            Get
                Return ResourceManager.GetString("jug", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jum() As String
            Get
                Return ResourceManager.GetString("jum", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jun() As String
            Get
                Return ResourceManager.GetString("jun", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juq() As String
            Get
                Return ResourceManager.GetString("juq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jur() As String
            Get
                Return ResourceManager.GetString("jur", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jus() As String
            Get
                Return ResourceManager.GetString("jus", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jut() As String
            Get
                Return ResourceManager.GetString("jut", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juu() As String
            Get
                Return ResourceManager.GetString("juu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juv() As String
            Get
                Return ResourceManager.GetString("juv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juw() As String
            Get
                Return ResourceManager.GetString("juw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jux() As String
            Get
                Return ResourceManager.GetString("jux", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juy() As String
            Get
                Return ResourceManager.GetString("juy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property juz() As String
            Get
                Return ResourceManager.GetString("juz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvj() As String
            Get
                Return ResourceManager.GetString("jvj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvk() As String
            Get
                Return ResourceManager.GetString("jvk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvl() As String
            Get
                Return ResourceManager.GetString("jvl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvm() As String
            Get
                Return ResourceManager.GetString("jvm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvn() As String
            Get
                Return ResourceManager.GetString("jvn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvo() As String
            Get
                Return ResourceManager.GetString("jvo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvp() As String
            Get
                Return ResourceManager.GetString("jvp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jvq() As String
            Get
                Return ResourceManager.GetString("jvq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxv() As String
            Get
                Return ResourceManager.GetString("jxv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxw() As String
            Get
                Return ResourceManager.GetString("jxw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jxx() As String
            Get
                Return ResourceManager.GetString("jxx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyc() As String
            Get
                Return ResourceManager.GetString("jyc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyd() As String
            Get
                Return ResourceManager.GetString("jyd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jye() As String
            Get
                Return ResourceManager.GetString("jye", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyf() As String
            Get
                Return ResourceManager.GetString("jyf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyg() As String
            Get
                Return ResourceManager.GetString("jyg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyn() As String
            Get
                Return ResourceManager.GetString("jyn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyo() As String
            Get
                Return ResourceManager.GetString("jyo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property JYOUKEN_TITLE() As String
            Get
                Return ResourceManager.GetString("JYOUKEN_TITLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyp() As String
            Get
                Return ResourceManager.GetString("jyp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyq() As String
            Get
                Return ResourceManager.GetString("jyq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyr() As String
            Get
                Return ResourceManager.GetString("jyr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jys() As String
            Get
                Return ResourceManager.GetString("jys", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyt() As String
            Get
                Return ResourceManager.GetString("jyt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyu() As String
            Get
                Return ResourceManager.GetString("jyu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyv() As String
            Get
                Return ResourceManager.GetString("jyv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyw() As String
            Get
                Return ResourceManager.GetString("jyw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyx() As String
            Get
                Return ResourceManager.GetString("jyx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyy() As String
            Get
                Return ResourceManager.GetString("jyy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jyz() As String
            Get
                Return ResourceManager.GetString("jyz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jza() As String
            Get
                Return ResourceManager.GetString("jza", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzb() As String
            Get
                Return ResourceManager.GetString("jzb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzc() As String
            Get
                Return ResourceManager.GetString("jzc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzd() As String
            Get
                Return ResourceManager.GetString("jzd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jze() As String
            Get
                Return ResourceManager.GetString("jze", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzf() As String
            Get
                Return ResourceManager.GetString("jzf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzg() As String
            Get
                Return ResourceManager.GetString("jzg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzh() As String
            Get
                Return ResourceManager.GetString("jzh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzi() As String
            Get
                Return ResourceManager.GetString("jzi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzj() As String
            Get
                Return ResourceManager.GetString("jzj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzk() As String
            Get
                Return ResourceManager.GetString("jzk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzl() As String
            Get
                Return ResourceManager.GetString("jzl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzm() As String
            Get
                Return ResourceManager.GetString("jzm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzn() As String
            Get
                Return ResourceManager.GetString("jzn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzo() As String
            Get
                Return ResourceManager.GetString("jzo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzp() As String
            Get
                Return ResourceManager.GetString("jzp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzq() As String
            Get
                Return ResourceManager.GetString("jzq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzr() As String
            Get
                Return ResourceManager.GetString("jzr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzs() As String
            Get
                Return ResourceManager.GetString("jzs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzt() As String
            Get
                Return ResourceManager.GetString("jzt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzu() As String
            Get
                Return ResourceManager.GetString("jzu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzv() As String
            Get
                Return ResourceManager.GetString("jzv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzw() As String
            Get
                Return ResourceManager.GetString("jzw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzx() As String
            Get
                Return ResourceManager.GetString("jzx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzy() As String
            Get
                Return ResourceManager.GetString("jzy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property jzz() As String
            Get
                Return ResourceManager.GetString("jzz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaa() As String
            Get
                Return ResourceManager.GetString("kaa", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kab() As String
            Get
                Return ResourceManager.GetString("kab", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kac() As String
            Get
                Return ResourceManager.GetString("kac", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kad() As String
            Get
                Return ResourceManager.GetString("kad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kae() As String
            Get
                Return ResourceManager.GetString("kae", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaf() As String
            Get
                Return ResourceManager.GetString("kaf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kag() As String
            Get
                Return ResourceManager.GetString("kag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kah() As String
            Get
                Return ResourceManager.GetString("kah", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kai() As String
            Get
                Return ResourceManager.GetString("kai", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaj() As String
            Get
                Return ResourceManager.GetString("kaj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kak() As String
            Get
                Return ResourceManager.GetString("kak", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kal() As String
            Get
                Return ResourceManager.GetString("kal", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kam() As String
            Get
                Return ResourceManager.GetString("kam", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kan() As String
            Get
                Return ResourceManager.GetString("kan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kao() As String
            Get
                Return ResourceManager.GetString("kao", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kap() As String
            Get
                Return ResourceManager.GetString("kap", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaq() As String
            Get
                Return ResourceManager.GetString("kaq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kar() As String
            Get
                Return ResourceManager.GetString("kar", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kas() As String
            Get
                Return ResourceManager.GetString("kas", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kat() As String
            Get
                Return ResourceManager.GetString("kat", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kau() As String
            Get
                Return ResourceManager.GetString("kau", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kav() As String
            Get
                Return ResourceManager.GetString("kav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaw() As String
            Get
                Return ResourceManager.GetString("kaw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kax() As String
            Get
                Return ResourceManager.GetString("kax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kay() As String
            Get
                Return ResourceManager.GetString("kay", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kaz() As String
            Get
                Return ResourceManager.GetString("kaz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kba() As String
            Get
                Return ResourceManager.GetString("kba", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbb() As String
            Get
                Return ResourceManager.GetString("kbb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbc() As String
            Get
                Return ResourceManager.GetString("kbc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbd() As String
            Get
                Return ResourceManager.GetString("kbd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbe() As String
            Get
                Return ResourceManager.GetString("kbe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbf() As String
            Get
                Return ResourceManager.GetString("kbf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbg() As String
            Get
                Return ResourceManager.GetString("kbg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbh() As String
            Get
                Return ResourceManager.GetString("kbh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbi() As String
            Get
                Return ResourceManager.GetString("kbi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbj() As String
            Get
                Return ResourceManager.GetString("kbj", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbk() As String
            Get
                Return ResourceManager.GetString("kbk", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbl() As String
            Get
                Return ResourceManager.GetString("kbl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbm() As String
            Get
                Return ResourceManager.GetString("kbm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbn() As String
            Get
                Return ResourceManager.GetString("kbn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbo() As String
            Get
                Return ResourceManager.GetString("kbo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbp() As String
            Get
                Return ResourceManager.GetString("kbp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbq() As String
            Get
                Return ResourceManager.GetString("kbq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbr() As String
            Get
                Return ResourceManager.GetString("kbr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbs() As String
            Get
                Return ResourceManager.GetString("kbs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbt() As String
            Get
                Return ResourceManager.GetString("kbt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbu() As String
            Get
                Return ResourceManager.GetString("kbu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbv() As String
            Get
                Return ResourceManager.GetString("kbv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbw() As String
            Get
                Return ResourceManager.GetString("kbw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbx() As String
            Get
                Return ResourceManager.GetString("kbx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kby() As String
            Get
                Return ResourceManager.GetString("kby", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kbz() As String
            Get
                Return ResourceManager.GetString("kbz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kca() As String
            Get
                Return ResourceManager.GetString("kca", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcb() As String
            Get
                Return ResourceManager.GetString("kcb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcc() As String
            Get
                Return ResourceManager.GetString("kcc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcg() As String
            Get
                Return ResourceManager.GetString("kcg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kch() As String
            Get
                Return ResourceManager.GetString("kch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kck() As String
            Get
                Return ResourceManager.GetString("kck", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcl() As String
            Get
                Return ResourceManager.GetString("kcl", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcm() As String
            Get
                Return ResourceManager.GetString("kcm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcn() As String
            Get
                Return ResourceManager.GetString("kcn", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kco() As String
            Get
                Return ResourceManager.GetString("kco", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcp() As String
            Get
                Return ResourceManager.GetString("kcp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcq() As String
            Get
                Return ResourceManager.GetString("kcq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcr() As String
            Get
                Return ResourceManager.GetString("kcr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcs() As String
            Get
                Return ResourceManager.GetString("kcs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kct() As String
            Get
                Return ResourceManager.GetString("kct", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcu() As String
            Get
                Return ResourceManager.GetString("kcu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcv() As String
            Get
                Return ResourceManager.GetString("kcv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcw() As String
            Get
                Return ResourceManager.GetString("kcw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcx() As String
            Get
                Return ResourceManager.GetString("kcx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcy() As String
            Get
                Return ResourceManager.GetString("kcy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kcz() As String
            Get
                Return ResourceManager.GetString("kcz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kda() As String
            Get
                Return ResourceManager.GetString("kda", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdb() As String
            Get
                Return ResourceManager.GetString("kdb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdc() As String
            Get
                Return ResourceManager.GetString("kdc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdd() As String
            Get
                Return ResourceManager.GetString("kdd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kde() As String
            Get
                Return ResourceManager.GetString("kde", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdf() As String
            Get
                Return ResourceManager.GetString("kdf", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kdg() As String
            Get
                Return ResourceManager.GetString("kdg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_CODE() As String
            Get
                Return ResourceManager.GetString("KENSA_CODE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_CODE_INPUT() As String
            Get
                Return ResourceManager.GetString("KENSA_CODE_INPUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_ITEM_ID() As String
            Get
                Return ResourceManager.GetString("KENSA_ITEM_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_ITEM_SEQ() As String
            Get
                Return ResourceManager.GetString("KENSA_ITEM_SEQ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_KOUMOKU_EDIT_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_KOUMOKU_EDIT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_KOUMOKU_INSERT_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_KOUMOKU_INSERT_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_CONFIRM() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_CONFIRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_ERR() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_ERR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_INPUT() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_INPUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_SELECT() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property KENSA_NAME_SET_JYOUKEN() As String
            Get
                Return ResourceManager.GetString("KENSA_NAME_SET_JYOUKEN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kij() As String
            Get
                Return ResourceManager.GetString("kij", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kip() As String
            Get
                Return ResourceManager.GetString("kip", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiq() As String
            Get
                Return ResourceManager.GetString("kiq", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kir() As String
            Get
                Return ResourceManager.GetString("kir", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kis() As String
            Get
                Return ResourceManager.GetString("kis", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kit() As String
            Get
                Return ResourceManager.GetString("kit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiu() As String
            Get
                Return ResourceManager.GetString("kiu", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiv() As String
            Get
                Return ResourceManager.GetString("kiv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiw() As String
            Get
                Return ResourceManager.GetString("kiw", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kix() As String
            Get
                Return ResourceManager.GetString("kix", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiy() As String
            Get
                Return ResourceManager.GetString("kiy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property kiz() As String
            Get
                Return ResourceManager.GetString("kiz", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property m() As String
            Get
                Return ResourceManager.GetString("m", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property master() As String
            Get
                Return ResourceManager.GetString("master", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mentEMR() As String
            Get
                Return ResourceManager.GetString("mentEMR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_001() As String
            Get
                Return ResourceManager.GetString("MESSAGE_001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_002() As String
            Get
                Return ResourceManager.GetString("MESSAGE_002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_22() As String
            Get
                Return ResourceManager.GetString("MESSAGE_22", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_243() As String
            Get
                Return ResourceManager.GetString("MESSAGE_243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_244() As String
            Get
                Return ResourceManager.GetString("MESSAGE_244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_245() As String
            Get
                Return ResourceManager.GetString("MESSAGE_245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_246() As String
            Get
                Return ResourceManager.GetString("MESSAGE_246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_256() As String
            Get
                Return ResourceManager.GetString("MESSAGE_256", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_257() As String
            Get
                Return ResourceManager.GetString("MESSAGE_257", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_258() As String
            Get
                Return ResourceManager.GetString("MESSAGE_258", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_259() As String
            Get
                Return ResourceManager.GetString("MESSAGE_259", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_260() As String
            Get
                Return ResourceManager.GetString("MESSAGE_260", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_261() As String
            Get
                Return ResourceManager.GetString("MESSAGE_261", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_4() As String
            Get
                Return ResourceManager.GetString("MESSAGE_4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_5() As String
            Get
                Return ResourceManager.GetString("MESSAGE_5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MESSAGE_83() As String
            Get
                Return ResourceManager.GetString("MESSAGE_83", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName1() As String
            Get
                Return ResourceManager.GetString("MetafileName1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName2() As String
            Get
                Return ResourceManager.GetString("MetafileName2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName3() As String
            Get
                Return ResourceManager.GetString("MetafileName3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MetafileName4() As String
            Get
                Return ResourceManager.GetString("MetafileName4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MOVIE() As String
            Get
                Return ResourceManager.GetString("MOVIE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MOVIE_PATH() As String
            Get
                Return ResourceManager.GetString("MOVIE_PATH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MS() As String
            Get
                Return ResourceManager.GetString("MS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg048() As String
            Get
                Return ResourceManager.GetString("msg048", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg050n() As String
            Get
                Return ResourceManager.GetString("Msg050n", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg054() As String
            Get
                Return ResourceManager.GetString("msg054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg079() As String
            Get
                Return ResourceManager.GetString("msg079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg127() As String
            Get
                Return ResourceManager.GetString("msg127", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg241() As String
            Get
                Return ResourceManager.GetString("msg241", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg243() As String
            Get
                Return ResourceManager.GetString("msg243", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg244() As String
            Get
                Return ResourceManager.GetString("msg244", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg245() As String
            Get
                Return ResourceManager.GetString("msg245", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg246() As String
            Get
                Return ResourceManager.GetString("msg246", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg247() As String
            Get
                Return ResourceManager.GetString("msg247", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Msg320() As String
            Get
                Return ResourceManager.GetString("Msg320", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg334() As String
            Get
                Return ResourceManager.GetString("msg334", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg345() As String
            Get
                Return ResourceManager.GetString("msg345", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg347() As String
            Get
                Return ResourceManager.GetString("msg347", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg348() As String
            Get
                Return ResourceManager.GetString("msg348", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg349() As String
            Get
                Return ResourceManager.GetString("msg349", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg350() As String
            Get
                Return ResourceManager.GetString("msg350", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg351() As String
            Get
                Return ResourceManager.GetString("msg351", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg352() As String
            Get
                Return ResourceManager.GetString("msg352", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg353() As String
            Get
                Return ResourceManager.GetString("msg353", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg354() As String
            Get
                Return ResourceManager.GetString("msg354", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg355() As String
            Get
                Return ResourceManager.GetString("msg355", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg406() As String
            Get
                Return ResourceManager.GetString("msg406", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg407() As String
            Get
                Return ResourceManager.GetString("msg407", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg408() As String
            Get
                Return ResourceManager.GetString("msg408", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9000() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9000", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9001() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9002() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9004() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9004", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9005() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9006() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9008() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9010() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9010", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9011() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9011", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9012() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9013() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9013", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9014() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9014", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9015() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9015", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9016() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9016", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9017() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9017", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9019() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9019", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9020() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9020", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9021() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9021", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9022() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9022", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9023() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9023", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9024() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9024", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9026() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9026", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9027() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9027", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9029() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9029", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9040() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9040", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9041() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9041", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9042() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9042", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9043() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9043", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9044() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9044", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9046() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9046", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9047() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9047", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9049() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9049", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9050() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9050", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9051() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9051", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9052() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9052", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9053() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9053", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9054() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9054", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9055() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9055", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9056() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9056", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9058() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9058", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9059() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9059", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9061() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9061", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9062() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9062", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9063() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9063", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9064() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9064", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9065() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9065", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9066() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9066", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9067() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9067", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9068() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9068", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9069() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9069", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9070() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9070", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9071() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9071", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9072() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9072", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9073() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9073", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9074() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9074", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9075() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9075", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9076() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9076", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9077() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9077", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9078() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9078", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9079() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9079", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9080() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9080", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9081() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9081", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9082() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9082", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9083() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9083", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9084() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9084", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9085() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9085", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9086() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9086", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9087() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9087", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9088() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9088", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property msg_cnt_9097() As String
            Get
                Return ResourceManager.GetString("msg_cnt_9097", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MST0301() As String
            Get
                Return ResourceManager.GetString("MST0301", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NAME_QUOTE() As String
            Get
                Return ResourceManager.GetString("NAME_QUOTE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property nh() As String
            Get
                Return ResourceManager.GetString("nh", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property no_suff_div() As String
            Get
                Return ResourceManager.GetString("no_suff_div", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ns() As String
            Get
                Return ResourceManager.GetString("ns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property O() As String
            Get
                Return ResourceManager.GetString("O", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OK_NAME() As String
            Get
                Return ResourceManager.GetString("OK_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OK上書き保存します() As String
            Get
                Return ResourceManager.GetString("OK上書き保存します", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript1() As String
            Get
                Return ResourceManager.GetString("OnPrintScript1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript2() As String
            Get
                Return ResourceManager.GetString("OnPrintScript2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript3() As String
            Get
                Return ResourceManager.GetString("OnPrintScript3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript4() As String
            Get
                Return ResourceManager.GetString("OnPrintScript4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property OnPrintScript5() As String
            Get
                Return ResourceManager.GetString("OnPrintScript5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property P() As String
            Get
                Return ResourceManager.GetString("P", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item1() As String
            Get
                Return ResourceManager.GetString("pcm4091_item1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item2() As String
            Get
                Return ResourceManager.GetString("pcm4091_item2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item3() As String
            Get
                Return ResourceManager.GetString("pcm4091_item3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item4() As String
            Get
                Return ResourceManager.GetString("pcm4091_item4", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item5() As String
            Get
                Return ResourceManager.GetString("pcm4091_item5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item6() As String
            Get
                Return ResourceManager.GetString("pcm4091_item6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item7() As String
            Get
                Return ResourceManager.GetString("pcm4091_item7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_item8() As String
            Get
                Return ResourceManager.GetString("pcm4091_item8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label2() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label5() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label5", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label6() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label6", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label7() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label7", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label8() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pcm4091_Label9() As String
            Get
                Return ResourceManager.GetString("pcm4091_Label9", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_admDrg() As String
            Get
                Return ResourceManager.GetString("Pharmacy_admDrg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_admRelDrugB() As String
            Get
                Return ResourceManager.GetString("Pharmacy_admRelDrugB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateA() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateEnd() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateEnd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDateStart() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDateStart", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDrugCategoryA() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDrugCategoryA", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugDrugCode() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugDrugCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugNxtFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugNxtFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugRowNo() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugRowNo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugSRelDrg() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugSRelDrg", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugStartFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugStartFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugStartFlagFilter() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugStartFlagFilter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagan() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagan", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUSagDrgB() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUSagDrgB", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgBul() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgBul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgD() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgD", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrgE() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrgE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagDrugCode() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagDrugCode", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagESb() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagESb", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagPrCend() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagPrCend", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsaguc() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsaguc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagud() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagud", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsague() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsague", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Pharmacy_drugUsagUFlag() As String
            Get
                Return ResourceManager.GetString("Pharmacy_drugUsagUFlag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property PSmaster_Nm() As String
            Get
                Return ResourceManager.GetString("PSmaster_Nm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property pt() As String
            Get
                Return ResourceManager.GetString("pt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qc() As String
            Get
                Return ResourceManager.GetString("qc", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qd() As String
            Get
                Return ResourceManager.GetString("qd", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property qe() As String
            Get
                Return ResourceManager.GetString("qe", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property R() As String
            Get
                Return ResourceManager.GetString("R", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property READING_26() As String
            Get
                Return ResourceManager.GetString("READING_26", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property READING_27() As String
            Get
                Return ResourceManager.GetString("READING_27", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RecieiptUsageDrugBBul() As String
            Get
                Return ResourceManager.GetString("RecieiptUsageDrugBBul", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property RESERVED_FOLDER_NAME() As String
            Get
                Return ResourceManager.GetString("RESERVED_FOLDER_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property round_fraction() As String
            Get
                Return ResourceManager.GetString("round_fraction", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property row_no() As String
            Get
                Return ResourceManager.GetString("row_no", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property rs() As String
            Get
                Return ResourceManager.GetString("rs", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ryokin_name() As String
            Get
                Return ResourceManager.GetString("ryokin_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ryokin_sort() As String
            Get
                Return ResourceManager.GetString("ryokin_sort", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property S() As String
            Get
                Return ResourceManager.GetString("S", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sales() As String
            Get
                Return ResourceManager.GetString("sales", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property search_word() As String
            Get
                Return ResourceManager.GetString("search_word", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property [SELECT]() As String
            Get
                Return ResourceManager.GetString("SELECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property seq_() As String
            Get
                Return ResourceManager.GetString("seq_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property seq_is_equal_() As String
            Get
                Return ResourceManager.GetString("seq_is_equal_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SET_C() As String
            Get
                Return ResourceManager.GetString("SET_C", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property slash() As String
            Get
                Return ResourceManager.GetString("slash", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SORT_ORDER_() As String
            Get
                Return ResourceManager.GetString("SORT_ORDER_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ss() As String
            Get
                Return ResourceManager.GetString("ss", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_67() As String
            Get
                Return ResourceManager.GetString("STRING_67", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_68() As String
            Get
                Return ResourceManager.GetString("STRING_68", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property STRING_69() As String
            Get
                Return ResourceManager.GetString("STRING_69", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property subcategory() As String
            Get
                Return ResourceManager.GetString("subcategory", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property supplement() As String
            Get
                Return ResourceManager.GetString("supplement", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property sy() As String
            Get
                Return ResourceManager.GetString("sy", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SYSTEM_ADMINISTRATOR() As String
            Get
                Return ResourceManager.GetString("SYSTEM_ADMINISTRATOR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property T() As String
            Get
                Return ResourceManager.GetString("T", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tab_key() As String
            Get
                Return ResourceManager.GetString("tab_key", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo() As String
            Get
                Return ResourceManager.GetString("taboo", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo_filter() As String
            Get
                Return ResourceManager.GetString("taboo_filter", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property taboo_filter_end() As String
            Get
                Return ResourceManager.GetString("taboo_filter_end", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property tax() As String
            Get
                Return ResourceManager.GetString("tax", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPLATE() As String
            Get
                Return ResourceManager.GetString("TEMPLATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property TEMPORARY() As String
            Get
                Return ResourceManager.GetString("TEMPORARY", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property uMSG0002() As String
            Get
                Return ResourceManager.GetString("uMSG0002", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property under_wave() As String
            Get
                Return ResourceManager.GetString("under_wave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UNIT() As String
            Get
                Return ResourceManager.GetString("UNIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property unitprice() As String
            Get
                Return ResourceManager.GetString("unitprice", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_COMMAND() As String
            Get
                Return ResourceManager.GetString("UPDATE_COMMAND", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_END_() As String
            Get
                Return ResourceManager.GetString("UPDATE_END_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_FILTER_() As String
            Get
                Return ResourceManager.GetString("UPDATE_FILTER_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_NAME() As String
            Get
                Return ResourceManager.GetString("UPDATE_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_SET_1_() As String
            Get
                Return ResourceManager.GetString("UPDATE_SET_1_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_SET_2_() As String
            Get
                Return ResourceManager.GetString("UPDATE_SET_2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_1_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_1_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_2_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UPDATE_WHERE_3_() As String
            Get
                Return ResourceManager.GetString("UPDATE_WHERE_3_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER1_HIGH() As String
            Get
                Return ResourceManager.GetString("USER1_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER1_LOW() As String
            Get
                Return ResourceManager.GetString("USER1_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER2_HIGH() As String
            Get
                Return ResourceManager.GetString("USER2_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER2_LOW() As String
            Get
                Return ResourceManager.GetString("USER2_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER3_HIGH() As String
            Get
                Return ResourceManager.GetString("USER3_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER3_LOW() As String
            Get
                Return ResourceManager.GetString("USER3_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER4_HIGH() As String
            Get
                Return ResourceManager.GetString("USER4_HIGH", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER4_LOW() As String
            Get
                Return ResourceManager.GetString("USER4_LOW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER_NAME() As String
            Get
                Return ResourceManager.GetString("USER_NAME", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property USER_USE_FLAG() As String
            Get
                Return ResourceManager.GetString("USER_USE_FLAG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UTF8() As String
            Get
                Return ResourceManager.GetString("UTF8", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property V() As String
            Get
                Return ResourceManager.GetString("V", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property W() As String
            Get
                Return ResourceManager.GetString("W", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00001() As String
            Get
                Return ResourceManager.GetString("WNG_C_00001", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00005() As String
            Get
                Return ResourceManager.GetString("WNG_C_00005", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00006() As String
            Get
                Return ResourceManager.GetString("WNG_C_00006", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00008() As String
            Get
                Return ResourceManager.GetString("WNG_C_00008", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property WNG_C_00012() As String
            Get
                Return ResourceManager.GetString("WNG_C_00012", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property x() As String
            Get
                Return ResourceManager.GetString("x", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property xi() As String
            Get
                Return ResourceManager.GetString("xi", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property YAKUZAI() As String
            Get
                Return ResourceManager.GetString("YAKUZAI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboColr() As String
            Get
                Return ResourceManager.GetString("yboColr", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboDiag() As String
            Get
                Return ResourceManager.GetString("yboDiag", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboRslt() As String
            Get
                Return ResourceManager.GetString("yboRslt", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property yboScor() As String
            Get
                Return ResourceManager.GetString("yboScor", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Z() As String
            Get
                Return ResourceManager.GetString("Z", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zc_CLINIC() As String
            Get
                Return ResourceManager.GetString("zc_CLINIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property zw_CLINIC() As String
            Get
                Return ResourceManager.GetString("zw_CLINIC", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ο() As String
            Get
                Return ResourceManager.GetString("Ο", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Ω編集を破棄しますか() As String
            Get
                Return ResourceManager.GetString("Ω編集を破棄しますか", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property を削除しました() As String
            Get
                Return ResourceManager.GetString("を削除しました", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property を削除します() As String
            Get
                Return ResourceManager.GetString("を削除します", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_ID() As String
            Get
                Return ResourceManager.GetString("カラム_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_中分類ID() As String
            Get
                Return ResourceManager.GetString("カラム_中分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_中分類名() As String
            Get
                Return ResourceManager.GetString("カラム_中分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_大分類ID() As String
            Get
                Return ResourceManager.GetString("カラム_大分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_大分類名() As String
            Get
                Return ResourceManager.GetString("カラム_大分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property カラム_累積表示順IN中分類() As String
            Get
                Return ResourceManager.GetString("カラム_累積表示順IN中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_btn_cancel() As String
            Get
                Return ResourceManager.GetString("コントロール名_btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_btn_ok() As String
            Get
                Return ResourceManager.GetString("コントロール名_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_Label1() As String
            Get
                Return ResourceManager.GetString("コントロール名_Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_Label3() As String
            Get
                Return ResourceManager.GetString("コントロール名_Label3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_lbl_cate_large_name() As String
            Get
                Return ResourceManager.GetString("コントロール名_lbl_cate_large_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_pnl_btns() As String
            Get
                Return ResourceManager.GetString("コントロール名_pnl_btns", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property コントロール名_tbx_name() As String
            Get
                Return ResourceManager.GetString("コントロール名_tbx_name", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ソート_ID() As String
            Get
                Return ResourceManager.GetString("ソート_ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ソート_累積表示順IN中分類() As String
            Get
                Return ResourceManager.GetString("ソート_累積表示順IN中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property タイトル_中分類() As String
            Get
                Return ResourceManager.GetString("タイトル_中分類", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_btn_cancel() As String
            Get
                Return ResourceManager.GetString("テキスト_btn_cancel", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_btn_ok() As String
            Get
                Return ResourceManager.GetString("テキスト_btn_ok", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property テキスト_Label1() As String
            Get
                Return ResourceManager.GetString("テキスト_Label1", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property バツイチ編集を破棄する() As String
            Get
                Return ResourceManager.GetString("バツイチ編集を破棄する", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォント名_ボタン() As String
            Get
                Return ResourceManager.GetString("フォント名_ボタン", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォント名_標準() As String
            Get
                Return ResourceManager.GetString("フォント名_標準", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property フォーム名_DialogEkarteMedTermCateMidAddEdit() As String
            Get
                Return ResourceManager.GetString("フォーム名_DialogEkarteMedTermCateMidAddEdit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ボタン_中分類名() As String
            Get
                Return ResourceManager.GetString("ボタン_中分類名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property メッセージ_中分類名入力忘れ() As String
            Get
                Return ResourceManager.GetString("メッセージ_中分類名入力忘れ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 一般名() As String
            Get
                Return ResourceManager.GetString("一般名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 一般名_col_() As String
            Get
                Return ResourceManager.GetString("一般名_col_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 上書き保存() As String
            Get
                Return ResourceManager.GetString("上書き保存", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_BMP() As String
            Get
                Return ResourceManager.GetString("代碼_BMP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_BMP檔() As String
            Get
                Return ResourceManager.GetString("代碼_BMP檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_GIF() As String
            Get
                Return ResourceManager.GetString("代碼_GIF", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_GIF檔() As String
            Get
                Return ResourceManager.GetString("代碼_GIF檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_JPG() As String
            Get
                Return ResourceManager.GetString("代碼_JPG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_JPG檔() As String
            Get
                Return ResourceManager.GetString("代碼_JPG檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_PNG() As String
            Get
                Return ResourceManager.GetString("代碼_PNG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_PNG檔() As String
            Get
                Return ResourceManager.GetString("代碼_PNG檔", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 代碼_錯誤_檔案() As String
            Get
                Return ResourceManager.GetString("代碼_錯誤_檔案", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 削除() As String
            Get
                Return ResourceManager.GetString("削除", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 削除2_() As String
            Get
                Return ResourceManager.GetString("削除2_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 印字順() As String
            Get
                Return ResourceManager.GetString("印字順", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 印字順_is_equal_() As String
            Get
                Return ResourceManager.GetString("印字順_is_equal_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 大スペック() As String
            Get
                Return ResourceManager.GetString("大スペック", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 字串_單引_符號() As String
            Get
                Return ResourceManager.GetString("字串_單引_符號", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 少なくとも1行は残してくださいよぅ() As String
            Get
                Return ResourceManager.GetString("少なくとも1行は残してくださいよぅ", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 括弧右() As String
            Get
                Return ResourceManager.GetString("括弧右", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキスト() As String
            Get
                Return ResourceManager.GetString("料金適用テキスト", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキストその2() As String
            Get
                Return ResourceManager.GetString("料金適用テキストその2", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキストその3() As String
            Get
                Return ResourceManager.GetString("料金適用テキストその3", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 料金適用テキスト廃止時の料金() As String
            Get
                Return ResourceManager.GetString("料金適用テキスト廃止時の料金", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 更新_() As String
            Get
                Return ResourceManager.GetString("更新_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 条件_中分類ID() As String
            Get
                Return ResourceManager.GetString("条件_中分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 条件_大分類ID() As String
            Get
                Return ResourceManager.GetString("条件_大分類ID", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 検査項目名() As String
            Get
                Return ResourceManager.GetString("検査項目名", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 獨_欄_機構_名稱_標誌() As String
            Get
                Return ResourceManager.GetString("獨_欄_機構_名稱_標誌", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 獨_欄_機構_編號() As String
            Get
                Return ResourceManager.GetString("獨_欄_機構_編號", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 登録_() As String
            Get
                Return ResourceManager.GetString("登録_", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 確認() As String
            Get
                Return ResourceManager.GetString("確認", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 第２スペック() As String
            Get
                Return ResourceManager.GetString("第２スペック", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 警告() As String
            Get
                Return ResourceManager.GetString("警告", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 選択し操作を実行してください() As String
            Get
                Return ResourceManager.GetString("選択し操作を実行してください", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property 非表示スペック() As String
            Get
                Return ResourceManager.GetString("非表示スペック", resourceCulture)
            End Get
        End Property

    End Class

End Namespace
