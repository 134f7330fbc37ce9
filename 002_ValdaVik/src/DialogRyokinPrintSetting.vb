''' <summary>
''' Collects print settings for one category and then hands off to the owning FormRyokin's print
''' dialog. The constructor keeps the category number and copies of the category and fee tables. On
''' load, the dialog looks up the category name for the heading and mirrors the owner's search-word
''' checkbox. Next requires a choice in both radio groups before calling ShowPrintDialog and
''' closing.
''' </summary>
Public Class DialogRyokinPrintSetting
    Private ReadOnly g_category As Integer
    Private g_category_str As String = ""
    Private g_dt_category As DataTable
    Private g_dt_ryokin As DataTable
    Sub New(ByVal category_no As Integer, ByVal dt_category As DataTable, ByVal dt_ryokin As DataTable)
        InitializeComponent()
        g_category = category_no
        g_dt_category = dt_category.Copy
        g_dt_ryokin = dt_ryokin.Copy
    End Sub
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dr() As DataRow
        ' The filter joins Num.right_str with the category number, and only the first match is
        ' used; if no row matches, dr(0) throws.
        dr = g_dt_category.Select(Num.right_str & CStr(g_category))
        g_category_str = CStr(dr(0)(ValdaVik.NAME.sub_category_name))
        '----------------------------------
        'ラベル設定
        '----------------------------------
        lbl_category_name.Text = ValdaVik.NAME.lbl_selected_category_name1 + g_category_str + ValdaVik.NAME.lbl_selected_category_name2
        ' The owner must be a FormRyokin, or this cast fails.
        cbx_searchword.Checked = CType(Me.Owner, FormRyokin).cbx_searchword.Checked
    End Sub
    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        btn_dummy.Focus()
    End Sub
    Private Sub btn_next_Click(sender As Object, e As EventArgs) Handles btn_next.Click
        '入力チェック
        Dim warn_list = New List(Of Label)
        If Not rbtn_range_all.Checked AndAlso
            Not rbtn_range_category.Checked Then
            warn_list.Add(lbl_range_warn)
        End If
        If Not rbtn_target_master.Checked AndAlso
            Not rbtn_target_temp.Checked Then
            warn_list.Add(lbl_target_warn)
        End If
        ' Both groups are checked before blinking, so every missing choice is flagged at once.
        If warn_list.Count > 0 Then
            Call W.CommonModule.BlinkLabel(warn_list)
            Exit Sub
        End If
        ' The owner receives this dialog, so Close comes only after that call returns.
        CType(Me.Owner, FormRyokin).ShowPrintDialog(Me)
        Me.Close()
    End Sub
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    'ラジオボタンクリック時、注意ラベルを消す
    Private Sub rbtn_range_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_range_all.CheckedChanged, rbtn_range_category.CheckedChanged
        lbl_range_warn.Visible = False
    End Sub
    Private Sub rbtn_target_CheckedChanged(sender As Object, e As EventArgs) Handles rbtn_target_master.CheckedChanged, rbtn_target_temp.CheckedChanged
        lbl_target_warn.Visible = False
    End Sub
End Class
