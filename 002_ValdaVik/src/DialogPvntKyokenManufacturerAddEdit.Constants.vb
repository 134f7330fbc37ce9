' DialogPvntKyokenManufacturerAddEdit: its column names and captions.
Partial Public Class DialogPvntKyokenManufacturerAddEdit

    '列名 (製品名の表 PvntKyoken_ProductName と同じ形)・文言
    Private Shared ReadOnly dtClmCode As String = "ID_Manufacturer"
    Private Shared ReadOnly dtClmManufacturer As String = "Manufacturer"
    ''' <summary>
    ''' Maps to the Seq column.
    ''' </summary>
    Private Shared ReadOnly dtClmRepairOrderCount As String = "Seq"
    ''' <summary>
    ''' Add and edit titles; ButtonTextAdd and ButtonTextUpdate are the matching OK button captions.
    ''' </summary>
    Private Shared ReadOnly frmTitleAdd As String = "製造元の新規"
    Private Shared ReadOnly frmTitleEdit As String = "製造元の編集"
    Private Shared ReadOnly ButtonTextAdd As String = "登録"
    Private Shared ReadOnly ButtonTextUpdate As String = "更新"

End Class
