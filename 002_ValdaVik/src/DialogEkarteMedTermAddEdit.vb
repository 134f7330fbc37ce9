' Add-or-edit dialog for one item row of a master DataTable, filed under a large and a middle
' category. The first constructor is for adding and leaves edit_row Nothing. The second is for
' editing and takes both category ids from the given row. Both constructors wire the OK button and
' the fee-number TextChanged handler before the form loads. Form_Load then fills the controls,
' sets the caption and decides whether the fee panel is shown.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class DialogEkarteMedTermAddEdit
    Private dt_master As DataTable = Nothing
    Private edit_row As DataRow = Nothing '追加の場合は、Nothing
    Private cate_large_id As Integer = -1
    Private cate_large_name As String = ""
    Private cate_mid_id As Integer = -1
    Private cate_mid_name As String = ""
    ''' <summary>
    ''' Only the add constructor sets this field; in edit mode it keeps its default of 1.
    ''' </summary>
    Private cate_mid_order As Integer = 1

    Public Sub New(ByVal dt As DataTable, ByVal cate_large_id As Integer, ByVal cate_large_name As String, ByVal cate_mid_id As Integer, ByVal cate_mid_name As String, ByVal cate_mid_order As Integer)
        InitializeComponent()
        Me.dt_master = dt
        Me.edit_row = Nothing
        Me.cate_large_id = cate_large_id
        Me.cate_large_name = cate_large_name
        Me.cate_mid_id = cate_mid_id
        Me.cate_mid_name = cate_mid_name
        Me.cate_mid_order = cate_mid_order
        AddHandler Me.btn_ok.Click, AddressOf OK_Click
        ' This handler is attached before Form_Load writes tbx_ryokin_no.Text, so loading an
        ' existing fee number in edit mode raises it.
        AddHandler Me.tbx_ryokin_no.TextChanged, AddressOf raiseEventTBXRYOKINNOTextChanged
    End Sub

    ''' <summary>
    ''' 変更の場合
    ''' </summary>
    ''' <param name="dt">対象のデータテーブル</param>
    ''' <param name="row_edit">変更の対象の行</param>
    ''' <param name="cate_large_name">大分類の名称</param>
    ''' <param name="cate_mid_name">中分類の名称</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal dt As DataTable, ByVal row_edit As DataRow, ByVal cate_large_name As String, ByVal cate_mid_name As String)
        InitializeComponent()
        Me.dt_master = dt
        Me.edit_row = row_edit
        ' In edit mode the category ids come from the row itself, not from the caller, so the
        ' dialog always matches the row being changed.
        Me.cate_large_id = row_edit(CATEGORY_LARGE_ID)
        Me.cate_large_name = cate_large_name
        Me.cate_mid_id = row_edit(CATEGORY_MID_ID)
        Me.cate_mid_name = cate_mid_name
        AddHandler Me.btn_ok.Click, AddressOf OK_Click
        AddHandler Me.tbx_ryokin_no.TextChanged, AddressOf raiseEventTBXRYOKINNOTextChanged
    End Sub

    ''' <summary>
    ''' Form_Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbl_cate_mid_name.Text = Me.cate_mid_name

        Me.cbx_frequency.Text = SMER_LBL & Me.cate_large_name
        ' For middle category 99 the checkbox is forced on and hidden. In edit mode the row's
        ' SAME_DAY value, assigned further down, still overwrites Checked.
        If Me.cate_mid_id = 99 Then
            Me.cbx_frequency.Checked = True
            Me.cbx_frequency.Visible = False
        End If

        If Me.edit_row Is Nothing Then
            Me.Text = Me.cate_large_name & ADD_LBL
            Me.tbx_ryokin_no.Text = ""
        Else
            Me.Text = Me.cate_large_name & EDIT_LBL
            Me.tbx_name.Text = Me.edit_row(ITEM_NAME)
            ' A DBNull fee number becomes an empty box, so CStr never sees DBNull.
            Me.tbx_ryokin_no.Text = If(Me.edit_row(RYOKIN_NO) Is DBNull.Value, "", CStr(Me.edit_row(RYOKIN_NO)))
            Me.cbx_frequency.Checked = Me.edit_row(SAME_DAY)
        End If

        ''コントロールの初期設定
        AddHandler Me.tbx_name.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_name.Enter, AddressOf InputControl_Enter
        AddHandler Me.tbx_name.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_name.TextChanged, AddressOf TextBoxTextChangedCheck
        Me.tbx_name.ImeMode = ImeMode.Hiragana
        AddHandler Me.cbx_frequency.KeyPress, AddressOf WF_KeyPress_Enter

        AddHandler Me.tbx_ryokin_no.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_ryokin_no.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_ryokin_no.KeyPress, AddressOf InputControlNumeric
        Me.tbx_ryokin_no.ImeMode = ImeMode.Disable
        ''料金項目なし
        Select Case Me.cate_large_id
            ''点数
            Case 10, 20, 40, 50

                Me.pnl_ryokin.Visible = True
            Case Else
                Me.pnl_ryokin.Visible = False
                ' The button panel is anchored to the bottom, so shrinking by the fee panel height
                ' (160) pulls the buttons up over the hidden panel. Moving Top down by half (80)
                ' keeps the dialog centred where it was.
                Me.Height = Me.Height - Me.pnl_ryokin.Height
                ' This uses integer division, so an odd panel height loses the half pixel when the
                ' dialog is moved.
                Me.Top = Me.Top + Me.pnl_ryokin.Height \ 2
        End Select
    End Sub

    ''' <summary>
    ''' キャンセルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Blanks the fee name and price labels that accompany the fee number.
    ''' </summary>
    Private Sub ClearRyokinInfo()
        Me.lbl_ryokin_name.Text = ""
        Me.lbl_ryokin_price.Text = ""
    End Sub

End Class
