' ConstCommon: captions and column names of DialogSpecPrtSpecCoAddEdit

Friend NotInheritable Class ConstCommon
    Friend Shared ReadOnly Property InsertNewRowString As String
        Get
            Return "新規登録"
        End Get
    End Property
    ''' <summary>
    ''' This caption uses 編集, while CommonConst.BTN_TEXT_EDIT uses 変更.
    ''' </summary>
    Friend Shared ReadOnly Property EditRowString As String
        Get
            Return "編集"
        End Get
    End Property
    Friend Shared ReadOnly Property SaveButton As String
        Get
            Return "保存"
        End Get
    End Property
    ''' <summary>
    ''' These four forward to TB_COM on each read; the names differ from their targets (Title reads
    ''' SPEC_CO_NAME, Comment BIZR_NO, RowPosition DISP_NO, SortID NSPECCO_NO), so follow the target
    ''' when tracing a column.
    ''' </summary>
    Friend Shared ReadOnly Property DBSPEC_COrdLst_Title As String
        Get
            Return TB_COM.SPEC_CO_NAME
        End Get
    End Property
    Friend Shared ReadOnly Property DBSPEC_COrdLst_Comment As String
        Get
            Return TB_COM.BIZR_NO
        End Get
    End Property
    Friend Shared ReadOnly Property DBSPEC_COrdLst_RowPosition As String
        Get
            Return TB_COM.DISP_NO
        End Get
    End Property
    Friend Shared ReadOnly Property DBSPEC_COrdLst_SortID As String
        Get
            Return TB_COM.NSPECCO_NO
        End Get
    End Property
End Class

