' DialogRewriteCommentAddEdit: the columns of the rewrite card comments.
Partial Public Class DialogRewriteCommentAddEdit

    'コメントの列
    Private Const dbSTR_REWRITE_COMMENT As String = "str_rewrite_comment"
    ''' <summary>
    ''' Ten text columns follow, from str_rewrite_1 to str_rewrite_10, and each constant names the
    ''' column for one numbered slot.
    ''' </summary>
    Private Const dbSTR_REWRITE_1 As String = "str_rewrite_1"
    Private Const dbSTR_REWRITE_2 As String = "str_rewrite_2"
    Private Const dbSTR_REWRITE_3 As String = "str_rewrite_3"
    Private Const dbSTR_REWRITE_4 As String = "str_rewrite_4"
    Private Const dbSTR_REWRITE_5 As String = "str_rewrite_5"
    Private Const dbSTR_REWRITE_6 As String = "str_rewrite_6"
    Private Const dbSTR_REWRITE_7 As String = "str_rewrite_7"
    Private Const dbSTR_REWRITE_8 As String = "str_rewrite_8"
    Private Const dbSTR_REWRITE_9 As String = "str_rewrite_9"
    Private Const dbSTR_REWRITE_10 As String = "str_rewrite_10"
    ''' <summary>
    ''' Only slot 6 has an integer sort column to go with it; no other numbered slot has one here.
    ''' </summary>
    Private Const dbINT_REWRITE_6_SORT As String = "int_rewrite_6_sort"

End Class
