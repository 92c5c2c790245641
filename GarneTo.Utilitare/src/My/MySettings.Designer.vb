Option Strict On
Option Explicit On

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Me("ConexiuneDB") = clsSchimbaCnnString.BuildConnectionString()
        End Sub

        Private Sub MySettings_PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
            If e.PropertyName = "Conex" Then
                Me("ConexiuneDB") = My.Settings.Conex
            End If
        End Sub
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server1.example\sqlexpress;Initial Catalog=MainTrial#3.8.0.(C107).0;Integra"& _ 
            "ted Security=True")>  _
        Public Property Conex() As String
            Get
                Return CType(Me("Conex"),String)
            End Get
            Set
                Me("Conex") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server1.example\sqlexpress;Initial Catalog=MainTrial#3.8.0.(C107).0;Integra"& _ 
            "ted Security=True")>  _
        Public ReadOnly Property MainTrial_3_8_0__C107__0ConnectionString() As String
            Get
                Return CType(Me("MainTrial_3_8_0__C107__0ConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server1.example\sqlexpress;Initial Catalog=MainTrial#3.8.0.(C107).0;Integra"& _ 
            "ted Security=True")>  _
        Public ReadOnly Property MainTrial_3_8_0__C107__0ConnectionString1() As String
            Get
                Return CType(Me("MainTrial_3_8_0__C107__0ConnectionString1"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server2.example\GARNETO;Initial Catalog=a;Integrated Security=True")>  _
        Public ReadOnly Property ConexiuneDB() As String
            Get
                Return CType(Me("ConexiuneDB"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server3.example\GARNETO;Initial Catalog=sd;Integrated Security=True")>  _
        Public ReadOnly Property sdConnectionString() As String
            Get
                Return CType(Me("sdConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server3.example\GARNETO;Initial Catalog=""test addexpert"";Integrated Securit"& _ 
            "y=True")>  _
        Public ReadOnly Property test_addexpertConnectionString() As String
            Get
                Return CType(Me("test_addexpertConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server4.example\GARNETO;Initial Catalog=""test centralizatoare decont"";Int"& _ 
            "egrated Security=True")>  _
        Public ReadOnly Property test_centralizatoare_decontConnectionString() As String
            Get
                Return CType(Me("test_centralizatoare_decontConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=server4.example\GARNETO;Initial Catalog=""2_Baza_SE2#3.9 SP44.0"";Integrat"& _ 
            "ed Security=True")>  _
        Public ReadOnly Property _2_Baza_SE2_3_9_SP44_0ConnectionString() As String
            Get
                Return CType(Me("_2_Baza_SE2_3_9_SP44_0ConnectionString"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
