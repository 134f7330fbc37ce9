' Reads the first row of a clinic table query and converts one of two byte columns, chosen by a
' flag in that row, into an Image, or returns Nothing.
Imports W
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.Win.C1Command
Imports C1.Win.C1Report
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class FormHospCard

    Private Shared Function GetInformationification() As Image
        Dim img As Image = Nothing
        Dim dtCLINIC As New DataTable
        Using da As New SqlClient.SqlDataAdapter(ap.zw_CLINIC() & ClsConst.MST_CLINIC & ap.zc_CLINIC(), ClsConst.CONN_STR_1)
            da.Fill(dtCLINIC)
        End Using
        Dim _rowdtCLINIC = dtCLINIC.Rows(0)
        Dim byteImage() As Byte
        ' A true flag reads ap.aCLINIC_DC and otherwise ap.gblCLINIC_LG; a DBNull in the chosen
        ' column leaves byteImage as Nothing.
        If dtCLINIC.Rows(0).Item(ap.azCLINIC_PC_FL) Then
            If IsDBNull(_rowdtCLINIC(ap.aCLINIC_DC)) Then
                byteImage = Nothing
            Else
                byteImage = _rowdtCLINIC(ap.aCLINIC_DC)
            End If
        Else
            If IsDBNull(_rowdtCLINIC(ap.gblCLINIC_LG)) Then
                byteImage = Nothing
            Else
                byteImage = _rowdtCLINIC(ap.gblCLINIC_LG)
            End If
        End If
        ' ImageConverter decodes the bytes as image data; with no bytes the function returns
        ' Nothing.
        If byteImage IsNot Nothing Then
            Dim tc As TypeConverter = New ImageConverter()
            img = tc.ConvertFrom(byteImage)
        End If
        Return img
    End Function

End Class
