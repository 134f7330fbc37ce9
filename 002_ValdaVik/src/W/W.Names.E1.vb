Namespace Global.W
    Partial Friend Module WNames
        Public Function bcd() As ad.ProductType
            Return W.bcd()
        End Function
    End Module
End Namespace
