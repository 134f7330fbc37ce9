' My.Resources.CommonResources: the option dialog's font, button captions, form name and (blank) title.
Namespace Global.ValdaVik.My.Resources
    Partial Friend Class CommonResources
        ''' <summary>
        ''' The MS in this family name is written in full-width letters. That makes it a different
        ''' string from a half-width spelling, so keep it exactly as written.
        ''' </summary>
        Friend Shared ReadOnly Property P_FONT_NAME() As String
            Get
                Return "ＭＳ ゴシック"
            End Get
        End Property
        ''' <summary>
        ''' These OK and Cancel captions carry no key hint, unlike F12 and ESC in Common.
        ''' </summary>
        Friend Shared ReadOnly Property P_BTN_OK() As String
            Get
                Return "OK"
            End Get
        End Property
        Friend Shared ReadOnly Property P_BTN_CANCEL() As String
            Get
                Return "キャンセル"
            End Get
        End Property
        ''' <summary>
        ''' The key name ends in TITLE, but the value is the identifier-like text DialogEtcOption.
        ''' </summary>
        Friend Shared ReadOnly Property M1630_040_TITLE() As String
            Get
                Return "DialogEtcOption"
            End Get
        End Property
        Friend Shared ReadOnly Property P_BTN_BLANK() As String
            Get
                ' 題名なし: ControlBox も無いのでタイトルバーを出さない
                Return ""
            End Get
        End Property
    End Class
End Namespace
