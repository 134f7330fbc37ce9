''' <summary>
''' Add/edit dialog for a preventive vaccine master entry of one pet kind. The constructor stores
''' the vaccine table, the pet-kind text and an optional row. On load, the form wires its input
''' handlers and then branches on that row: with none it shows add captions and selects the first
''' combo items; with one it fills type, interval, name and note from the row's columns.
''' getCbbxIntervalIndex and getIntervalValue convert between stored interval strings and combo
''' items. OK runs Save_Data, and Cancel sets DialogResult.
''' </summary>
Public Class DialogPvntVaccineAddEdit

    Private _dt_vac As New DataTable
    Private _petkind As String
    ''' <summary>
    ''' Nothing means add mode; Form_Load and Initialize_TextBox_ryokin both choose their branch by
    ''' testing this field.
    ''' </summary>
    Private _row_edit As DataRow = Nothing

    ''' <summary>
    ''' Omitting row_edit opens the dialog in add mode; the constructor argument replaces the table
    ''' created at the field declaration.
    ''' </summary>
    Public Sub New(ByVal dt_vac As DataTable, petkind As String, Optional row_edit As DataRow = Nothing)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _dt_vac = dt_vac
        _petkind = petkind
        _row_edit = row_edit
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler cbbx_vac_type.KeyPress, AddressOf InputControlKeyPress
        AddHandler cbbx_interval.KeyPress, AddressOf InputControlKeyPress

        ' Two Enter handlers are attached to the same box, and both run, in the order they were
        ' added.
        AddHandler tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_name.Enter, AddressOf InputControlEnter
        AddHandler tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_name.KeyPress, AddressOf InputControlKeyPress
        AddHandler tbx_name.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_name.ImeMode = ImeMode.Hiragana
        AddHandler tbx_content.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_content.Enter, AddressOf InputControlEnter
        AddHandler tbx_content.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_content.TextChanged, AddressOf TextBoxTextChangedCheck
        tbx_content.ImeMode = ImeMode.Hiragana

        '画面初期設定
        lbl_petkind.Text = _petkind

        If _row_edit Is Nothing Then
            Me.Text = CommonConst.Text_Samples_Add
            btn_ok.Text = "OK"
            ' Selecting index 0 needs each combo to already hold at least one item, or setting
            ' SelectedIndex throws.
            cbbx_vac_type.SelectedIndex = 0
            cbbx_interval.SelectedIndex = 0
        Else
            Me.Text = CommonConst.Text_Samples_Edit
            btn_ok.Text = CommonConst.BTN_TEXT_EDIT
            '選択した値を表示 
            cbbx_vac_type.SelectedIndex = CInt(_row_edit.Item(PvntVacMstColumnName.FLD_VAC_TYPE)) - 1
            cbbx_interval.SelectedIndex = getCbbxIntervalIndex(CStr(_row_edit.Item(PvntVacMstColumnName.FLD_INTERVAL)))
            ' CStr needs these columns to hold values; a DBNull cell cannot be converted to a
            ' string and throws.
            tbx_name.Text = CStr(_row_edit.Item(PvntVacMstColumnName.FLD_VAC_NAME))
            tbx_content.Text = CStr(_row_edit.Item(PvntVacMstColumnName.FLD_NOTE))

        End If

        ' Labels are cleared first, then Initialize_TextBox_ryokin reapplies the edit-mode values
        ' and adds the fee number.
        Initialize_RecodLabel_Ryokin()
        Initialize_TextBox_ryokin()

    End Sub

    Private Sub DialogPvntVaccineAddEdit_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    Private Sub DialogPvntVaccineAddEdit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub ValidateInput()

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        Save_Data()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Setting DialogResult on a dialog shown with ShowDialog closes it and returns Cancel to
        ' the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' コンボボックスの表示文字列からワクチン間隔(月)の値を取得する
    ''' </summary>
    ''' <param name="interval_text"></param>
    ''' <returns>ワクチン間隔(月)の値</returns>
    Private Function getIntervalValue(ByVal interval_text As String) As String

        ' Stays empty when the text matches none of the seven interval items.
        Dim interval As String = ""

        ' Compares the displayed item text; the text equal to Vac_int.Item_3 yields "3".
        Select Case interval_text

            Case Vac_int.Item_1
                interval = "1"
            Case Vac_int.Item_2
                interval = "2"
            Case Vac_int.Item_3
                interval = "3"
            Case Vac_int.Item_4
                interval = "4"
            Case Vac_int.Item_5
                interval = "5"
            Case Vac_int.Item_6
                interval = "6"
            Case Vac_int.Item_7
                interval = "7"
        End Select

        Return interval

    End Function

    ''' <summary>
    ''' ワクチン間隔(月)の値からコンボボックスのインデックスを取得する
    ''' </summary>
    ''' <param name="interval"></param>
    ''' <returns>コンボボックスのインデックス</returns>
    Private Function getCbbxIntervalIndex(ByVal interval As String) As Integer

        ' An interval outside "1" to "7" keeps 0, so the first item is selected; IndexOf gives -1
        ' for an item not in the list, which clears the selection.
        Dim idx As Integer = 0

        Select Case interval

            Case "1"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_1)
            Case "2"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_2)
            Case "3"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_3)
            Case "4"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_4)
            Case "5"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_5)
            Case "6"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_6)
            Case "7"
                idx = cbbx_interval.Items.IndexOf(Vac_int.Item_7)
        End Select

        Return idx

    End Function

    Private Sub Initialize_TextBox_ryokin()
        ' Cleared first so that add mode, or a stored value that is not numeric, leaves the box
        ' empty.
        tbx_ryokin_no.Text = ""
        AddHandler tbx_ryokin_no.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler tbx_ryokin_no.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler tbx_ryokin_no.KeyPress, AddressOf InputControlNumeric
        ' With the IME disabled, keys reach InputControlNumeric directly and are not composed.
        tbx_ryokin_no.ImeMode = ImeMode.Disable

        If _row_edit IsNot Nothing Then
            Me.Text = CommonConst.Text_Samples_Edit
            btn_ok.Text = CommonConst.BTN_TEXT_EDIT
            '選択した値を表示 
            cbbx_vac_type.SelectedIndex = CInt(_row_edit.Item(PvntVacMstColumnName.FLD_VAC_TYPE)) - 1
            cbbx_interval.SelectedIndex = getCbbxIntervalIndex(CStr(_row_edit.Item(PvntVacMstColumnName.FLD_INTERVAL)))
            tbx_name.Text = CStr(_row_edit.Item(PvntVacMstColumnName.FLD_VAC_NAME))
            tbx_content.Text = CStr(_row_edit.Item(PvntVacMstColumnName.FLD_NOTE))
            ' The IsNumeric guard skips DBNull or text values, leaving the box blank instead of
            ' showing them.
            If IsNumeric(_row_edit.Item(PvntVacMstColumnName.FLD_RYOKIN_NO)) Then
                tbx_ryokin_no.Text = CStr(_row_edit.Item(PvntVacMstColumnName.FLD_RYOKIN_NO))
            End If
        End If

    End Sub

    Private Sub Initialize_RecodLabel_Ryokin()
        lbl_ryokin_name.Text = ""
        lbl_ryokin_price.Text = ""
    End Sub
End Class
