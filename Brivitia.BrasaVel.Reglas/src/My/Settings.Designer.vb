Namespace My

    ''' <summary>
    ''' Brivitia.BrasaVel.Reglas's settings: the address of the tax authority's login service (WSAA). The shipped value
    ''' points at the stand-in on this machine (stubs/Afip).
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8095/ws/services/LoginCms")>  _
        Public ReadOnly Property Brivitia_Reglas_WSAA_LoginCMSService() As String
            Get
                Return CType(Me("Brivitia_Reglas_WSAA_LoginCMSService"),String)
            End Get
        End Property
    End Class
End Namespace
