Imports System.Data.SqlClient

Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 全項目の入力チェック (基準値の下限が上限を超えていないか)
    ''' </summary>
    ''' <returns>問題がなければ True</returns>
    Private Function CheckItemsAll() As Boolean
        ' Ten column pairs: the PLAIN, GLUC and ACID ranges for DOG and CAT, then the four
        ' TYPICAL_USER ranges. In each inner array the lower-bound column comes first and the
        ' upper-bound column second.
        Dim pairs As String()() = {
            New String() {KensaConst.CLM.DOG_PLAIN_MIN, KensaConst.CLM.DOG_PLAIN_MAX}, New String() {KensaConst.CLM.DOG_GLUC_MIN, KensaConst.CLM.DOG_GLUC_MAX},
            New String() {KensaConst.CLM.DOG_ACID_MIN, KensaConst.CLM.DOG_ACID_MAX}, New String() {KensaConst.CLM.CAT_PLAIN_MIN, KensaConst.CLM.CAT_PLAIN_MAX},
            New String() {KensaConst.CLM.CAT_GLUC_MIN, KensaConst.CLM.CAT_GLUC_MAX}, New String() {KensaConst.CLM.CAT_ACID_MIN, KensaConst.CLM.CAT_ACID_MAX},
            New String() {KensaConst.CLM.TYPICAL_USER1_MIN, KensaConst.CLM.TYPICAL_USER1_MAX}, New String() {KensaConst.CLM.TYPICAL_USER2_MIN, KensaConst.CLM.TYPICAL_USER2_MAX},
            New String() {KensaConst.CLM.TYPICAL_USER3_MIN, KensaConst.CLM.TYPICAL_USER3_MAX}, New String() {KensaConst.CLM.TYPICAL_USER4_MIN, KensaConst.CLM.TYPICAL_USER4_MAX}}
        For Each row As DataRow In Me.blood_exam_item.Rows
            ' Deleted rows are skipped because reading a field of a DataRow in the Deleted state
            ' throws an exception.
            If row.RowState = DataRowState.Deleted Then
                Continue For
            End If
            For Each pair As String() In pairs
                ' A pair is ignored when either of its columns is missing from the table, so the
                ' check still works on tables that carry only some of the ranges.
                If Not Me.blood_exam_item.Columns.Contains(pair(0)) OrElse Not Me.blood_exam_item.Columns.Contains(pair(1)) Then
                    Continue For
                End If
                Dim low As Object = row(pair(0))
                Dim high As Object = row(pair(1))
                ' Both values must pass IsNumeric, so a blank or DBNull bound skips the
                ' comparison, and equal bounds pass. Example: a minimum of 10 and a maximum of 5
                ' give 10 > 5, which shows the message and stops the check.
                If IsNumeric(low) AndAlso IsNumeric(high) AndAlso CDbl(low) > CDbl(high) Then
                    ' The message is the item name followed by RANGE_ERROR. Only the first bad
                    ' pair is reported, because the function returns at once.
                    MessageBox.Show(CStr(row(KensaConst.CLM.KENSA_ITEM_NAME)) & KensaConst.STR.RANGE_ERROR, KensaConst.STR.CONFIRM, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
            Next
        Next
        ' Reached only when no remaining row has a lower bound above its upper bound.
        Return True
    End Function

    ''' <summary>
    ''' 検査項目を登録する (一時保存の時は一時テーブル、それ以外はマスタ)
    ''' </summary>
    Private Sub CommitUpdateDB()
        ' blood_exam_item_tmp chooses the temporary table when True and the master table
        ' otherwise. The same flag later chooses how the insert SQL is built.
        Dim table As String = If(Me.blood_exam_item_tmp, KensaConst.TMP_BLOOD_EXAM_ITEM, KensaConst.MST_BLOOD_EXAM_ITEM)
        Using conn As New SqlConnection(KensaConst.CONNECTION_STRING)
            conn.Open()
            Dim comm As SqlCommand = conn.CreateCommand()
            ' The command must carry the transaction explicitly. SqlClient raises an error when a
            ' command runs on a connection with a pending local transaction that it is not
            ' assigned to.
            comm.Transaction = conn.BeginTransaction()
            Try
                ' Every row of the target table is removed first and the whole grid table is
                ' written back. The saved content is therefore a full replacement, not a merge.
                comm.CommandText = "DELETE FROM " & table
                comm.ExecuteNonQuery()
                ' The three-argument If evaluates only the chosen branch, so only one builder
                ' runs. Select() with no filter returns the current rows and leaves out rows
                ' marked Deleted.
                comm.CommandText = If(Me.blood_exam_item_tmp, BuildTmpExamItemInsertSql(Me.blood_exam_item), MakeSaveData(Me.blood_exam_item.Select()))
                ' An empty result means there is nothing to insert. The delete still commits,
                ' which leaves the table empty.
                If comm.CommandText <> "" Then
                    comm.ExecuteNonQuery()
                End If
                ' is_updated is set only after a successful commit.
                comm.Transaction.Commit()
                Me.is_updated = True
            Catch ex As Exception
                ' A failure in either the delete or the insert rolls both back together, so the
                ' table keeps its previous content. The exception text is passed to
                ' W.CommonModule.EventChangedData instead of being rethrown.
                comm.Transaction.Rollback()
                Global.W.CommonModule.EventChangedData(ex.Message)
            End Try
        End Using
        ' Runs after the connection is closed, following either a commit or a handled rollback,
        ' and receives the name of the table that was written.
        Global.W.CommonModule.DeleteMstFile(table)
    End Sub

    ''' <summary>
    ''' 行を選択し、選択行の色を付け直す
    ''' </summary>
    Private Sub DrawGridRowSelectBackColorChange(ByVal row As Integer)
        ' Rows.Fixed is the count of fixed header rows, so valid data rows run from Fixed to Count
        ' - 1. With Fixed 1 and Count 5, only rows 1 to 4 move the selection; any other value is
        ' ignored.
        If row >= Me.c1fg_kensa_items.Rows.Fixed AndAlso row < Me.c1fg_kensa_items.Rows.Count Then
            Me.c1fg_kensa_items.Row = row
        End If
        ' Repaints even when the selection did not move, so a changed highlight color still shows.
        Me.c1fg_kensa_items.Invalidate()
    End Sub

    ''' <summary>
    ''' 並び替えの区分 (-1 は手動の並び) に合わせて選択行の色を設定する
    ''' </summary>
    Private Sub SetGridColor(ByVal sort_kbn As Object)
        ' AndAlso keeps CInt from running on a non-numeric value. The value -1, as a number or as
        ' the text -1, gives the system highlight color. Every other value, including Nothing,
        ' gives ControlDark.
        Me.c1fg_kensa_items.Styles.Highlight.BackColor = If(IsNumeric(sort_kbn) AndAlso CInt(sort_kbn) = -1, SystemColors.Highlight, SystemColors.ControlDark)
    End Sub

    ''' <summary>
    ''' 並び順の表示 (コード順の時だけ表示する)
    ''' </summary>
    Private Sub SetSortInfo(ByVal pnl As Panel, ByVal is_code_sort As Boolean)
        pnl.Visible = is_code_sort
    End Sub

    ''' <summary>
    ''' 値を二重引用符で囲む
    ''' </summary>
    Private Shared Function add_dq(ByVal value As Object) As String
        ' CStr turns the value into text before the quote characters are added. Example: 12
        ' becomes "12", with the quotes included.
        Return ControlChars.Quote & CStr(value) & ControlChars.Quote
    End Function

    ''' <summary>
    ''' 検査項目の使用を解除する SQL
    ''' </summary>
    Private Function SetNotUseSql(ByVal cmd As SqlCommand, ByVal codes As List(Of Integer)) As String
        ' Writes 0 to the use flag for the given codes through CodesSql.
        Return CodesSql(cmd, codes, 0)
    End Function

    ''' <summary>
    ''' 選択された検査項目の表示順を更新する SQL
    ''' </summary>
    Private Function UpdateOrderSql(ByVal cmd As SqlCommand, ByVal rows As DataRow()) As String
        ' Clearing first drops parameters left from any earlier build on the same command, so the
        ' numbered names added below cannot collide with old ones.
        cmd.Parameters.Clear()
        Dim sql As New System.Text.StringBuilder
        ' Builds one UPDATE per row, each on its own line and numbered by the row index. Two rows
        ' give statements using @order0 with @code0 and @order1 with @code1. An empty array
        ' returns an empty string with no parameters.
        For i As Integer = 0 To rows.Length - 1
            sql.Append("UPDATE " & TableName.MST_BLOOD_EXAM_ITEM & " SET " & ColumnName.ITEM_ORDER & " = @order" & i &
                       " WHERE " & ColumnName.CODE & " = @code" & i & vbCrLf)
            ' Both values are converted with CInt, so each row must hold values that convert to
            ' Integer.
            cmd.Parameters.AddWithValue("@order" & i, CInt(rows(i)(ColumnName.ITEM_ORDER)))
            cmd.Parameters.AddWithValue("@code" & i, CInt(rows(i)(ColumnName.CODE)))
        Next
        ' The returned SQL only works with the parameters just added to cmd, so it must run on
        ' that same command.
        Return sql.ToString()
    End Function

    ''' <summary>
    ''' 検査項目を使用にする SQL
    ''' </summary>
    Private Function SetUseSql(ByVal cmd As SqlCommand, ByVal codes As List(Of Integer)) As String
        ' Same as SetNotUseSql, but writes 1 to the use flag.
        Return CodesSql(cmd, codes, 1)
    End Function

    Private Shared Function CodesSql(ByVal cmd As SqlCommand, ByVal codes As List(Of Integer), ByVal is_use As Integer) As String
        ' Parameters are cleared before the empty check, so even an empty list leaves cmd with no
        ' parameters from an earlier build.
        cmd.Parameters.Clear()
        ' An empty list returns an empty string rather than an IN () clause, which SQL would
        ' reject.
        If codes.Count = 0 Then
            Return ""
        End If
        Dim names As New List(Of String)
        ' Each code gets its own numbered parameter. Example: codes 3 and 7 give @code0 = 3 and
        ' @code1 = 7, and the clause IN (@code0,@code1).
        For i As Integer = 0 To codes.Count - 1
            names.Add("@code" & i)
            cmd.Parameters.AddWithValue("@code" & i, codes(i))
        Next
        ' The flag is also passed as a parameter, so only column and table names are written into
        ' the command text.
        cmd.Parameters.AddWithValue("@is_use", is_use)
        Return "UPDATE " & TableName.MST_BLOOD_EXAM_ITEM & " SET " & ColumnName.IS_USE & " = @is_use" &
               " WHERE " & ColumnName.CODE & " IN (" & String.Join(",", names) & ")"
    End Function

    ' SQL の組み立て
    Private NotInheritable Class global_cls
        ''' <summary>
        ''' GetSelectSQL returns SELECT * FROM with a trailing space, so the table name is appended
        ''' directly.
        ''' </summary>
        Friend NotInheritable Class SqlIS
            Friend Shared Function GetSelectSQL() As String
                Return "SELECT * FROM "
            End Function
        End Class
    End Class

    ' 基準値の枠の見出し
    Private NotInheritable Class TypicalTitle
        ''' <summary>
        ''' KENSA_TYPICAL_TITLE2, a code and KENSA_TYPICAL_TITLE3 give a heading such as 基準値 (コード
        ''' 3).
        ''' </summary>
        Friend Shared ReadOnly Property KENSA_TYPICAL_TITLE2 As String
            Get
                Return "基準値 (コード "
            End Get
        End Property
        Friend Shared ReadOnly Property KENSA_TYPICAL_TITLE3 As String
            Get
                Return ")"
            End Get
        End Property
    End Class

    ' 検査項目画面の定数: テーブル名・接続 (W.ad)、列名 (MST_BLOOD_EXAM_ITEM, MST_BLOOD_EXAM_USER)・文言
    Private NotInheritable Class KensaConst
        Friend Enum TYPE As Integer
            Q
        End Enum
        Friend Enum MODE As Integer
            Update
        End Enum

        ''' <summary>種類と処理に応じたメッセージ</summary>
        Friend Shared Function Msg(ByVal type As TYPE, ByVal mode As MODE) As String
            ' Only the Q and Update pair has a message. Any other combination, such as an Integer
            ' cast to either enum, returns an empty string.
            If type = KensaConst.TYPE.Q AndAlso mode = KensaConst.MODE.Update Then
                Return "検査項目を登録します。よろしいですか？"
            End If
            Return ""
        End Function
        ''' <summary>
        ''' Connection and table names are read from W.ClsConst on each access. The same CONN_STR_1
        ''' value also backs FormKensaFormat's connection string.
        ''' </summary>
        Friend Shared ReadOnly Property CONNECTION_STRING As String
            Get
                Return Global.W.ClsConst.CONN_STR_1
            End Get
        End Property
        Friend Shared ReadOnly Property TMP_BLOOD_EXAM_ITEM As String
            Get
                Return Global.W.ClsConst.TMP_BLOOD_EXAM_ITEM
            End Get
        End Property
        Friend Shared ReadOnly Property MST_BLOOD_EXAM_ITEM As String
            Get
                Return Global.W.ClsConst.MST_BLOOD_EXAM_ITEM
            End Get
        End Property
        Friend Shared ReadOnly Property MST_BLOOD_EXAM_USER As String
            Get
                Return Global.W.ClsConst.MST_BLOOD_EXAM_USER
            End Get
        End Property
        ''' <summary>
        ''' The brackets let the keyword IsNot be used as a property name.
        ''' </summary>
        Friend Shared ReadOnly Property [IsNot] As String
            Get
                Return "（使用しない）"
            End Get
        End Property
        Friend NotInheritable Class CLM
            Friend Shared ReadOnly Property CAT_ACID_MAX As String
                Get
                    Return "CAT_ACID_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property CAT_ACID_MIN As String
                Get
                    Return "CAT_ACID_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property CAT_GLUC_MAX As String
                Get
                    Return "CAT_GLUC_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property CAT_GLUC_MIN As String
                Get
                    Return "CAT_GLUC_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property CAT_PLAIN_MAX As String
                Get
                    Return "CAT_PLAIN_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property CAT_PLAIN_MIN As String
                Get
                    Return "CAT_PLAIN_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property DISPLAY_DIGIT As String
                Get
                    Return "DISPLAY_DIGIT"
                End Get
            End Property
            Friend Shared ReadOnly Property DISPLAY_NO As String
                Get
                    Return "DISPLAY_NO"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_ACID_MAX As String
                Get
                    Return "DOG_ACID_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_ACID_MIN As String
                Get
                    Return "DOG_ACID_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_GLUC_MAX As String
                Get
                    Return "DOG_GLUC_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_GLUC_MIN As String
                Get
                    Return "DOG_GLUC_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_PLAIN_MAX As String
                Get
                    Return "DOG_PLAIN_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property DOG_PLAIN_MIN As String
                Get
                    Return "DOG_PLAIN_MIN"
                End Get
            End Property
            ''' <summary>
            ''' EXAM_USER_DISPLAY and EXAM_USER_TITLE map to the columns is_use and name1, so these
            ''' property names do not match their column text.
            ''' </summary>
            Friend Shared ReadOnly Property EXAM_USER_DISPLAY As String
                Get
                    Return "is_use"
                End Get
            End Property
            Friend Shared ReadOnly Property EXAM_USER_TITLE As String
                Get
                    Return "name1"
                End Get
            End Property
            Friend Shared ReadOnly Property ITEM_CODE As String
                Get
                    Return "ITEM_CODE"
                End Get
            End Property
            Friend Shared ReadOnly Property KENSA_ITEM_NAME As String
                Get
                    Return "KENSA_ITEM_NAME"
                End Get
            End Property
            Friend Shared ReadOnly Property KENSA_SUB_ITEM_NAME As String
                Get
                    Return "KENSA_SUB_ITEM_NAME"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER1_MAX As String
                Get
                    Return "TYPICAL_USER1_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER1_MIN As String
                Get
                    Return "TYPICAL_USER1_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER2 As String
                Get
                    Return "TYPICAL_USER2"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER2_MAX As String
                Get
                    Return "TYPICAL_USER2_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER2_MIN As String
                Get
                    Return "TYPICAL_USER2_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER3 As String
                Get
                    Return "TYPICAL_USER3"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER3_MAX As String
                Get
                    Return "TYPICAL_USER3_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER3_MIN As String
                Get
                    Return "TYPICAL_USER3_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER4 As String
                Get
                    Return "TYPICAL_USER4"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER4_MAX As String
                Get
                    Return "TYPICAL_USER4_MAX"
                End Get
            End Property
            Friend Shared ReadOnly Property TYPICAL_USER4_MIN As String
                Get
                    Return "TYPICAL_USER4_MIN"
                End Get
            End Property
            Friend Shared ReadOnly Property UNIT As String
                Get
                    Return "UNIT"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' These fragments end in = and carry no WHERE keyword. The caller adds WHERE before them
        ''' and the value after them.
        ''' </summary>
        Friend NotInheritable Class WHERE
            Friend Shared ReadOnly Property DISPLAY_NO As String
                Get
                    Return "DISPLAY_NO = "
                End Get
            End Property
            Friend Shared ReadOnly Property ITEM_CODE As String
                Get
                    Return "ITEM_CODE = "
                End Get
            End Property
        End Class
        Friend NotInheritable Class STR
            Friend Shared ReadOnly Property COMPLETE_ADD_SUCCESS As String
                Get
                    Return "検査項目を追加しました。"
                End Get
            End Property
            Friend Shared ReadOnly Property COMPLETE_UPDATE_SUCCESS As String
                Get
                    Return "検査項目を更新しました。"
                End Get
            End Property
            Friend Shared ReadOnly Property CONFIRM As String
                Get
                    Return "確認"
                End Get
            End Property
            ''' <summary>
            ''' Begins with a space because CheckItemsAll appends it directly after the item name.
            ''' </summary>
            Friend Shared ReadOnly Property RANGE_ERROR As String
                Get
                    Return " の基準値の下限が上限を超えています。"
                End Get
            End Property
        End Class
        ''' <summary>
        ''' COL.ITEM_CODE holds the same column name as CLM.ITEM_CODE.
        ''' </summary>
        Friend NotInheritable Class COL
            Friend Shared ReadOnly Property ITEM_CODE As String
                Get
                    Return "ITEM_CODE"
                End Get
            End Property
        End Class
    End Class

End Class
