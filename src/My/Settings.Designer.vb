
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0"),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14333;User ID=sa;Password=sa;Encrypt=false")>
        Public ReadOnly Property Baglanti() As String
            Get
                Return CType(Me("Baglanti"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ERPMASTER")>
        Public ReadOnly Property MasterName() As String
            Get
                Return CType(Me("MasterName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("SIRKET01")>
        Public ReadOnly Property SirketName() As String
            Get
                Return CType(Me("SirketName"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ADMIN")>
        Public ReadOnly Property KulKod() As String
            Get
                Return CType(Me("KulKod"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1234")>
        Public ReadOnly Property KulSifre() As String
            Get
                Return CType(Me("KulSifre"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Layout")>
        Public ReadOnly Property LayoutPath() As String
            Get
                Return CType(Me("LayoutPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Dizayn")>
        Public ReadOnly Property DizaynPath() As String
            Get
                Return CType(Me("DizaynPath"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://www.tcmb.gov.tr/kurlar/today.xml")>
        Public ReadOnly Property DovizKurlariAdres() As String
            Get
                Return CType(Me("DovizKurlariAdres"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.AllaRex.My.MySettings
            Get
                Return Global.AllaRex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
