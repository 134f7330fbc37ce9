' Keeps a friend list in the DataTable tbl, which is loaded once from the database when the form
' loads and shown in the c1fg grid through a type filter. The add, edit and delete actions change
' only tbl, and RefreshGrid rebuilds the grid from tbl after each change or when the filter
' changes, so tbl holds the data and the grid is only a view of it. Nothing reaches the database
' until OK. OK then runs one transaction that deletes every stored friend row and inserts each row
' of tbl again, with parameters built by CreateInsertSQL and AddInsertParameter. The print and CSV
' actions both read all of tbl, not just the rows the grid currently shows.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Text
Imports C1.C1Report

Public Class FormFriend

    ''' <summary>グリッド用データソース</summary>
    Private tbl As DataTable = New DataTable()

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Load処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>フォームの初期化処理(起動時1回実行)</remarks>
    Private Sub FormFriend_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' テーブルから初期値をセット
        getTableValue()

        ' グリッドの初期化
        SetC1FlexGridBase(c1fg)

    End Sub

    ''' <summary>
    ''' Shown処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>フォームの初期化処理(起動時1回実行)</remarks>
    Private Sub FormFriend_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Shown

        ' グリッドの絞込みを初期値に設定
        cbbx_disp_type.SelectedIndex = 0

        ' Rows.Fixed is the index of the first non-header row, so a data row is selected only when
        ' the grid has one. Setting SelectedIndex above has already filled the grid through
        ' cbbx_disp_type_SelectedIndexChanged whenever the index actually changed.
        If c1fg.Rows.Count > c1fg.Rows.Fixed Then
            c1fg.Row = c1fg.Rows.Fixed
        End If

        ' フォーカスをダミーボタンに設定
        btn_dummy.Focus()

    End Sub


    ''' <summary>
    ''' 保存処理
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub btn_ok_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btn_ok.Click

        ' The default button is No (Button2), so pressing Enter does not save, and any answer
        ' other than Yes leaves both tbl and the database untouched.
        If MessageBox.Show(msg241,
                   msg127,
                   MessageBoxButtons.YesNo,
                   MessageBoxIcon.Information,
                   MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
            ' 確認のメッセージでNoが選択された場合

            Exit Sub
        End If

        'トランザクション開始
        Using conn As New SqlConnection(constr)
            conn.Open()

            ' One command object carries the transaction through the delete and every insert, so a
            ' failure at any point also rolls back the delete and leaves the stored list as it
            ' was.
            Dim adapter As SqlCommand = conn.CreateCommand()
            adapter.Transaction = conn.BeginTransaction()

            Try
                ' Every stored friend row is removed first and the table is rebuilt from tbl. Rows
                ' deleted in the grid therefore disappear, and edited rows are written again
                ' rather than updated in place.
                adapter.CommandText = "DELETE FROM " + TBL_FRIEND + SQL_END

                adapter.ExecuteNonQuery()

                ' Parameters are added to this same command while the text is built, and each row's
                ' insert runs on it inside the transaction as soon as it is built.
                adapter.CommandText = CreateInsertSQL(adapter)

                ' Any insert text still returned is run here. When tbl has no rows only the delete
                ' runs and the saved table ends up empty.
                If adapter.CommandText <> "" Then
                    adapter.ExecuteNonQuery()
                End If

                'コミット
                adapter.Transaction.Commit()
            Catch ex As Exception
                'except発生時ロールバック
                adapter.Transaction.Rollback()
                conn.Close()
                'エラーメッセージを表示
                MessageBox.Show(msg054,
                  msg048,
                  MessageBoxButtons.OK,
                  MessageBoxIcon.Exclamation)
                ' Returning without setting DialogResult keeps the form open with tbl unchanged,
                ' so the user can press OK again or cancel.
                Return
            End Try
            conn.Close()
        End Using
        ' A caller showing this form modally gets OK only after a successful commit.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' データテーブルからInsert文を作成する
    ''' </summary>
    ''' <param name="cmd">パラメータを設定するコマンド</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateInsertSQL(ByVal cmd As SqlCommand) As String
        ' Rows are read from tbl sorted by TBL_FRIEND_COL_NO, so inserts follow the number column.
        ' Each row gets parameter names built from its row index i; for example, the third row's
        ' first value becomes @p2_0.
        Dim sql_insert As New StringBuilder()
        Dim i As Integer = 0

        ''レコードのinsert
        For Each dr In tbl.Select(Nothing, TBL_FRIEND_COL_NO)
            ' The ten column names listed here must stay in the same order as the parameter
            ' indexes 0 to 9 in the values part below.
            sql_insert.Append("insert into " + TBL_FRIEND)
            sql_insert.Append("(" + TBL_FRIEND_COL_NAME1)
            sql_insert.Append(", " + TBL_FRIEND_COL_YAKUWARI)
            sql_insert.Append(", " + TBL_FRIEND_COL_JIKA1)
            sql_insert.Append(", " + TBL_FRIEND_COL_JIKA2)
            sql_insert.Append(", " + TBL_FRIEND_COL_REV)
            sql_insert.Append(", " + TBL_FRIEND_COL_EMAIL1)
            sql_insert.Append(", " + TBL_FRIEND_COL_EMAIL2)
            sql_insert.Append(", " + TBL_FRIEND_COL_TEAM)
            sql_insert.Append(", " + TBL_FRIEND_COL_TEL)
            sql_insert.Append(", " + TBL_FRIEND_COL_TEL_NAISEN)
            sql_insert.Append(") values(")
            ' CStr throws on a DBNull field, so each listed column needs a value in every row of
            ' tbl. If one is missing, the exception reaches the rollback in btn_ok_Click.
            sql_insert.Append(AddInsertParameter(cmd, i, 0, CStr(dr(TBL_FRIEND_COL_NAME1))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 1, CStr(dr(TBL_FRIEND_COL_YAKUWARI))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 2, CStr(dr(TBL_FRIEND_COL_JIKA1))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 3, CStr(dr(TBL_FRIEND_COL_JIKA2))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 4, CStr(dr(TBL_FRIEND_COL_REV))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 5, CStr(dr(TBL_FRIEND_COL_EMAIL1))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 6, CStr(dr(TBL_FRIEND_COL_EMAIL2))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 7, CStr(dr(TBL_FRIEND_COL_TEAM))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 8, CStr(dr(TBL_FRIEND_COL_TEL))))
            sql_insert.Append(", " + AddInsertParameter(cmd, i, 9, CStr(dr(TBL_FRIEND_COL_TEL_NAISEN))))
            sql_insert.Append(") ")
            ' Each row's statement runs immediately, and its parameters are cleared before the
            ' next row, so the command never holds more than ten parameters. The builder is
            ' emptied at the same time, which leaves the text returned after the loop empty.
            cmd.CommandText = sql_insert.ToString()
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            sql_insert.Length = 0
            i += 1
        Next

        Return sql_insert.ToString()

    End Function

    ''' <summary>
    ''' Insert文のパラメータを追加する
    ''' </summary>
    ''' <param name="cmd"></param>
    ''' <param name="rowIndex"></param>
    ''' <param name="colIndex"></param>
    ''' <param name="value"></param>
    ''' <returns>パラメータ名</returns>
    ''' <remarks></remarks>
    Private Function AddInsertParameter(ByVal cmd As SqlCommand, ByVal rowIndex As Integer, ByVal colIndex As Integer, ByVal value As String) As String
        ' For example, rowIndex 4 and colIndex 9 give @p4_9. AddWithValue takes the parameter type
        ' from the String value, so every column is sent as text.
        Dim name As String = "@p" & rowIndex & "_" & colIndex
        cmd.Parameters.AddWithValue(name, value)
        Return name
    End Function

    ''' <summary>
    ''' Cancel処理
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub btn_cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btn_cancel.Click

        ' Closes the modal form without writing anything to the database.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' フレンド情報追加ダイアログを起動する
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub btn_add_Click(sender As Object, e As EventArgs) Handles btn_add.Click

        'フレンド追加編集画面を表示
        If New DialogFriendAddEdit(tbl, Nothing).ShowDialog(Me) = DialogResult.OK Then

            ShowNotice(msg345, Me)

            ' Setting the filter back to 0 raises SelectedIndexChanged, which already calls
            ' RefreshGrid. The refresh is called directly only when the filter is already 0, and
            ' either way the grid ends up showing all rows.
            If cbbx_disp_type.SelectedIndex <> 0 Then
                cbbx_disp_type.SelectedIndex = 0
            Else
                'グリッド更新
                RefreshGrid()
            End If

            '追加した行を選択
            c1fg.Row = c1fg.Rows.Count - 1
            c1fg.Focus()

            ShowNotice(msg353, Me)
        End If
    End Sub

    ''' <summary>
    ''' フレンド情報編集ダイアログを起動する
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub btn_edit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btn_edit.Click

        '行が選択されていない場合は処理しない
        If c1fg.Row < c1fg.Rows.Fixed Then
            Return
        End If

        'グリッドの行No取得
        Dim rowno As Integer = CInt(c1fg(c1fg.Row, c1fg.Cols(TBL_FRIEND_COL_NO).Index))
        ' The grid's number cell is matched against FLD_INDEX in tbl. A match is required, because
        ' indexing (0) into an empty result throws. The DataRow found here is handed to the dialog
        ' to edit.
        Dim row As DataRow = tbl.Select(FLD_INDEX + " = " + CStr(rowno))(0)

        'フレンド追加編集画面を表示
        If New DialogFriendAddEdit(tbl, row).ShowDialog(Me) = DialogResult.OK Then

            'グリッド更新
            RefreshGrid()

            '選択していた行を再選択
            Dim r As Integer = c1fg.FindRow(rowno, c1fg.Rows.Fixed, c1fg.Cols(TBL_FRIEND_COL_NO).Index, False)
            ' FindRow returns -1 when the edited row no longer passes the current filter. In that
            ' case the first data row is selected instead, if there is one.
            If r = -1 Then
                If c1fg.Rows.Count > c1fg.Rows.Fixed Then
                    c1fg.Row = c1fg.Rows.Fixed
                End If
                c1fg.Focus()
            Else
                c1fg.Row = r
                c1fg.Focus()
            End If

            ShowNotice(msg347, Me)
        End If
    End Sub

    ''' <summary>
    ''' フレンド情報を削除する
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks>グリッドとデータテーブルから選択行を削除</remarks>
    Private Sub btn_delete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btn_delete.Click

        ' A Row below Rows.Fixed means no data row is selected; RefreshGrid leaves Row at -1.
        If c1fg.Row < c1fg.Rows.Fixed Then

            MessageBox.Show(msg348,
                            msg349,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Return
        End If

        ' The default button is Cancel, so pressing Enter does not delete.
        If MessageBox.Show(msg350 & CStr(c1fg(c1fg.Row, STR_COL_NAME1)) & msg351,
                           msg352,
                           MessageBoxButtons.OKCancel,
                           MessageBoxIcon.Information,
                           MessageBoxDefaultButton.Button2) = DialogResult.OK Then

            ' The number is read before RemoveItem, because removing the row changes which row
            ' c1fg.Row refers to.
            Dim rowno As Integer = CInt(c1fg(c1fg.Row, TBL_FRIEND_COL_NO))

            'グリッドから削除
            c1fg.RemoveItem(c1fg.Row)

            'データテーブルから削除
            Dim row As DataRow = tbl.Select(FLD_INDEX + " = " + CStr(rowno))(0)
            ' Deleting affects only the grid and tbl. The stored row disappears only when OK
            ' rewrites the whole table.
            tbl.Rows.Remove(row)

            ShowNotice(msg354, Me)
        End If

    End Sub


    ''' <summary>
    ''' コンボボックス変更処理
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub cbbx_disp_type_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cbbx_disp_type.SelectedIndexChanged

        'コンボボックスのタイプでグリッド更新
        RefreshGrid()
        If c1fg.Rows.Count > c1fg.Rows.Fixed Then
            c1fg.Row = c1fg.Rows.Fixed
        End If
        c1fg.Focus()

    End Sub

    ''' <summary>
    ''' テーブルから初期値をセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getTableValue()

        ' Fill creates tbl's columns from the query result on this first call and adds the rows.
        ' It must therefore run before RefreshGrid or anything else that reads tbl's columns.
        Using adapter As New SqlDataAdapter(
            SQLTBL_SELECTALL + TBL_FRIEND + WHERE_NO,
            constr)

            'テンポラリテーブル:フレンドの値をセット
            adapter.Fill(tbl)
        End Using

    End Sub

    ''' <summary>
    ''' グリッド更新
    ''' </summary>
    ''' <remarks>フレンド一覧の絞り込みコンボボックスの条件で一覧を表示</remarks>
    Private Sub RefreshGrid(Optional ByVal type As Integer = -1)

        ' -1 means no filter was passed, so the combo's current index decides. Every call in this
        ' file passes no argument.
        If type = -1 Then
            type = cbbx_disp_type.SelectedIndex
        End If

        ' Row is set to -1 before the rows are removed, leaving no selection. Callers select a row
        ' again afterwards.
        c1fg.Row = -1

        ' The loop runs once for each data row and keeps the Rows.Fixed header rows.
        For i As Integer = c1fg.Rows.Count - 1 To c1fg.Rows.Fixed Step -1
            c1fg.RemoveItem()
        Next

        Dim row As DataRow()
        ' Combo index n from 1 to 4 keeps rows whose CTRL_FRIEND_CLASS equals n - 1; for example,
        ' index 3 keeps class 2. Index 0, or any other value, shows every row. Every case sorts by
        ' TBL_FRIEND_COL_NO.
        Select Case type

            Case 1
                row = tbl.Select(CTRL_FRIEND_CLASS + "=0", TBL_FRIEND_COL_NO)

            Case 2
                row = tbl.Select(CTRL_FRIEND_CLASS + "=1", TBL_FRIEND_COL_NO)

            Case 3
                row = tbl.Select(CTRL_FRIEND_CLASS + "=2", TBL_FRIEND_COL_NO)
            Case 4
                row = tbl.Select(CTRL_FRIEND_CLASS + "=3", TBL_FRIEND_COL_NO)
            Case Else
                row = tbl.Select(Nothing, TBL_FRIEND_COL_NO)
        End Select

        ' Layout is suspended while rows are added one at a time, and it is resumed after the
        ' loop.
        c1fg.SuspendLayout()
        For Each dr In row

            Dim no As Integer = CInt(dr(TBL_FRIEND_COL_NO))
            Dim name1 As String = CStr(dr(TBL_FRIEND_COL_NAME1))
            Dim yaku As String = CStr(dr(TBL_FRIEND_COL_YAKUWARI))
            Dim jika1 As String = CStr(dr(TBL_FRIEND_COL_JIKA1))
            Dim jika2 As String = CStr(dr(TBL_FRIEND_COL_JIKA2))
            Dim email1 As String = CStr(dr(TBL_FRIEND_COL_EMAIL1))
            Dim email2 As String = CStr(dr(TBL_FRIEND_COL_EMAIL2))
            Dim tel1 As String = CStr(dr(TBL_FRIEND_COL_TEL))
            Dim tel2 As String = CStr(dr(TBL_FRIEND_COL_TEL_NAISEN))

            ' The grid's columns must match this order of nine values. TBL_FRIEND_COL_TEAM and
            ' TBL_FRIEND_COL_REV stay in tbl but are not shown. Edit and delete read
            ' TBL_FRIEND_COL_NO back from the grid, so that value has to stay here.
            Dim addarr As Object() = New Object() {no, name1, yaku, jika1, jika2, email1, email2,
                                                   tel1, tel2}
            c1fg.AddItem(addarr)

        Next

        c1fg.ResumeLayout()

    End Sub

    ''
    ' #Description
    '   フレンド一覧ダブルクリック
    '
    ' #Remarks
    '   フレンドの選択時
    '   ''
    Private Sub c1fg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles c1fg.DoubleClick

        ' Double-clicking uses the edit path, including its check that a data row is selected.
        btn_edit_Click(btn_edit, Nothing)

    End Sub

    ''' <summary>
    ''' グリッドから帳票印刷へ
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub btn_print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btn_print.Click

        ' The template is looked for under FORMS_PATH. If it is missing, the message shows the
        ' full path and no report is built.
        Dim pathname = Path.GetFullPath(FORMS_PATH + RP_FILE_FRIEND)
        If Not File.Exists(pathname) Then
            MessageBox.Show(msg406 + pathname + msg407,
                            msg408,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' C1Reportオブジェクトのインスタンス生成
        Dim c1r As New C1Report()

        'テンプレートをロードします。 
        Try
            ' msg334 names the report to load from inside the template file. If loading fails, the
            ' exception text is shown and printing stops.
            c1r.Load(pathname, msg334)
            c1r.ReportName = msg355
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            Msg320,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
            Return
        End Try

        AddHandler c1r.ReportError, AddressOf c1r_ReportError

        'データソースの作成
        Dim r As DataTable = tbl.Copy()

        'データソースに不足行追加
        Dim len As Integer = CInt((r.Rows.Count \ 50) + 1) * 50
        ' The data is padded up to the next full multiple of 50 rows, and always by at least one
        ' row. For example, 37 rows give (0 + 1) * 50 = 50, adding 13 blank rows; exactly 50 rows
        ' give 100, adding 50; and an empty tbl gives 50 blank rows.
        For i As Integer = r.Rows.Count To len - 1

            Dim addrow As DataRow = r.NewRow()

            ' Only these text columns are set to empty strings, and every other column keeps its
            ' default.
            addrow(TBL_FRIEND_COL_NAME1) = ""
            addrow(TBL_FRIEND_COL_YAKUWARI) = ""
            addrow(TBL_FRIEND_COL_JIKA1) = ""
            addrow(TBL_FRIEND_COL_JIKA2) = ""
            addrow(TBL_FRIEND_COL_EMAIL1) = ""
            addrow(TBL_FRIEND_COL_EMAIL2) = ""
            addrow(TBL_FRIEND_COL_TEL) = ""
            addrow(TBL_FRIEND_COL_TEL_NAISEN) = ""

            r.Rows.Add(addrow)

        Next

        ' The padded copy is bound to the report, so tbl itself never receives the blank rows.
        c1r.DataSource.Recordset = r

        ' The title shows the combo's current text, while the rows come from all of tbl whatever
        ' the filter.
        c1r.Sections(SectionTypeEnum.PageHeader).Fields(EXP_REPORT_TITLE).Value = CStr(cbbx_disp_type.Text)

        ' When the registry value CTRL_HEADER_TXT1 under REG_SETTING is empty, an extra red text
        ' field is added to the page header, at left 4500, top 0, 2000 wide and 400 high.
        If GetRegValue(REG_SETTING,
                    CTRL_HEADER_TXT1,
                    "") = "" Then
            Dim fld As Field = c1r.Sections(SectionTypeEnum.PageHeader).Fields.Add("",
                                              RP_EXP_HEADER_TXT,
                                              4500,
                                              0,
                                              2000,
                                              400)
            fld.Font = New Font(RP_FONT_GOTHIC, 12.0F, FontStyle.Regular)
            fld.Align = FieldAlignEnum.LeftBottom
            fld.BackColor = Color.Transparent
            fld.ForeColor = Color.Red
            fld.SetZOrder(True)

        End If

        'フォームに渡し表示
        Dim frm As New FormPrint(A4LAND,
                                 c1r,
                                 5,
                                 5)
        frm.StartPosition = FormStartPosition.CenterParent
        ' The preview opens modally, centred over this form.
        frm.ShowDialog(Me)

    End Sub
    Private Sub c1r_ReportError(ByVal sender As Object, ByVal e As ReportEventArgs)

        ' Ignore error.

    End Sub

    ''' <summary>
    ''' Csv出力
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_csv_Click(sender As Object, e As EventArgs) Handles btn_csv.Click

        CreateCSV()

    End Sub

    ''' <summary>
    ''' CSV作成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateCSV() As Boolean

        Dim flg As Boolean = False

        '保存ダイアログを開く
        Dim ofd As New SaveFileDialog()

        ofd.FileName = CSV_FRIEND_NAME
        ofd.Filter = FILE_FILTER_CSV
        ofd.Title = FILE_TITLE_CSV
        ofd.FilterIndex = 0

        ' Cancelling the save dialog writes nothing.
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' CreateCSVFriend catches its own exceptions, so the cursor is reset to the default
            ' even when writing fails.
            Cursor = Cursors.WaitCursor

            Call CreateCSVFriend(ofd.FileName, tbl)

            Cursor = Cursors.Default

        Else
            flg = False
        End If

        Return flg

    End Function

    ''' <summary>
    ''' 指定された場所にCSV作成
    ''' </summary>
    ''' <param name="pathName"></param>
    ''' <param name="dataTbl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateCSVFriend(pathName As String, dataTbl As DataTable) As Boolean

        Try
            ' Passing False overwrites any existing file, and the text is written in the encoding
            ' named by SJIS.
            Using writer As New StreamWriter(pathName, False, Encoding.GetEncoding(SJIS))

                '見出し行を書き込む
                writer.Write(CSV_FRIEND_MIDASHI_NAME)
                writer.Write(CSV_FRIEND_MIDASHI_YAKU)
                writer.Write(CSV_FRIEND_MIDASHI_JIKA)
                writer.Write(CSV_FRIEND_MIDASHI_EML)
                writer.Write(CSV_FRIEND_MIDASHI_TEL)
                writer.Write(CSV_FRIEND_MIDASHI_NAISEN)
                ' DELI_ROW ends each line. The header writes six entries, matching the six values
                ' written for each row below.
                writer.Write(DELI_ROW)

                '各行を書き込む
                For i As Integer = 0 To dataTbl.Rows.Count - 1
                    ' Rows are written in tbl's storage order, not sorted, and every row is
                    ' exported whatever the grid filter shows.
                    Dim row As DataRow = dataTbl.Rows(i)
                    Dim name1 As String = CStr(row(TBL_FRIEND_COL_NAME1))
                    Dim yaku As String = CStr(row(TBL_FRIEND_COL_YAKUWARI))
                    Dim jika1 As String = CStr(row(TBL_FRIEND_COL_JIKA1))
                    Dim jika2 As String = CStr(row(TBL_FRIEND_COL_JIKA2))
                    Dim email1 As String = CStr(row(TBL_FRIEND_COL_EMAIL1))
                    Dim email2 As String = CStr(row(TBL_FRIEND_COL_EMAIL2))
                    Dim tel1 As String = CStr(row(TBL_FRIEND_COL_TEL))
                    Dim tel2 As String = CStr(row(TBL_FRIEND_COL_TEL_NAISEN))

                    ' The second value is added in brackets only when both values are non-empty.
                    ' For example, jika1 "A" and jika2 "B" become A + BRACKET_OPEN + B +
                    ' BRACKET_CLOSE, while an empty jika1 leaves jika2 out of the export.
                    If jika1 <> "" AndAlso jika2 <> "" Then
                        jika1 = jika1 + BRACKET_OPEN + jika2 + BRACKET_CLOSE
                    End If

                    If email1 <> "" AndAlso email2 <> "" Then
                        email1 = email1 + BRACKET_OPEN + email2 + BRACKET_CLOSE
                    End If

                    ' Each value is placed into CSV_ITEM_FORMAT as its {0} argument.
                    writer.Write(String.Format(CSV_ITEM_FORMAT, name1))
                    writer.Write(String.Format(CSV_ITEM_FORMAT, yaku))
                    writer.Write(String.Format(CSV_ITEM_FORMAT, jika1))
                    writer.Write(String.Format(CSV_ITEM_FORMAT, email1))
                    writer.Write(String.Format(CSV_ITEM_FORMAT, tel1))
                    writer.Write(String.Format(CSV_ITEM_FORMAT, tel2))

                    writer.Write(DELI_ROW)
                Next

                writer.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            msg079,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)

            ' Any failure to open or write the file shows the exception text and returns False.
            Return False
        End Try

        Return True
    End Function

End Class
