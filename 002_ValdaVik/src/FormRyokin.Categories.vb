Partial Public Class FormRyokin

#Region "同じデータの別名"

    ''' <summary>料金マスタテーブル (_dt_ryokin)</summary>
    Private Property dt_ryokin As DataTable
        Get
            Return _dt_ryokin
        End Get
        Set(ByVal value As DataTable)
            _dt_ryokin = value
        End Set
    End Property

    ''' <summary>料金マスタテーブル (_dt_ryokin)</summary>
    Private Property dt_materials As DataTable
        Get
            Return _dt_ryokin
        End Get
        Set(ByVal value As DataTable)
            ' dt_ryokin and dt_materials share the backing field, so assigning through either one
            ' replaces the table the other returns and the one DispRyokinData reads.
            _dt_ryokin = value
        End Set
    End Property

    ''' <summary>料金コードマスタテーブル (_dt_ryokin_category)</summary>
    Private Property dt_ryokin_category As DataTable
        Get
            Return _dt_ryokin_category
        End Get
        Set(ByVal value As DataTable)
            _dt_ryokin_category = value
        End Set
    End Property

    ''' <summary>料金コードマスタテーブル (_dt_ryokin_category)</summary>
    Private Property dt_category As DataTable
        Get
            Return _dt_ryokin_category
        End Get
        Set(ByVal value As DataTable)
            _dt_ryokin_category = value
        End Set
    End Property

    ''' <summary>料金コードマスタテーブル (_dt_ryokin_category)</summary>
    Private Property DtCategory As DataTable
        Get
            Return _dt_ryokin_category
        End Get
        Set(ByVal value As DataTable)
            ' dt_ryokin_category, dt_category and DtCategory all read and write
            ' _dt_ryokin_category, so setting any one of them changes all three.
            _dt_ryokin_category = value
        End Set
    End Property

    ''' <summary>データが変更されている (_is_modified)</summary>
    Private Property flg_change_state As Boolean
        Get
            Return _is_modified
        End Get
        Set(ByVal value As Boolean)
            _is_modified = value
        End Set
    End Property

    ''' <summary>データが変更されている (_is_modified)</summary>
    Private Property is_changed As Boolean
        Get
            Return _is_modified
        End Get
        Set(ByVal value As Boolean)
            ' flg_change_state and is_changed share _is_modified, so setting either flag sets
            ' both.
            _is_modified = value
        End Set
    End Property

    ''' <summary>接続文字列 (W.ClsConst.CONN_STR_1)</summary>
    Private Shared ReadOnly Property ConnectionString As String
        Get
            Return W.ClsConst.CONN_STR_1
        End Get
    End Property

    ''' <summary>接続文字列 (W.ClsConst.CONN_STR_1)</summary>
    Private Shared ReadOnly Property SqlServerDataAccess As String
        Get
            Return W.ClsConst.CONN_STR_1
        End Get
    End Property

#End Region

#Region "表示"

    ''' <summary>カテゴリー一覧表示</summary>
    Private Sub ShowCategory()
        SetCategoryGrid()
    End Sub

    ''' <summary>料金一覧の初期化: ツールチップを用意し、選択中のカテゴリの料金を表示する</summary>
    Private Sub InitRyokinGrid()
        init_tooltip()
        ' The category grid's current row index is passed as the category number, and
        ' DispRyokinData appends that number to its filter.
        DispRyokinData(c1fg_category.Row)
    End Sub

    ''' <summary>選択したカテゴリの料金一覧を再表示する</summary>
    Private Sub c1fg_category_AfterRowColChange(ByVal category As Integer)
        DispRyokinData(category)
    End Sub

    ''' <summary>
    ''' カテゴリの料金を一覧に表示する。1件を2行で表示し (2行目は検索ワード)、列名が料金マスタの列名と
    ''' 同じ列に値を入れる。
    ''' </summary>
    Private Sub DispRyokinData(ByVal category As Integer)
        ' With no fee table loaded, the grid is left exactly as it was.
        If _dt_ryokin Is Nothing Then Exit Sub
        With c1fg_ryokin
            ' BeginUpdate holds off repainting while rows are added. It must be paired with the
            ' EndUpdate below.
            .BeginUpdate()
            ' Cutting Rows.Count to Rows.Fixed removes every data row but keeps the header rows.
            .Rows.Count = .Rows.Fixed
            ' The filter is W.ap.erc followed by the category number, so category 3 appends "3",
            ' and W.ap.bfz is the sort expression.
            For Each dr As DataRow In _dt_ryokin.Select(W.ap.erc & CStr(category), W.ap.bfz)
                Dim row1 As Integer = .Rows.Add().Index
                Dim row2 As Integer = .Rows.Add().Index
                ' Grid columns whose Name is empty or missing from the table stay blank, so extra
                ' display columns need no matching data column.
                For c As Integer = .Cols.Fixed To .Cols.Count - 1
                    Dim name As String = .Cols(c).Name
                    If name <> "" AndAlso _dt_ryokin.Columns.Contains(name) Then
                        .Item(row1, c) = dr(name)
                    End If
                Next
                If _dt_ryokin.Columns.Contains(W.ap.egl) Then
                    ' The search word goes into the first non-fixed column of the second row of
                    ' the pair.
                    .Item(row2, .Cols.Fixed) = dr(W.ap.egl)
                End If
            Next
            .EndUpdate()
        End With
        ' The rows were just rebuilt, so the search-word mode and the colouring are applied again
        ' to the new rows.
        change_searchword_mode(cbx_searchword.Checked)
        SetGridColor(c1fg_ryokin)
    End Sub

    Private _cell_style_off As C1.Win.C1FlexGrid.CellStyle

    ''' <summary>使用しない設定のセルの背景</summary>
    Private Sub cellColorSet(ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs)
        ' The style is created on first use and stored, so the grid's Styles collection gets
        ' "ryokin_off" only once.
        If _cell_style_off Is Nothing Then
            _cell_style_off = c1fg_ryokin.Styles.Add("ryokin_off")
            _cell_style_off.BackColor = Color.Gainsboro
        End If
        ' Assigning e.Style changes the look of only the cell being drawn.
        e.Style = _cell_style_off
    End Sub

#End Region

#Region "確定"

    ''' <summary>更新前チェック</summary>
    Private Function CheckData() As Boolean
        Return CheckUpdateData()
    End Function

    ''' <summary>消費税の種類 (W.M.TaxType)</summary>
    Private NotInheritable Class TaxType
        Friend Shared ReadOnly InTax As Global.W.M.TaxType = Global.W.M.TaxType.InTax
        Friend Shared ReadOnly OutTax As Global.W.M.TaxType = Global.W.M.TaxType.OutTax
        Friend Shared ReadOnly Free As Global.W.M.TaxType = Global.W.M.TaxType.Free
    End Class

    ''' <summary>消費税の種類</summary>
    Private Shared Function GetTaxType() As Global.W.M.TaxType
        Return Global.W.M.GetTaxType()
    End Function

    ''' <summary>MST_RYOKIN_CATEGORYのSQL文</summary>
    Private Function GetInsertCategorySql(ByVal dt As DataTable) As String
        Return leftデータテーブルをSQL文に変換して返す(dt)
    End Function

    ''' <summary>MST_RYOKINのSQL文</summary>
    Private Function GetInsertRyokinSql(ByVal dt As DataTable) As String
        Return データテーブルをSQL文に変換して返す(dt)
    End Function

    ''' <summary>一時テーブル (TMP_RYOKIN, TMP_RYOKIN_CATEGORY) のSQL文</summary>
    Private Function GetTmpRyokinSql() As String
        ' The fee table's SQL comes first, followed by the fee code table's SQL, in one string.
        Return mainデータテーブルをSQL文に変換して返す(_dt_ryokin) & rightデータテーブルをSQL文に変換して返す(_dt_ryokin_category)
    End Function

    ''' <summary>一時データを消す</summary>
    Private Sub DeleteTmpData()
        印書()
    End Sub

    ''' <summary>旧料金名称履歴・旧料金履歴への登録 (_is_insert_old_data が立つ場合のみ呼ばれる)</summary>
    Private Function InsertOldData() As Boolean
        Return True
    End Function

    Private Sub SaveOldNameHistory(ByVal is_insert As Boolean)
    End Sub

    Private Sub SaveOldRyokinHistory(ByVal is_insert As Boolean)
    End Sub

    ''' <summary>エラー表示</summary>
    Private Sub ShowError(ByVal message As String)
        MsgBox(message)
    End Sub

    ''' <summary>文字列のバイト数 (Shift_JIS)</summary>
    Private Shared Function GetByteCount(ByVal value As String) As Integer
        ' The result counts bytes, not characters, so text with full-width characters can exceed a
        ' byte limit while staying under the same number of characters.
        Return W.CommonModule.GetLenBByTextBox(value)
    End Function

#End Region

End Class
