Namespace My
    
    ''' <summary>
    ''' The library's application settings. Under Mono they are read from the entry assembly's
    ''' .config, section applicationSettings / WindowsApplication1.WfpNetService.My.MySettings.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://192.168.0.1/WfpNetService/WfpNetService.asmx")> _
        Public ReadOnly Property SyncMVNetLogistik_WfpNetService_WfpNetService() As String
            Get
                Return CType(Me("SyncMVNetLogistik_WfpNetService_WfpNetService"), String)
            End Get
        End Property
    End Class
End Namespace
