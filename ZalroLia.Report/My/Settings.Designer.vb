' The report program's own settings: the connection string that its TableAdapters read
' (|DataDirectory| is the program's folder, where the main program keeps the database).
Namespace My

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
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\QUAVORO-Manager.mdb;Jet O"& _ 
            "LEDB:Database Password=YOUR_DB_PASSWORD;")>  _
        Public ReadOnly Property QUAVORO_ManagerConnectionString() As String
            Get
                Return CType(Me("QUAVORO_ManagerConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace
