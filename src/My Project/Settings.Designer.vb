Namespace My

    ''' <summary>The program's settings, read from ValneFen.exe.config (app.config).</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default] As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(),
         Global.System.Configuration.DefaultSettingValue("Data Source=127.0.0.1,1433;Initial Catalog=VALNEFEN;User ID=sa;Password=ValneFen1;Encrypt=False")>
        Public ReadOnly Property BaglantiCumlesi As String
            Get
                Return CType(Me("BaglantiCumlesi"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), Global.System.Configuration.DefaultSettingValue("VALNEFEN")>
        Public ReadOnly Property SirketName As String
            Get
                Return CType(Me("SirketName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), Global.System.Configuration.DefaultSettingValue("ADMIN")>
        Public ReadOnly Property KulKod As String
            Get
                Return CType(Me("KulKod"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), Global.System.Configuration.DefaultSettingValue("Layout")>
        Public ReadOnly Property LayoutPath As String
            Get
                Return CType(Me("LayoutPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), Global.System.Configuration.DefaultSettingValue("ValneFen Finans Planı")>
        Public ReadOnly Property ApplicationName As String
            Get
                Return CType(Me("ApplicationName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSetting(), Global.System.Configuration.DefaultSettingValue("Kurlar/today.xml")>
        Public ReadOnly Property DovizKurAdresi As String
            Get
                Return CType(Me("DovizKurAdresi"), String)
            End Get
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property

    End Module

End Namespace
