Option Strict Off

Imports System.Text
Imports C1.Win.C1FlexGrid
Imports W

Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form

#Region "変数"
    ''' <summary> スペック項目マスタDB格納用 </summary>
    Dim DtSpec As DataTable
    ''' <summary> カテゴリ修正フラグ </summary>
    Dim FlagModifiCategory As Boolean
    ''' <summary> 適用フラグ </summary>
    Dim IsTekiyo As Boolean
#End Region

#Region "更新処理作成"
    ''' <summary>
    ''' 更新処理作成
    ''' </summary>
    ''' <returns>   更新処理 </returns>
    Private Function CreateUpdteData() As String

        ' Reads every row of TBL_SPEC_DETAIL and recomputes its category, unit, item name and
        ' prices from DtSpec and DtCategory. It appends one update statement per row, keyed by
        ' SpecID, and executes nothing.
        Dim sbRtn As New StringBuilder          '関数値
        Dim dtRtn As DataTable                  'データ保管用テーブル

        dtRtn = New DataTable
        Dim da As New SqlClient.SqlDataAdapter(SQL_SELECT_ALL & TBL_SPEC_DETAIL, SqlServerDataAccess)
        da.Fill(dtRtn)

        '-------------------------------------
        '更新SQL文作成
        '-------------------------------------
        For Each drRows As DataRow In dtRtn.Rows
            Dim SqlId As Integer = CInt(drRows(CLM_SPEC_ID))                'SpecID
            Dim SqlSpec As String = CStr(drRows(CLM_SPEC_ITEM))             '項目（料金連番）
            Dim SqlNaiyo As String = ""                                     '料金項目
            ' SqlSpec must have at least two characters whose first two are digits. The first
            ' becomes the category ID and the second the spec ID, so "37" gives category 3 and
            ' spec 7. A shorter or non-numeric value throws.
            Dim SqlCategoryId As Integer = CInt(SqlSpec.Substring(0, 1))    'カテゴリーID
            Dim intSpecId As Integer = CInt(SqlSpec.Substring(1, 1))        'スペックID
            Dim SqlCategoryName As String = ""                              'カテゴリー名称
            Dim SqlTaniCategory As String = ""                              '単位（カテゴリー）
            ' These detail-table values are kept unchanged when the item has no match in DtSpec. A
            ' match replaces them below.
            Dim SqlTanka As Decimal = CDec(drRows(CLM_SPEC_TANKA))          '単価
            Dim strWpTankaTyu As Decimal = CDec(drRows(CLM_SPEC_WP_TANKA_TYU)) '無償等価単価
            Dim strSituryo As Decimal = CDec(drRows(CLM_SPEC_SITURYO))      '質量
            Dim IntBairitu As Integer = CInt(drRows(CLM_SPEC_BAIRITU))      '倍率
            Dim SqlWariki As Decimal = CDec(drRows(CLM_SPEC_JG_WARIKI))     '割決め
            Dim SqlWariai As String = CStr(drRows(CLM_SPEC_JG_WARIAI))      '按分割合（％）
            Dim drCategory() As DataRow
            ' The match uses the full spec item text appended to FILTER_SPEC_ITEM, and only the
            ' first matching row is used.
            drCategory = DtSpec.Select(FILTER_SPEC_ITEM & SqlSpec)          'スペックテーブル
            ' With no match, the item name becomes UNKNOWN_ITEM and the category name and unit are
            ' blanked. Unit price, equivalent price, split amount and ratio keep the detail
            ' table's values.
            If drCategory.Length = 0 Then
                '料金項目
                SqlNaiyo = UNKNOWN_ITEM
                'カテゴリー名称
                SqlCategoryName = ""
                '単位（カテゴリー）
                SqlTaniCategory = ""
            Else
                '料金項目
                SqlNaiyo = CStr(drCategory(0)(CLM_SPEC_NAIYO))
                'カテゴリー名称
                SqlCategoryName = CStr(DtCategory.Select(FILTER_SP_KEY & SqlCategoryId)(0)(CLM_CATEGORY_NAME))
                ' The category-name lookup above takes element (0) of its Select result, so a
                ' matched spec whose category ID has no row in DtCategory throws
                ' IndexOutOfRangeException. The unit lookup here tolerates no match and leaves the
                ' unit blank.
                Dim drSpecDtl() As DataRow
                'スペック項目明細テーブル
                drSpecDtl = DtCategory.Select(FILTER_SP_KEY & SqlCategoryId & FILTER_AND_SPDTL_ITEM & intSpecId)
                If drSpecDtl.Length <> 0 Then
                    'スペック単位（カテゴリー）
                    SqlTaniCategory = CStr(drSpecDtl(0)(CLM_SPDTL_TANI))
                End If

                '計算用単価
                SqlTanka = CDec(drCategory(0)(CLM_CATEGORY_TANKA))
                '按分割合
                If SqlWariai.Contains("%") Then
                    ' A ratio containing "%" is turned into a fraction, and the split amount is
                    ' recomputed from the category unit price. For example, "25%" with price 1000
                    ' gives 0.25 and 250. Rounding is away from zero, so 12.5 becomes 13.
                    Dim SqlBairitu As Decimal = CDec(SqlWariai.Replace("%", "")) / 100
                    SqlWariki = Math.Round(SqlTanka * SqlBairitu, MidpointRounding.AwayFromZero)
                ElseIf SqlWariki > SqlTanka Then
                    ' Without "%", a split amount above the unit price is capped at the price,
                    ' e.g. 900 against 800 becomes 800. The ratio text is then replaced by that
                    ' amount as an integer string.
                    SqlWariki = SqlTanka
                    SqlWariai = CStr(CInt(SqlWariki))
                End If

                '無償等価単価を計算する
                Dim dcMutoTanka As Decimal
                ' The free-equivalent price is the unit price minus the split amount, times the
                ' multiplier, e.g. (1000 − 250) × 2 = 1500.
                dcMutoTanka = SqlTanka - SqlWariki

                strWpTankaTyu = dcMutoTanka * IntBairitu
            End If

            ' Decimal values are concatenated through implicit string conversion, so their format
            ' follows the current culture.
            sbRtn.Append(SQL_UPDATE & TBL_SPEC_DETAIL & SQL_SET)                        'ファイル
            sbRtn.Append(SET_SPEC_CATEGORY_ID & SqlCategoryId)                          'カテゴリーID
            sbRtn.Append(SET_SPEC_CATEGORY_NAME & SqlCategoryName & CAPTION_TYPE_SET)   'カテゴリー名称
            sbRtn.Append(SET_SPEC_ITEM_NO & intSpecId)                                  'スペックID
            sbRtn.Append(SET_SPEC_TANI & SqlTaniCategory & CAPTION_TYPE_SET)            '単位（カテゴリー）
            sbRtn.Append(SET_SPEC_NAIYO & SqlNaiyo & CAPTION_TYPE_SET)                  '料金項目
            sbRtn.Append(SET_SPEC_TANKA & SqlTanka & CAPTION_TYPE_SET)                  '単価
            sbRtn.Append(SET_SPEC_WP_TANKA & strWpTankaTyu & CAPTION_TYPE_SET)          'wp単価(倍率考慮)
            sbRtn.Append(SET_SPEC_WARIAI & SqlWariai & CAPTION_TYPE_SET)                'wp按分割合(%)
            sbRtn.Append(SET_SPEC_WARIKI & SqlWariki & CAPTION_TYPE_SET)                'wp割決め
            sbRtn.Append(SET_SPEC_SITURYO & strSituryo & CAPTION_TYPE_SET)              '質量
            ' Each statement is restricted to its own SpecID and ends with SQL_SPACE, which
            ' separates it from the next one.
            sbRtn.Append(SQL_WHERE_SPEC_ID & SqlId)                                     'SpecID
            sbRtn.Append(SQL_SPACE)
        Next

        Return sbRtn.ToString
    End Function
#End Region

#Region "更新前チェック"
    ''' <summary>
    ''' 更新前チェック
    ''' </summary>
    Private Function CheckUpdateData() As Boolean
        ' Runs the checks in a fixed order and returns True only on a second pass. Once the user
        ' accepts the pending-spec dialog or the update confirmation, every check is repeated
        ' before True is returned.
        Dim isChecked As Boolean = False

        Do
            ' Input problems are reported by CheckInputData's own dialog, so a False here needs no
            ' further message.
            If Not CheckInputData() Then
                Return False
            End If

            ' A new list is made on each pass because CheckLockTable only appends to it.
            Dim lstUser As New List(Of String)
            If CheckLockTable(lstUser) Then
                ' Any lock row blocks the update, and the dialog lists the user names collected.
                Call New DialogRyokinUpdateCheck(DialogRyokinUpdateCheck.MsgType.Locked, lstUser).ShowDialog(Me)
                Return False
            End If

            ' EditSpecItem may rewrite DtSpec rows, so CheckSpecLength below measures the
            ' rewritten text.
            If Not EditSpecItem() Then
                Return False
            End If

            If Not CheckSpecLength() Then
                Return False
            End If

            ' On the second pass all checks have passed again after the user's approval, so the
            ' update may proceed.
            If isChecked Then
                Return True
            End If

            ' A negative count means the query failed, and its error was already shown.
            Dim intCount As Integer = CheckMitekiSpec()
            If intCount < 0 Then
                Return False
            End If
            If intCount > 0 Then
                Dim dlg As New DialogRyokinUpdateCheck(DialogRyokinUpdateCheck.MsgType.PendSpec, intCount)
                ' OK marks approval, takes the dialog's IsTekiyo choice, and loops to rerun all
                ' checks. Any other result cancels.
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    isChecked = True
                    IsTekiyo = dlg.IsTekiyo
                    Continue Do
                End If
                Return False
            End If

            ' The confirmation defaults to No (Button2), and only Yes proceeds.
            If MessageBox.Show(MSG_UPDATE_CONFIRM, CAPTION_CONFIRM, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Exit Do
            End If
            ' Approval through the plain confirmation always sets IsTekiyo to False.
            isChecked = True
            IsTekiyo = False
        Loop

        ' Reached only when the user declines the confirmation.
        Return False
    End Function
#End Region

#Region "データの有効性（排他制御）"
    ''' <summary>
    ''' データの有効性（排他制御）
    ''' </summary>
    Private Function CheckLockTable(ByRef lstUser As List(Of String)) As Boolean
        ' Returns True when TBL_SPEC_LOCK holds at least one row, and adds each row's user name to
        ' lstUser in table order.
        CheckLockTable = False

        Dim da As New SqlClient.SqlDataAdapter(SQL_SELECT_ALL & TBL_SPEC_LOCK, SqlServerDataAccess)
        Dim dt As New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            '自分以外がスペック編集ロック中
            CheckLockTable = True
            For Each dr As DataRow In dt.Rows
                lstUser.Add(CStr(dr(CLM_SL_USERNAME)))
            Next
        Else
            CheckLockTable = False
        End If
    End Function
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Function CheckInputData() As Boolean

        ' Scans every DtSpec row for two kinds of inconsistent check states. It counts each kind
        ' and keeps the category number and content of the first row found for each.
        Dim intFileError As Integer = 0
        Dim strFileDtl As String = ""       '項目の詳細
        Dim strFileNaiyo As String = ""     '項目の詳細用の内容
        Dim intMakishi As Integer = 0
        Dim strMakishiDtl As String = ""    '項目の詳細
        Dim strMakishiNaiyo As String = ""  '項目の詳細用の内容
        For Each DRaraw As DataRow In DtSpec.Rows

            Dim IsFile As Boolean = CBool(DRaraw(CLM_SPEC_CHK_FILE))        'チェック状態（ファイル）
            Dim IsZero As Boolean = CBool(DRaraw(CLM_SPEC_ZERO))
            Dim IsTanka As Boolean = CBool(DRaraw(CLM_SPEC_CHK_TANKA))      'チェック状態（単価）
            Dim IsRyokin As Boolean = CBool(DRaraw(CLM_SPEC_CHK_RYOKIN))    'チェック状態（料金）
            Dim IsSitu As Boolean = CBool(DRaraw(CLM_SPEC_CHK_SITURYO))     'チェック状態（質量）
            'Wpファイル
            If Not IsZero Then
                ' First kind: the row is not flagged zero, yet any of the file, unit-price, fee or
                ' mass checks is set.
                If IsFile OrElse IsTanka OrElse IsRyokin OrElse IsSitu Then
                    intFileError += 1
                    If strFileDtl = "" Then
                        strFileDtl = CStr(DRaraw(CLM_SPEC_CATEGORYNO))
                        ' Content shown in the dialog has CAPTION_TYPE_SET replaced by
                        ' CAPTION_DEP, and a DBNull content shows as "".
                        strFileNaiyo = If(IsDBNull(DRaraw(CLM_SPEC_NAIYO)), "", CStr(DRaraw(CLM_SPEC_NAIYO)).Replace(CAPTION_TYPE_SET, CAPTION_DEP))
                    Else
                        'すでに仮入力データが発生している場合は何もしない
                    End If
                End If
            End If
            '一号機
            '二号機
            If IsTanka OrElse IsRyokin OrElse IsSitu Then
                ' Second kind: unit price, fee or mass is checked while file is not. A single row
                ' can count under both kinds.
                If Not IsFile Then
                    intMakishi += 1
                    If strMakishiDtl = "" Then
                        strMakishiDtl = CStr(DRaraw(CLM_SPEC_CATEGORYNO))
                        strMakishiNaiyo = If(IsDBNull(DRaraw(CLM_SPEC_NAIYO)), "", CStr(DRaraw(CLM_SPEC_NAIYO)).Replace(CAPTION_TYPE_SET, CAPTION_DEP))
                    End If
                End If
            End If
        Next

        ' Any count above zero fails the check and opens the error dialog with both counts and the
        ' first-found details.
        If intFileError = 0 And intMakishi = 0 Then
            CheckInputData = True
        Else
            CheckInputData = False
            Call New DialogRyokinUpdateError(intFileError, strFileDtl, strFileNaiyo, intMakishi, strMakishiDtl, strMakishiNaiyo).ShowDialog()
        End If
    End Function
#End Region

#Region "データＣＭＴ件数取得"
    ''' <summary>
    ''' データＣＭＴ件数取得
    ''' </summary>
    Private Function CheckMitekiSpec() As Integer
        ' Returns the number of rows from the join of TBL_SPEC and TBL_SPEC_DETAIL filtered by
        ' CHECK_MITEKI_NO. If the query throws, it shows the error and returns -1.
        CheckMitekiSpec = 0
        Try
            ' Using disposes the adapter and the table on both the success and the error path.
            Using da As New SqlClient.SqlDataAdapter(SQL_SELECT_MITEKI & TBL_SPEC & INNER_JOIN & TBL_SPEC_DETAIL & CHECK_MITEKI_NO, SqlServerDataAccess)
                Using dt As New DataTable
                    da.Fill(dt)
                    CheckMitekiSpec = dt.Rows.Count
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, CAPTION_UPDATE, MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckMitekiSpec = -1
        End Try

    End Function
#End Region

#Region "スペック項目修正可能チェック"
    ''' <summary>
    ''' スペック項目修正可能チェック
    ''' </summary>
    Private Function EditSpecItem() As Boolean

        ' Walks DtSpec in row order. For each row whose content, size or color contains
        ' CAPTION_TYPE_SET, it asks the user to allow replacement and returns False at the first
        ' refusal.
        For Each drSpecDtl As DataRow In DtSpec.Rows
            Dim selectCategoryID As String = CStr(drSpecDtl(CLM_SPEC_CATEGORYNO))
            Dim strNaiyo As String = If(IsDBNull(drSpecDtl(CLM_SPEC_NAIYO)), "", CStr(drSpecDtl(CLM_SPEC_NAIYO)))
            Dim stringsize As String = If(IsDBNull(drSpecDtl(CLM_SPDTL_SIZE)), "", CStr(drSpecDtl(CLM_SPDTL_SIZE)))
            Dim stringColor As String = If(IsDBNull(drSpecDtl(CLM_SPDTL_COLOR)), "", CStr(drSpecDtl(CLM_SPDTL_COLOR)))
            Dim MsgDetail As String = ""

            ' The names of the affected fields are joined with CAPTION_COMMA, e.g. content and
            ' color give 非表示スペック, then CAPTION_COMMA, then 第２スペック.
            If strNaiyo.Contains(CAPTION_TYPE_SET) Then
                MsgDetail = 非表示スペック
            End If

            If stringsize.Contains(CAPTION_TYPE_SET) Then
                MsgDetail = MsgDetail & If(MsgDetail = "", "", CAPTION_COMMA) & 大スペック
            End If

            If stringColor.Contains(CAPTION_TYPE_SET) Then
                MsgDetail = MsgDetail & If(MsgDetail = "", "", CAPTION_COMMA) & 第２スペック
            End If

            If MsgDetail <> "" Then

                If MessageBox.Show(UPDATE_ERR_11 & selectCategoryID & CAPTION_TYPE_WORD & MsgDetail & MSG_QUOTE_SUFFIX, CAPTION_UPDATE, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    ' All three columns are written back, so a DBNull cell in any of them becomes
                    ' "" once the user accepts.
                    drSpecDtl(CLM_SPEC_NAIYO) = strNaiyo.Replace(CAPTION_TYPE_SET, CAPTION_DEP)
                    drSpecDtl(CLM_SPDTL_SIZE) = stringsize.Replace(CAPTION_TYPE_SET, CAPTION_DEP)
                    drSpecDtl(CLM_SPDTL_COLOR) = stringColor.Replace(CAPTION_TYPE_SET, CAPTION_DEP)

                    ' The fee display is refreshed only when the first digit of the category
                    ' number equals the category grid's current row index.
                    Dim rowIndex As Integer = c1fg_category.Row
                    If CInt(selectCategoryID.Substring(0, 1)) = rowIndex Then
                        DispRyokinData(rowIndex)
                    End If
                Else
                    Return False
                End If

            End If
        Next
        ' True when no row needed changes or the user accepted every one.
        Return True
    End Function
#End Region

#Region "入力文字数チェック"
    ''' <summary>
    ''' 入力文字数チェック
    ''' </summary>
    Private Function CheckSpecLength() As Boolean

        ' Stops at the first DtSpec row whose content exceeds 60 by GetByteCount or whose size or
        ' color exceeds 100. It shows one message naming every over-long field of that row.
        For Each drSpecDtl As DataRow In DtSpec.Rows
            Dim selectCategoryID As String = CStr(drSpecDtl(CLM_SPEC_CATEGORYNO))
            Dim strNaiyo As String = If(IsDBNull(drSpecDtl(CLM_SPEC_NAIYO)), "", CStr(drSpecDtl(CLM_SPEC_NAIYO)))
            Dim stringsize As String = If(IsDBNull(drSpecDtl(CLM_SPDTL_SIZE)), "", CStr(drSpecDtl(CLM_SPDTL_SIZE)))
            Dim stringColor As String = If(IsDBNull(drSpecDtl(CLM_SPDTL_COLOR)), "", CStr(drSpecDtl(CLM_SPDTL_COLOR)))
            Dim MsgDetail As String = ""

            If GetByteCount(strNaiyo) > 60 Then
                MsgDetail = 非表示スペック
            End If

            If GetByteCount(stringsize) > 100 Then
                MsgDetail = MsgDetail & If(MsgDetail = "", "", CAPTION_COMMA) & 大スペック
            End If

            If GetByteCount(stringColor) > 100 Then
                MsgDetail = MsgDetail & If(MsgDetail = "", "", CAPTION_COMMA) & 第２スペック
            End If

            If MsgDetail <> "" Then
                MessageBox.Show(UPDATE_ERR_11 & selectCategoryID & CAPTION_TYPE_WORD & MsgDetail & MSG_LENGTH_SUFFIX, CAPTION_UPDATE, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Next
        Return True

    End Function
#End Region

#Region "カテゴリー一覧表示"
    ''' <summary>
    ''' カテゴリー一覧表示
    ''' </summary>
    Private Sub SetCategoryGrid()
        ' Distinct (ID, name) pairs are taken from DtCategory, so a category repeated across
        ' several detail rows appears once.
        Dim dtCategoryList As DataTable = DtCategory.DefaultView.ToTable(True, CLM_CATEGORY_ID, CLM_CATEGORY_NAME)

        ' The cursor is moved off the grid before rows are removed. The loop removes exactly Count
        ' − Fixed rows, leaving the header rows intact.
        c1fg_category.Row = -1
        For i As Integer = c1fg_category.Rows.Count - 1 To c1fg_category.Rows.Fixed Step -1
            c1fg_category.RemoveItem()
        Next

        ' Rows are added in ascending CLM_CATEGORY_ID order, with the ID formatted by
        ' CATEGORY_ID_FORMAT and joined to the name by GRID_COL_SEPARATOR.
        For Each dr As DataRow In dtCategoryList.Select(Nothing, CLM_CATEGORY_ID)
            Dim strId As String = Format(dr(CLM_CATEGORY_ID), CATEGORY_ID_FORMAT)
            Dim strName As String = CStr(dr(CLM_CATEGORY_NAME))
            c1fg_category.AddItem(strId & GRID_COL_SEPARATOR & strName)
        Next

        ' Selecting the first data row at the end leaves a category selected after every rebuild.
        c1fg_category.Row = c1fg_category.Rows.Fixed
    End Sub
#End Region

#Region "カテゴリー選択"
    ''' <summary>
    ''' カテゴリー選択
    ''' </summary>
    Private Sub c1fg_category_SelChange(sender As Object, e As EventArgs) Handles c1fg_category.SelChange
        ' Only data rows whose first cell is non-empty and starts with a digit are shown. The
        ' category number comes from calling the method named by CATEGORY_KEY_METHOD on that cell
        ' with arguments 0 and 1.
        If c1fg_category.Row >= c1fg_category.Rows.Fixed Then
            Dim objKey As Object = c1fg_category(c1fg_category.Row, 0)
            If objKey IsNot Nothing AndAlso CStr(objKey).Length <> 0 AndAlso IsNumeric(CStr(objKey).Substring(0, 1)) Then
                Dim intCategory As Integer = CInt(CallByName(objKey, CATEGORY_KEY_METHOD, CallType.Method, 0, 1))
                DispRyokinData(intCategory)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click on the category grid behaves exactly like the edit button.
    ''' </summary>
    Private Sub c1fg_category_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_category.DoubleClick
        btn_edit_category_Click(btn_edit_category, Nothing)
    End Sub
#End Region

#Region "カテゴリー編集"
    ''' <summary>
    ''' カテゴリー編集
    ''' </summary>
    Private Sub btn_edit_category_Click(sender As Object, e As EventArgs) Handles btn_edit_category.Click
        ' The dialog gets a copy of DtCategory, so cancelling leaves the form's table unchanged.
        Dim dlg As New DialogRyokinCategoryEdit(c1fg_category.Row, DtCategory.Copy())
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            ' On OK the table is replaced, the grid rebuilt, the previous row index restored, and
            ' FlagModifiCategory set.
            DtCategory = dlg.CategoryTable.Copy()
            Dim rowIndex As Integer = c1fg_category.Row
            c1fg_category.Row = -1
            SetCategoryGrid()
            c1fg_category.Row = rowIndex
            FlagModifiCategory = True
        End If
    End Sub
#End Region

#Region "グリッド背景色設定"
    ''' <summary>
    ''' グリッド背景色設定
    ''' </summary>
    Private Sub SetGridColor(grid As C1.Win.C1FlexGrid.C1FlexGrid)
        If grid.Rows.Count > grid.Rows.Fixed Then
            For i As Integer = grid.Rows.Fixed To grid.Rows.Count - 1
                ' Data rows are shaded by index mod 4. With one fixed row, row 1 gets the
                ' alternate color, rows 2–3 normal, rows 4–5 alternate, rows 6–7 normal, and so
                ' on.
                If i Mod 4 = 0 Or i Mod 4 = 1 Then
                    grid.Rows(i).StyleNew.BackColor = grid.Styles.Alternate.BackColor
                Else
                    grid.Rows(i).StyleNew.BackColor = grid.Styles.Normal.BackColor
                End If
            Next
            ' The first two data rows are then highlighted as a pair, and the cursor is placed on
            ' the first.
            grid.Row = grid.Rows.Fixed
            grid.Rows(grid.Row).Style.BackColor = grid.Styles.Highlight.BackColor
            grid.Rows(grid.Row + 1).Style.BackColor = grid.Styles.Highlight.BackColor
        End If
    End Sub
#End Region

#Region "料金項目ダブルクリック"
    ''' <summary>
    ''' 料金項目ダブルクリック
    ''' </summary>
    Private Sub c1fg_ryokin_DoubleClick(sender As Object, e As EventArgs) Handles c1fg_ryokin.DoubleClick
        ' The MouseRow check ignores double-clicks on header rows, and any data row opens the item
        ' editor.
        If c1fg_ryokin.MouseRow >= c1fg_ryokin.Rows.Fixed Then
            btn_edit_item_Click(btn_edit_item, Nothing)
        End If
    End Sub
#End Region

End Class
