' Resources.pcm4091 (DialogPvntFilariaAddEdit): the filaria rows' column names and the dialog's captions; the
' numbered labels and list items read the hidden table W.ap. Resources.Resource1 holds its check box caption.
Namespace Global.Resources

    ''' <summary>
    ''' The Global.Resources namespace puts this class at Resources.pcm4091, apart from
    ''' ValdaVik.My.Resources. Its members are of three kinds: injhdr_ properties that return column
    ''' names as literal text, captions returned as literal Japanese text, and the numbered Label
    ''' and item properties, which forward to W.ap members with a pcm4091_ prefix (item3, for
    ''' example, reads W.ap.pcm4091_item3).
    ''' </summary>
    Friend NotInheritable Class pcm4091
        ''' <summary>
        ''' Returns fila_id rather than id, so code that finds a row's identifier through this
        ''' property gets the fila_-prefixed column.
        ''' </summary>
        Friend Shared ReadOnly Property injhdr_id() As String
            Get
                Return "fila_id"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_disp_order() As String
            Get
                Return "disp_order"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_kind() As String
            Get
                Return "pet_kind"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_no_visit() As String
            Get
                Return "no_visit_flg"
            End Get
        End Property
        ''' <summary>
        ''' The value is the property's own name, unlike the caption property beside it, which
        ''' returns Japanese text.
        ''' </summary>
        Friend Shared ReadOnly Property DialogPvntFilariaAddEdit() As String
            Get
                Return "DialogPvntFilariaAddEdit"
            End Get
        End Property
        ''' <summary>
        ''' This caption is Title's text, フィラリア予防薬, with の変更 appended, so a change to Title's
        ''' wording has to be repeated here by hand.
        ''' </summary>
        Friend Shared ReadOnly Property DialogPvntFilariaEditToolbox() As String
            Get
                Return "フィラリア予防薬の変更"
            End Get
        End Property
        ''' <summary>
        ''' Label2 and Label5 through Label9 take their text from W.ap on each read instead of
        ''' holding literals, so their captions follow whatever W.ap returns.
        ''' </summary>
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
                Return "フィラリア予防薬"
            End Get
        End Property
        ''' <summary>
        ''' btn_alter and btn_ok return the same two words as My.btn.edit and My.btn.ok, 変更 and 登録.
        ''' The two sets are separate literals, so changing one leaves the other as it was.
        ''' </summary>
        Friend Shared ReadOnly Property btn_alter() As String
            Get
                Return "変更"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return "登録"
            End Get
        End Property
        ''' <summary>
        ''' A literal, 12ヶ月 (twelve months), while the list items item1 to item8 come from W.ap;
        ''' this class does not link the two.
        ''' </summary>
        Friend Shared ReadOnly Property cbbx_interval8() As String
            Get
                Return "12ヶ月"
            End Get
        End Property
        Friend Shared ReadOnly Property gbx_next_date() As String
            Get
                Return "次回予定日"
            End Get
        End Property
        ''' <summary>
        ''' injhdr_dagname returns fila_name, and injhdr_rcode further down returns ryokin_no. The
        ''' property names and the column names differ, so search by the returned text when tracing
        ''' a column.
        ''' </summary>
        Friend Shared ReadOnly Property injhdr_dagname() As String
            Get
                Return "fila_name"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_injectflg() As String
            Get
                Return "inject_flg"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_intervals() As String
            Get
                Return "intervals"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_nextday_type() As String
            Get
                Return "nextday_type"
            End Get
        End Property
        Friend Shared ReadOnly Property injhdr_rcode() As String
            Get
                Return "ryokin_no"
            End Get
        End Property
        ''' <summary>
        ''' Each itemN reads W.ap.pcm4091_itemN for the same N, from 1 to 8.
        ''' </summary>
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
        ''' <summary>
        ''' A literal note that starts with ※; it says the next appointment date is decided at the
        ''' visit.
        ''' </summary>
        Friend Shared ReadOnly Property lbl_not_instinct() As String
            Get
                Return "※次回予約日は来院時に決めます"
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_petkind_name() As String
            Get
                Return "動物種"
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_ryokin_name() As String
            Get
                Return ""
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_ryokin_price() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' The four rbtn_ captions, 次回予約, 周期, 推奨 and 選択, are plain literals; this class only
        ''' supplies their text.
        ''' </summary>
        Friend Shared ReadOnly Property rbtn_appoint() As String
            Get
                Return "次回予約"
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_interval() As String
            Get
                Return "周期"
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_recommed() As String
            Get
                Return "推奨"
            End Get
        End Property
        Friend Shared ReadOnly Property rbtn_select() As String
            Get
                Return "選択"
            End Get
        End Property
    End Class

    Friend NotInheritable Class Resource1
        ''' <summary>
        ''' Resource1 holds only this caption, 注射, and callers reach it as
        ''' Resources.Resource1.CheckBoxInject, not through pcm4091.
        ''' </summary>
        Friend Shared ReadOnly Property CheckBoxInject() As String
            Get
                Return "注射"
            End Get
        End Property
    End Class

End Namespace
