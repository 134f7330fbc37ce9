' A dialog for editing fee categories and fees. It reads both tables from either the temporary or
' the master tables, sets up two grids, and on confirm rewrites the master tables in one
' transaction. Load runs LoadData, which fills the DataTables, formats the grids and calls
' ShowCategory, and then sets the check boxes from a stored registry value. Shown adds a title
' suffix depending on whether temporary data exists. The result given by ShowDialog stays Cancel
' unless confirm succeeds.
Imports System.Data.SqlClient

Partial Public Class FormRyokin
    Inherits System.Windows.Forms.Form

End Class


    'メンバー変数

    Partial Public Class FormRyokin


#Region "メンバー変数"

    'データテーブル
    Private _dt_ryokin_category As New DataTable() '料金コードマスタテーブル
    Private _dt_ryokin As New DataTable() '料金マスタテーブル

    '一時テーブル使用フラグ
    Private _is_tmp_table As Boolean = False

    '一時テーブルの更新日(一時テーブルでない場合は、""になってます)
    Private _modify_date As String = ""

    ''' <summary>
    ''' Used as the name of the red-foreground grid style that LoadData adds to the fee grid.
    ''' </summary>
    Private Shared ReadOnly _OLE_SEARCH_WORD As String

    'データが変更されている場合true
    Private _is_modified As Boolean = False

    '保存するときに旧料金名称履歴と旧料金履歴に新規のデータをインサートするかのフラグ
    Private _is_insert_old_data As Boolean = False

    '結果（OK,Cancel)
    Private _return_value As Result = Result.Cancel

    '[ADD] 2017/11/09
    Private _superToolTip1 As C1.Win.C1SuperTooltip.C1SuperTooltip = Nothing

    '[ADD] 2017/11/09 自動料金項目備考のセルに関する補足ツールチップ
    Private _superToolTip2 As C1.Win.C1SuperTooltip.C1SuperTooltip = Nothing

#End Region

    'コンストラクタ
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

    '一時保存のコンストラクタ
    Public Sub New(ByVal is_tmp As Boolean, ByVal modify_date As String)
        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' Chooses between the temporary and master table names in LoadData; the date is appended
        ' to the title in Shown.
        Me._is_tmp_table = is_tmp
        Me._modify_date = modify_date
    End Sub

    'ダイアログ表示
    Public Shadows Function ShowDialog(Optional ByVal owner As System.Windows.Forms.Form = Nothing) As Result
        ' The base DialogResult is discarded; callers get _return_value, which only
        ' btn_commit_Click sets to OK.
        MyBase.ShowDialog(owner)
        Return _return_value
    End Function

    'フォームロード
    Private Sub FormRyokin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Me.LoadData()
        Call Me.InitRyokinGrid()
        Dim values As String()
        ' Walks down from the last row and hides every odd-numbered row, leaving row 0; with rows
        ' 0 to 4, rows 3 and 1 are hidden.
        For i As Integer = c1fg_ryokin.Rows.Count - 1 To 1 Step -1
            If i Mod 2 = 1 Then
                c1fg_ryokin.Rows(i).Visible = False
            End If
        Next
        ' The Length check guards the second index; the tooltip box is only considered when the
        ' first test fails.
        values = Split(GetRegValue("", "", ""), "")
        If values(0) = "" Then
            cbx_searchword.Checked = True
        ElseIf values.Length >= 2 AndAlso values(1) = "" Then
            cbx_tooltip_supplement.Checked = True
        End If
    End Sub

    'データ読み込みとグリッドの初期設定
    Private Sub LoadData()
        Dim cr As C1.Win.C1FlexGrid.CellRange
        Dim bmp As Bitmap
        Using da As New SqlDataAdapter("" & If(_is_tmp_table, TMP_RYOKIN_CATEGORY, MST_RYOKIN_CATEGORY), ConnectionString)
            da.Fill(_dt_ryokin_category)
        End Using
        Using da2 As New SqlDataAdapter("" & If(_is_tmp_table, TMP_RYOKIN, MST_RYOKIN), ConnectionString)
            da2.Fill(_dt_ryokin)
            ' The key is set after Fill so the fee table can be searched by key and rejects
            ' duplicate keys.
            _dt_ryokin.PrimaryKey = New DataColumn() {_dt_ryokin.Columns("")}
        End Using

        SetC1FlexGridBase(c1fg_category)
        ' Custom merging means only the ranges added to MergedRanges are merged, here the first
        ' two header cells of row 0.
        c1fg_category.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom
        cr = c1fg_category.GetCellRange(0, 0, 0, 1)
        c1fg_category.MergedRanges.Add(cr)
        cr.Data = ""

        SetC1FlexGridBase(c1fg_ryokin)
        c1fg_ryokin.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Custom
        ' Merges row 1 from column 1 through the last column into one cell.
        cr = c1fg_ryokin.GetCellRange(1, 1, 1, c1fg_ryokin.Cols.Count - 1)
        c1fg_ryokin.MergedRanges.Add(cr)
        cr.Data = ""

        ' A blank 1x1 bitmap replaces both sort glyphs, effectively hiding the sort arrows; only
        ' the Graphics is disposed, because the grid keeps the bitmap.
        bmp = New Bitmap(1, 1)
        Dim g As Graphics = Graphics.FromImage(bmp)
        c1fg_ryokin.Glyphs(C1.Win.C1FlexGrid.GlyphEnum.Ascending) = bmp
        c1fg_ryokin.Glyphs(C1.Win.C1FlexGrid.GlyphEnum.Descending) = bmp
        g.Dispose()

        ' A tax type matching none of the three cases leaves the header unchanged.
        Select Case GetTaxType()
            Case TaxType.InTax
                c1fg_ryokin(0, "") = ""
            Case TaxType.OutTax
                c1fg_ryokin(0, "") = ""
            Case TaxType.Free
                c1fg_ryokin(0, "") = ""
        End Select

        c1fg_ryokin.Styles.Add(_OLE_SEARCH_WORD).ForeColor = Color.Red
        Call Me.ShowCategory()
    End Sub

    'フォーム表示
    Private Sub FormRyokin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If IsExistTmpData(TMP_RYOKIN) Then
            If _is_tmp_table Then
                ShowNotice("", Me, 200, 800, 1000)
                Me.Text = Me.Text & "" & _modify_date & ""
            Else
                ShowNotice("", Me)
                Me.Text = Me.Text & ""
            End If
        Else
            Me.Text = Me.Text & ""
        End If
        btn_dummy.Select()
    End Sub

    '確定
    Private Sub btn_commit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_commit.Click
        EraseNotice()
        If CheckData() Then
            Using con As New SqlConnection(ConnectionString)
                Dim cmd As SqlCommand = con.CreateCommand()
                con.Open()
                ' All four statements share one transaction, so a failure in any of them leaves
                ' the master tables unchanged.
                cmd.Transaction = con.BeginTransaction()
                Dim committed As Boolean = False
                Try
                    cmd.CommandText = "" & MST_RYOKIN & ""
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "" & MST_RYOKIN_CATEGORY & ""
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = GetInsertCategorySql(_dt_ryokin_category)
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = GetInsertRyokinSql(_dt_ryokin)
                    cmd.ExecuteNonQuery()
                    ' If the old-data insert fails, everything rolls back and the dialog stays
                    ' open for correction.
                    If _is_insert_old_data AndAlso Not InsertOldData() Then
                        cmd.Transaction.Rollback()
                        Me.Activate()
                        Return
                    End If
                    cmd.Transaction.Commit()
                    ' Marks the commit so that the catch block skips rollback for errors from the
                    ' notice or history saving and still finishes with OK.
                    committed = True
                    ShowNotice("", Me.Owner)
                    SaveOldNameHistory(_is_insert_old_data)
                    SaveOldRyokinHistory(_is_insert_old_data)
                Catch ex As Exception
                    If Not committed Then cmd.Transaction.Rollback()
                    MsgBox(ex.Message)
                    If Not committed Then
                        con.Close()
                        Return
                    End If
                End Try
                con.Close()
            End Using
            ' Temporary data is removed only after a successful commit; every failure before the
            ' commit returns before this.
            Call Me.DeleteTmpData()
            ' OK is only reached when the commit succeeded.
            _return_value = Result.OK
            Me.Close()
        End If
    End Sub

    'キャンセル
    Private Sub btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        EraseNotice()
        ' Unmodified data closes at once; otherwise closing needs a Yes, and the default button is
        ' No.
        If Not _is_modified OrElse MessageBox.Show("", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            _return_value = Result.Cancel
            Me.Close()
        End If
    End Sub
End Class
