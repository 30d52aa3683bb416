Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Mono's Upgrade, with no earlier version to take values from, saves every setting not yet saved as an
        'empty value, which a string setting then keeps: such a setting gets its default back.
        Public Overrides Sub Upgrade()
            MyBase.Upgrade()
            For Each setting As Global.System.Configuration.SettingsProperty In Me.Properties
                If setting.PropertyType Is GetType(String) AndAlso CStr(Me(setting.Name)) = "" Then Me(setting.Name) = setting.DefaultValue
            Next
        End Sub

        'Mono saves a setting that still has its default value as an empty value: such a value is set
        'to itself first, so that its own value is saved.
        Public Overrides Sub Save()
            For Each setting As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                If setting.UsingDefaultValue Then setting.PropertyValue = setting.PropertyValue
            Next
            MyBase.Save()
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FunzionalitaRete() As Boolean
            Get
                Return CType(Me("FunzionalitaRete"),Boolean)
            End Get
            Set
                Me("FunzionalitaRete") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("01/01/0001 00:00:00")>  _
        Public Property DataPrimoAvvio() As Date
            Get
                Return CType(Me("DataPrimoAvvio"),Date)
            End Get
            Set
                Me("DataPrimoAvvio") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Settimana lavorativa")>  _
        Public Property SetDefaultView() As String
            Get
                Return CType(Me("SetDefaultView"),String)
            End Get
            Set
                Me("SetDefaultView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30 minuti")>  _
        Public Property SetDefaultTimeScale() As String
            Get
                Return CType(Me("SetDefaultTimeScale"),String)
            End Get
            Set
                Me("SetDefaultTimeScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VisualizzaLunedi() As Boolean
            Get
                Return CType(Me("VisualizzaLunedi"),Boolean)
            End Get
            Set
                Me("VisualizzaLunedi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VisualizzaMartedi() As Boolean
            Get
                Return CType(Me("VisualizzaMartedi"),Boolean)
            End Get
            Set
                Me("VisualizzaMartedi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VisualizzaMercoledi() As Boolean
            Get
                Return CType(Me("VisualizzaMercoledi"),Boolean)
            End Get
            Set
                Me("VisualizzaMercoledi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VisualizzaGiovedi() As Boolean
            Get
                Return CType(Me("VisualizzaGiovedi"),Boolean)
            End Get
            Set
                Me("VisualizzaGiovedi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property VisualizzaVenerdi() As Boolean
            Get
                Return CType(Me("VisualizzaVenerdi"),Boolean)
            End Get
            Set
                Me("VisualizzaVenerdi") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VisualizzaSabato() As Boolean
            Get
                Return CType(Me("VisualizzaSabato"),Boolean)
            End Get
            Set
                Me("VisualizzaSabato") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VisualizzaDomenica() As Boolean
            Get
                Return CType(Me("VisualizzaDomenica"),Boolean)
            End Get
            Set
                Me("VisualizzaDomenica") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("08:00:00")>  _
        Public Property StartHourWork() As Global.System.TimeSpan
            Get
                Return CType(Me("StartHourWork"),Global.System.TimeSpan)
            End Get
            Set
                Me("StartHourWork") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("18:00:00")>  _
        Public Property EndHourWork() As Global.System.TimeSpan
            Get
                Return CType(Me("EndHourWork"),Global.System.TimeSpan)
            End Get
            Set
                Me("EndHourWork") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ViewOnlyWorkHours() As Boolean
            Get
                Return CType(Me("ViewOnlyWorkHours"),Boolean)
            End Get
            Set
                Me("ViewOnlyWorkHours") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NomeLicenzatario() As String
            Get
                Return CType(Me("NomeLicenzatario"),String)
            End Get
            Set
                Me("NomeLicenzatario") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NumeroLicenza() As String
            Get
                Return CType(Me("NumeroLicenza"),String)
            End Get
            Set
                Me("NumeroLicenza") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Attivo() As Boolean
            Get
                Return CType(Me("Attivo"),Boolean)
            End Get
            Set
                Me("Attivo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LimiteDiInserimentoRaggiunto() As Integer
            Get
                Return CType(Me("LimiteDiInserimentoRaggiunto"),Integer)
            End Get
            Set
                Me("LimiteDiInserimentoRaggiunto") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMSServiceUsername() As String
            Get
                Return CType(Me("SMSServiceUsername"),String)
            End Get
            Set
                Me("SMSServiceUsername") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMSServicePassword() As String
            Get
                Return CType(Me("SMSServicePassword"),String)
            End Get
            Set
                Me("SMSServicePassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property SMSServiceSender() As String
            Get
                Return CType(Me("SMSServiceSender"),String)
            End Get
            Set
                Me("SMSServiceSender") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Gentile {Nominativo}, le ricordiamo l'appuntamento del {giorno_App} alle ore {ora_App}.")>  _
        Public Property MessageText() As String
            Get
                Return CType(Me("MessageText"),String)
            End Get
            Set
                Me("MessageText") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MustUpgrade() As Boolean
            Get
                Return CType(Me("MustUpgrade"),Boolean)
            End Get
            Set
                Me("MustUpgrade") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property iPlanningDBConnectionString() As String
            Get
                Return CType(Me("iPlanningDBConnectionString"),String)
            End Get
            Set
                Me("iPlanningDBConnectionString") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CustomReportPath() As String
            Get
                Return CType(Me("CustomReportPath"),String)
            End Get
            Set
                Me("CustomReportPath") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.iPlanning.My.MySettings
            Get
                Return Global.iPlanning.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
