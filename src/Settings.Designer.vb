Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings. ListAddress is the address of the editor list; ObteZa.exe.config can
    ''' point it elsewhere, such as a local server.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://launcher.example/editors.txt")>
        Public ReadOnly Property ListAddress() As String
            Get
                Return CType(Me("ListAddress"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ObteZa.My.MySettings
            Get
                Return Global.ObteZa.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
