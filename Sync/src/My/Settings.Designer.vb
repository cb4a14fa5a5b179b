Option Strict On
Option Explicit On

Namespace My

    ' The program's user settings: the connection method last chosen, which SyncForm saves when the program exits.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property UltimoMetodoConexionUsado() As Integer
            Get
                Return CType(Me("UltimoMetodoConexionUsado"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("UltimoMetodoConexionUsado") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Sync.My.MySettings
            Get
                Return Global.Sync.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
