Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' MainWrk's settings: the connection strings the TableAdapters open when the caller sets no
    ''' Connection of its own (callers set it from PubObjDB). Both point at the local database made
    ''' from db/schema.sql; an application's config file may override them.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("User=SYSDBA;Password=masterkey;Database=/var/lib/firebird/3.0/data/MELDERIO.FDB;DataSource=127.0.0.1;Port=3050;Dialect=3;Charset=UTF8")>
        Public ReadOnly Property F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString() As String
            Get
                Return CType(Me("F__Projects_MeldeRio_en_US_vs2005_MeldeRio_bin_MeldeRio_MeldeRio_v1_0_0_0_Data_Database_fdbConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("User=SYSDBA;Password=masterkey;Database=/var/lib/firebird/3.0/data/MELDERIO.FDB;DataSource=127.0.0.1;Port=3050;Dialect=3;Charset=UTF8")>
        Public ReadOnly Property ConnectionString2() As String
            Get
                Return CType(Me("ConnectionString2"), String)
            End Get
        End Property
    End Class
End Namespace
