' My.Resources.Resource: the captions, control names and messages of FormVetStaff, FormGeneralPw and
' DialogGeneralPwLockMenu.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class Resource
        ''' <summary>
        ''' Every getter in this class returns a fixed literal. btn_close_Font holds the same
        ''' "Meiryo UI" as a separate literal, so changing one font leaves the other unchanged.
        ''' </summary>
        Friend Shared ReadOnly Property FontName() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_ok() As String
            Get
                Return "btn_ok"
            End Get
        End Property
        ''' <summary>
        ''' Members starting ript_ give captions, and their btn_ partners give control names; for
        ''' example, btn_ok returns "btn_ok" and ript_ok returns "OK".
        ''' </summary>
        Friend Shared ReadOnly Property ript_ok() As String
            Get
                Return "OK"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_cancel() As String
            Get
                Return "btn_cancel"
            End Get
        End Property
        Friend Shared ReadOnly Property ript_cancel() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        ''' <summary>
        ''' Grid control names; c1fg_staff is the staff grid's twin.
        ''' </summary>
        Friend Shared ReadOnly Property c1fg_vet() As String
            Get
                Return "c1fg_vet"
            End Get
        End Property
        Friend Shared ReadOnly Property c1fg_staff() As String
            Get
                Return "c1fg_staff"
            End Get
        End Property
        Friend Shared ReadOnly Property Label3() As String
            Get
                Return "Label3"
            End Get
        End Property
        Friend Shared ReadOnly Property symbol_colon() As String
            Get
                ' A full-width colon (U+FF1A), not ASCII ':', so code that splits or compares on
                ' ':' will not match it.
                Return "："
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_by_attending() As String
            Get
                Return "lbl_vet_by_attending"
            End Get
        End Property
        Friend Shared ReadOnly Property boolean_batu() As String
            Get
                ' × is U+00D7, the multiplication sign, not the letter x; it pairs with
                ' boolean_circle's ○ (U+25CB) as two marks.
                Return "×"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete_vet() As String
            Get
                Return "btn_delete_vet"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete() As String
            Get
                ' One caption, 削除 ("Delete"), serves both btn_delete_vet and btn_delete_staff;
                ' btn_edit (編集, "Edit") and btn_add (追加, "Add") work the same way.
                Return "削除"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit_vet() As String
            Get
                Return "btn_edit_vet"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit() As String
            Get
                Return "編集"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add_vet() As String
            Get
                Return "btn_add_vet"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add() As String
            Get
                Return "追加"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_delete_staff() As String
            Get
                Return "btn_delete_staff"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_edit_staff() As String
            Get
                Return "btn_edit_staff"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_add_staff() As String
            Get
                Return "btn_add_staff"
            End Get
        End Property
        Friend Shared ReadOnly Property Label2() As String
            Get
                Return "Label2"
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_name_eng_vet() As String
            Get
                ' Holds guidance text, not a control name: "Enter the abbreviation in half-width
                ' digits; it is shown when choosing the attending vet."
                Return "略称は半角数字で入力します。担当医を選ぶときに表示されます。"
            End Get
        End Property
        Friend Shared ReadOnly Property vet_info() As String
            Get
                ' vet_info returns the group-box name GroupBox1 and text_vet_info its caption 獣医師
                ' ("veterinarian"); staff_info and text_staff_info (GroupBox2, 職員 "staff") follow
                ' the same pattern.
                Return "GroupBox1"
            End Get
        End Property
        Friend Shared ReadOnly Property text_vet_info() As String
            Get
                Return "獣医師"
            End Get
        End Property
        Friend Shared ReadOnly Property Label7() As String
            Get
                Return "Label7"
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_owner_name() As String
            Get
                ' Text: "The name is printed on forms."
                Return "氏名は帳票に印字されます。"
            End Get
        End Property
        Friend Shared ReadOnly Property Label6() As String
            Get
                Return "Label6"
            End Get
        End Property
        Friend Shared ReadOnly Property Label5() As String
            Get
                Return "Label5"
            End Get
        End Property
        Friend Shared ReadOnly Property lbl_vet_tel_no() As String
            Get
                ' Despite the tel_no name, the text reads: "The title is used as the heading of
                ' the medical chart."
                Return "肩書はカルテの表題に使われます。"
            End Get
        End Property
        Friend Shared ReadOnly Property Label4() As String
            Get
                Return "Label4"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_info() As String
            Get
                Return "GroupBox2"
            End Get
        End Property
        Friend Shared ReadOnly Property text_staff_info() As String
            Get
                Return "職員"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy() As String
            Get
                Return "btn_dummy"
            End Get
        End Property
        Friend Shared ReadOnly Property FormVetStaff() As String
            Get
                Return "FormVetStaff"
            End Get
        End Property
        Friend Shared ReadOnly Property text_addPage() As String
            Get
                ' Title of FormVetStaff: 獣医師・職員, "veterinarians/staff".
                Return "獣医師・職員"
            End Get
        End Property
        Friend Shared ReadOnly Property boolean_circle() As String
            Get
                Return "○"
            End Get
        End Property
        Friend Shared ReadOnly Property regist_confirm() As String
            Get
                ' Asks "Register veterinarians and staff; is that OK?", shown with cap_confirm's
                ' caption 確認 ("Confirm").
                Return "獣医師・職員を登録します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property cap_confirm() As String
            Get
                Return "確認"
            End Get
        End Property
        Friend Shared ReadOnly Property cancel_confirm() As String
            Get
                ' Asks "Discard changes and close; is that OK?"
                Return "変更内容を破棄して閉じます。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property addComplete() As String
            Get
                ' The three vet results (added, edited, deleted) live in addComplete, editComplete
                ' and deleteComplete; the staff ones are the staff_*_complete members further
                ' down.
                Return "獣医師を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property notice_EditRow1() As String
            Get
                ' Message: "Please select the row to edit." Its caption 行の選択 ("row selection") is
                ' duplicated in notice_DeleteRow2 as a separate literal, so each can change alone.
                Return "編集する行を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property notice_EditRow2() As String
            Get
                Return "行の選択"
            End Get
        End Property
        Friend Shared ReadOnly Property editComplete() As String
            Get
                Return "獣医師を編集しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property notice_DeleteRow1() As String
            Get
                Return "削除する行を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property notice_DeleteRow2() As String
            Get
                Return "行の選択"
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm() As String
            Get
                ' Only the opening bracket of the delete prompt; the caller puts the item name
                ' between this and delete_confirm_end. For example, 「 + X + 」を削除します。よろしいですか？ gives
                ' 「X」を削除します。よろしいですか？ ("Delete 'X'; is that OK?").
                Return "「"
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm_end() As String
            Get
                Return "」を削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property delete_confirm_cap() As String
            Get
                ' Caption for that prompt: "Confirm deletion".
                Return "削除の確認"
            End Get
        End Property
        Friend Shared ReadOnly Property deleteComplete() As String
            Get
                Return "獣医師を削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_add_complete() As String
            Get
                Return "職員を追加しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_edit_complete() As String
            Get
                Return "職員を編集しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property staff_delete_complete() As String
            Get
                Return "職員を削除しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property str_Asterisk() As String
            Get
                ' A plain ASCII asterisk.
                Return "*"
            End Get
        End Property
        Friend Shared ReadOnly Property str_Disable() As String
            Get
                ' 無効 means "disabled/invalid".
                Return "無効"
            End Get
        End Property
        Friend Shared ReadOnly Property pnl_btns_Name() As String
            Get
                Return "pnl_btns"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Font() As String
            Get
                Return "Meiryo UI"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Name() As String
            Get
                ' The close, password (パスワード設定, "password settings") and lock-menu (ロックメニュー設定,
                ' "lock-menu settings") buttons each have a _Name and a _Text member. 閉じる is
                ' "Close".
                Return "btn_close"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_close_Text() As String
            Get
                Return "閉じる"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Name() As String
            Get
                Return "btn_pw"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_pw_Text() As String
            Get
                Return "パスワード設定"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Name() As String
            Get
                Return "btn_lock_menu"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_lock_menu_Text() As String
            Get
                Return "ロックメニュー設定"
            End Get
        End Property
        Friend Shared ReadOnly Property btn_dummy_Name() As String
            Get
                ' Same value as btn_dummy above; both exist, so a rename must update both.
                Return "btn_dummy"
            End Get
        End Property
        Friend Shared ReadOnly Property Gothic9() As String
            Get
                ' Despite the 9 in its name, only the font family is stored; no size is held.
                Return "MS UI Gothic"
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Name() As String
            Get
                Return "FormGeneralPw"
            End Get
        End Property
        Friend Shared ReadOnly Property FormGeneralPw_Text() As String
            Get
                ' Title of FormGeneralPw: パスワード, "password".
                Return "パスワード"
            End Get
        End Property
    End Class
End Namespace
