' Holds the designer half of a Windows Forms dialog: it disposes the designer's component
' container and declares the dialog's controls as WithEvents fields, so that Handles clauses
' elsewhere in the partial class can wire their events. It also declares the state shared by the
' dialog's logic: a public DataTable the caller can reach, a second DataTable, several Integer
' indexes and Boolean flags. Per their comments, the flags mark phases of setup during which event
' handlers are to skip their normal work.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports Peaks.Common64
Imports Peaks.Calendar7

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogRyokinAddEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws, so the
        ' form's own handle and controls are still released.
        Try
            ' components stays Nothing when the designer added no components, and it is only
            ' touched on an explicit Dispose call, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to one of these fields moves any
    ''' Handles-bound handlers onto the new control.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbx_ryokin_no_suff As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_tax As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbx_tax As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_sales As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_ins1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_ins2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_ins3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ryokin_no_pre As System.Windows.Forms.Label
    Friend WithEvents cbbx_subcategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnl_subcategory As System.Windows.Forms.Panel
    Friend WithEvents tbx_ryokin_name As System.Windows.Forms.TextBox
    Friend WithEvents tbx_supplement As System.Windows.Forms.TextBox
    Friend WithEvents tbx_unitprice As System.Windows.Forms.TextBox
    Friend WithEvents tbx_searchword As System.Windows.Forms.TextBox
    Friend WithEvents tbx_pt As System.Windows.Forms.TextBox
    Friend WithEvents btn_copy_name As System.Windows.Forms.Button
    Friend WithEvents tbx_discount1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_discount1 As System.Windows.Forms.Button
    Friend WithEvents tbx_discount2 As System.Windows.Forms.TextBox
    Friend WithEvents btn_discount2 As System.Windows.Forms.Button
    Friend WithEvents lbl_warn_item As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbbx_taboo As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_taboo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_warn_ins As System.Windows.Forms.Label
    Friend WithEvents lbl_warn_sales As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbx_ins4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_ins5 As System.Windows.Forms.CheckBox

	''' <summary>
	''' Public, unlike the Dim fields below, so code outside the dialog can set this table or read
	''' it back.
	''' </summary>
	Public dt_ryokin As DataTable							'ダイアログ元の本体料金マスタ
	Dim dt_ryokin_shohizei As DataTable				'消費税表マスタ
	Dim idx_tanka As Integer
	Dim idx_maxuse As Integer
	Dim idx_bunrui As Integer
	''' <summary>
	''' Class-level Dim fields are Private, so only this class's code reads or sets these flags and
	''' indexes.
	''' </summary>
	Dim bl_initialized As Boolean					'初期化中はイベントが動作しない
	Dim dt_serch_nai As DataTable							'検索内容
	Dim bl_searchword_initialized As Boolean	'検索初期化中はイベントが動作しない
	Dim idx_searchword As Integer
	Dim sw_insupdel As Boolean	'モード有無　True = 項目挿入（ins) ／ False = 削除（Del）
	Dim idx_inpt As Integer	'対象用行Index
	Dim bl_suff_initialized As Boolean	'料金項目コード設定初期化中（T : 初期化中）

End Class
