Namespace My

    ''' <summary>
    ''' The program's settings, read as My.Settings. CUT_MODE is the cut mode that FrmTOPSendServer
    ''' starts with; "ฟรี" is the mode its FormClosing resets to.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ฟรี")> _
        Public Property CUT_MODE() As String
            Get
                Return CType(Me("CUT_MODE"), String)
            End Get
            Set(ByVal value As String)
                Me("CUT_MODE") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.analyze_Lotto2.My.MySettings
            Get
                Return Global.analyze_Lotto2.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
