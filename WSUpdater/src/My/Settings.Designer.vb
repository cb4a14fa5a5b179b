Option Strict On
Option Explicit On

Namespace My

    'The settings of WSUpdater: the address of the update web service, read by Actualizador.New.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/Sinergia/WSActualizador.asmx")>
        Public ReadOnly Property Actualizador_WSUpdater_Actualizador() As String
            Get
                Return CType(Me("Actualizador_WSUpdater_Actualizador"), String)
            End Get
        End Property
    End Class
End Namespace
