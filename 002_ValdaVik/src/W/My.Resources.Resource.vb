' My.Resources.Resource: the hidden string table W.ap under another name; each member reads W.ap's entry.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Resource
        Friend Shared ReadOnly Property FontName() As String
            Get
                Return Global.W.ap.FontName()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return Global.W.ap.btn_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property ript_ok() As String
            Get
                Return Global.W.ap.ript_ok()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return Global.W.ap.btn_cancel()
            End Get
        End Property
        Friend Shared ReadOnly Property ript_cancel() As String
            Get
                Return Global.W.ap.ript_cancel()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_vet() As String
            Get
                Return Global.W.ap.c1fg_vet()
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_staff() As String
            Get
                Return Global.W.ap.c1fg_staff()
            End Get
        End Property
        Friend Shared ReadOnly Property Label3() As String
            Get
                Return Global.W.ap.Label3()
            End Get
        End Property
        Friend Shared ReadOnly Property symbol_colon() As String
            Get
                Return Global.W.ap.symbol_colon()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_by_attending() As String
            Get
                Return Global.W.ap.lbl_vet_by_attending()
            End Get
        End Property
        Friend Shared ReadOnly Property boolean_batu() As String
            Get
                Return Global.W.ap.boolean_batu()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete_vet() As String
            Get
                Return Global.W.ap.btn_delete_vet()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete() As String
            Get
                Return Global.W.ap.btn_delete()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit_vet() As String
            Get
                Return Global.W.ap.btn_edit_vet()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit() As String
            Get
                Return Global.W.ap.btn_edit()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add_vet() As String
            Get
                Return Global.W.ap.btn_add_vet()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add() As String
            Get
                Return Global.W.ap.btn_add()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete_staff() As String
            Get
                Return Global.W.ap.btn_delete_staff()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit_staff() As String
            Get
                Return Global.W.ap.btn_edit_staff()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add_staff() As String
            Get
                Return Global.W.ap.btn_add_staff()
            End Get
        End Property
        Friend Shared ReadOnly Property Label2() As String
            Get
                Return Global.W.ap.Label2()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_name_eng_vet() As String
            Get
                Return Global.W.ap.lbl_name_eng_vet()
            End Get
        End Property
        Friend Shared ReadOnly Property vet_info() As String
            Get
                Return Global.W.ap.vet_info()
            End Get
        End Property
        Friend Shared ReadOnly Property text_vet_info() As String
            Get
                Return Global.W.ap.text_vet_info()
            End Get
        End Property
        Friend Shared ReadOnly Property Label7() As String
            Get
                Return Global.W.ap.Label7()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_owner_name() As String
            Get
                Return Global.W.ap.lbl_vet_owner_name()
            End Get
        End Property
        Friend Shared ReadOnly Property Label6() As String
            Get
                Return Global.W.ap.Label6()
            End Get
        End Property
        Friend Shared ReadOnly Property Label5() As String
            Get
                Return Global.W.ap.Label5()
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_tel_no() As String
            Get
                Return Global.W.ap.lbl_vet_tel_no()
            End Get
        End Property
        Friend Shared ReadOnly Property Label4() As String
            Get
                Return Global.W.ap.Label4()
            End Get
        End Property
        Friend Shared ReadOnly Property staff_info() As String
            Get
                Return Global.W.ap.staff_info()
            End Get
        End Property
        Friend Shared ReadOnly Property text_staff_info() As String
            Get
                Return Global.W.ap.text_staff_info()
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy() As String
            Get
                Return Global.W.ap.btn_dummy()
            End Get
        End Property
        Friend Shared ReadOnly Property FormVetStaff() As String
            Get
                Return Global.W.ap.FormVetStaff()
            End Get
        End Property
        Friend Shared ReadOnly Property text_addPage() As String
            Get
                Return Global.W.ap.text_addPage()
            End Get
        End Property
        Friend Shared ReadOnly Property boolean_circle() As String
            Get
                Return Global.W.ap.boolean_circle()
            End Get
        End Property
        Friend Shared ReadOnly Property regist_confirm() As String
            Get
                Return Global.W.ap.regist_confirm()
            End Get
        End Property
        Friend Shared ReadOnly Property cap_confirm() As String
            Get
                Return Global.W.ap.cap_confirm()
            End Get
        End Property
        Friend Shared ReadOnly Property cancel_confirm() As String
            Get
                Return Global.W.ap.cancel_confirm()
            End Get
        End Property
        Friend Shared ReadOnly Property addComplete() As String
            Get
                Return Global.W.ap.addComplete()
            End Get
        End Property
        Friend Shared ReadOnly Property notice_EditRow1() As String
            Get
                Return Global.W.ap.notice_EditRow1()
            End Get
        End Property
        Friend Shared ReadOnly Property notice_EditRow2() As String
            Get
                Return Global.W.ap.notice_EditRow2()
            End Get
        End Property
        Friend Shared ReadOnly Property editComplete() As String
            Get
                Return Global.W.ap.editComplete()
            End Get
        End Property
        Friend Shared ReadOnly Property notice_DeleteRow1() As String
            Get
                Return Global.W.ap.notice_DeleteRow1()
            End Get
        End Property
        Friend Shared ReadOnly Property notice_DeleteRow2() As String
            Get
                Return Global.W.ap.notice_DeleteRow2()
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm() As String
            Get
                Return Global.W.ap.delete_confirm()
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm_end() As String
            Get
                Return Global.W.ap.delete_confirm_end()
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm_cap() As String
            Get
                Return Global.W.ap.delete_confirm_cap()
            End Get
        End Property
        Friend Shared ReadOnly Property deleteComplete() As String
            Get
                Return Global.W.ap.deleteComplete()
            End Get
        End Property
        Friend Shared ReadOnly Property staff_add_complete() As String
            Get
                Return Global.W.ap.staff_add_complete()
            End Get
        End Property
        Friend Shared ReadOnly Property staff_edit_complete() As String
            Get
                Return Global.W.ap.staff_edit_complete()
            End Get
        End Property
        Friend Shared ReadOnly Property staff_delete_complete() As String
            Get
                Return Global.W.ap.staff_delete_complete()
            End Get
        End Property
    End Class
End Namespace
