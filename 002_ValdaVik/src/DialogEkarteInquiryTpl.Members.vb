' DialogEkarteInquiryTpl: the SQL pieces and column names (RS) and the messages (Messages) its pieces use, Util hands on to W.CommonModule
' and W.ad, and the delete SQL of the templates.
Partial Public Class DialogEkarteInquiryTpl
    ''' <summary>
    ''' Every property returns a fixed literal, and callers build SQL by joining them, so leading
    ''' and trailing spaces matter.
    ''' </summary>
    Private NotInheritable Class RS
        ''' <summary>
        ''' Ends in " = ", so appending a number directly yields a condition such as "ID = 12".
        ''' </summary>
        Friend Shared ReadOnly Property CBnrItbDellCol() As String
            Get
                Return "ID = "
            End Get
        End Property
        Friend Shared ReadOnly Property CBnrItbIdCol() As String
            Get
                Return "ID"
            End Get
        End Property
        Friend Shared ReadOnly Property CBnrItbInsertFilter() As String
            Get
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' Begins with a space so it can follow a table name directly, as in "SELECT * FROM
        ''' MST_INQUIRY_TPL ORDER BY ID".
        ''' </summary>
        Friend Shared ReadOnly Property CBnrItbO() As String
            Get
                Return " ORDER BY ID"
            End Get
        End Property
        ''' <summary>
        ''' CBnrItbScolName and CGridNameCol both return "INQUIRY_TITLE", and CBnrItbTplCol and
        ''' CGridTplCol both return "INIT_TEXT". They are separate literals, so editing one leaves
        ''' the other as it was.
        ''' </summary>
        Friend Shared ReadOnly Property CBnrItbScolName() As String
            Get
                Return "INQUIRY_TITLE"
            End Get
        End Property
        Friend Shared ReadOnly Property CBnrItbTCol() As String
            Get
                Return "INQUIRY_NO"
            End Get
        End Property
        Friend Shared ReadOnly Property CBnrItbTWhere() As String
            Get
                Return "INQUIRY_NO = "
            End Get
        End Property
        Friend Shared ReadOnly Property CBnrItbTplCol() As String
            Get
                Return "INIT_TEXT"
            End Get
        End Property
        Friend Shared ReadOnly Property CGridNameCol() As String
            Get
                Return "INQUIRY_TITLE"
            End Get
        End Property
        Friend Shared ReadOnly Property CGridTplCol() As String
            Get
                Return "INIT_TEXT"
            End Get
        End Property
        ''' <summary>
        ''' gDeleteKeyCreate joins ids with this, so the list has no spaces, as in "3,7".
        ''' </summary>
        Friend Shared ReadOnly Property Comma() As String
            Get
                Return ","
            End Get
        End Property
        ''' <summary>
        ''' gDeleteKeyCreate also closes its IN list with this, so every delete it builds ends in
        ''' ");".
        ''' </summary>
        Friend Shared ReadOnly Property InBnrItbEnd() As String
            Get
                Return ");"
            End Get
        End Property
        ''' <summary>
        ''' Joined in order, InBnrItbT, a table name, InBnrItbTCol, this and InBnrItbTplCol give
        ''' "INSERT INTO MST_INQUIRY_TPL (INQUIRY_TITLE, INIT_TEXT, INQUIRY_NO)". The trailing ", "
        ''' here is the only separator between the first two columns.
        ''' </summary>
        Friend Shared ReadOnly Property InBnrItbScolName() As String
            Get
                Return "INQUIRY_TITLE, "
            End Get
        End Property
        Friend Shared ReadOnly Property InBnrItbT() As String
            Get
                Return "INSERT INTO "
            End Get
        End Property
        Friend Shared ReadOnly Property InBnrItbTCol() As String
            Get
                Return " ("
            End Get
        End Property
        Friend Shared ReadOnly Property InBnrItbTplCol() As String
            Get
                Return "INIT_TEXT, INQUIRY_NO)"
            End Get
        End Property
        Friend Shared ReadOnly Property InBnrItbValues() As String
            Get
                Return " VALUES ("
            End Get
        End Property
        Friend Shared ReadOnly Property Quote() As String
            Get
                Return "'"
            End Get
        End Property
        ''' <summary>
        ''' A comma followed by an opening quote, which starts a second quoted value after the
        ''' first.
        ''' </summary>
        Friend Shared ReadOnly Property QuoteComma() As String
            Get
                Return ",'"
            End Get
        End Property
        Friend Shared ReadOnly Property ScBnrItbTCol() As String
            Get
                Return "SELECT * FROM "
            End Get
        End Property
        ''' <summary>
        ''' DeleteFrom and WhereIdIn are the fixed parts of gDeleteKeyCreate's statement.
        ''' </summary>
        Friend Shared ReadOnly Property DeleteFrom() As String
            Get
                Return "DELETE FROM "
            End Get
        End Property
        Friend Shared ReadOnly Property WhereIdIn() As String
            Get
                Return " WHERE ID IN ("
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Captions and message texts, plus two SQL fragments (OperatorEqual and OrderAsc), all kept as
    ''' literals.
    ''' </summary>
    Private NotInheritable Class Messages
        Friend Shared ReadOnly Property AttentionCapital() As String
            Get
                Return "注意"
            End Get
        End Property
        Friend Shared ReadOnly Property CancelSubmit() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        Friend Shared ReadOnly Property CheckDeleteSelection() As String
            Get
                Return "削除"
            End Get
        End Property
        Friend Shared ReadOnly Property CheckSelection() As String
            Get
                Return "編集"
            End Get
        End Property
        Friend Shared ReadOnly Property ConfirmDelete() As String
            Get
                Return "削除の確認"
            End Get
        End Property
        Friend Shared ReadOnly Property DeleteCompleted() As String
            Get
                Return "」を削除しました。"
            End Get
        End Property
        ''' <summary>
        ''' Opens the 「 that DeletePane2 and DeleteCompleted each close, so a title placed between
        ''' DeletePane1 and either of them appears in brackets.
        ''' </summary>
        Friend Shared ReadOnly Property DeletePane1() As String
            Get
                Return "「"
            End Get
        End Property
        Friend Shared ReadOnly Property DeletePane2() As String
            Get
                Return "」を削除してもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property DemagedData() As String
            Get
                Return "データの更新に失敗しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property EditTargetSelectionMessage() As String
            Get
                Return "対象の行を選択してください。"
            End Get
        End Property
        Friend Shared ReadOnly Property NemRegisterCompleted() As String
            Get
                Return "定型文を登録しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property NemUpdateCompleted() As String
            Get
                Return "定型文を更新しました。"
            End Get
        End Property
        Friend Shared ReadOnly Property OKCancel() As String
            Get
                Return "確認"
            End Get
        End Property
        ''' <summary>
        ''' OperatorEqual has spaces on both sides and OrderAsc has a leading space, so both can be
        ''' appended directly to a column name.
        ''' </summary>
        Friend Shared ReadOnly Property OperatorEqual() As String
            Get
                Return " = "
            End Get
        End Property
        Friend Shared ReadOnly Property OrderAsc() As String
            Get
                Return " ASC"
            End Get
        End Property
        Friend Shared ReadOnly Property SecondryCloseConfirmation() As String
            Get
                Return "変更が保存されていません。閉じてもよろしいですか？"
            End Get
        End Property
        Friend Shared ReadOnly Property UpdateConfirmation() As String
            Get
                Return "定型文を保存してもよろしいですか？"
            End Get
        End Property
    End Class
    ''' <summary>
    ''' 見積区分一覧の削除SQL (対象IDがなければ空文字)
    ''' </summary>
    Private Function gDeleteKeyCreate(ByVal ids As List(Of Integer)) As String
        ' An empty list returns String.Empty at once. Without this check the text would end in "IN
        ' ();", which is not valid SQL.
        If ids.Count = 0 Then Return String.Empty
        ' For ids {3, 7} this returns "DELETE FROM MST_INQUIRY_TPL WHERE ID IN (3,7);". The
        ' integers go straight into the text without parameters, and a repeated id simply appears
        ' twice in the list.
        Return RS.DeleteFrom & Util.DbConfig.DbPrefix & RS.WhereIdIn & String.Join(RS.Comma, ids.ConvertAll(Function(id) CStr(id))) & RS.InBnrItbEnd
    End Function
    ''' <summary>
    ''' 画面上にない見積区分一覧の削除SQL (対象IDがなければ空文字)
    ''' </summary>
    Private Function gDeleteSortKeyCreate(ByVal ids As List(Of Integer)) As String
        ' Returns exactly what gDeleteKeyCreate returns for the same list.
        Return gDeleteKeyCreate(ids)
    End Function
    Private NotInheritable Class Util
        Friend NotInheritable Class DbConfig
            ''' <summary>
            ''' Reads W.ClsConst.CONN_STR_1 anew on every access.
            ''' </summary>
            Friend Shared ReadOnly Property ConnectionString() As String
                Get
                    Return Global.W.ClsConst.CONN_STR_1
                End Get
            End Property
            ''' <summary>
            ''' gDeleteKeyCreate places this right after DELETE FROM, so there the value serves as
            ''' the whole table name, with nothing appended to it.
            ''' </summary>
            Friend Shared ReadOnly Property DbPrefix() As String
                Get
                    Return "MST_INQUIRY_TPL"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Each Sub passes its arguments unchanged to the W.CommonModule method of the same name.
        ''' </summary>
        Friend NotInheritable Class CommonFunc
            Friend Shared Sub EraseNotice()
                Global.W.CommonModule.EraseNotice()
            End Sub
            Friend Shared Sub ShowNotice(msg As String, parent As Form)
                Global.W.CommonModule.ShowNotice(msg, parent)
            End Sub
            Friend Shared Sub SelectNearRow(idx As Integer, c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
                Global.W.CommonModule.SelectNearRow(idx, c1fg)
            End Sub
            Friend Shared Sub SetC1FlexGridBase(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
                Global.W.CommonModule.SetC1FlexGridBase(c1fg)
            End Sub
            Friend Shared Sub SetC1RowGlyph(c1fg As C1.Win.C1FlexGrid.C1FlexGrid)
                Global.W.CommonModule.SetC1RowGlyph(c1fg)
            End Sub
            Friend Shared Sub TextBoxReadOnly(tbx As TextBox)
                Global.W.CommonModule.TextBoxReadOnly(tbx)
            End Sub
        End Class
    End Class
End Class
