' TB_COM / TB: column names of MST_SPEC_ACCNT_PRT_SPEC_CO (DialogSpecPrtSpecCo)

Friend NotInheritable Class TB_COM
    ''' <summary>
    ''' These are fixed lower-case literals; each getter returns the same text on every call and
    ''' reads no database.
    ''' </summary>
    Friend Shared ReadOnly Property NSPECCO_NO As String
        Get
            Return "nspecco_no"
        End Get
    End Property
    Friend Shared ReadOnly Property SPEC_CO_NAME As String
        Get
            Return "spec_co_name"
        End Get
    End Property
    Friend Shared ReadOnly Property BIZR_NO As String
        Get
            Return "bizr_no"
        End Get
    End Property
    Friend Shared ReadOnly Property DISP_NO As String
        Get
            Return "disp_no"
        End Get
    End Property
End Class

''' <summary>
''' TB repeats only NSPECCO_NO and returns TB_COM's value, so both names give identical column text.
''' </summary>
Friend NotInheritable Class TB
    Friend Shared ReadOnly Property NSPECCO_NO As String
        Get
            Return TB_COM.NSPECCO_NO
        End Get
    End Property
End Class

