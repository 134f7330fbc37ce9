' DialogStaffAddEdit: names its pieces use and none declares. Strings are the hidden table W.ap, connections W.ad.W.
Partial Class DialogStaffAddEdit

    Private NotInheritable Class 職員マスタ
        Friend Shared ReadOnly Property 略称() As String
            Get
                Return Global.W.ap.略称()
            End Get
        End Property
        Friend Shared ReadOnly Property 職員名() As String
            Get
                Return Global.W.ap.職員名()
            End Get
        End Property
        Friend Shared ReadOnly Property 職員CD() As String
            Get
                Return Global.W.ap.職員CD()
            End Get
        End Property
        Friend Shared ReadOnly Property 表示順() As String
            Get
                Return Global.W.ap.表示順()
            End Get
        End Property
    End Class
End Class
