' GS: the hidden string table W.ap under another name (DialogRyokinFile)

Friend NotInheritable Class GS
    ''' <summary>
    ''' Each property returns the member of the same name on Global.W.ap and is read again on every
    ''' access, with no cached copy. The Global prefix resolves W from the root namespace, so a W
    ''' declared inside another namespace cannot shadow it.
    ''' </summary>
    Friend Shared ReadOnly Property bfj As String
        Get
            Return Global.W.ap.bfj
        End Get
    End Property
    Friend Shared ReadOnly Property bfk As String
        Get
            Return Global.W.ap.bfk
        End Get
    End Property
    Friend Shared ReadOnly Property bfz As String
        Get
            Return Global.W.ap.bfz
        End Get
    End Property
    Friend Shared ReadOnly Property bhr As String
        Get
            Return Global.W.ap.bhr
        End Get
    End Property
    Friend Shared ReadOnly Property bhs As String
        Get
            Return Global.W.ap.bhs
        End Get
    End Property
    Friend Shared ReadOnly Property bji As String
        Get
            Return Global.W.ap.bji
        End Get
    End Property
    Friend Shared ReadOnly Property bjm As String
        Get
            Return Global.W.ap.bjm
        End Get
    End Property
    Friend Shared ReadOnly Property bsp As String
        Get
            Return Global.W.ap.bsp
        End Get
    End Property
    ''' <summary>
    ''' The names run in alphabetical order from bfj to exz. A member is reachable through GS only
    ''' if a property of the same name is listed here.
    ''' </summary>
    Friend Shared ReadOnly Property cdg As String
        Get
            Return Global.W.ap.cdg
        End Get
    End Property
    Friend Shared ReadOnly Property dce As String
        Get
            Return Global.W.ap.dce
        End Get
    End Property
    Friend Shared ReadOnly Property dks As String
        Get
            Return Global.W.ap.dks
        End Get
    End Property
    Friend Shared ReadOnly Property dys As String
        Get
            Return Global.W.ap.dys
        End Get
    End Property
    Friend Shared ReadOnly Property dyu As String
        Get
            Return Global.W.ap.dyu
        End Get
    End Property
    Friend Shared ReadOnly Property eez As String
        Get
            Return Global.W.ap.eez
        End Get
    End Property
    Friend Shared ReadOnly Property egl As String
        Get
            Return Global.W.ap.egl
        End Get
    End Property
    Friend Shared ReadOnly Property egn As String
        Get
            Return Global.W.ap.egn
        End Get
    End Property
    Friend Shared ReadOnly Property egp As String
        Get
            Return Global.W.ap.egp
        End Get
    End Property
    Friend Shared ReadOnly Property egs As String
        Get
            Return Global.W.ap.egs
        End Get
    End Property
    Friend Shared ReadOnly Property ehk As String
        Get
            Return Global.W.ap.ehk
        End Get
    End Property
    Friend Shared ReadOnly Property erb As String
        Get
            Return Global.W.ap.erb
        End Get
    End Property
    Friend Shared ReadOnly Property ere As String
        Get
            Return Global.W.ap.ere
        End Get
    End Property
    Friend Shared ReadOnly Property erx As String
        Get
            Return Global.W.ap.erx
        End Get
    End Property
    Friend Shared ReadOnly Property evt As String
        Get
            Return Global.W.ap.evt
        End Get
    End Property
    Friend Shared ReadOnly Property evu As String
        Get
            Return Global.W.ap.evu
        End Get
    End Property
    Friend Shared ReadOnly Property evv As String
        Get
            Return Global.W.ap.evv
        End Get
    End Property
    Friend Shared ReadOnly Property evw As String
        Get
            Return Global.W.ap.evw
        End Get
    End Property
    Friend Shared ReadOnly Property evx As String
        Get
            Return Global.W.ap.evx
        End Get
    End Property
    Friend Shared ReadOnly Property evy As String
        Get
            Return Global.W.ap.evy
        End Get
    End Property
    Friend Shared ReadOnly Property evz As String
        Get
            Return Global.W.ap.evz
        End Get
    End Property
    Friend Shared ReadOnly Property ewa As String
        Get
            Return Global.W.ap.ewa
        End Get
    End Property
    ''' <summary>
    ''' The ew… run has gaps; for example, there is no ewf, ewg, ewj, ewk or ewr, so a reference to
    ''' one of those through GS does not compile.
    ''' </summary>
    Friend Shared ReadOnly Property ewb As String
        Get
            Return Global.W.ap.ewb
        End Get
    End Property
    Friend Shared ReadOnly Property ewc As String
        Get
            Return Global.W.ap.ewc
        End Get
    End Property
    Friend Shared ReadOnly Property ewd As String
        Get
            Return Global.W.ap.ewd
        End Get
    End Property
    Friend Shared ReadOnly Property ewe As String
        Get
            Return Global.W.ap.ewe
        End Get
    End Property
    Friend Shared ReadOnly Property ewh As String
        Get
            Return Global.W.ap.ewh
        End Get
    End Property
    Friend Shared ReadOnly Property ewi As String
        Get
            Return Global.W.ap.ewi
        End Get
    End Property
    Friend Shared ReadOnly Property ewl As String
        Get
            Return Global.W.ap.ewl
        End Get
    End Property
    Friend Shared ReadOnly Property ewm As String
        Get
            Return Global.W.ap.ewm
        End Get
    End Property
    Friend Shared ReadOnly Property ewn As String
        Get
            Return Global.W.ap.ewn
        End Get
    End Property
    Friend Shared ReadOnly Property ewo As String
        Get
            Return Global.W.ap.ewo
        End Get
    End Property
    Friend Shared ReadOnly Property ewp As String
        Get
            Return Global.W.ap.ewp
        End Get
    End Property
    Friend Shared ReadOnly Property ewq As String
        Get
            Return Global.W.ap.ewq
        End Get
    End Property
    Friend Shared ReadOnly Property ews As String
        Get
            Return Global.W.ap.ews
        End Get
    End Property
    Friend Shared ReadOnly Property ewx As String
        Get
            Return Global.W.ap.ewx
        End Get
    End Property
    Friend Shared ReadOnly Property ewy As String
        Get
            Return Global.W.ap.ewy
        End Get
    End Property
    Friend Shared ReadOnly Property ewz As String
        Get
            Return Global.W.ap.ewz
        End Get
    End Property
    Friend Shared ReadOnly Property exa As String
        Get
            Return Global.W.ap.exa
        End Get
    End Property
    Friend Shared ReadOnly Property exb As String
        Get
            Return Global.W.ap.exb
        End Get
    End Property
    Friend Shared ReadOnly Property exc As String
        Get
            Return Global.W.ap.exc
        End Get
    End Property
    Friend Shared ReadOnly Property exd As String
        Get
            Return Global.W.ap.exd
        End Get
    End Property
    ''' <summary>
    ''' After exd the list jumps straight to exr, so no ex… names between them are available through
    ''' GS.
    ''' </summary>
    Friend Shared ReadOnly Property exr As String
        Get
            Return Global.W.ap.exr
        End Get
    End Property
    Friend Shared ReadOnly Property exs As String
        Get
            Return Global.W.ap.exs
        End Get
    End Property
    Friend Shared ReadOnly Property ext As String
        Get
            Return Global.W.ap.ext
        End Get
    End Property
    Friend Shared ReadOnly Property exu As String
        Get
            Return Global.W.ap.exu
        End Get
    End Property
    Friend Shared ReadOnly Property exv As String
        Get
            Return Global.W.ap.exv
        End Get
    End Property
    Friend Shared ReadOnly Property exw As String
        Get
            Return Global.W.ap.exw
        End Get
    End Property
    Friend Shared ReadOnly Property exx As String
        Get
            Return Global.W.ap.exx
        End Get
    End Property
    Friend Shared ReadOnly Property exy As String
        Get
            Return Global.W.ap.exy
        End Get
    End Property
    Friend Shared ReadOnly Property exz As String
        Get
            Return Global.W.ap.exz
        End Get
    End Property
End Class

