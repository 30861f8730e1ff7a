Namespace My
    ' Benutzereinstellungen des Programms (My.Settings).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Pfad der zuletzt geladenen Regenspendendatei.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Regenspende() As String
            Get
                Return CType(Me("Regenspende"), String)
            End Get
            Set(value As String)
                Me("Regenspende") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")>
        Friend ReadOnly Property Settings() As Global.BoFlut.My.MySettings
            Get
                Return Global.BoFlut.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
