''' <summary>
''' Changes are written straight into the caller's table and row, and only when OK is pressed.
''' </summary>
Public Class DialogSpecDiagCategoryAddEdit

  Private category_diagtype As FormSpecDiagnosis.DIAG_TYPE

  Private dt_diag_category As DataTable

  Private row_edit As DataRow = Nothing '存在する場合は編集、nullの場合は新規

  Public Sub New(ByVal dt_diag_category As DataTable, ByVal diagtype As FormSpecDiagnosis.DIAG_TYPE, Optional ByVal row_edit As DataRow = Nothing)

    ' この呼び出しはデザイナで必要です。
    InitializeComponent()

    Me.dt_diag_category = dt_diag_category
    Me.category_diagtype = diagtype
    Me.row_edit = row_edit

  End Sub

  Private Sub DialogSpecDiagCategoryAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    If Me.row_edit Is Nothing Then 'nullの場合は新規追加
      Me.Text = "カテゴリの新規"
      Me.btn_ok.Text = "登録"
    Else '存在する場合は編集・上書き保存
      Me.Text = "カテゴリの編集"
      Me.btn_ok.Text = "更新"
      Me.tbx_category_name.Text = CStr(Me.row_edit("category_name"))
    End If

    AddHandler Me.tbx_category_name.Enter, AddressOf ChangeControlBackColor_Enter
    AddHandler Me.tbx_category_name.Enter, AddressOf SelectAll
    AddHandler Me.tbx_category_name.Leave, AddressOf ChangeControlBackColor_Leave
    '入力内容をサイズに制限
    AddHandler Me.tbx_category_name.KeyPress, AddressOf TextBoxByteSizeLimit

    Me.tbx_category_name.ImeMode = Windows.Forms.ImeMode.Hiragana
  End Sub

  Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

    If Me.row_edit Is Nothing Then
      ' The new category takes the next number after the highest one, and goes to the end of the order.
      Dim max_no As Object = Me.dt_diag_category.Compute("MAX(category_no)", Nothing)
      Dim newRow = Me.dt_diag_category.NewRow
      newRow("category_no") = If(IsDBNull(max_no), 0, CInt(max_no)) + 1
      newRow("category_name") = Me.tbx_category_name.Text
      newRow("sort_no") = Me.dt_diag_category.Rows.Count + 1
      ' The list reads an Anicom number for every category (for a general one, its own number).
      If Me.dt_diag_category.Columns.Contains("anicom_category_no") Then
        newRow("anicom_category_no") = newRow("category_no")
      End If
      Me.dt_diag_category.Rows.Add(newRow)
    Else
      Me.row_edit("category_name") = Me.tbx_category_name.Text
    End If

    Me.DialogResult = DialogResult.OK
  End Sub

  Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
    Me.DialogResult = DialogResult.Cancel
  End Sub

End Class
