' Declares the designer-side half of a dialog form: text boxes, labels, buttons, combo boxes and
' panels, plus data tables and a row reference shared with the form's other partial part. Dispose
' releases the component container before the base form cleans up. Option Strict On here forbids
' implicit narrowing conversions and late binding in this part.
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still disposes its handles and child controls even
        ' if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, not from finalization,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through unchanged lets Form apply the same
            ' explicit-versus-finalizer distinction to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods in the other partial part attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents pnl_btns As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents tbx_medicine_name As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents tbx_medicine_type As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents tbx_efficacy_type As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents tbx_target As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents tbx_efficacy As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents tbx_admin_dose As TextBox
    Friend WithEvents tbx_method As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tbx_medicine_code As TextBox
    Friend WithEvents tbx_jan_code As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents tbx_db_no As TextBox
    Friend WithEvents btn_dummy As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tbx_ryokin_no As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents lbl_db_no As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents tbx_url As TextBox
    Friend WithEvents btn_test_web As Button
    Friend WithEvents lbl_url_msg As Label
    Friend WithEvents pnl_db_no As Panel
    Friend WithEvents tbx_ps_no_suffix As TextBox
    Friend WithEvents lbl_ps_no_prefix As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btn_ps_med_type As Button
    Friend WithEvents btn_ps_grp As Button
    Friend WithEvents lbl_ps_med_type As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lbl_ps_grp As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents cbbx_ps_grp As ComboBox
    Friend WithEvents cbbx_ps_med_type As ComboBox
    Friend WithEvents lbl_warn_dupe As Label
    Friend WithEvents lbl_warn_invalid As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lbl_ryokin_price As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents lbl_ryokin_name As Label

    ''' <summary>
    ''' A class-level Dim is Private, so this table and edit_row are reachable only inside this
    ''' class.
    ''' </summary>
    Dim dt_ps_grp As DataTable  ''０．既存の処方グループ
    ''' <summary>
    ''' Friend, unlike dt_ps_grp, so this table and the next can be read or set from anywhere in the
    ''' same assembly.
    ''' </summary>
    Friend dt_medicine_master As DataTable  ''１．既存の医薬品マスタ
    Friend dt_selected_medicine As DataTable  ''２．選択された医薬品マスタ（selected_midds_master)
    Dim edit_row As DataRow  ''編集対象のレコード

End Class
