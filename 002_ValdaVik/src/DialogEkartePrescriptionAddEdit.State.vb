' Holds the data for adding or editing a prescription: the prescription table is shared with the
' caller, the group and medicine-type tables are copied, and row_edit is set only when editing.
Partial Public Class DialogEkartePrescriptionAddEdit
    Inherits System.Windows.Forms.Form

    ' フィールド
    Private prescription_master As DataTable = Nothing
    Friend ps_grp_master As DataTable = Nothing
    Friend ps_med_type_master As DataTable = Nothing
    ''' <summary>
    ''' Stays Nothing when the add constructor is used.
    ''' </summary>
    Private row_edit As DataRow = Nothing

    ' --------------------------------------------------------------------------------
    ' コンストラクタ
    ' --------------------------------------------------------------------------------
    ' 新規追加の場合
    Public Sub New(ByVal mst_prescription As DataTable, ByVal mst_ps_grp As DataTable, ByVal mst_ps_med_type As DataTable)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.prescription_master = mst_prescription ' 【参照渡し】※参照渡しのほうが動作が速い

        ' Copy gives the dialog its own tables, so changes made here never reach the caller's
        ' tables.
        Me.ps_grp_master = mst_ps_grp.Copy ' 薬分類
        Me.ps_med_type_master = mst_ps_med_type.Copy ' 薬種区分

    End Sub

    ' 編集の場合
    Public Sub New(ByVal row_edit As DataRow, ByVal mst_prescription As DataTable, ByVal mst_ps_grp As DataTable, ByVal mst_ps_med_type As DataTable)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        Me.row_edit = row_edit

        ' Shared, not copied, so changes through prescription_master are seen by the caller.
        Me.prescription_master = mst_prescription ' 【参照渡し】※参照渡しのほうが動作が速い

        Me.ps_grp_master = mst_ps_grp.Copy ' 薬分類
        Me.ps_med_type_master = mst_ps_med_type.Copy ' 薬種区分

    End Sub

End Class
