' FormSetRyokin: its string holder ap (SQL pieces, with the nested holders Pub_Msg (messages), Com_Col (columns of
' MST_SPECSET, MST_SPECSET_DETAIL, MST_RYOKIN, MST_RYOKIN_CATEGORY) and Grid_Col (the set grid's columns))

Partial Class FormSetRyokin
    ''' <summary>
    ''' Each property returns a fixed literal, and the pieces are joined with "&amp;" to build SQL
    ''' text. For example, Str_Select &amp; Str_Asterisk &amp; Str_From gives "SELECT * FROM ". Most
    ''' pieces carry their own surrounding spaces, so no spaces need to be added between them.
    ''' </summary>
    Friend NotInheritable Class ap
        Friend Shared ReadOnly Property Str_And As String
            Get
                Return " AND "
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Asterisk As String
            Get
                Return "*"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Comma As String
            Get
                Return ", "
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DelEnd As String
            Get
                Return ";"
            End Get
        End Property
        ''' <summary>
        ''' The three detail pieces each begin with ", ", and only Str_DetailCol4 closes the list.
        ''' Joined in order they give ", PRCCLSS_ID, PRCITM_ID, UNITPRICE)", so they must follow a
        ''' first column name that has already been written.
        ''' </summary>
        Friend Shared ReadOnly Property Str_DetailCol2 As String
            Get
                Return ", PRCCLSS_ID"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DetailCol3 As String
            Get
                Return ", PRCITM_ID"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_DetailCol4 As String
            Get
                Return ", UNITPRICE)"
            End Get
        End Property
        ''' <summary>
        ''' This is a full-width space (U+3000), not an ASCII space, so trimming or splitting on " "
        ''' does not match it.
        ''' </summary>
        Friend Shared ReadOnly Property Str_Double As String
            Get
                Return "　"
            End Get
        End Property
        ''' <summary>
        ''' Closes a value list and the statement, then starts a new line, so several statements
        ''' joined in one string each sit on their own line.
        ''' </summary>
        Friend Shared ReadOnly Property Str_EOL As String
            Get
                Return ");" & vbCrLf
            End Get
        End Property
        ''' <summary>
        ''' Show_specset_data also uses this to build its DataTable filter, so a change here affects
        ''' that filter as well as SQL.
        ''' </summary>
        Friend Shared ReadOnly Property Str_Equal As String
            Get
                Return " = "
            End Get
        End Property
        Friend Shared ReadOnly Property Str_From As String
            Get
                Return " FROM "
            End Get
        End Property
        ''' <summary>
        ''' Joining Str_InsTbl &amp; Str_Null gives " (SET_ID, SET_NAME)", a full column list
        ''' including its closing parenthesis.
        ''' </summary>
        Friend Shared ReadOnly Property Str_InsTbl As String
            Get
                Return " ("
            End Get
        End Property
        Friend Shared ReadOnly Property Str_LAngle As String
            Get
                Return "<"
            End Get
        End Property
        ''' <summary>
        ''' Despite its name, this returns the two column names SET_ID and SET_NAME followed by a
        ''' closing parenthesis, not the word NULL.
        ''' </summary>
        Friend Shared ReadOnly Property Str_Null As String
            Get
                Return "SET_ID, SET_NAME)"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_OrderBy As String
            Get
                Return " ORDER BY "
            End Get
        End Property
        Friend Shared ReadOnly Property Str_RAngle As String
            Get
                Return ">"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_SET_ID As String
            Get
                Return "SET_ID"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_SQuart As String
            Get
                Return "'"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Select As String
            Get
                Return "SELECT "
            End Get
        End Property
        ''' <summary>
        ''' Str_ValNext opens a plain quoted literal after a comma. Str_ValSep closes the current
        ''' literal and opens an N-prefixed (Unicode) one, so the text that follows it keeps
        ''' characters such as Japanese.
        ''' </summary>
        Friend Shared ReadOnly Property Str_ValNext As String
            Get
                Return ", '"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_ValSep As String
            Get
                Return "', N'"
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Values As String
            Get
                Return " VALUES ("
            End Get
        End Property
        Friend Shared ReadOnly Property Str_Where As String
            Get
                Return " WHERE "
            End Get
        End Property
        ''' <summary>
        ''' Unlike Str_Where, this piece has no leading keyword or space and already includes the
        ''' equals sign, so only the ID value goes after it.
        ''' </summary>
        Friend Shared ReadOnly Property Str_Where_SET_ID As String
            Get
                Return "SET_ID = "
            End Get
        End Property
        Friend Shared ReadOnly Property Str_sp As String
            Get
                Return " "
            End Get
        End Property
        ''' <summary>
        ''' These are the DataTable column names that the row copies and the UNITPRICE total in
        ''' Show_specset_data read through dr(...).
        ''' </summary>
        Friend NotInheritable Class Com_Col
            Friend Shared ReadOnly Property CATEGORY_NAME As String
                Get
                    Return "CATEGORY_NAME"
                End Get
            End Property
            ''' <summary>
            ''' The property name does not match the column it returns. ITEM reads the "ryokin_name"
            ''' column, and ITEM_ID reads "ryokin_no".
            ''' </summary>
            Friend Shared ReadOnly Property [ITEM] As String
                Get
                    Return "ryokin_name"
                End Get
            End Property
            Friend Shared ReadOnly Property ITEM_ID As String
                Get
                    Return "ryokin_no"
                End Get
            End Property
            Friend Shared ReadOnly Property PRCCLSS_ID As String
                Get
                    Return "PRCCLSS_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property PRCITM_ID As String
                Get
                    Return "PRCITM_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property RYOFIN_DATE As String
                Get
                    Return "RYOFIN_DATE"
                End Get
            End Property
            Friend Shared ReadOnly Property RYOSTA_DATE As String
                Get
                    Return "RYOSTA_DATE"
                End Get
            End Property
            Friend Shared ReadOnly Property RYOSTA_ID As String
                Get
                    Return "RYOSTA_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property SET_ID As String
                Get
                    Return "SET_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property SET_NAME As String
                Get
                    Return "SET_NAME"
                End Get
            End Property
            ''' <summary>
            ''' The square brackets escape the identifier, and callers write Com_Col.TYPE without
            ''' them.
            ''' </summary>
            Friend Shared ReadOnly Property [TYPE] As String
                Get
                    Return "TYPE"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPE_ID As String
                Get
                    Return "TYPE_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property UNITPRICE As String
                Get
                    Return "UNITPRICE"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' Show_specset copies each Com_Col value into the Grid_Col column of the same name. The
        ''' grid must therefore have columns keyed "SET_ID" and "SET_NAME", or the Item assignments
        ''' fail.
        ''' </summary>
        Friend NotInheritable Class Grid_Col
            Friend Shared ReadOnly Property SET_ID As String
                Get
                    Return "SET_ID"
                End Get
            End Property
            Friend Shared ReadOnly Property SET_NAME As String
                Get
                    Return "SET_NAME"
                End Get
            End Property
        End Class
        Friend NotInheritable Class Pub_Msg
            Friend Shared ReadOnly Property MSG_ADD_COMPLETE As String
                Get
                    Return "セットを追加しました。"
                End Get
            End Property
            ''' <summary>
            ''' MSG_DELETE_COMPLETE and MSG_DEL_CONFIRM begin with the particle を, so they read as a
            ''' sentence only when joined after a name.
            ''' </summary>
            Friend Shared ReadOnly Property MSG_DELETE_COMPLETE As String
                Get
                    Return "を削除しました。"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_DEL_CONFIRM As String
                Get
                    Return "を削除します。よろしいですか？"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_DEL_TILE As String
                Get
                    Return "削除の確認"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_EDIT_COMPLETE As String
                Get
                    Return "セットを変更しました。"
                End Get
            End Property
            ''' <summary>
            ''' Unlike the other completion messages, this one covers a failed save, and
            ''' MSG_TITLE_ERROR holds the matching title text.
            ''' </summary>
            Friend Shared ReadOnly Property MSG_ERR_UPDATE As String
                Get
                    Return "セット料金を保存できませんでした。"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_NOSELECT_DELETE As String
                Get
                    Return "削除するセットを選択してください。"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_QUESITON012 As String
                Get
                    Return "セット料金を保存します。よろしいですか？"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_RETURN_NOSAVE As String
                Get
                    Return "変更を保存せずに戻ります。よろしいですか？"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_CONFIRM As String
                Get
                    Return "確認"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_DEFAULT As String
                Get
                    Return "セット料金の設定"
                End Get
            End Property
            Friend Shared ReadOnly Property MSG_TITLE_ERROR As String
                Get
                    Return "エラー"
                End Get
            End Property
        End Class
    End Class
End Class

