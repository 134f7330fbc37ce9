Partial Public Class DialogPvntKyokenManufacturerAddEdit

    '列名・文言 (W.ap)
    Private Shared ReadOnly dtClmCode As String = W.ap.KyokenMakerAddEdit_dtClmCode()
    Private Shared ReadOnly dtClmManufacturer As String = W.ap.KyokenMakerAddEdit_dtClmManufacturer()
    Private Shared ReadOnly dtClmRepairOrderCount As String = W.ap.KyokenMakerAddEdit_dtClmRepairOrderCount()
    Private Shared ReadOnly frmTitleAdd As String = W.ap.KyokenMakerAddEdit_frmTitleAdd()
    Private Shared ReadOnly frmTitleEdit As String = W.ap.KyokenMakerAddEdit_frmTitleEdit()
    Private Shared ReadOnly ButtonTextAdd As String = W.ap.KyokenMakerAddEdit_ButtonTextAdd()
    Private Shared ReadOnly ButtonTextUpdate As String = W.ap.KyokenMakerAddEdit_ButtonTextUpdate()

End Class
