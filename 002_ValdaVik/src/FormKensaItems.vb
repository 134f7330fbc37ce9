' Declares the controls of a Windows Forms dialog and the private fields it keeps between events.
' It also overrides disposal so the component container is released along with the form. Labels,
' panels, group boxes and a button are held as WithEvents fields, while DataTables, a dictionary
' and flags hold working state.
Option Strict On

Imports C1.Win.C1FlexGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormKensaItems
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's Dispose run even if disposing the container throws, so
        ' the form's own resources are still released.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True);
            ' components is Nothing when no container-tracked component was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new control to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lbl_user3_tilde As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_user2_high As System.Windows.Forms.Label
    Friend WithEvents lbl_user4_high As System.Windows.Forms.Label
    Friend WithEvents lbl_user3_high As System.Windows.Forms.Label
    Friend WithEvents lbl_cat_g_high As System.Windows.Forms.Label
    Friend WithEvents lbl_cat_a_high As System.Windows.Forms.Label
    Friend WithEvents lbl_cat_g_low As System.Windows.Forms.Label
    Friend WithEvents lbl_cat_a_low As System.Windows.Forms.Label
    Friend WithEvents gbx_copy_typical_dest As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_copy_typical_src As System.Windows.Forms.GroupBox
    Friend WithEvents pnl_typical_user4 As System.Windows.Forms.Panel
    Friend WithEvents pnl_typical_user3 As System.Windows.Forms.Panel
    Friend WithEvents pnl_typical_user2 As System.Windows.Forms.Panel
    Friend WithEvents pnl_typical_user1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnl_sort_info As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbl_sort_info As System.Windows.Forms.Label
    Friend WithEvents btn_dummy As System.Windows.Forms.Button

    Private tKensaItems As DataTable            ' 検査項目 (結果) をここに一時的に保存
    Private is_bCommitted As Boolean       ' コミットされたかどうか
    Private kens_cls As String

    Private bSortInfo As Boolean

    ' 標準値の一時保存
    Private tTypical As DataTable
    ''' <summary>
    ''' Both key and value are Integer; reading a key that is absent through the indexer throws
    ''' KeyNotFoundException, so TryGetValue or ContainsKey is needed for lookups that may miss.
    ''' </summary>
    Private dictTypicalIndex As Dictionary(Of Integer, Integer)

    ' 戻り値
    Private ret_result As Result

    ' 値が変更されたことを示すフラグ
    Private f_item_edited As Boolean

End Class
