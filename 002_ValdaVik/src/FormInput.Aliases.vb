' FormInput: the messages, SQL and column names its pieces use (the hidden table W.ap), W.W's helpers, the connection
' W.ad.W and the table W.ad.MST_INPUT.
Partial Class FormInput

    Private Shared ReadOnly Property MSG_ADD_NOTICE() As String
        Get
            Return Global.W.ap.MSG_ADD_NOTICE()
        End Get
    End Property

    Private Shared ReadOnly Property MSG_EDIT_NOTICE() As String
        Get
            Return Global.W.ap.MSG_EDIT_NOTICE()
        End Get
    End Property

    Private Shared ReadOnly Property StringComma() As String
        Get
            Return Global.W.ap.StringComma()
        End Get
    End Property

    Private Shared ReadOnly Property input_kbn_cage_no() As String
        Get
            Return Global.W.ap.input_kbn_cage_no()
        End Get
    End Property

    Private Shared ReadOnly Property input_kbn_hosp_type_name() As String
        Get
            Return Global.W.ap.input_kbn_hosp_type_name()
        End Get
    End Property

    Private Shared ReadOnly Property input_kbn_visit_type_name() As String
        Get
            Return Global.W.ap.input_kbn_visit_type_name()
        End Get
    End Property

    Private Shared ReadOnly Property msg_conf_title() As String
        Get
            Return Global.W.ap.msg_conf_title()
        End Get
    End Property

    Private Shared ReadOnly Property msg_del() As String
        Get
            Return Global.W.ap.msg_del()
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_confirm_pre() As String
        Get
            Return Global.W.ap.msg_del_confirm_pre()
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_confirm_suf() As String
        Get
            Return Global.W.ap.msg_del_confirm_suf()
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_confirm_title() As String
        Get
            Return Global.W.ap.msg_del_confirm_title()
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_pre() As String
        Get
            Return Global.W.ap.msg_del_pre()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_2() As String
        Get
            Return Global.W.ap.msg_ng_2()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_4() As String
        Get
            Return Global.W.ap.msg_ng_4()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_5() As String
        Get
            Return Global.W.ap.msg_ng_5()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_6() As String
        Get
            Return Global.W.ap.msg_ng_6()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_7() As String
        Get
            Return Global.W.ap.msg_ng_7()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_8() As String
        Get
            Return Global.W.ap.msg_ng_8()
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_sql() As String
        Get
            Return Global.W.ap.msg_ng_sql()
        End Get
    End Property

    Private Shared ReadOnly Property msg_title() As String
        Get
            Return Global.W.ap.msg_title()
        End Get
    End Property

    Private Shared ReadOnly Property msg_update_confirm() As String
        Get
            Return Global.W.ap.msg_update_confirm()
        End Get
    End Property

    Private Shared ReadOnly Property msg_update_confirm2() As String
        Get
            Return Global.W.ap.msg_update_confirm2()
        End Get
    End Property

    Private Shared ReadOnly Property sel_sql() As String
        Get
            Return Global.W.ap.sel_sql()
        End Get
    End Property

    Private Shared ReadOnly Property sql_global_touroku_update() As String
        Get
            Return Global.W.ap.sql_global_touroku_update()
        End Get
    End Property

    Private Shared ReadOnly Property sql_set() As String
        Get
            Return Global.W.ap.sql_set()
        End Get
    End Property

    Private Shared ReadOnly Property sql_update_cage_no_name() As String
        Get
            Return Global.W.ap.sql_update_cage_no_name()
        End Get
    End Property

    Private Shared ReadOnly Property sql_update_hosp_type_name() As String
        Get
            Return Global.W.ap.sql_update_hosp_type_name()
        End Get
    End Property

    Private Shared ReadOnly Property sql_update_visit_type_name() As String
        Get
            Return Global.W.ap.sql_update_visit_type_name()
        End Get
    End Property

    Private Shared ReadOnly Property sql_value_end() As String
        Get
            Return Global.W.ap.sql_value_end()
        End Get
    End Property

    Private Shared ReadOnly Property sql_where_kind_global() As String
        Get
            Return Global.W.ap.sql_where_kind_global()
        End Get
    End Property

    Private NotInheritable Class ClsGrid
        Inherits Global.W.W
    End Class

    Private NotInheritable Class def
        Friend Shared ReadOnly Property W() As String
            Get
                Return Global.W.ad.W
            End Get
        End Property
        Friend Shared ReadOnly Property MST_INPUT() As String
            Get
                Return Global.W.ad.MST_INPUT
            End Get
        End Property
    End Class

End Class
