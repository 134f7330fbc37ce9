' FormEkarteMedicalTerm: members its callers read (FormMain, DialogEkarteMedTermCateMidAddEdit).
Partial Class FormEkarteMedicalTerm
    ''' <summary>
    ''' 一時保存したか (FormMain が OK 後の通知に使う)
    ''' </summary>
    Friend ReadOnly Property aeb As Boolean
        Get
            Return isTempSaved
        End Get
    End Property
    ''' <summary>
    ''' 用語のデータテーブル (中分類の追加から用語追加ダイアログへ渡す)
    ''' </summary>
    Friend ReadOnly Property ekarte_mst_medical_term As DataTable
        Get
            Return dtMedTerm
        End Get
    End Property
End Class
