' A modal dialog that either appends a new DM template row to a caller-supplied DataTable or edits
' an existing row in place, depending on whether a row was passed to the constructor. Load
' attaches shared input handlers from W to the three text boxes and, when editing, fills them from
' the row. OK writes the box contents back into the table, while Cancel leaves the table
' untouched.
Imports W

Public Class DialogDmCoAddEdit
    ''' <summary>
    ''' The caller's table: new rows are added to it directly, so the caller sees them after OK.
    ''' </summary>
    Private m_dt_dm As DataTable

    Private m_dm_type As String = ""
    ''' <summary>
    ''' Nothing selects add mode, and a row selects edit mode.
    ''' </summary>
    Private m_row_edit As DataRow = Nothing


    Public Sub New(dt_dm As DataTable, dm_type As String, Optional row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーに必要です。
        InitializeComponent()

        m_dt_dm = dt_dm
        m_dm_type = dm_type
        m_row_edit = row_edit
    End Sub

    Private Sub DialogDmCoAddEdit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        AddHandler tbx_title.Enter, New EventHandler(AddressOf W.ChangeControlBackColor_Enter)
        AddHandler tbx_title.Enter, New EventHandler(AddressOf W.SelectAllText_EnterClick)
        AddHandler tbx_title.Leave, New EventHandler(AddressOf W.ChangeControlBackColor_Leave)
        ' Only the title and header boxes get this key filter; the comment box below does not.
        AddHandler tbx_title.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf W.KeyPress_JanStexCheck)
        AddHandler tbx_title.TextChanged, New System.EventHandler(AddressOf W.TextBoxTextChangedCheck)
        tbx_title.ImeMode = ImeMode.Hiragana

        AddHandler tbx_header.Enter, New EventHandler(AddressOf W.ChangeControlBackColor_Enter)
        AddHandler tbx_header.Enter, New EventHandler(AddressOf W.SelectAllText_EnterClick)
        AddHandler tbx_header.Leave, New EventHandler(AddressOf W.ChangeControlBackColor_Leave)
        AddHandler tbx_header.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf W.KeyPress_JanStexCheck)
        AddHandler tbx_header.TextChanged, New System.EventHandler(AddressOf W.TextBoxTextChangedCheck)
        tbx_header.ImeMode = ImeMode.Hiragana

        AddHandler tbx_comment.Enter, New EventHandler(AddressOf W.ChangeControlBackColor_Enter)
        AddHandler tbx_comment.Enter, New EventHandler(AddressOf W.SelectAllText_EnterClick)
        AddHandler tbx_comment.Leave, New EventHandler(AddressOf W.ChangeControlBackColor_Leave)
        AddHandler tbx_comment.TextChanged, New System.EventHandler(AddressOf W.TextBoxTextChangedCheck)

        tbx_comment.ImeMode = ImeMode.Hiragana
 
        lbl_dm_type.Text = m_dm_type

        If m_row_edit Is Nothing Then
            '新規追加-----------------------------------------------
            Me.Text = conSysName & " DMテンプレート登録"

            btn_ok.Text = conBtnNameAdd

        Else

            Me.Text = conSysName & " DMテンプレート編集"

            btn_ok.Text = conBtnNameEdit

            'タイトル
            tbx_title.Text = m_row_edit.Item(conDbDmcoTitleName)
            'ヘッダ
            tbx_header.Text = m_row_edit.Item(conDbDmcoTextHeaderName)
            'コメント
            tbx_comment.Text = m_row_edit.Item(conDbDmcoTextCommentName)

        End If

    End Sub


    Private Sub btn_ok_Click(sender As Object, e As System.EventArgs) Handles btn_ok.Click

        If m_row_edit Is Nothing Then
            Dim nr = m_dt_dm.NewRow

            ' The new sequence is the highest existing value plus one, or 1 for an empty table.
            ' For example, existing values 3, 7 and 5 sort descending to 7, giving 8.
            nr(conDbDmcoSeqName) = If(m_dt_dm.Rows.Count = 0, 0, CInt(m_dt_dm.Select(Nothing, conDbDmcoSeqName & " desc")(0)(conDbDmcoSeqName))) + 1
            ' The type comes from the constructor; the dialog only shows it in a label and never
            ' lets the user change it.
            nr(conDbDmcoTypeName) = m_dm_type
            nr(conDbDmcoTitleName) = tbx_title.Text
            nr(conDbDmcoTextHeaderName) = tbx_header.Text
            nr(conDbDmcoTextCommentName) = tbx_comment.Text

            m_dt_dm.Rows.Add(nr)
        Else
            ' In edit mode only the three text columns change; sequence and type keep their
            ' values.
            m_row_edit.Item(conDbDmcoTitleName) = tbx_title.Text
            m_row_edit.Item(conDbDmcoTextHeaderName) = tbx_header.Text
            m_row_edit.Item(conDbDmcoTextCommentName) = tbx_comment.Text

        End If

        ' Setting DialogResult closes the modal dialog and tells the caller the table was changed.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As System.EventArgs) Handles btn_cancel.Click
        ' Nothing was written to the table, so the caller can ignore it.
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
