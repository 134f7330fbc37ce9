' TableName: テーブル名 (W.ad) の別名
Partial Friend NotInheritable Class TableName
    ''' <summary>
    ''' Both getters read W.ClsConst on each access; MST_BLOOD_EXAM_ITEM here gives the same name as
    ''' TableNames.MST_BLOOD_EXAM_ITEM.
    ''' </summary>
    Friend Shared ReadOnly Property MST_BLOOD_EXAM_ITEM As String
        Get
            Return Global.W.ClsConst.MST_BLOOD_EXAM_ITEM
        End Get
    End Property
    Friend Shared ReadOnly Property TMP_BLOOD_EXAM_ITEM As String
        Get
            Return Global.W.ClsConst.TMP_BLOOD_EXAM_ITEM
        End Get
    End Property
End Class
