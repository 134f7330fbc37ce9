''' <summary>
''' Dialog that either adds a new category row to a DataTable supplied by the caller or renames an
''' existing row of it. Whether a row to edit was passed decides add or edit mode in both Load and
''' OK. OK rejects a name that another row already uses. It then writes straight into the shared
''' table, so the caller sees the change without copying anything back.
''' </summary>
Public Class DialogImgCategoryAddEdit

    Private m_dt_category As DataTable
    Private m_row_edit As DataRow = Nothing

    Sub New(ByVal dt_category As DataTable, _
            Optional ByVal row_edit As DataRow = Nothing)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_dt_category = dt_category
        ' Nothing here means add mode; any row means edit mode, and that row is changed in place.
        m_row_edit = row_edit

    End Sub

    '-------------------------------------------------------
    ' load
    '-------------------------------------------------------
    Private Sub DialogImgTagAddEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If m_row_edit Is Nothing Then
            Me.Text = Global.W.ap.jvn()
            Me.btn_ok.Text = Global.W.ap.bdm()
        Else
            Me.Text = Global.W.ap.jvo()
            Me.btn_ok.Text = Global.W.ap.bdk()
            ' Edit mode starts with the row's current name, so the user can confirm it unchanged.
            Me.tbx_category.Text = m_row_edit(Global.W.ap.hhn())
        End If

        'enter : change back color
        AddHandler Me.tbx_category.Enter, AddressOf ChangeControlBackColor_Enter
        AddHandler Me.tbx_category.Enter, AddressOf SelectAllString
        AddHandler Me.tbx_category.Leave, AddressOf ChangeControlBackColor_Leave

        'keypress
        AddHandler Me.tbx_category.KeyPress, AddressOf CheckProcessKeyPress

        'textchanged
        AddHandler Me.tbx_category.TextChanged, AddressOf TextBoxTextChangedCheck

        'init
        Me.tbx_category.ImeMode = Windows.Forms.ImeMode.Hiragana

    End Sub

    '-------------------------------------------------------
    ' ok
    '-------------------------------------------------------
    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click

        If m_row_edit Is Nothing Then

            '重複チェック
            Dim category As String = Me.tbx_category.Text
            ' Single quotes are doubled so that a name containing one stays inside the filter's
            ' string literal instead of breaking the Select expression.
            Dim rows_dup() As DataRow = m_dt_category.Select(Global.W.ap.jvj() & category.Replace("'", "''") & Global.W.ap.bcr())
            If rows_dup.Length > 0 Then  'dup しているとき
                Dim msg As String = Global.W.ap.jvk() & category & Global.W.ap.jug()
                MessageBox.Show(msg, Global.W.ap.jvl(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            '新規作成
            Dim row_new As DataRow = m_dt_category.NewRow()
            ' The new key is one more than the value in the first row of the sorted result, so 7
            ' gives 8; an empty table starts at 1.
            row_new.Item(Global.W.ap.hhh()) = If(m_dt_category.Rows.Count = 0, 1, CInt(m_dt_category.Select(Nothing, Global.W.ap.jvm())(0).Item(Global.W.ap.hhh())) + 1)
            row_new.Item(Global.W.ap.hhn()) = Me.tbx_category.Text
            ' This is counted before Add, so with 3 rows the new row gets 4.
            row_new.Item(Global.W.ap.hhm()) = m_dt_category.Rows.Count + 1
            m_dt_category.Rows.Add(row_new)

        Else

            '重複チェック
            Dim category As String = Me.tbx_category.Text
            Dim rows_dup() As DataRow = m_dt_category.Select(Global.W.ap.jvj() & category.Replace("'", "''") & Global.W.ap.bcr())
            For Each row_dup As DataRow In rows_dup
                ' The match is compared by reference, so a hit on the edited row itself is allowed
                ' and saving an unchanged name succeeds.
                If row_dup IsNot m_row_edit Then  'dup しているとき
                    Dim msg As String = Global.W.ap.jvk() & category & Global.W.ap.jug()
                    MessageBox.Show(msg, Global.W.ap.jvl(), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next

            '更新
            m_row_edit.Item(Global.W.ap.hhn()) = Me.tbx_category.Text

        End If
        ' Setting DialogResult closes the modal dialog; the duplicate paths exit earlier and leave
        ' it open for correction.
        Me.DialogResult = DialogResult.OK

    End Sub

    '-------------------------------------------------------
    ' cancel
    '-------------------------------------------------------
    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class
