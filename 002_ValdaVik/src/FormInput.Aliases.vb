' FormInput: the messages, SQL and column names its pieces use, W.CommonModule's helpers and the table
' W.ClsConst.MST_INPUT.
Partial Class FormInput

    Private Shared ReadOnly Property MSG_ADD_NOTICE() As String
        Get
            Return "追加しました。"
        End Get
    End Property

    Private Shared ReadOnly Property MSG_EDIT_NOTICE() As String
        Get
            Return "変更しました。"
        End Get
    End Property

    ''' <summary>
    ''' Returns a tab character, so anything split or joined with StringComma uses tabs as the
    ''' separator.
    ''' </summary>
    Private Shared ReadOnly Property StringComma() As String
        Get
            Return ControlChars.Tab
        End Get
    End Property

    ''' <summary>
    ''' The three input_kbn_ names are the column names cage_no, hosp_type_name and visit_type_name.
    ''' These are the same columns that the sql_update_ fragments with matching suffixes assign.
    ''' </summary>
    Private Shared ReadOnly Property input_kbn_cage_no() As String
        Get
            Return "cage_no"
        End Get
    End Property

    Private Shared ReadOnly Property input_kbn_hosp_type_name() As String
        Get
            Return "hosp_type_name"
        End Get
    End Property

    Private Shared ReadOnly Property input_kbn_visit_type_name() As String
        Get
            Return "visit_type_name"
        End Get
    End Property

    Private Shared ReadOnly Property msg_conf_title() As String
        Get
            Return "確認"
        End Get
    End Property

    ''' <summary>
    ''' msg_del_pre, a name and msg_del read as 「name」を削除しました。. The opening bracket and the closing
    ''' text are held in separate properties, so both must be used together around the name.
    ''' </summary>
    Private Shared ReadOnly Property msg_del() As String
        Get
            Return "」を削除しました。"
        End Get
    End Property

    ''' <summary>
    ''' msg_del_confirm_pre and msg_del_confirm_suf wrap a name the same way for the delete
    ''' question. For example, the name A gives 「A」を削除してもよろしいですか？
    ''' </summary>
    Private Shared ReadOnly Property msg_del_confirm_pre() As String
        Get
            Return "「"
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_confirm_suf() As String
        Get
            Return "」を削除してもよろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_confirm_title() As String
        Get
            Return "削除確認"
        End Get
    End Property

    Private Shared ReadOnly Property msg_del_pre() As String
        Get
            Return "「"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_2() As String
        Get
            Return "ケージ番号は1件以上必要です。最後の1件は削除できません。"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_4() As String
        Get
            Return "受診区分は1件以上必要です。最後の1件は削除できません。"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_5() As String
        Get
            Return "入院区分は1件以上必要です。最後の1件は削除できません。"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_6() As String
        Get
            Return "変更する入院区分を選択してください。"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_7() As String
        Get
            Return "変更するケージ番号を選択してください。"
        End Get
    End Property

    Private Shared ReadOnly Property msg_ng_8() As String
        Get
            Return "変更する受診区分を選択してください。"
        End Get
    End Property

    ''' <summary>
    ''' Starts with a full-width colon and ends with a line break. Text placed before it therefore
    ''' reads as a label, and anything appended after it begins on a new line.
    ''' </summary>
    Private Shared ReadOnly Property msg_ng_sql() As String
        Get
            Return "：データベースの更新に失敗しました。" & ControlChars.NewLine
        End Get
    End Property

    Private Shared ReadOnly Property msg_title() As String
        Get
            Return "入力項目"
        End Get
    End Property

    Private Shared ReadOnly Property msg_update_confirm() As String
        Get
            Return "入力項目を更新してもよろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property msg_update_confirm2() As String
        Get
            Return "変更内容は保存されていません。閉じてもよろしいですか？"
        End Get
    End Property

    Private Shared ReadOnly Property sel_sql() As String
        Get
            Return "SELECT * FROM "
        End Get
    End Property

    ''' <summary>
    ''' The UPDATE is built as sql_global_touroku_update, def.MST_INPUT, sql_set, then the
    ''' assignments, then sql_where_kind_global. sql_update_visit_type_name has no leading comma, so
    ''' it must be the first assignment. The cage_no and hosp_type_name fragments start with a
    ''' comma, so they come after it.
    ''' </summary>
    Private Shared ReadOnly Property sql_global_touroku_update() As String
        Get
            Return "UPDATE "
        End Get
    End Property

    Private Shared ReadOnly Property sql_set() As String
        Get
            Return " SET "
        End Get
    End Property

    ''' <summary>
    ''' Each assignment fragment opens an N'...' Unicode literal, which sql_value_end closes after
    ''' the value has been appended.
    ''' </summary>
    Private Shared ReadOnly Property sql_update_cage_no_name() As String
        Get
            Return ", cage_no = N'"
        End Get
    End Property

    Private Shared ReadOnly Property sql_update_hosp_type_name() As String
        Get
            Return ", hosp_type_name = N'"
        End Get
    End Property

    Private Shared ReadOnly Property sql_update_visit_type_name() As String
        Get
            Return "visit_type_name = N'"
        End Get
    End Property

    Private Shared ReadOnly Property sql_value_end() As String
        Get
            Return "'"
        End Get
    End Property

    ''' <summary>
    ''' Limits the update to rows whose input_kind is GLOBAL.
    ''' </summary>
    Private Shared ReadOnly Property sql_where_kind_global() As String
        Get
            Return " WHERE input_kind = N'GLOBAL'"
        End Get
    End Property

    ''' <summary>
    ''' Adds no members, so everything reached through ClsGrid is what W.CommonModule itself
    ''' provides.
    ''' </summary>
    Private NotInheritable Class ClsGrid
        Inherits Global.W.CommonModule
    End Class

    ''' <summary>
    ''' Forwards MST_INPUT so the SQL pieces here can name the table as def.MST_INPUT. The value is
    ''' read from W.ClsConst on every access.
    ''' </summary>
    Private NotInheritable Class def
        Friend Shared ReadOnly Property MST_INPUT() As String
            Get
                Return Global.W.ClsConst.MST_INPUT
            End Get
        End Property
    End Class

End Class
