Namespace My

    ''' <summary>
    ''' The library's settings; FetchAcnts_webref1_WebService is the web service's address.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the one shared instance so that reads and writes of its settings are
        ''' serialized across threads; Default and My.Settings both hand out this same object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <System.Configuration.ApplicationScopedSettingAttribute(),  _
         System.Configuration.SpecialSettingAttribute(System.Configuration.SpecialSetting.WebServiceUrl),  _
         System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/WebService.asmx")>  _
        Public ReadOnly Property FetchAcnts_webref1_WebService() As String
            Get
                ' Looks the value up by setting name through the base class indexer: the
                ' configured address if the application configuration has one, or else the address
                ' in DefaultSettingValue.
                Return CType(Me("FetchAcnts_webref1_WebService"),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings directly, without naming this module.
    ''' </summary>
    <Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
