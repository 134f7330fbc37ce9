' Resources.pcm4091 (DialogPvntFilariaAddEdit): the hidden string table W.ap under another name;
' as is Resources.Resource1 (its check box caption); each member reads W.ap's entry.
Namespace Global.Resources

    Friend NotInheritable Class pcm4091
        Friend Shared ReadOnly Property injhdr_id() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_id()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_disp_order() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_disp_order()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_kind() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_kind()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_no_visit() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_no_visit()
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPvntFilariaAddEdit() As String
            Get
                Return Global.W.ap.pcm4091_DialogPvntFilariaAddEdit()
            End Get
        End Property
        Friend Shared ReadOnly Property DialogPvntFilariaEditToolbox() As String
            Get
                Return Global.W.ap.pcm4091_DialogPvntFilariaEditToolbox()
            End Get
        End Property
        Friend Shared ReadOnly Property Label2() As String
            Get
                Return Global.W.ap.pcm4091_Label2()
            End Get
        End Property
        Friend Shared ReadOnly Property Label5() As String
            Get
                Return Global.W.ap.pcm4091_Label5()
            End Get
        End Property
        Friend Shared ReadOnly Property Label6() As String
            Get
                Return Global.W.ap.pcm4091_Label6()
            End Get
        End Property
        Friend Shared ReadOnly Property Label7() As String
            Get
                Return Global.W.ap.pcm4091_Label7()
            End Get
        End Property
        Friend Shared ReadOnly Property Label8() As String
            Get
                Return Global.W.ap.pcm4091_Label8()
            End Get
        End Property
        Friend Shared ReadOnly Property Label9() As String
            Get
                Return Global.W.ap.pcm4091_Label9()
            End Get
        End Property
        Friend Shared ReadOnly Property Title() As String
            Get
                Return Global.W.ap.pcm4091_Title()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_alter() As String
            Get
                Return Global.W.ap.pcm4091_btn_alter()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return Global.W.ap.pcm4091_btn_cancel()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return Global.W.ap.pcm4091_btn_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property cbbx_interval8() As String
            Get
                Return Global.W.ap.pcm4091_cbbx_interval8()
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_next_date() As String
            Get
                Return Global.W.ap.pcm4091_gbx_next_date()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_dagname() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_dagname()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_injectflg() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_injectflg()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_intervals() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_intervals()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_nextday_type() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_nextday_type()
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_rcode() As String
            Get
                Return Global.W.ap.pcm4091_injhdr_rcode()
            End Get
        End Property
        Friend Shared ReadOnly Property item1() As String
            Get
                Return Global.W.ap.pcm4091_item1()
            End Get
        End Property
        Friend Shared ReadOnly Property item2() As String
            Get
                Return Global.W.ap.pcm4091_item2()
            End Get
        End Property
        Friend Shared ReadOnly Property item3() As String
            Get
                Return Global.W.ap.pcm4091_item3()
            End Get
        End Property
        Friend Shared ReadOnly Property item4() As String
            Get
                Return Global.W.ap.pcm4091_item4()
            End Get
        End Property
        Friend Shared ReadOnly Property item5() As String
            Get
                Return Global.W.ap.pcm4091_item5()
            End Get
        End Property
        Friend Shared ReadOnly Property item6() As String
            Get
                Return Global.W.ap.pcm4091_item6()
            End Get
        End Property
        Friend Shared ReadOnly Property item7() As String
            Get
                Return Global.W.ap.pcm4091_item7()
            End Get
        End Property
        Friend Shared ReadOnly Property item8() As String
            Get
                Return Global.W.ap.pcm4091_item8()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_not_instinct() As String
            Get
                Return Global.W.ap.pcm4091_lbl_not_instinct()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_petkind_name() As String
            Get
                Return Global.W.ap.pcm4091_lbl_petkind_name()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_ryokin_name() As String
            Get
                Return Global.W.ap.pcm4091_lbl_ryokin_name()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_ryokin_price() As String
            Get
                Return Global.W.ap.pcm4091_lbl_ryokin_price()
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_appoint() As String
            Get
                Return Global.W.ap.pcm4091_rbtn_appoint()
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_interval() As String
            Get
                Return Global.W.ap.pcm4091_rbtn_interval()
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_recommed() As String
            Get
                Return Global.W.ap.pcm4091_rbtn_recommed()
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_select() As String
            Get
                Return Global.W.ap.pcm4091_rbtn_select()
            End Get
        End Property
    End Class

    Friend NotInheritable Class Resource1
        Friend Shared ReadOnly Property CheckBoxInject() As String
            Get
                Return Global.W.ap.Resource1_CheckBoxInject()
            End Get
        End Property
    End Class

End Namespace
