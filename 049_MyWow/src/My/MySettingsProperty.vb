Namespace My

    ''' <summary>
    ''' My.Settings: the project's settings, MySettings.Default, which MySettings saves on exit.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module
End Namespace
