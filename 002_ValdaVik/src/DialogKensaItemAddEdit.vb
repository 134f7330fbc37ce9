Partial Public Class DialogKensaItemAddEdit

    ''' <summary>
    ''' Both tables and the row stay Nothing until assigned.
    ''' </summary>
    Private dt_base_class_name As DataTable
    Private dt_base As DataTable
    ''' <summary>
    ''' Defaults to zero until assigned.
    ''' </summary>
    Private kensa_class_id As Integer
    Private dr_base As DataRow

End Class
