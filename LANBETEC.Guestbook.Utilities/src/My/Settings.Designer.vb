Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8090/pswin/SMSService.asmx")>  _
        Public ReadOnly Property LANBETEC_Guestbook_Utilities_com_pswin_secure_SMSService() As String
            Get
                Return CType(Me("LANBETEC_Guestbook_Utilities_com_pswin_secure_SMSService"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8090/sendega/Content.asmx")>  _
        Public ReadOnly Property LANBETEC_Guestbook_Utilities_com_sendega_smsc_Content() As String
            Get
                Return CType(Me("LANBETEC_Guestbook_Utilities_com_sendega_smsc_Content"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8090/intelesms/SMSgateway.asmx")>  _
        Public ReadOnly Property LANBETEC_Guestbook_Utilities_no_intelesms_smsgw_SMS_x0020_gateway() As String
            Get
                Return CType(Me("LANBETEC_Guestbook_Utilities_no_intelesms_smsgw_SMS_x0020_gateway"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8090/telefonkatalogen/SendSms")>  _
        Public ReadOnly Property LANBETEC_Guestbook_Utilities_no_telefonkatalogen_bedrift_SendSms() As String
            Get
                Return CType(Me("LANBETEC_Guestbook_Utilities_no_telefonkatalogen_bedrift_SendSms"),String)
            End Get
        End Property
    End Class
End Namespace
