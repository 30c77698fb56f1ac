Namespace My

    ''' <summary>
    ''' The project's application settings. The endpoint of the Send service is an
    ''' application-scoped setting of the web-service URL kind; a caller overrides it in the
    ''' applicationSettings section of its own app.config.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/Send.asmx")>  _
        Public ReadOnly Property GaldeVio_de_smscreator_soap_Send() As String
            Get
                Return CType(Me("GaldeVio_de_smscreator_soap_Send"),String)
            End Get
        End Property
    End Class
End Namespace
