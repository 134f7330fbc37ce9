''' <summary>
''' A modal dialog that either adds a name row under one category to a caller-supplied name table or
''' rewrites the disp_name of an existing row. The constructor stores the tables, the selected
''' category number, the diagnosis type and an optional row; a null row selects add mode. Load sets
''' the title, button text and category label. OK writes the text box straight into the shared
''' DataTable before returning DialogResult.OK, and Cancel makes no change to it.
''' </summary>
Public Class DialogSpecDiagNameAddEdit

  Private category_diagtype As FormSpecDiagnosis.DIAG_TYPE

  Private dt_diag_category As DataTable
  Private dt_diag_name As DataTable

  Private row_edit As DataRow = Nothing '存在する場合は編集、nullの場合は新規

  Private selected_relation_no As Integer

  Public Sub New(ByVal dt_diag_category As DataTable, ByVal relation_no As Integer, ByVal dt_diag_name As DataTable, ByVal diagtype As FormSpecDiagnosis.DIAG_TYPE, Optional ByVal row_edit As DataRow = Nothing)

    ' この呼び出しはデザイナで必要です。
    InitializeComponent()

    Me.dt_diag_category = dt_diag_category
    Me.selected_relation_no = relation_no 'selectedリレーションNo取得
    Me.dt_diag_name = dt_diag_name
    Me.category_diagtype = diagtype
    Me.row_edit = row_edit

  End Sub

  Private Sub DialogSpecDiagNameAddEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    If Me.row_edit Is Nothing Then 'nullの場合は新規追加
      Me.Text = "カテゴリ名の新規"
      Me.btn_ok.Text = "登録"
    Else '存在する場合は編集・上書き保存
      Me.Text = "カテゴリ名の編集"
      Me.btn_ok.Text = "更新"
      Me.tbx_diag_name.Text = CStr(Me.row_edit("disp_name"))
    End If

    Select Case Me.category_diagtype
      Case FormSpecDiagnosis.DIAG_TYPE.General '一般は「診断名」
        Me.Text = Me.Text & "名"

      Case FormSpecDiagnosis.DIAG_TYPE.Anicom 'アニコムは「病名」
        Me.Text = Me.Text & "名"

    End Select

    ' The selected number is matched against category_no; if no category row matches, indexing (0)
    ' throws, so the caller must pass an existing category.
    Me.lbl_category_name.Text = CStr(Me.dt_diag_category.Select("category_no = " & CStr(selected_relation_no))(0)("category_name"))


    '変更時
    AddHandler Me.tbx_diag_name.Enter, AddressOf ChangeControlBackColor_Enter
    AddHandler Me.tbx_diag_name.Enter, AddressOf SelectAll
    AddHandler Me.tbx_diag_name.Leave, AddressOf ChangeControlBackColor_Leave

    '入力内容をサイズに制限
    If True Then
      AddHandler Me.tbx_diag_name.KeyPress, AddressOf TextBoxByteSizeLimit
    End If

    Me.tbx_diag_name.ImeMode = Windows.Forms.ImeMode.Hiragana
  End Sub

  Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

    If Me.row_edit Is Nothing Then
      ' Picks the first unused negative code counting down from -1, e.g. if -1 and -2 exist the
      ' new row gets -3.
      Dim code_wk As Integer = -1
      While Not Me.dt_diag_name.Select("code = " & CStr(code_wk)).Length = 0
        code_wk = code_wk - 1
      End While

      Dim newRow = Me.dt_diag_name.NewRow
      newRow("code") = code_wk
      newRow("category_no") = Me.selected_relation_no
      newRow("disp_name") = Me.tbx_diag_name.Text
      ' Counted before Rows.Add, so the new row is excluded: three existing rows in the category
      ' give sort_no 4.
      newRow("sort_no") = Me.dt_diag_name.Select("category_no = " & CStr(Me.selected_relation_no)).Count + 1

      Me.dt_diag_name.Rows.Add(newRow)
    Else

      Select Case Me.category_diagtype
        Case FormSpecDiagnosis.DIAG_TYPE.General '一般は「診断名」
          Me.row_edit("disp_name") = Me.tbx_diag_name.Text

        Case FormSpecDiagnosis.DIAG_TYPE.Anicom 'アニコムは「病名」
          Me.row_edit("disp_name") = Me.tbx_diag_name.Text

      End Select
    End If

    Me.DialogResult = DialogResult.OK
  End Sub

  Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
    Me.DialogResult = DialogResult.Cancel
  End Sub

End Class
