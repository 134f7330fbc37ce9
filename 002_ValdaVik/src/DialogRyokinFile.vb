' Declares the fields of a Windows Forms dialog with two tab pages, one for exporting and one for
' importing. Each page offers radio-button choices for file format and range, and the import page
' also offers a choice of how incoming rows treat existing data. Its data tables carry rows read
' from a file and existing records between the steps of an import. Dispose only passes control to
' the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DialogRyokinFile
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and Friend
    ''' keeps the controls reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents pnl_btns As Panel
    Friend WithEvents btn_close As Button
    Friend WithEvents C1DockingTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents btn_export As Button
    Friend WithEvents gbx_export_range As GroupBox
    Friend WithEvents rbtn_export_range_category As RadioButton
    Friend WithEvents rbtn_export_range_all As RadioButton
    Friend WithEvents lbl_export_type_warn As Label
    Friend WithEvents gbx_export_type As GroupBox
    Friend WithEvents lbl_export_xls_warning As Label
    Friend WithEvents rbtn_export_xls As RadioButton
    Friend WithEvents rbtn_export_csv As RadioButton
    Friend WithEvents lbl_export_range_warn As Label
    Friend WithEvents lbl_export_category_name As Label
    Friend WithEvents lbl_export_msg As Label
    Friend WithEvents pnl_export As Panel
    Friend WithEvents pnl_import As Panel
    Friend WithEvents gbx_import_type As GroupBox
    Friend WithEvents lbl_import_xls_warning As Label
    Friend WithEvents rbtn_import_xls As RadioButton
    Friend WithEvents rbtn_import_csv As RadioButton
    Friend WithEvents gbx_import_method As GroupBox
    Friend WithEvents rbtn_import_override As RadioButton
    Friend WithEvents rbtn_import_leave_org As RadioButton
    Friend WithEvents rbtn_import_new As RadioButton
    Friend WithEvents pnl_import_info As Panel
    Friend WithEvents lbl_import_info_msg As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btn_import As Button
    Friend WithEvents link_import_info As LinkLabel
    Friend WithEvents lbl_import_type_warn As Label
    Friend WithEvents lbl_import_method_warn As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lbl_import_range_warn As Label
    Friend WithEvents lbl_import_category_name As Label
    Friend WithEvents rbtn_import_range_category As RadioButton
    Friend WithEvents rbtn_import_range_all As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btn_dummy As Button
    Friend WithEvents rbtn_import_tabtxt As RadioButton
    Friend WithEvents lbl_import_type_csv_warn As Label
    Friend WithEvents C1XLBook1 As C1.C1Excel.C1XLBook
    Friend WithEvents Label1 As Label

    ''' <summary>
    ''' Being ReadOnly, this cell index can be set only in its declaration or a constructor, never
    ''' later by a handler.
    ''' </summary>
    Private ReadOnly CATEGORY_TYPE_CELLINDEX As Integer
    Private InquiryTable As String                  '問合せ先区分
    Private FileDataTable As DataTable           'ファイルから取り込んだ問合せ先データテーブル
    Private ImportTable As DataTable           '既存データの読込み&登録次テーブル
    Friend InquiryIDTable As DataTable           '既存データのID類
    Friend IsCurrentDButf8bom As Boolean 'DBのﾛｸｰﾙ文字コードUTF-8BOM
    ''' <summary>
    ''' The same ReadOnly rule applies, so both indexes stay fixed for the life of the dialog.
    ''' </summary>
    Private ReadOnly QUERY_VALUE_CELLINDEX As Integer
    Private ReadOnly NAME_CELLINDEX As Integer

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Passes the disposing flag on so the base Form releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
