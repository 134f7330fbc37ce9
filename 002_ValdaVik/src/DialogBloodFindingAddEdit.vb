''' <summary>
''' Shows a dialog that either appends a new finding row to the given table or overwrites the text
''' of an existing row, chosen by whether a row was passed to the constructor. Load uses the same
''' choice to set the title, button text and starting text; OK writes the text box into the table
''' and returns OK, while Cancel returns Cancel and leaves the table unchanged.
''' </summary>
Public Class DialogBloodFindingAddEdit
    Private Dim dt_finding As DataTable
    ''' <summary>
    ''' Nothing means add mode; otherwise this row is edited in place, so the caller's table sees
    ''' the change and no row is added.
    ''' </summary>
    Private Dim row_data As DataRow = Nothing

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="dt_finding">所見一覧</param>
    ''' <param name="row_edit">所見データ(編集の場合)</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dt_finding As DataTable, Optional ByVal row_edit As DataRow = Nothing)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で追加の初期化を追加します。
        Me.dt_finding = dt_finding
        row_data = row_edit
    End Sub

    Private Sub FormBloodFindingAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AddHandler tbx_finding.Enter, AddressOf CommonModule.ChangeControlBackColor_Enter
        AddHandler tbx_finding.Enter, AddressOf CommonModule.SelectAllText_Enter
        AddHandler tbx_finding.Leave, AddressOf CommonModule.ChangeControlBackColor_Leave
        AddHandler tbx_finding.KeyPress, AddressOf CommonModule.TextBoxKeyPressCheck
        AddHandler tbx_finding.TextChanged, AddressOf CommonModule.TextBoxTextChangedCheck
        tbx_finding.ImeMode = Windows.Forms.ImeMode.Hiragana

        If row_data Is Nothing Then
            ' 新規追加

            ' フォームタイトル、登録ボタン名の設定
            Me.Text = MyWord.kcb
            btn_ok.Text = MyWord.bdm

        Else
            ' 編集

            ' フォームタイトル、登録ボタン名の設定
            Me.Text = MyWord.kcc
            btn_ok.Text = MyWord.bdk

            ' データの設定
            tbx_finding.Text = CStr(row_data.Item(MyWord.ihl))
        End If
    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        Dim row_entity As DataRow

        ' For a new row, iic is the iic of the first row after sorting by iij, plus one; an empty
        ' table gives 1.
        If row_data Is Nothing Then
            ' 新規行の作成
            row_entity = dt_finding.NewRow

            ' 所見No
            row_entity.Item(MyWord.iic) = If(dt_finding.Rows.Count = 0, 0, CInt(dt_finding.Select(Nothing, MyWord.iij)(0).Item(MyWord.iic))) + 1

            ' 所見（完全な名前）
            row_entity.Item(MyWord.ihl) = tbx_finding.Text

            ' Counted before the add, so a table with 3 rows gives 4.
            row_entity.Item(MyWord.ihk) = dt_finding.Rows.Count + 1

            ' 新しく作成された行の追加
            dt_finding.Rows.Add(row_entity)
        Else
            ' 所見（完全な名前）
            row_data.Item(MyWord.ihl) = tbx_finding.Text
        End If
        ' The table is already changed here; setting DialogResult closes a dialog shown with
        ' ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
