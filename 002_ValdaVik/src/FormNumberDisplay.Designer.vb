<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNumberDisplay
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            Release_Com()
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbtn_not_use_nd As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_use_nd As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_aloha_warn2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbbx_disp_time As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbbx_history As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_friend_db As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbbx_adapter As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnl_aloha_port As System.Windows.Forms.Panel
    Friend WithEvents pnl_second_adapter As System.Windows.Forms.Panel
    Friend WithEvents btn_aloha_port2 As System.Windows.Forms.Button
    Friend WithEvents lbl_aloha_port_no2 As System.Windows.Forms.Label
    Friend WithEvents cbbx_aloha_name2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_aloha_port1 As System.Windows.Forms.Button
    Friend WithEvents lbl_aloha_port_no1 As System.Windows.Forms.Label
    Friend WithEvents cbx_aloha_loadmem As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_use_second_adapter As System.Windows.Forms.CheckBox
    Friend WithEvents cbbx_aloha_name1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnl_port As System.Windows.Forms.Panel
    Friend WithEvents cbbx_analog_port_count As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_port_no As System.Windows.Forms.Button
    Friend WithEvents lbl_port_no1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnl_nd As System.Windows.Forms.Panel
    Friend WithEvents lbl_aloha_warn1 As System.Windows.Forms.Label
    Friend WithEvents lbl_warn As System.Windows.Forms.Label
    Friend WithEvents btn_devmgmt As System.Windows.Forms.Button
    Friend WithEvents btn_dummy As System.Windows.Forms.Button
    Friend WithEvents pnl_aloha_wait As System.Windows.Forms.Panel
    Friend WithEvents cbbx_aloha_wait As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_aloha_rts As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btn_ud_utility As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents gbx_adapter_setting As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pnl_nd_setting As System.Windows.Forms.Panel
    Friend WithEvents gbx_UDP As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents rbtn_UDP_send As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_UDP_not_send As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbx_UDP_port_no As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents pnl_UDP As System.Windows.Forms.Panel
    Friend WithEvents pnl_UDP_port_no As System.Windows.Forms.Panel
    Friend WithEvents tbx_UDP_port_no As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
