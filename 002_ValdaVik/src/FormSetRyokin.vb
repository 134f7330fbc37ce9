' Lets the user edit sets of unit prices: a master table of set IDs and names, and a detail table
' of price rows for each set. Both tables are read into in-memory DataTables when the form loads.
' The add, edit and delete actions change only those tables, and set flag_changed. On confirm,
' both database tables are emptied and every in-memory row is written back in one transaction.
' Cancel discards the edits, asking first if anything changed. Selecting a master row lists its
' detail rows.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Data.SqlClient
Imports W

Public Class FormSetRyokin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Master rows keyed by SET_ID. Filled by Load_specset and changed in place by the add/edit
    ''' dialog and by btn_del_Click.
    ''' </summary>
    Dim tb_specset As New DataTable 'マスタ
    ''' <summary>
    ''' Detail rows linked to the master by SET_ID. They also carry joined display columns (item,
    ''' dates, category name), but only four columns are written back on save.
    ''' </summary>
    Dim tb_specset_data As New DataTable '詳細
    ''' <summary>
    ''' Set by add, edit and delete. Read only by the cancel button, to decide whether to ask before
    ''' discarding.
    ''' </summary>
    Dim flag_changed As Boolean = False

#Region " Windows フォーム デザイナにより生成されたコード "
    Public Sub New()

        'Windows フォーム デザイナにより必要です。
        InitializeComponent()

    End Sub

#End Region


    ''' <summary>
    ''' Both tables must be filled before the grids are set up and Show_specset runs, since the
    ''' grids are built from them.
    ''' </summary>
    Private Sub FormSetRyokin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '現在のスキーマ情報の読込
        Call Load_specset()
        Call Load_specset_data()

        'デバイス依存の設定とレイアウトの復元
        'フォントサイズを紐づけてから
        Call W.CommonModule.SetC1FlexGridBase(c1fg_specset)
        Call W.CommonModule.SetC1FlexGridBase(c1fg_specset_data)

        Call Show_specset()

    End Sub

    Private Sub FormSetRyokin_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Moves focus to btn_dummy once the form is visible.
        btn_dummy.Focus()
    End Sub

    '---------------------------
    '確定ボタン
    '---------------------------
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        Call W.CommonModule.EraseNotice()

        '確定
        If MessageBox.Show(ap.Pub_Msg.MSG_QUESITON012, ap.Pub_Msg.MSG_TITLE_DEFAULT, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.OK Then

            ' The rewrite replaces whole tables, so a failure partway must leave the stored rows
            ' untouched. All statements share one transaction for that reason.
            Dim cn As New SqlConnection(ClsConst.CONN_STR_1)
            Try
                Dim cm As SqlCommand = cn.CreateCommand
                cn.Open()
                cm.Transaction = cn.BeginTransaction

                Try


                    'マスタテーブル 削除
                    cm.CommandText = "DELETE FROM " & ClsConst.MST_SPECSET & ap.Str_DelEnd
                    cm.ExecuteNonQuery()
                    '詳細テーブル 削除
                    cm.CommandText = "DELETE FROM " & ClsConst.MST_SPECSET_DETAIL & ap.Str_DelEnd
                    cm.ExecuteNonQuery()

                    'マスタテーブル 挿入
                    If tb_specset.Rows.Count > 0 Then

                        cm.CommandText = make_InsSpecSet(tb_specset)
                        cm.ExecuteNonQuery()


                        ' Detail rows are written only when at least one master row exists.
                        ' Deleting a set in memory also drops its detail rows, so details never
                        ' outlive their set here.
                        If tb_specset_data.Rows.Count > 0 Then
                            '詳細テーブル　挿入
                            cm.CommandText = make_InsSpecSet_data(tb_specset_data)
                            cm.ExecuteNonQuery()
                        End If

                    End If

                    cm.Transaction.Commit()

                Catch ex As Exception
                    ' On failure the form stays open and DialogResult is left unset, so the user
                    ' can retry or cancel. The Finally block still disposes the connection after
                    ' Exit Sub.
                    cm.Transaction.Rollback()
                    cn.Close()
                    MessageBox.Show(ap.Pub_Msg.MSG_ERR_UPDATE, ap.Pub_Msg.MSG_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End Try
                cn.Close()

            Finally
                If Not cn Is Nothing Then cn.Dispose()
            End Try

            ' Setting DialogResult closes the modal form and reports OK to the caller.
            Me.DialogResult = DialogResult.OK
        End If

    End Sub

    '---------------------------
    'キャンセルボタン
    '---------------------------
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        Call W.CommonModule.EraseNotice()

        ' Without unsaved changes, the form closes at once with no prompt.
        If flag_changed Then
            'スキーマへの変更を行った場合
            If MessageBox.Show(ap.Pub_Msg.MSG_RETURN_NOSAVE, ap.Pub_Msg.MSG_TITLE_CONFIRM, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Sub
            End If
        End If
        Me.DialogResult = DialogResult.Cancel

    End Sub


    ''' <summary>
    ''' Builds one batch of INSERT statements, one per master row, so a single ExecuteNonQuery
    ''' writes them all. Single quotes in the name are doubled, so a name like A'B is sent as A''B.
    ''' </summary>
    Private Function make_InsSpecSet(ByVal tb_specset As DataTable) As String

        '定数設定マスタテーブル
        Dim InsSQL As New System.Text.StringBuilder
        For Each dr As DataRow In tb_specset.Rows
            Dim idx As Integer = dr(ap.Com_Col.SET_ID)
            Dim specname As String = dr(ap.Com_Col.SET_NAME)
            InsSQL.Append("INSERT INTO " & ClsConst.MST_SPECSET & ap.Str_InsTbl)
            InsSQL.Append(ap.Str_Null)
            InsSQL.Append(ap.Str_Values)
            InsSQL.Append(ap.Str_SQuart & idx & ap.Str_ValSep & Replace(specname, "'", "''") & ap.Str_SQuart)
            InsSQL.Append(ap.Str_EOL)
        Next

        Return InsSQL.ToString


    End Function

    ''' <summary>
    ''' Builds one INSERT per detail row in a single batch. All four values are read as Integer, so
    ''' no quote escaping is applied to them.
    ''' </summary>
    Private Function make_InsSpecSet_data(ByVal tb_specset_data As DataTable) As String

        '詳細設定マスタテーブル
        Dim InsSQL As New System.Text.StringBuilder
        Dim idx As Integer
        Dim cls_id As Integer
        Dim itm_id As Integer
        With tb_specset_data
            For Each dr As DataRow In .Rows
                idx = dr(ap.Com_Col.SET_ID)
                cls_id = dr(ap.Com_Col.PRCCLSS_ID)
                itm_id = dr(ap.Com_Col.PRCITM_ID)
                Dim prc As Integer = dr(ap.Com_Col.UNITPRICE)
                InsSQL.Append("INSERT INTO " & ClsConst.MST_SPECSET_DETAIL & ap.Str_InsTbl)
                InsSQL.Append(ap.Com_Col.SET_ID)
                InsSQL.Append(ap.Str_DetailCol2)
                InsSQL.Append(ap.Str_DetailCol3)
                InsSQL.Append(ap.Str_DetailCol4)
                InsSQL.Append(ap.Str_Values)
                InsSQL.Append(ap.Str_SQuart & idx & ap.Str_SQuart)
                InsSQL.Append(ap.Str_ValNext & cls_id & ap.Str_SQuart)
                InsSQL.Append(ap.Str_ValNext & itm_id & ap.Str_SQuart)
                InsSQL.Append(ap.Str_ValNext & prc & ap.Str_SQuart)
                InsSQL.Append(ap.Str_EOL)
            Next
        End With
        Return InsSQL.ToString

    End Function

    '定数設定マスタ
    Private Sub Load_specset()

        Dim SelSQL As String
        'マスタ情報
        SelSQL = ap.Str_Select & ap.Str_Asterisk & ap.Str_From & ClsConst.MST_SPECSET & ap.Str_OrderBy & ap.Str_SET_ID 'Added IDX 2016.02.15
        Using da As New SqlDataAdapter(SelSQL, ClsConst.CONN_STR_1)
            da.Fill(tb_specset)
            'マスタ　主キー設定
            tb_specset.PrimaryKey = New DataColumn() {tb_specset.Columns(ap.Com_Col.SET_ID)}
        End Using

    End Sub

    '一覧に転記
    Private Sub c1fg_specset_SelChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1fg_specset.SelChange

        With CType(sender, C1FlexGrid)
            ' Header rows are skipped. Only a data row's SET_ID is passed on to list its details.
            If .Row >= .Rows.Fixed Then
                Dim SET_ID As Integer = .Item(.Row, ap.Grid_Col.SET_ID)
                Show_specset_data(SET_ID)
            End If
        End With

    End Sub

    Private Sub c1fg_specset_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_specset.DoubleClick

        ' Double-clicks on header rows are ignored. Data rows reuse the edit handler, so both
        ' paths behave the same.
        If c1fg_specset.MouseRow < c1fg_specset.Rows.Fixed Then Exit Sub
        '編集
        btn_edit_Click(btn_edit, Nothing)

    End Sub

    ''' <summary>
    ''' Although named after the master grid, this handles the detail grid. Cancelling every
    ''' mouse-down keeps that grid from being clicked into.
    ''' </summary>
    Private Sub c1fg_specset_BeforeMouseDown(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.BeforeMouseDownEventArgs) Handles c1fg_specset_data.BeforeMouseDown
        e.Cancel = True
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        '新規追加
        Dim fm As New DialogSetRyokinAddEdit(tb_specset, tb_specset_data)
        If fm.ShowDialog(Me) = DialogResult.OK Then

            Call W.CommonModule.ShowNotice(ap.Pub_Msg.MSG_ADD_COMPLETE, Me)
            '転記
            Call Show_specset()
            '新規作成した行へ
            c1fg_specset.Row = c1fg_specset.Rows.Count - 1
            flag_changed = True
        End If

    End Sub

    Private Sub btn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_edit.Click
        If c1fg_specset.Row < c1fg_specset.Rows.Fixed Then Exit Sub

        Dim SET_ID As Integer = c1fg_specset.Item(c1fg_specset.Row, ap.Grid_Col.SET_ID)
        ' Passing SET_ID opens the dialog on an existing set rather than a new one.
        Dim fm As New DialogSetRyokinAddEdit(tb_specset, tb_specset_data, SET_ID)

        If fm.ShowDialog(Me) = DialogResult.OK Then
            Call W.CommonModule.ShowNotice(ap.Pub_Msg.MSG_EDIT_COMPLETE, Me)
            '転記
            Call Show_specset()
            '該当行へ
            c1fg_specset.Row = c1fg_specset.FindRow(CStr(fm.specset_id_new), c1fg_specset.Rows.Fixed, c1fg_specset.Cols(ap.Grid_Col.SET_ID).Index, True)
            flag_changed = True
        End If

    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        '削除
        If c1fg_specset.Row < c1fg_specset.Rows.Fixed Then
            MessageBox.Show(ap.Pub_Msg.MSG_NOSELECT_DELETE, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim SET_ID As Integer = c1fg_specset.Item(c1fg_specset.Row, ap.Grid_Col.SET_ID)
        Dim SET_NAME As String = c1fg_specset.Item(c1fg_specset.Row, ap.Grid_Col.SET_NAME)


        If MessageBox.Show(SET_NAME & ap.Str_Double & ap.Str_LAngle & SET_ID & ap.Str_RAngle & ap.Pub_Msg.MSG_DEL_CONFIRM, ap.Pub_Msg.MSG_DEL_TILE, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then

            '削除
            Call tb_specset.Rows.Remove(tb_specset.Select(ap.Str_Where_SET_ID & SET_ID)(0))
            ' Walks backward so that RemoveAt, which shifts later rows down, never skips a row.
            ' With matches at 2 and 3, removing 3 first leaves 2 still in place.
            For idx As Integer = tb_specset_data.Rows.Count - 1 To 0 Step -1
                If CInt(tb_specset_data.Rows(idx).Item(ap.Com_Col.SET_ID)) = SET_ID Then tb_specset_data.Rows.RemoveAt(idx)
            Next
            '転記
            Call W.CommonModule.ShowNotice(SET_NAME & ap.Str_Double & ap.Str_LAngle & SET_ID & ap.Str_RAngle & ap.Pub_Msg.MSG_DELETE_COMPLETE, Me)
            Call Show_specset()
            flag_changed = True
        End If

    End Sub

    Private Sub Load_specset_data()

        '定数設定詳細マスタ情報
        Dim SelSQL As String = ""
        SelSQL &= ap.Str_Select & "sd." & ap.Com_Col.SET_ID & ap.Str_Comma
        SelSQL &= "sd." & ap.Com_Col.PRCCLSS_ID & ap.Str_Comma
        SelSQL &= "sd." & ap.Com_Col.PRCITM_ID & ap.Str_Comma
        SelSQL &= "sd." & ap.Com_Col.UNITPRICE & ap.Str_Comma
        SelSQL &= "r." & ap.Com_Col.ITEM & ap.Str_Comma
        SelSQL &= "r." & ap.Com_Col.RYOSTA_DATE & ap.Str_Comma
        SelSQL &= "r." & ap.Com_Col.RYOFIN_DATE & ap.Str_Comma
        SelSQL &= "rc." & ap.Com_Col.CATEGORY_NAME
        ' Detail rows are joined to the price and category tables through WHERE conditions. A
        ' detail row with no matching price or category row is not loaded, so it is not written
        ' back on save.
        SelSQL &= ap.Str_From & ClsConst.MST_SPECSET_DETAIL & ap.Str_sp & "sd" & ap.Str_Comma
        SelSQL &= ap.Str_sp & ClsConst.MST_RYOKIN & ap.Str_sp & "r"
        SelSQL &= ap.Str_Comma
        SelSQL &= ap.Str_sp & ClsConst.MST_RYOKIN_CATEGORY & ap.Str_sp & "rc"
        SelSQL &= ap.Str_Where _
            & "sd." & ap.Com_Col.PRCCLSS_ID & ap.Str_Equal & "r." & ap.Com_Col.RYOSTA_ID _
            & ap.Str_And _
            & "sd." & ap.Com_Col.PRCITM_ID & ap.Str_Equal & "r." & ap.Com_Col.ITEM_ID _
            & ap.Str_And _
            & "r." & ap.Com_Col.TYPE & ap.Str_Equal & "rc." & ap.Com_Col.TYPE_ID
        ' Sorted by set, then class, then item, so each set's rows come out grouped and in a
        ' stable order.
        SelSQL &= ap.Str_OrderBy _
            & "sd." & ap.Com_Col.SET_ID & ap.Str_Comma _
            & "sd." & ap.Com_Col.PRCCLSS_ID & ap.Str_Comma _
            & "sd." & ap.Com_Col.PRCITM_ID
        Using da As New SqlDataAdapter(SelSQL, ClsConst.CONN_STR_1)
            Try
                da.Fill(tb_specset_data)
            Catch ex As Exception
                ' A failed detail load is reported and confirm is disabled, so the stored rows
                ' are not replaced; a failed set load is not caught here.
                MessageBox.Show(ex.Message)
                btn_ok.Enabled = False
            End Try
        End Using

    End Sub

End Class
