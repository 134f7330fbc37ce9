' FormRewriteCard: the SQL, data, registry names, messages, print type names and flags its pieces use (the hidden
' table W.ap), the connection and the tables (W.ad).
Partial Public Class FormRewriteCard

    ' sqls: 文字列リソース (W.ap) の別名
    Private NotInheritable Class sqls
        Friend NotInheritable Class def_co
            Friend Shared ReadOnly Property settings As String
                Get
                    Return Global.W.ap.def_co_settings
                End Get
            End Property
        End Class
        Friend NotInheritable Class name_list
            Friend Shared ReadOnly Property attention As String
                Get
                    Return Global.W.ap.name_list_attention
                End Get
            End Property
            Friend Shared ReadOnly Property card_kind As String
                Get
                    Return Global.W.ap.name_list_card_kind
                End Get
            End Property
            Friend Shared ReadOnly Property erase_density_r As String
                Get
                    Return Global.W.ap.name_list_erase_density_r
                End Get
            End Property
            Friend Shared ReadOnly Property erase_density_w As String
                Get
                    Return Global.W.ap.name_list_erase_density_w
                End Get
            End Property
            Friend Shared ReadOnly Property fullname As String
                Get
                    Return Global.W.ap.name_list_fullname
                End Get
            End Property
            Friend Shared ReadOnly Property label_kind As String
                Get
                    Return Global.W.ap.name_list_label_kind
                End Get
            End Property
            Friend Shared ReadOnly Property line As String
                Get
                    Return Global.W.ap.name_list_line
                End Get
            End Property
            Friend Shared ReadOnly Property name_ex As String
                Get
                    Return Global.W.ap.name_list_name_ex
                End Get
            End Property
            Friend Shared ReadOnly Property print_density_r As String
                Get
                    Return Global.W.ap.name_list_print_density_r
                End Get
            End Property
            Friend Shared ReadOnly Property print_density_w As String
                Get
                    Return Global.W.ap.name_list_print_density_w
                End Get
            End Property
            Friend Shared ReadOnly Property print_info As String
                Get
                    Return Global.W.ap.name_list_print_info
                End Get
            End Property
            Friend Shared ReadOnly Property prt_pos As String
                Get
                    Return Global.W.ap.name_list_prt_pos
                End Get
            End Property
            Friend Shared ReadOnly Property prt_type As String
                Get
                    Return Global.W.ap.name_list_prt_type
                End Get
            End Property
            Friend Shared ReadOnly Property pval As String
                Get
                    Return Global.W.ap.name_list_pval
                End Get
            End Property
            Friend Shared ReadOnly Property use_flg As String
                Get
                    Return Global.W.ap.name_list_use_flg
                End Get
            End Property
        End Class
        Friend Shared ReadOnly Property SELECT_FROM As String
            Get
                Return Global.W.ap.SELECT_FROM
            End Get
        End Property
    End Class

    ' datas: 文字列リソース (W.ap) の別名
    Private NotInheritable Class datas
        Friend Shared ReadOnly Property BIKO_SEPA As String
            Get
                Return Global.W.ap.BIKO_SEPA
            End Get
        End Property
        Friend Shared ReadOnly Property SETTING_DATA As String
            Get
                Return Global.W.ap.SETTING_DATA
            End Get
        End Property
        Friend Shared ReadOnly Property SETTING_DATA_END As String
            Get
                Return Global.W.ap.SETTING_DATA_END
            End Get
        End Property
        Friend Shared ReadOnly Property SPEC_SETT_DATA As String
            Get
                Return Global.W.ap.SPEC_SETT_DATA
            End Get
        End Property
        Friend Shared ReadOnly Property SPEC_SETT_DATA_END As String
            Get
                Return Global.W.ap.SPEC_SETT_DATA_END
            End Get
        End Property
        Friend Shared ReadOnly Property STR_DELIM As String
            Get
                Return Global.W.ap.STR_DELIM
            End Get
        End Property
        Friend Shared ReadOnly Property STR_SEPA As String
            Get
                Return Global.W.ap.STR_SEPA
            End Get
        End Property
    End Class

    ' REG_SETTINGS: 文字列リソース (W.ap) の別名
    Private NotInheritable Class REG_SETTINGS
        Friend Shared ReadOnly Property attention As String
            Get
                Return Global.W.ap.attention
            End Get
        End Property
        Friend Shared ReadOnly Property card_kind As String
            Get
                Return Global.W.ap.card_kind
            End Get
        End Property
        Friend Shared ReadOnly Property eras_density_r As String
            Get
                Return Global.W.ap.eras_density_r
            End Get
        End Property
        Friend Shared ReadOnly Property eras_density_w As String
            Get
                Return Global.W.ap.eras_density_w
            End Get
        End Property
        Friend Shared ReadOnly Property fullname As String
            Get
                Return Global.W.ap.fullname
            End Get
        End Property
        Friend Shared ReadOnly Property label_kind As String
            Get
                Return Global.W.ap.label_kind
            End Get
        End Property
        Friend Shared ReadOnly Property name_ex As String
            Get
                Return Global.W.ap.name_ex
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_1 As String
            Get
                Return Global.W.ap.print_flg_1
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_2 As String
            Get
                Return Global.W.ap.print_flg_2
            End Get
        End Property
        Friend Shared ReadOnly Property print_flg_3 As String
            Get
                Return Global.W.ap.print_flg_3
            End Get
        End Property
        Friend Shared ReadOnly Property print_info As String
            Get
                Return Global.W.ap.print_info
            End Get
        End Property
        Friend Shared ReadOnly Property print_type As String
            Get
                Return Global.W.ap.print_type
            End Get
        End Property
        Friend Shared ReadOnly Property prt_density_r As String
            Get
                Return Global.W.ap.prt_density_r
            End Get
        End Property
        Friend Shared ReadOnly Property prt_density_w As String
            Get
                Return Global.W.ap.prt_density_w
            End Get
        End Property
        Friend Shared ReadOnly Property prt_pos As String
            Get
                Return Global.W.ap.prt_pos
            End Get
        End Property
        Friend Shared ReadOnly Property prt_type As String
            Get
                Return Global.W.ap.prt_type
            End Get
        End Property
        Friend Shared ReadOnly Property use_flg As String
            Get
                Return Global.W.ap.use_flg
            End Get
        End Property
    End Class

    ' REG_SPEC_SETTINGS: 文字列リソース (W.ap) の別名
    Private NotInheritable Class REG_SPEC_SETTINGS
        Friend Shared ReadOnly Property now_date As String
            Get
                Return Global.W.ap.now_date
            End Get
        End Property
        Friend Shared ReadOnly Property report_show As String
            Get
                Return Global.W.ap.report_show
            End Get
        End Property
        Friend Shared ReadOnly Property version As String
            Get
                Return Global.W.ap.version
            End Get
        End Property
    End Class

    ' msg: 文字列リソース (W.ap) の別名
    Private NotInheritable Class msg
        Friend NotInheritable Class body
            Friend Shared ReadOnly Property confirm_update As String
                Get
                    Return Global.W.ap.body_confirm_update
                End Get
            End Property
            Friend Shared ReadOnly Property no_port_selected As String
                Get
                    Return Global.W.ap.body_no_port_selected
                End Get
            End Property
            Friend Shared ReadOnly Property update_failed As String
                Get
                    Return Global.W.ap.body_update_failed
                End Get
            End Property
        End Class
        Friend NotInheritable Class capt
            Friend Shared ReadOnly Property error_msg As String
                Get
                    Return Global.W.ap.capt_error_msg
                End Get
            End Property
            Friend Shared ReadOnly Property notice As String
                Get
                    Return Global.W.ap.capt_notice
                End Get
            End Property
            Friend Shared ReadOnly Property warning As String
                Get
                    Return Global.W.ap.capt_warning
                End Get
            End Property
        End Class
    End Class

    ' print_type_name: 文字列リソース (W.ap) の別名
    Private NotInheritable Class print_type_name
        Friend Shared ReadOnly Property TYPE_1 As String
            Get
                Return Global.W.ap.TYPE_1
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_2 As String
            Get
                Return Global.W.ap.TYPE_2
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_3 As String
            Get
                Return Global.W.ap.TYPE_3
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_4 As String
            Get
                Return Global.W.ap.TYPE_4
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_5 As String
            Get
                Return Global.W.ap.TYPE_5
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_6 As String
            Get
                Return Global.W.ap.TYPE_6
            End Get
        End Property
        Friend Shared ReadOnly Property TYPE_7 As String
            Get
                Return Global.W.ap.TYPE_7
            End Get
        End Property
    End Class

    ' flg: フラグ値 (W.ap の bhs / bhr) の別名
    Private NotInheritable Class flg
        Friend Shared ReadOnly Property ON_ As String
            Get
                Return Global.W.ap.bhs
            End Get
        End Property
        Friend Shared ReadOnly Property OFF As String
            Get
                Return Global.W.ap.bhr
            End Get
        End Property
    End Class

    ' DbInfo: 接続文字列とテーブル名 (W.ad) の別名
    Private NotInheritable Class DbInfo
        Friend Shared ReadOnly Property ConnectionString As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_SPEC_ACCNT_SETTING As String
            Get
                Return Global.W.ad.MST_SPEC_ACCNT_SETTING
            End Get
        End Property
        ''' <summary>再交付カードの印字内容 (コーナー) テーブル</summary>
        Friend Shared ReadOnly Property TableCorner As String
            Get
                Return Global.W.ad.f
            End Get
        End Property
        ''' <summary>再交付カードのポートテーブル</summary>
        Friend Shared ReadOnly Property TablePort As String
            Get
                Return Global.W.ad.r
            End Get
        End Property
    End Class

End Class
