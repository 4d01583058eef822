Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' One shared instance, created once and wrapped by Synchronized, so all code reads and
        ''' writes the same settings with thread access serialized.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)

        ' The local folder that stands for \\Servidor\Ralnenex.Net\Bases, relative to the program.
        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("Bases")>
        Public Property Bases() As String
            Get
                ' Until a user value is saved, the indexer yields the default text Bases.
                Return CType(Me("Bases"), String)
            End Get
            Set
                Me("Bases") = Value
            End Set
        End Property
    End Class

    <HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                ' My.Settings hands out that same shared instance.
                Return MySettings.Default
            End Get
        End Property
    End Module

End Namespace
