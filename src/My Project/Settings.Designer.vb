'------------------------------------------------------------------------------
' The program's settings: colours of the forms and buttons, and the web services' addresses.
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("White")> _
        Public Property Cmd_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Cmd_BackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Cmd_BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("AliceBlue")> _
        Public Property Form_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Form_BackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Form_BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("LightYellow")> _
        Public Property Taghvim_BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("Taghvim_BackColor"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Taghvim_BackColor") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8091/Madad.asmx")> _
        Public ReadOnly Property Renbeno_Web_Madad_Service_Madad() As String
            Get
                Return CType(Me("Renbeno_Web_Madad_Service_Madad"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8092/WS_Data.asmx")> _
        Public ReadOnly Property Renbeno_Sync_Server_WS_Data() As String
            Get
                Return CType(Me("Renbeno_Sync_Server_WS_Data"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Renbeno.My.MySettings
            Get
                Return Global.Renbeno.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
