' My.Resources.Resource1: the font and colour names the screens read from the project's resource entries (Resource1_*).
Namespace Global.ValdaVik.My.Resources

    ''' <summary>
    ''' The two font names are read through the project's Resources class as strings, while the
    ''' colour members go through ColorOf by key name.
    ''' </summary>
    Friend NotInheritable Class Resource1
        Friend Shared ReadOnly Property ms_s_10 As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.Resource1_ms_s_10
            End Get
        End Property
        Friend Shared ReadOnly Property MS_Gothic As String
            Get
                Return Global.ValdaVik.My.Resources.Resources.Resource1_MS_Gothic
            End Get
        End Property
        Private Shared Function ColorOf(name As String) As System.Drawing.Color
            ' Turns the text of the named entry into a Color by name, e.g. an entry holding
            ' WhiteSmoke gives Color.WhiteSmoke. Text that is not a known colour name, such as a
            ' hex code, gives a Color whose ARGB value is 0.
            Return System.Drawing.Color.FromName(Global.ValdaVik.My.Resources.Resources.ResourceManager.GetString(name, Global.ValdaVik.My.Resources.Resources.Culture))
        End Function
        Friend Shared ReadOnly Property BackColor_base_window As System.Drawing.Color
            Get
                ' The key strings are passed literally, so they must match the resource entry
                ' names exactly; a typo is not caught at build time.
                Return ColorOf("Resource1_BackColor_base_window")
            End Get
        End Property
        Friend Shared ReadOnly Property BackColor_base_panel As System.Drawing.Color
            Get
                Return ColorOf("Resource1_BackColor_base_panel")
            End Get
        End Property
        Friend Shared ReadOnly Property CalendarToDefaultBack As System.Drawing.Color
            Get
                Return ColorOf("Resource1_CalendarToDefaultBack")
            End Get
        End Property
    End Class

End Namespace
