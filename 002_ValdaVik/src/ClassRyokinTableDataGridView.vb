''' <summary>
''' 料金表のグリッド
''' </summary>
Public Class ClassRyokinTableDataGridView
    Inherits DataGridView

    ''' <summary>
    ''' 剤形の表示名：剤形コードの後にグループ名を付ける (グループのない剤形はコードのみ)
    ''' </summary>
    Public Shared Function Get_med_type_grp_name(ByVal med_type As String, ByVal med_type_grp As String) As String
        ' Nothing and "" both give the bare code: ("A", "") returns "A", while ("A", "G") returns
        ' "A G".
        If String.IsNullOrEmpty(med_type_grp) Then
            Return med_type
        End If
        ' A Nothing med_type counts as empty with &, so (Nothing, "G") gives " G".
        Return med_type & " " & med_type_grp
    End Function

End Class
