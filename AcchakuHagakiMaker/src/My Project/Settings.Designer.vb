Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's settings: the addresses of its web services, which point at this machine.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/WebService/Customer.asmx")> _
        Public ReadOnly Property HansokuDmMaker_WsCustomer_Customer() As String
            Get
                Return CType(Me("HansokuDmMaker_WsCustomer_Customer"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/WebService/Commercial.asmx")> _
        Public ReadOnly Property HansokuDmMaker_WsCommercial_Commercial() As String
            Get
                Return CType(Me("HansokuDmMaker_WsCommercial_Commercial"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost/WebService/AnnaiDM.asmx")> _
        Public ReadOnly Property HansokuDmMaker_WsAnnaiDM_AnnaiDM() As String
            Get
                Return CType(Me("HansokuDmMaker_WsAnnaiDM_AnnaiDM"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.AcchakuHagakiMaker.My.MySettings
            Get
                Return Global.AcchakuHagakiMaker.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
