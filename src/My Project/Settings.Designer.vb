Option Strict Off
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbhost.example\INSTANCE1;Initial Catalog=NORVOVIKArmory;Persist Security Info=True;User ID=dbuser")>  _
        Public ReadOnly Property NORVOVIKArmorySourceConnectionString() As String
            Get
                Return CType(Me("NORVOVIKArmorySourceConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=dbhost.example\SQLEXPRESS;Initial Catalog=NORVOVIKArmory;Persist Security Info=True;User ID=dbuser")>  _
        Public ReadOnly Property NORVOVIKArmoryDestConnection() As String
            Get
                Return CType(Me("NORVOVIKArmoryDestConnection"), String)
            End Get
        End Property
    End Class
End Namespace
