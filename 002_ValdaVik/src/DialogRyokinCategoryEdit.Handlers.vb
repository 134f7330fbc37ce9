Partial Class DialogRyokinCategoryEdit

    ''' <summary>
    ''' 編集したカテゴリのテーブル (ReadDataTable)
    ''' </summary>
    Friend ReadOnly Property CategoryTable As DataTable
        Get
            ' This returns ReadDataTable as it stands at the moment of the call.
            Return ReadDataTable
        End Get
    End Property

    ''' <summary>
    ''' 入力内容をサイズ (バイト数) に制限する
    ''' </summary>
    Private Sub tbx_category_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' There is no Handles clause, so this runs only on boxes it is attached to with
        ' AddHandler. The byte limit is applied entirely by W.CommonModule.TextBoxByteSizeLimit.
        W.CommonModule.TextBoxByteSizeLimit(sender, e)
    End Sub

    ' 共通処理 (W.CommonModule)
    Private NotInheritable Class Common
        Inherits Global.W.CommonModule

        ''' <summary>
        ''' エンターキーは TAB にする
        ''' </summary>
        Friend Shared Sub KeyPressOnlyTabPlus(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            ' Common inherits W.CommonModule only to forward to its shared members. The Global
            ' qualifier makes the name resolve from the root namespace.
            Global.W.CommonModule.txt_KeyPress(sender, e)
        End Sub

        ''' <summary>
        ''' フォーカス取得時に全選択する
        ''' </summary>
        Friend Shared Sub TextBoxGotFocus(ByVal sender As Object, ByVal e As EventArgs)
            ' This forwards to W.CommonModule.SelectAll with the same sender and arguments.
            Global.W.CommonModule.SelectAll(sender, e)
        End Sub
    End Class

End Class
