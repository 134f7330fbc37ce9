' Runs a modal add-or-edit dialog for one small image group under a fixed large group, writing
' straight into the DataTable the caller passes in. The constructor chosen sets the mode: with no
' row it adds, and with a row it edits that row in place. Loading fills the labels and wires the
' text box handlers. The OK click rejects a name already used by a live group, then adds a row or
' renames the edited one. The caller reads DialogResult to learn whether the table changed.
Option Strict Off
Option Explicit On
''' -----------------------------------------------------------------------------
''' <summary>
''' 画像小Group登録/編集ダイアログ
''' </summary>
''' -----------------------------------------------------------------------------
Public Class DialogImgSmallGrpAddEdit
    Private mtable As DataTable
    ''' <summary>
    ''' Nothing selects add mode; otherwise this is the row being edited, changed in place on OK.
    ''' </summary>
    Private mrow As DataRow = Nothing 'Nothing = add
    Private mcategory_name As String
    Private mlarge_grp_id As Integer = -1
    Private mlarge_grp_name As String

    ''' <summary>
    ''' Add所属大グループ指定
    ''' </summary>
    Public Sub New(ByVal dt_small_grp As DataTable, ByVal category_name As String, _
 ByVal large_grp_name As String, ByVal large_grp_id As Integer)
        MyBase.New()
        InitializeComponent()
        Me.mtable = dt_small_grp
        Me.mrow = Nothing
        Me.mcategory_name = category_name
        Me.mlarge_grp_id = large_grp_id
        Me.mlarge_grp_name = large_grp_name
    End Sub

    ''' <summary>
    ''' Edit
    ''' </summary>
    Public Sub New(ByVal dt_small_grp As DataTable, ByVal category_name As String, _
    ByVal large_grp_name As String, ByVal row_edit As DataRow)
        MyBase.New()
        InitializeComponent()
        Me.mtable = dt_small_grp
        Me.mrow = row_edit
        Me.mcategory_name = category_name
        ' In edit mode the parent large group comes from the row itself, so that column must hold
        ' a value CInt accepts.
        Me.mlarge_grp_id = CInt(row_edit.Item(TABLE_IMG_SMALL_GRP.img_large_grp_id))
        Me.mlarge_grp_name = large_grp_name
    End Sub

#Region "event"
    Private Sub event_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl_category.Text = Me.mcategory_name
        Me.lbl_large_grp.Text = Me.mlarge_grp_name

        If Me.mrow Is Nothing Then
            Me.Text = CAPTION_GROUP.IMG_SMALL_SGR_ADD
            Me.btn_ok.Text = BT_CAPTION.ADD
        Else
            Me.Text = CAPTION_GROUP.IMG_SMALL_SGR_EDIT
            Me.btn_ok.Text = BT_CAPTION.EDIT
            Me.tbx_small_grp.Text = CStr(Me.mrow.Item(TABLE_IMG_SMALL_GRP.img_small_grp))
        End If

        'イベント処理
        AddHandler Me.tbx_small_grp.Enter, AddressOf ChangeControlBackColor_Enter
        ' These handlers are attached after the edit text is set above, so that assignment does
        ' not run TextBoxTextChangedCheck.
        AddHandler Me.tbx_small_grp.Enter, AddressOf SetImeModeHiragana
        AddHandler Me.tbx_small_grp.Leave, AddressOf ChangeControlBackColor_Leave
        AddHandler Me.tbx_small_grp.KeyPress, AddressOf ImeModeKeyPress
        AddHandler Me.tbx_small_grp.TextChanged, AddressOf TextBoxTextChangedCheck

        With Me.tbx_small_grp
            .ImeMode = ImeMode.Hiragana
        End With

    End Sub

    Private Sub event_btn_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If Me.mrow Is Nothing Then
            'NEW
            Dim str As String = Me.tbx_small_grp.Text
            ' Looks for live rows of the same large group with this name; single quotes are
            ' doubled so a name like it's stays one literal in the filter expression.
            Dim rows() As DataRow = Me.mtable.Select(COL_NAME.PARENT_ID & Me.mlarge_grp_id _
 & " AND " & COL_NAME.GRP_NAME & "='" & str.Replace("'", "''") & "' AND " & COL_NAME.IS_DELETED & "=0")
            If rows.Length > 0 Then
                MessageBox.Show(str & GROUP_NAME_ADDED, MSGBOX_CAPTION.CAP_1, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Returning without setting DialogResult keeps the dialog open so the name can be
                ' changed.
                Return
            End If
            Dim new_row As DataRow = Me.mtable.NewRow()
            ' Display order is the largest in the whole table plus one, deleted rows included; an
            ' empty table starts at 1, and a largest value of 4 gives 5.
            new_row.Item(TABLE_IMG_SMALL_GRP.disp_order) = If(Me.mtable.Rows.Count = 0, 1, _
             CInt(Me.mtable.Select(Nothing, COL_NAME.DISP_ORDER & " DESC")(0).Item(TABLE_IMG_SMALL_GRP.disp_order)) + 1)
            new_row.Item(TABLE_IMG_SMALL_GRP.img_large_grp_id) = mlarge_grp_id
            new_row.Item(TABLE_IMG_SMALL_GRP.img_small_grp) = Me.tbx_small_grp.Text
            ' The code is the highest code in the whole table plus one, deleted rows included, so
            ' it repeats no other main group's code. For example, a highest code of 7 gives 8.
            new_row.Item(TABLE_IMG_SMALL_GRP.img_small_grp_id) = If(Me.mtable.Rows.Count = 0, 1, _
             CInt(Me.mtable.Select(Nothing, TABLE_IMG_SMALL_GRP.img_small_grp_id & " DESC")(0).Item(TABLE_IMG_SMALL_GRP.img_small_grp_id)) + 1)
            Me.mtable.Rows.Add(new_row)
        Else
            Dim str As String = Me.tbx_small_grp.Text
            Dim rows() As DataRow = Me.mtable.Select(COL_NAME.PARENT_ID & Me.mlarge_grp_id & " AND " & COL_NAME.CAT_ID & CStr(Me.mrow(TABLE_IMG_SMALL_GRP.disp_order)) _
 & " AND " & COL_NAME.GRP_NAME & "='" & str.Replace("'", "''") & "' AND " & COL_NAME.IS_DELETED & "=0")
            If rows.Length > 0 Then
                MessageBox.Show(str & GROUP_NAME_ADDED, MSGBOX_CAPTION.CAP_1, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            ' Only the name changes; the row's id, order and parent stay as they were.
            Me.mrow.Item(TABLE_IMG_SMALL_GRP.img_small_grp) = Me.tbx_small_grp.Text
        End If
        ' Setting DialogResult closes a dialog shown with ShowDialog and tells the caller the
        ' table now holds the change.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub event_btn_cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Cancel leaves the table untouched.
        Me.DialogResult = DialogResult.Cancel
    End Sub
#End Region

End Class
