' DialogSpecDiagList: column names of the diagnosis category/name tables (as DialogSpecDiagNameAddEdit names them) and messages

Partial Class DialogSpecDiagList
    Private Shared ReadOnly Property FROM_WHERE_CLAUSE_ALL As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Maps roles to the category table's column names; diag_id and sequence use the same names as
    ''' SCHEMA_MST_DIAG_NAME, so category_no identifies a category in both tables.
    ''' </summary>
    Friend NotInheritable Class SCHEMA_MST_DIAG_CATEGORY
        Friend Shared ReadOnly Property diag_id As String
            Get
                Return "category_no"
            End Get
        End Property
        Friend Shared ReadOnly Property diag_name As String
            Get
                Return "category_name"
            End Get
        End Property
        Friend Shared ReadOnly Property sequence As String
            Get
                Return "sort_no"
            End Get
        End Property
        ''' <summary>
        ''' Same name as the alias DialogSpecDiagList_Load adds for general categories and as the
        ''' column DialogSpecDiagCategoryAddEdit fills with a new row's own number.
        ''' </summary>
        Friend Shared ReadOnly Property diag_id_anicom As String
            Get
                Return "anicom_category_no"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The name table's own columns are code and disp_name, while diag_id shares the category
    ''' table's category_no.
    ''' </summary>
    Friend NotInheritable Class SCHEMA_MST_DIAG_NAME
        Friend Shared ReadOnly Property diag_id As String
            Get
                Return "category_no"
            End Get
        End Property
        Friend Shared ReadOnly Property diag_id_name As String
            Get
                Return "code"
            End Get
        End Property
        Friend Shared ReadOnly Property diag_name As String
            Get
                Return "disp_name"
            End Get
        End Property
        Friend Shared ReadOnly Property sequence As String
            Get
                Return "sort_no"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' The 01 and 02 messages are halves placed around a name, e.g. 分類「 + a name +
    ''' 」とその診断名を削除します。よろしいですか？
    ''' </summary>
    Private NotInheritable Class SSTR
        Friend Shared ReadOnly Property msg_cnl_quest As String
            Get
                Return "変更内容が保存されていません。閉じてもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_category_norow As String
            Get
                Return "削除する分類を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_category_onlyRow As String
            Get
                Return "分類が1件しかないため削除できません。"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_category_quest01 As String
            Get
                Return "分類「"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_category_quest02 As String
            Get
                Return "」とその診断名を削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_name_norow As String
            Get
                Return "削除する診断名を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_name_quest01 As String
            Get
                Return "診断名「"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_del_name_quest02 As String
            Get
                Return "」を削除します。よろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_upd_category_norow As String
            Get
                Return "編集する分類を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_upd_name_norow As String
            Get
                Return "編集する診断名を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property msg_upd_quest As String
            Get
                Return "診断名を保存します。よろしいですか？"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Captions for the message box titles.
    ''' </summary>
    Private NotInheritable Class SCPT
        Friend Shared ReadOnly Property Notification As String
            Get
                Return "お知らせ"
            End Get
        End Property
        Friend Shared ReadOnly Property comfirm As String
            Get
                Return "確認"
            End Get
        End Property
    End Class
End Class

