' PublicConstant: messages of DialogSpecEtcCreditCard: the hidden table W.ap under another name

Friend NotInheritable Class PublicConstant
    ''' <summary>
    ''' Message is nested, so callers write PublicConstant.Message.ERR_C_00032. The outer class
    ''' holds nothing else and, like the inner one, is NotInheritable.
    ''' </summary>
    Friend NotInheritable Class Message
        ''' <summary>
        ''' Each of the twelve message getters returns the W.ap member whose name it copies exactly,
        ''' prefix and number included. The prefixes ERR, INF and WNG group the names, but the code
        ''' treats all twelve alike.
        ''' </summary>
        Friend Shared ReadOnly Property ERR_C_00032 As String
            Get
                Return Global.W.ap.ERR_C_00032
            End Get
        End Property
        ''' <summary>
        ''' The INF_C group has six entries: 00013, 00014, and 00021 through 00024.
        ''' </summary>
        Friend Shared ReadOnly Property INF_C_00013 As String
            Get
                Return Global.W.ap.INF_C_00013
            End Get
        End Property
        Friend Shared ReadOnly Property INF_C_00014 As String
            Get
                Return Global.W.ap.INF_C_00014
            End Get
        End Property
        Friend Shared ReadOnly Property INF_C_00021 As String
            Get
                Return Global.W.ap.INF_C_00021
            End Get
        End Property
        Friend Shared ReadOnly Property INF_C_00022 As String
            Get
                Return Global.W.ap.INF_C_00022
            End Get
        End Property
        Friend Shared ReadOnly Property INF_C_00023 As String
            Get
                Return Global.W.ap.INF_C_00023
            End Get
        End Property
        Friend Shared ReadOnly Property INF_C_00024 As String
            Get
                Return Global.W.ap.INF_C_00024
            End Get
        End Property
        ''' <summary>
        ''' The WNG_C group has five entries: 00001, 00005, 00006, 00008 and 00012. Nothing here
        ''' orders or checks the numbers; each getter simply forwards by name.
        ''' </summary>
        Friend Shared ReadOnly Property WNG_C_00001 As String
            Get
                Return Global.W.ap.WNG_C_00001
            End Get
        End Property
        Friend Shared ReadOnly Property WNG_C_00005 As String
            Get
                Return Global.W.ap.WNG_C_00005
            End Get
        End Property
        Friend Shared ReadOnly Property WNG_C_00006 As String
            Get
                Return Global.W.ap.WNG_C_00006
            End Get
        End Property
        Friend Shared ReadOnly Property WNG_C_00008 As String
            Get
                Return Global.W.ap.WNG_C_00008
            End Get
        End Property
        Friend Shared ReadOnly Property WNG_C_00012 As String
            Get
                Return Global.W.ap.WNG_C_00012
            End Get
        End Property
    End Class
End Class

