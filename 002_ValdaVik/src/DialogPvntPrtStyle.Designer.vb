<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogPvntPrtStyle
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_prt_pos As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnl_pos_preview As System.Windows.Forms.Panel
    Friend WithEvents updown_x As System.Windows.Forms.NumericUpDown
    Friend WithEvents updown_y As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents gbx_prt_style As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_vac_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_vac_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_vac_blue As System.Windows.Forms.RadioButton
    Friend WithEvents gbx_filaria_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_filaria_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_filaria_blue As System.Windows.Forms.RadioButton
    Friend WithEvents gbx_fila_kensa_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_fila_kensa_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_fila_kensa_blue As System.Windows.Forms.RadioButton
    Friend WithEvents gbx_kyoken_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_kyoken_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_kyoken_blue As System.Windows.Forms.RadioButton
    Friend WithEvents gbx_neko_kensa_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_neko_kensa_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_neko_kensa_blue As System.Windows.Forms.RadioButton
    Friend WithEvents cbx_neko_kensa_face As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_kyoken_face As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_fila_kensa_face As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_filaria_face As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_kyoken_chip As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_vac_chip As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_vac_face As System.Windows.Forms.CheckBox
    Friend WithEvents cbbx_neko_kensa_style As System.Windows.Forms.ComboBox
    Friend WithEvents cbbx_kyoken_style As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cbbx_fila_kensa_style As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cbbx_filaria_style As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cbbx_vac_style As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbbx_kyoken_postpone_style As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_kyoken_postpone_face As System.Windows.Forms.CheckBox
    Friend WithEvents gbx_kyoken_postpone_color As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_kyoken_postpone_pink As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_kyoken_postpone_blue As System.Windows.Forms.RadioButton
    Friend WithEvents cbx_kyoken_postpone_chip As System.Windows.Forms.CheckBox

    Private ReadOnly basePoint As System.Drawing.Point
End Class
