Option Strict On
Option Explicit On

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        'The settings are added at run time (Empieza.AddProperty), so the provider they use is added here.
        Public Sub New()
            Dim provider As New Global.System.Configuration.LocalFileSettingsProvider()
            provider.Initialize("LocalFileSettingsProvider", Nothing)
            Me.Providers.Add(provider)
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.RehabilitacionBC3.My.MySettings
            Get
                Return Global.RehabilitacionBC3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
