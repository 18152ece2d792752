Namespace My

    ''' <summary>
    ''' The addresses of the web services; app.config may override these defaults, which point at
    ''' the stand-in server on this machine.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/Root/WsServer.asmx")> _
        Public ReadOnly Property FennoNex_WsRoot_WsServer() As String
            Get
                Return CType(Me("FennoNex_WsRoot_WsServer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/Mxuser/WsCom.asmx")> _
        Public ReadOnly Property FennoNex_WsChild_WsCom() As String
            Get
                Return CType(Me("FennoNex_WsChild_WsCom"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/Mxuser/WsCom.asmx")> _
        Public ReadOnly Property FennoNex_WsFile_WsCom() As String
            Get
                Return CType(Me("FennoNex_WsFile_WsCom"), String)
            End Get
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.FennoNex.My.MySettings
            Get
                Return Global.FennoNex.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
