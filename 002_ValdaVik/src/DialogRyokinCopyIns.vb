' A modal dialog that lets the user pick a copy source and a different copy destination from a
' fixed five-item list, and shows up to eight category names. The constructor keeps the two tables
' passed in and wires the OK button. The Load handler then fills the category boxes from the
' category table and fills the source list. Selecting index 0 of the source list fires its change
' handler, which rebuilds the destination list from the other four items, so the destination never
' equals the source. Cancel closes the dialog with a Cancel result.
Partial Public Class DialogRyokinCopyIns
    ''' <summary>
    ''' Category table supplied by the caller; on Load only its W.ap.erx number and W.ap.ege name
    ''' columns are read.
    ''' </summary>
    Private dt_category As DataTable
    Private dt_ryokin As DataTable

    '**************************************************************************
    '*　機能：コンストラクタ（引数有）
    '*　引数：ByVal dt_category As DataTable, ByVal dt_ryokin As DataTable
    '*　戻値：なし
    '**************************************************************************
    Public Sub New(ByVal dt_category As DataTable, _
                   ByVal dt_ryokin As DataTable)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' DataTable is a reference type, so the dialog holds the caller's tables rather than
        ' copies, and Load reads whatever they contain at that time.
        Me.dt_category = dt_category
        Me.dt_ryokin = dt_ryokin
        ' Attached after InitializeComponent, because btn_ok is only created by that call.
        AddHandler btn_ok.Click, AddressOf btn_ok_Click
    End Sub

    '**************************************************************************
    '*　機能：フォームロード処理
    '*　引数：ByVal sender As System.Object, ByVal e As System.EventArgs
    '*　戻値：なし
    '**************************************************************************
    Private Sub DialogRyokinCopyIns_Load(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles Me.Load
        'カテゴリーコンボボックスに値をセット
        For Each r As DataRow In dt_category.DefaultView.ToTable(True, _
                                                                 W.ap.erx, _
                                                                 W.ap.ege).Rows
            ' Distinct (number, name) pairs decide which box is filled: number 3 writes its name
            ' into cbx_category3, and numbers outside 1 to 8 are skipped. If one number carries
            ' two names, the later row overwrites the earlier one.
            Select Case CInt(r.Item(W.ap.erx))
                Case 1
                    cbx_category1.Text = r.Item(W.ap.ege)
                Case 2
                    cbx_category2.Text = r.Item(W.ap.ege)
                Case 3
                    cbx_category3.Text = r.Item(W.ap.ege)
                Case 4
                    cbx_category4.Text = r.Item(W.ap.ege)
                Case 5
                    cbx_category5.Text = r.Item(W.ap.ege)
                Case 6
                    cbx_category6.Text = r.Item(W.ap.ege)
                Case 7
                    cbx_category7.Text = r.Item(W.ap.ege)
                Case 8
                    cbx_category8.Text = r.Item(W.ap.ege)
            End Select
        Next

        ' The order of these five items defines the indexes 0 to 4 that the source change handler
        ' switches on.
        cbbx_ins_src.Items.AddRange(New Object() _
                                   {W.ap.evx, _
                                    W.ap.evy, _
                                    W.ap.evz, _
                                    W.ap.ewa, _
                                    W.ap.ewb})
        ' Must follow AddRange. Moving from no selection to index 0 raises SelectedIndexChanged,
        ' which fills the destination list before the dialog is first displayed.
        cbbx_ins_src.SelectedIndex = 0

        ' Keystrokes in both lists are passed to the shared W.CommonModule.txt_KeyPress handler.
        AddHandler cbbx_ins_src.KeyPress, AddressOf W.CommonModule.txt_KeyPress
        AddHandler cbbx_ins_dest.KeyPress, AddressOf W.CommonModule.txt_KeyPress
    End Sub

    '**************************************************************************
    '*　機能：キャンセルボタン押下処理
    '*　引数：ByVal sender As System.Object, ByVal e As System.EventArgs
    '*　戻値：なし
    '**************************************************************************
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Setting DialogResult before Close lets a ShowDialog caller read Cancel as the result.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '**************************************************************************
    '*　機能：コピー指定参照用コンボボックス選択処理
    '*　引数：ByVal sender As System.Object, ByVal e As System.EventArgs
    '*　戻値：なし
    '**************************************************************************
    Private Sub cbbx_ins_src_SelectedIndexChanged(ByVal sender As System.Object, _
                                                  ByVal e As System.EventArgs) Handles cbbx_ins_src.SelectedIndexChanged
        ' Clearing first stops the destination list from growing each time the source changes.
        cbbx_ins_dest.Items.Clear()

        ' Each case lists the five source items in their original order, minus the one at the
        ' selected index. For example, index 2 leaves W.ap.evx, W.ap.evy, W.ap.ewa and W.ap.ewb.
        Select Case cbbx_ins_src.SelectedIndex
            Case 0
                cbbx_ins_dest.Items.AddRange(New Object() _
                                             {W.ap.evy, _
                                              W.ap.evz, _
                                              W.ap.ewa, _
                                              W.ap.ewb})
            Case 1
                cbbx_ins_dest.Items.AddRange(New Object() _
                                             {W.ap.evx, _
                                              W.ap.evz, _
                                              W.ap.ewa, _
                                              W.ap.ewb})
            Case 2
                cbbx_ins_dest.Items.AddRange(New Object() _
                                             {W.ap.evx, _
                                              W.ap.evy, _
                                              W.ap.ewa, _
                                              W.ap.ewb})
            Case 3
                cbbx_ins_dest.Items.AddRange(New Object() _
                                             {W.ap.evx, _
                                              W.ap.evy, _
                                              W.ap.evz, _
                                              W.ap.ewb})
            Case 4
                cbbx_ins_dest.Items.AddRange(New Object() _
                                             {W.ap.evx, _
                                              W.ap.evy, _
                                              W.ap.evz, _
                                              W.ap.ewa})

        End Select

        ' The first remaining item becomes the default destination. After the Load-time selection
        ' of index 0, the destination therefore starts at W.ap.evy.
        cbbx_ins_dest.SelectedIndex = 0
    End Sub

End Class
