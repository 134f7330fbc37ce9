' DialogEkarteMedTermCateMidAddEdit: the names its pieces use. Resources.Res is the hidden table W.ap; the two
' input handlers hand on to W.CommonModule.
Partial Class DialogEkarteMedTermCateMidAddEdit
    ''' <summary>
    ''' Each property calls the W.ap member of the same name on every read and keeps no value of its
    ''' own. With no setters, a different value can only come from W.ap.
    ''' </summary>
    Private NotInheritable Class Resources
        Friend NotInheritable Class Res
            ''' <summary>
            ''' Like every property below, this returns the W.ap result unchanged.
            ''' </summary>
            Friend Shared ReadOnly Property カラム_ID() As String
                Get
                    Return Global.W.ap.カラム_ID()
                End Get
            End Property
            Friend Shared ReadOnly Property カラム_中分類ID() As String
                Get
                    Return Global.W.ap.カラム_中分類ID()
                End Get
            End Property
            Friend Shared ReadOnly Property カラム_中分類名() As String
                Get
                    Return Global.W.ap.カラム_中分類名()
                End Get
            End Property
            Friend Shared ReadOnly Property カラム_大分類ID() As String
                Get
                    Return Global.W.ap.カラム_大分類ID()
                End Get
            End Property
            Friend Shared ReadOnly Property カラム_大分類名() As String
                Get
                    Return Global.W.ap.カラム_大分類名()
                End Get
            End Property
            ''' <summary>
            ''' カラム_累積表示順IN中分類 and ソート_累積表示順IN中分類 share a suffix yet read separate W.ap members, so
            ''' changing one does not change the other. ソート_ID pairs with カラム_ID in the same way.
            ''' </summary>
            Friend Shared ReadOnly Property カラム_累積表示順IN中分類() As String
                Get
                    Return Global.W.ap.カラム_累積表示順IN中分類()
                End Get
            End Property
            ''' <summary>
            ''' The コントロール名_ members cover Label1, Label3, btn_cancel, btn_ok, lbl_cate_large_name,
            ''' pnl_btns and tbx_name, with one W.ap member each.
            ''' </summary>
            Friend Shared ReadOnly Property コントロール名_Label1() As String
                Get
                    Return Global.W.ap.コントロール名_Label1()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_Label3() As String
                Get
                    Return Global.W.ap.コントロール名_Label3()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_btn_cancel() As String
                Get
                    Return Global.W.ap.コントロール名_btn_cancel()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_btn_ok() As String
                Get
                    Return Global.W.ap.コントロール名_btn_ok()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_lbl_cate_large_name() As String
                Get
                    Return Global.W.ap.コントロール名_lbl_cate_large_name()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_pnl_btns() As String
                Get
                    Return Global.W.ap.コントロール名_pnl_btns()
                End Get
            End Property
            Friend Shared ReadOnly Property コントロール名_tbx_name() As String
                Get
                    Return Global.W.ap.コントロール名_tbx_name()
                End Get
            End Property
            Friend Shared ReadOnly Property ソート_ID() As String
                Get
                    Return Global.W.ap.ソート_ID()
                End Get
            End Property
            Friend Shared ReadOnly Property ソート_累積表示順IN中分類() As String
                Get
                    Return Global.W.ap.ソート_累積表示順IN中分類()
                End Get
            End Property
            Friend Shared ReadOnly Property タイトル_中分類() As String
                Get
                    Return Global.W.ap.タイトル_中分類()
                End Get
            End Property
            ''' <summary>
            ''' Only Label1, btn_cancel and btn_ok have a テキスト_ member; the other named controls get
            ''' none here.
            ''' </summary>
            Friend Shared ReadOnly Property テキスト_Label1() As String
                Get
                    Return Global.W.ap.テキスト_Label1()
                End Get
            End Property
            Friend Shared ReadOnly Property テキスト_btn_cancel() As String
                Get
                    Return Global.W.ap.テキスト_btn_cancel()
                End Get
            End Property
            Friend Shared ReadOnly Property テキスト_btn_ok() As String
                Get
                    Return Global.W.ap.テキスト_btn_ok()
                End Get
            End Property
            Friend Shared ReadOnly Property フォント名_ボタン() As String
                Get
                    Return Global.W.ap.フォント名_ボタン()
                End Get
            End Property
            Friend Shared ReadOnly Property フォント名_標準() As String
                Get
                    Return Global.W.ap.フォント名_標準()
                End Get
            End Property
            ''' <summary>
            ''' The フォーム名_ member carries this dialog's own class name as its suffix.
            ''' </summary>
            Friend Shared ReadOnly Property フォーム名_DialogEkarteMedTermCateMidAddEdit() As String
                Get
                    Return Global.W.ap.フォーム名_DialogEkarteMedTermCateMidAddEdit()
                End Get
            End Property
            Friend Shared ReadOnly Property ボタン_中分類名() As String
                Get
                    Return Global.W.ap.ボタン_中分類名()
                End Get
            End Property
            ''' <summary>
            ''' The single メッセージ_ member also comes from W.ap, so its text is not fixed in this
            ''' class.
            ''' </summary>
            Friend Shared ReadOnly Property メッセージ_中分類名入力忘れ() As String
                Get
                    Return Global.W.ap.メッセージ_中分類名入力忘れ()
                End Get
            End Property
            ''' <summary>
            ''' 条件_中分類ID and 条件_大分類ID share suffixes with カラム_中分類ID and カラム_大分類ID but read their own
            ''' W.ap members.
            ''' </summary>
            Friend Shared ReadOnly Property 条件_中分類ID() As String
                Get
                    Return Global.W.ap.条件_中分類ID()
                End Get
            End Property
            Friend Shared ReadOnly Property 条件_大分類ID() As String
                Get
                    Return Global.W.ap.条件_大分類ID()
                End Get
            End Property
        End Class
    End Class
    ''' <summary>
    ''' Forwards to W.CommonModule.SelectText, the same target as InputControl_Enter in
    ''' DialogEkarteMedTermAddEdit and TextBoxSelectAll_Enter in DialogEkarteInquiryAddEdit.
    ''' </summary>
    Private Sub テキストボックス全選択(sender As Object, e As EventArgs)
        Global.W.CommonModule.SelectText(sender, e)
    End Sub
    ''' <summary>
    ''' Its KeyPressEventArgs parameter fits KeyPress events. It forwards to
    ''' W.CommonModule.txt_KeyPress, as WF_KeyPress_Enter does in DialogEkarteMedTermAddEdit.
    ''' </summary>
    Private Sub Enter_KeyDown(sender As Object, e As KeyPressEventArgs)
        Global.W.CommonModule.txt_KeyPress(sender, e)
    End Sub
End Class
