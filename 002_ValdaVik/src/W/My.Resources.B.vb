' My.Resources names of group B (prevention masters): the hidden string table W.ap under other names;
' each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources

    Partial Friend Module Resources
        Friend ReadOnly Property bvd() As String
            Get
                Return Global.W.ap.bvd()
            End Get
        End Property
        Friend ReadOnly Property gm() As String
            Get
                Return Global.W.ap.gm()
            End Get
        End Property
        Friend ReadOnly Property gp() As String
            Get
                Return Global.W.ap.gp()
            End Get
        End Property
        Friend ReadOnly Property gjo() As String
            Get
                Return Global.W.ap.gjo()
            End Get
        End Property
        Friend ReadOnly Property gjp() As String
            Get
                Return Global.W.ap.gjp()
            End Get
        End Property
        Friend ReadOnly Property gjq() As String
            Get
                Return Global.W.ap.gjq()
            End Get
        End Property
        Friend ReadOnly Property gjr() As String
            Get
                Return Global.W.ap.gjr()
            End Get
        End Property
        Friend ReadOnly Property gjs() As String
            Get
                Return Global.W.ap.gjs()
            End Get
        End Property
        Friend ReadOnly Property gjt() As String
            Get
                Return Global.W.ap.gjt()
            End Get
        End Property
        Friend ReadOnly Property gjv() As String
            Get
                Return Global.W.ap.gjv()
            End Get
        End Property
        Friend ReadOnly Property gjx() As String
            Get
                Return Global.W.ap.gjx()
            End Get
        End Property
        Friend ReadOnly Property gjz() As String
            Get
                Return Global.W.ap.gjz()
            End Get
        End Property
        Friend ReadOnly Property gkb() As String
            Get
                Return Global.W.ap.gkb()
            End Get
        End Property
        Friend ReadOnly Property gkd() As String
            Get
                Return Global.W.ap.gkd()
            End Get
        End Property
        Friend ReadOnly Property gkf() As String
            Get
                Return Global.W.ap.gkf()
            End Get
        End Property
        Friend ReadOnly Property gkh() As String
            Get
                Return Global.W.ap.gkh()
            End Get
        End Property
        Friend ReadOnly Property gkj() As String
            Get
                Return Global.W.ap.gkj()
            End Get
        End Property
        Friend ReadOnly Property gkk() As String
            Get
                Return Global.W.ap.gkk()
            End Get
        End Property
        Friend ReadOnly Property gkl() As String
            Get
                Return Global.W.ap.gkl()
            End Get
        End Property
        Friend ReadOnly Property gkm() As String
            Get
                Return Global.W.ap.gkm()
            End Get
        End Property
        Friend ReadOnly Property gkn() As String
            Get
                Return Global.W.ap.gkn()
            End Get
        End Property
        Friend ReadOnly Property gko() As String
            Get
                Return Global.W.ap.gko()
            End Get
        End Property
        Friend ReadOnly Property gkp() As String
            Get
                Return Global.W.ap.gkp()
            End Get
        End Property
        Friend ReadOnly Property gkr() As String
            Get
                Return Global.W.ap.gkr()
            End Get
        End Property
        Friend ReadOnly Property gkt() As String
            Get
                Return Global.W.ap.gkt()
            End Get
        End Property
        Friend ReadOnly Property gku() As String
            Get
                Return Global.W.ap.gku()
            End Get
        End Property
        Friend ReadOnly Property gkv() As String
            Get
                Return Global.W.ap.gkv()
            End Get
        End Property
        Friend ReadOnly Property E022() As String
            Get
                Return Global.W.ap.E022()
            End Get
        End Property
        Friend ReadOnly Property ErrorText() As String
            Get
                Return Global.W.ap.ErrorText()
            End Get
        End Property
        Friend ReadOnly Property FORM_TITLE_cfm() As String
            Get
                Return Global.W.ap.FORM_TITLE_cfm()
            End Get
        End Property
        Friend ReadOnly Property PvntKyokenDisp() As String
            Get
                Return Global.W.ap.PvntKyokenDisp()
            End Get
        End Property
        Friend ReadOnly Property PvntKyokenTourokU_() As String
            Get
                Return Global.W.ap.PvntKyokenTourokU_()
            End Get
        End Property
        Friend ReadOnly Property PvntKyokenTourokU_2() As String
            Get
                Return Global.W.ap.PvntKyokenTourokU_2()
            End Get
        End Property
        Friend ReadOnly Property WHERE_type_2() As String
            Get
                Return Global.W.ap.WHERE_type_2()
            End Get
        End Property
        Friend ReadOnly Property daiiti_comma() As String
            Get
                Return Global.W.ap.daiiti_comma()
            End Get
        End Property
        Friend ReadOnly Property hosoku_1() As String
            Get
                Return Global.W.ap.hosoku_1()
            End Get
        End Property
        Friend ReadOnly Property jissi_hosoku_0() As String
            Get
                Return Global.W.ap.jissi_hosoku_0()
            End Get
        End Property
        Friend ReadOnly Property jissi_hosoku_1() As String
            Get
                Return Global.W.ap.jissi_hosoku_1()
            End Get
        End Property
        Friend ReadOnly Property jissi_hosoku_2() As String
            Get
                Return Global.W.ap.jissi_hosoku_2()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_0() As String
            Get
                Return Global.W.ap.jissi_type_0()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_1() As String
            Get
                Return Global.W.ap.jissi_type_1()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_2() As String
            Get
                Return Global.W.ap.jissi_type_2()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_3() As String
            Get
                Return Global.W.ap.jissi_type_3()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_4() As String
            Get
                Return Global.W.ap.jissi_type_4()
            End Get
        End Property
        Friend ReadOnly Property jissi_type_5() As String
            Get
                Return Global.W.ap.jissi_type_5()
            End Get
        End Property
        Friend ReadOnly Property jissi_yobi_1() As String
            Get
                Return Global.W.ap.jissi_yobi_1()
            End Get
        End Property
        Friend ReadOnly Property jissi_yobi_2() As String
            Get
                Return Global.W.ap.jissi_yobi_2()
            End Get
        End Property
        Friend ReadOnly Property kakunin_hors() As String
            Get
                Return Global.W.ap.kakunin_hors()
            End Get
        End Property
        Friend ReadOnly Property kyoken_hensh_er() As String
            Get
                Return Global.W.ap.kyoken_hensh_er()
            End Get
        End Property
        Friend ReadOnly Property powerDisp() As String
            Get
                Return Global.W.ap.powerDisp()
            End Get
        End Property
        Friend ReadOnly Property sys_common_ab_title() As String
            Get
                Return Global.W.ap.sys_common_ab_title()
            End Get
        End Property
        Friend ReadOnly Property sys_common_kyoken_title() As String
            Get
                Return Global.W.ap.sys_common_kyoken_title()
            End Get
        End Property
        Friend ReadOnly Property yobi_1() As String
            Get
                Return Global.W.ap.yobi_1()
            End Get
        End Property
        Friend ReadOnly Property yobi_2() As String
            Get
                Return Global.W.ap.yobi_2()
            End Get
        End Property
    End Module

    Friend NotInheritable Class PCKLibDB
        Friend Shared ReadOnly Property Manufacture() As String
            Get
                Return Global.W.ap.PCKLibDB_Manufacture()
            End Get
        End Property
        Friend Shared ReadOnly Property addEditMaker() As String
            Get
                Return Global.W.ap.PCKLibDB_addEditMaker()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return Global.W.ap.PCKLibDB_btn_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property button1() As String
            Get
                Return Global.W.ap.PCKLibDB_button1()
            End Get
        End Property
        Friend Shared ReadOnly Property buttonCancel() As String
            Get
                Return Global.W.ap.PCKLibDB_buttonCancel()
            End Get
        End Property
        Friend Shared ReadOnly Property buttonCancel2() As String
            Get
                Return Global.W.ap.PCKLibDB_buttonCancel2()
            End Get
        End Property
        Friend Shared ReadOnly Property buttonOK() As String
            Get
                Return Global.W.ap.PCKLibDB_buttonOK()
            End Get
        End Property
        Friend Shared ReadOnly Property fontName() As String
            Get
                Return Global.W.ap.PCKLibDB_fontName()
            End Get
        End Property
        Friend Shared ReadOnly Property maker() As String
            Get
                Return Global.W.ap.PCKLibDB_maker()
            End Get
        End Property
        Friend Shared ReadOnly Property tbx_maker() As String
            Get
                Return Global.W.ap.PCKLibDB_tbx_maker()
            End Get
        End Property
        Friend Shared ReadOnly Property term_of_payment() As String
            Get
                Return Global.W.ap.PCKLibDB_term_of_payment()
            End Get
        End Property
    End Class

End Namespace
