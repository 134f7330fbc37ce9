' FormEkarteMedicalTerm: the member DialogEkarteMedTermCateMidAddEdit reads.
Partial Class FormEkarteMedicalTerm
    ''' <summary>
    ''' 用語のデータテーブル (中分類の追加から用語追加ダイアログへ渡す)
    ''' </summary>
    Friend ReadOnly Property ekarte_mst_medical_term As DataTable
        Get
            Return dtMedTerm
        End Get
    End Property
End Class
