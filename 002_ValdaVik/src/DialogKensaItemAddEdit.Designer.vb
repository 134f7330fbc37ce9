<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogKensaItemAddEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        DialogKensaItemAddEdit.DisposeHelper.DisposeForm(Me, disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbx_name As System.Windows.Forms.TextBox
    Friend WithEvents tbx_unit As System.Windows.Forms.TextBox
    Friend WithEvents tbx_code As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_eval_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_eval_nrml As System.Windows.Forms.TextBox
    Friend WithEvents tbx_eval_high As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_kensa_item_select As System.Windows.Forms.Button
    Friend WithEvents gbx_typical As System.Windows.Forms.GroupBox
    Friend WithEvents tbx_user4_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user3_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_cat_g_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user4_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dog_g_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user3_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_cat_g_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dog_g_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user2_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_cat_a_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dog_a_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user2_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_cat_a_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dog_a_low As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user1_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_cat_k_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_dog_p_high As System.Windows.Forms.TextBox
    Friend WithEvents tbx_user1_low As System.Windows.Forms.TextBox
    Friend WithEvents lbl_user4 As System.Windows.Forms.Label
    Friend WithEvents tbx_cat_k_low As System.Windows.Forms.TextBox
    Friend WithEvents lbl_user3 As System.Windows.Forms.Label
    Friend WithEvents tbx_dog_p_low As System.Windows.Forms.TextBox
    Friend WithEvents lbl_user2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_user1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_dog_p_tilde As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents pnl_user4 As System.Windows.Forms.Panel
    Friend WithEvents pnl_user3 As System.Windows.Forms.Panel
    Friend WithEvents pnl_user2 As System.Windows.Forms.Panel
    Friend WithEvents pnl_user1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cbbx_category As System.Windows.Forms.ComboBox
    Friend WithEvents link_code_moveweb As System.Windows.Forms.LinkLabel
End Class
