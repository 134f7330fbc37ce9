Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property MstClinicLoadError() As String
            Get
                Return ResourceManager.GetString("MstClinicLoadError", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property dockErrorMessage() As String
            Get
                Return ResourceManager.GetString("dockErrorMessage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlCmnSelect() As String
            Get
                Return ResourceManager.GetString("sqlCmnSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_tax_rate() As String
            Get
                Return ResourceManager.GetString("MstClinic_tax_rate", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_clinic_name() As String
            Get
                Return ResourceManager.GetString("MstClinic_clinic_name", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_inp_tax_frc() As String
            Get
                Return ResourceManager.GetString("MstClinic_inp_tax_frc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_addition() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_addition", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_hasu_cls() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_hasu_cls", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_shouhi_kasanhou() As String
            Get
                Return ResourceManager.GetString("MstClinic_shouhi_kasanhou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_kagen_housiki() As String
            Get
                Return ResourceManager.GetString("MstClinic_kagen_housiki", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_master_tax_type() As String
            Get
                Return ResourceManager.GetString("MstClinic_master_tax_type", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_genpon_kazei() As String
            Get
                Return ResourceManager.GetString("MstClinic_genpon_kazei", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MstClinic_extra_cls() As String
            Get
                Return ResourceManager.GetString("MstClinic_extra_cls", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Separate0() As String
            Get
                Return ResourceManager.GetString("Separate0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Separate1() As String
            Get
                Return ResourceManager.GetString("Separate1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sqlSelectTaxType() As String
            Get
                Return ResourceManager.GetString("sqlSelectTaxType", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property whereIdOneRec() As String
            Get
                Return ResourceManager.GetString("whereIdOneRec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeIn() As String
            Get
                Return ResourceManager.GetString("TaxTypeIn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeOut() As String
            Get
                Return ResourceManager.GetString("TaxTypeOut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TaxTypeFre() As String
            Get
                Return ResourceManager.GetString("TaxTypeFre", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
