''' <summary>
''' セット料金の新規と編集。変更は呼び出し元のセット表と詳細表に、OK のときだけ書き込む。
''' </summary>
Public Class DialogSetRyokinAddEdit

    '列名 (FormSetRyokin と同じ)
    Private Shared ReadOnly SET_ID As String = FormSetRyokin.ap.Com_Col.SET_ID
    ''' <summary>
    ''' The column names are read from FormSetRyokin.ap.Com_Col once, when the type initializes, and
    ''' every instance shares them.
    ''' </summary>
    Private Shared ReadOnly SET_NAME As String = FormSetRyokin.ap.Com_Col.SET_NAME
    Private Shared ReadOnly PRCCLSS_ID As String = FormSetRyokin.ap.Com_Col.PRCCLSS_ID
    Private Shared ReadOnly PRCITM_ID As String = FormSetRyokin.ap.Com_Col.PRCITM_ID
    Private Shared ReadOnly UNITPRICE As String = FormSetRyokin.ap.Com_Col.UNITPRICE
    Private Shared ReadOnly ITEM As String = FormSetRyokin.ap.Com_Col.ITEM
    Private Shared ReadOnly RYOSTA_DATE As String = FormSetRyokin.ap.Com_Col.RYOSTA_DATE
    Private Shared ReadOnly RYOFIN_DATE As String = FormSetRyokin.ap.Com_Col.RYOFIN_DATE
    Private Shared ReadOnly CATEGORY_NAME As String = FormSetRyokin.ap.Com_Col.CATEGORY_NAME

    ''' <summary>
    ''' This and tb_specset_data hold the caller's own tables, not copies; only btn_ok_Click writes
    ''' to them.
    ''' </summary>
    Private tb_specset As DataTable
    Private tb_specset_data As DataTable
    Private specset_id As Integer = -1    '-1 の場合は新規、それ以外は編集
    ''' <summary>
    ''' Filled once in Load; if the query fails it stays empty and the item grid shows no rows.
    ''' </summary>
    Private dt_ryokin As New DataTable     '料金項目
    ''' <summary>
    ''' Holds every detail edit until OK, so Cancel leaves the caller's detail table as it was.
    ''' </summary>
    Private dt_work As DataTable          'このセットの詳細 (作業用)

    ''' <summary>
    ''' 登録・編集したセットのNo
    ''' </summary>
    Public specset_id_new As Integer = -1

    Public Sub New(ByVal tb_specset As DataTable, ByVal tb_specset_data As DataTable, Optional ByVal set_id As Integer = -1)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.tb_specset = tb_specset
        Me.tb_specset_data = tb_specset_data
        Me.specset_id = set_id

    End Sub

    Private Sub DialogSetRyokinAddEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '料金項目の読込 (FormSetRyokin の詳細と同じ結合)
        Dim SelSQL As String = "SELECT r." & FormSetRyokin.ap.Com_Col.RYOSTA_ID & " AS " & PRCCLSS_ID _
            & ", r." & FormSetRyokin.ap.Com_Col.ITEM_ID & " AS " & PRCITM_ID _
            & ", r." & ITEM & ", r." & RYOSTA_DATE & ", r." & RYOFIN_DATE & ", rc." & CATEGORY_NAME _
            & " FROM " & ClsConst.MST_RYOKIN & " r, " & ClsConst.MST_RYOKIN_CATEGORY & " rc" _
            & " WHERE r." & FormSetRyokin.ap.Com_Col.TYPE & " = rc." & FormSetRyokin.ap.Com_Col.TYPE_ID _
            & " ORDER BY r." & FormSetRyokin.ap.Com_Col.TYPE & ", r." & FormSetRyokin.ap.Com_Col.ITEM_ID
        Try
            ' The comma join returns only items whose TYPE matches a category's TYPE_ID, and the
            ' aliases rename RYOSTA_ID and ITEM_ID to the detail columns so values copy across by
            ' name.
            Using da As New SqlClient.SqlDataAdapter(SelSQL, ClsConst.CONN_STR_1)
                da.Fill(dt_ryokin)
            End Using
        Catch ex As Exception
            ' A failed read is only reported; Load carries on with an empty item list.
            MessageBox.Show(ex.Message)
        End Try

        'このセットの詳細を作業用にコピー
        dt_work = tb_specset_data.Clone
        ' The Clone above copies tb_specset_data's columns but none of its rows, so a new set
        ' starts with an empty detail list.
        If specset_id = -1 Then
            Me.Text = "セット料金の新規"
            btn_ok.Text = "登録"
            ' MAX is DBNull on an empty table, which becomes 0: no sets gives 1, and a highest
            ' number of 7 gives 8; btn_ok_Click still checks uniqueness.
            Dim max_id As Object = tb_specset.Compute("MAX(" & SET_ID & ")", Nothing)
            tbx_set_id.Text = CStr(If(IsDBNull(max_id), 0, CInt(max_id)) + 1)
        Else
            Me.Text = "セット料金の編集"
            btn_ok.Text = "更新"
            tbx_set_id.Text = CStr(specset_id)
            ' A row with specset_id must exist, since indexing (0) into an empty Select result
            ' throws.
            tbx_set_name.Text = CStr(tb_specset.Select(SET_ID & " = " & specset_id)(0)(SET_NAME))
            For Each dr As DataRow In tb_specset_data.Select(SET_ID & " = " & specset_id)
                ' ImportRow copies each row into dt_work, so editing the copies leaves
                ' tb_specset_data unchanged.
                dt_work.ImportRow(dr)
            Next
        End If

        W.SetC1FlexGridBase(c1fg_ryokin)
        W.SetC1FlexGridBase(c1fg_detail)
        ' Each column Name must exist in the shown table, because ShowGrid reads values by that
        ' name.
        SetColumns(c1fg_ryokin, New String() {CATEGORY_NAME, ITEM}, New String() {"カテゴリ", "項目"}, New Integer() {120, 260})
        SetColumns(c1fg_detail, New String() {CATEGORY_NAME, ITEM, UNITPRICE}, New String() {"カテゴリ", "項目", "単価"}, New Integer() {90, 170, 70})
        ShowGrid(c1fg_ryokin, dt_ryokin.Select())
        ShowGrid(c1fg_detail, dt_work.Select())

        AddHandler tbx_set_id.KeyPress, AddressOf W.InputControlNumeric
        AddHandler tbx_price.KeyPress, AddressOf W.InputControlNumeric
        For Each tbx As TextBox In New TextBox() {tbx_set_id, tbx_set_name, tbx_price}
            AddHandler tbx.Enter, AddressOf W.ChangeControlBackColor_Enter
            AddHandler tbx.Leave, AddressOf W.ChangeControlBackColor_Leave
        Next
        tbx_set_id.ImeMode = Windows.Forms.ImeMode.Disable
        tbx_price.ImeMode = Windows.Forms.ImeMode.Disable
        tbx_set_name.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub

    Private Shared Sub SetColumns(ByVal c1fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal names As String(), ByVal captions As String(), ByVal widths As Integer())
        ' Drops all existing non-fixed columns first; captions and widths need at least as many
        ' entries as names, or indexing throws.
        c1fg.Cols.Count = c1fg.Cols.Fixed + names.Length
        For i As Integer = 0 To names.Length - 1
            With c1fg.Cols(c1fg.Cols.Fixed + i)
                .Name = names(i)
                .Caption = captions(i)
                .Width = widths(i)
            End With
        Next
    End Sub

    Private Shared Sub ShowGrid(ByVal c1fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal rows As DataRow())
        c1fg.BeginUpdate()
        ' Clears all data rows and rebuilds from the given array, so each call redraws the whole
        ' list.
        c1fg.Rows.Count = c1fg.Rows.Fixed
        For Each dr As DataRow In rows
            Dim row As C1.Win.C1FlexGrid.Row = c1fg.Rows.Add()
            ' The DataRow rides along in UserData, letting the add and delete handlers reach the
            ' data row behind a grid row without matching indices.
            row.UserData = dr
            For c As Integer = c1fg.Cols.Fixed To c1fg.Cols.Count - 1
                c1fg(row.Index, c) = dr(c1fg.Cols(c).Name)
            Next
        Next
        c1fg.EndUpdate()
    End Sub

    '料金項目をセットに追加
    Private Sub btn_add_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_add_item.Click, c1fg_ryokin.DoubleClick
        ' Runs for both the button and a double-click; a row below Fixed means a header or no
        ' selection, so nothing is added.
        If c1fg_ryokin.Row < c1fg_ryokin.Rows.Fixed Then Exit Sub
        Dim src As DataRow = CType(c1fg_ryokin.Rows(c1fg_ryokin.Row).UserData, DataRow)
        Dim dr As DataRow = dt_work.NewRow
        For Each col As String In New String() {PRCCLSS_ID, PRCITM_ID, ITEM, RYOSTA_DATE, RYOFIN_DATE, CATEGORY_NAME}
            ' Only columns dt_work has are copied; SET_ID stays unset until btn_ok_Click, because
            ' the set number can still change.
            If dt_work.Columns.Contains(col) Then dr(col) = src(col)
        Next
        ' An empty or non-numeric price gives 0; CInt rounds to even, so "2.5" becomes 2, and a
        ' value beyond Integer range throws.
        dr(UNITPRICE) = If(IsNumeric(tbx_price.Text), CInt(tbx_price.Text), 0)
        dt_work.Rows.Add(dr)
        ShowGrid(c1fg_detail, dt_work.Select())
        c1fg_detail.Row = c1fg_detail.Rows.Count - 1
    End Sub

    'セットから料金項目を削除
    Private Sub btn_del_item_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_del_item.Click
        If c1fg_detail.Row < c1fg_detail.Rows.Fixed Then Exit Sub
        ' Removes the very DataRow stored in UserData, then rebuilds the grid from the rows that
        ' remain.
        dt_work.Rows.Remove(CType(c1fg_detail.Rows(c1fg_detail.Row).UserData, DataRow))
        ShowGrid(c1fg_detail, dt_work.Select())
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        ' IsNumeric also accepts text such as "1.5", which CInt below rounds to 2.
        If Not IsNumeric(tbx_set_id.Text) Then
            MessageBox.Show("セットNoを入力してください。", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbx_set_id.Focus()
            Exit Sub
        End If
        If tbx_set_name.Text = "" Then
            MessageBox.Show("セット名を入力してください。", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbx_set_name.Focus()
            Exit Sub
        End If
        Dim new_id As Integer = CInt(tbx_set_id.Text)
        ' An edited set may keep its own number, but any other number already in tb_specset blocks
        ' saving; in new mode specset_id is -1, so every match blocks.
        If new_id <> specset_id AndAlso tb_specset.Select(SET_ID & " = " & new_id).Length > 0 Then
            MessageBox.Show("このセットNoは既に使われています。", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tbx_set_id.Focus()
            Exit Sub
        End If

        'セット
        Dim row_set As DataRow
        If specset_id = -1 Then
            row_set = tb_specset.NewRow
            row_set(SET_ID) = new_id
            row_set(SET_NAME) = tbx_set_name.Text
            tb_specset.Rows.Add(row_set)
        Else
            ' Edit mode changes the existing row in place, number included.
            row_set = tb_specset.Select(SET_ID & " = " & specset_id)(0)
            row_set(SET_ID) = new_id
            row_set(SET_NAME) = tbx_set_name.Text
            ' Select returns an array, so removing rows inside the loop does not disturb it; the
            ' old details are replaced, not merged.
            For Each dr As DataRow In tb_specset_data.Select(SET_ID & " = " & specset_id)
                tb_specset_data.Rows.Remove(dr)
            Next
        End If

        '詳細
        For Each dr As DataRow In dt_work.Rows
            ' Every work row gets the final number before it is copied in, so a renumbered set
            ' keeps its details.
            dr(SET_ID) = new_id
            tb_specset_data.ImportRow(dr)
        Next

        ' Stays -1 after Cancel, so the caller can tell whether a set was saved.
        specset_id_new = new_id
        Me.DialogResult = DialogResult.OK

    End Sub

    ''' <summary>
    ''' Nothing is written here; the edits lived only in dt_work.
    ''' </summary>
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
