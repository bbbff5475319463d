Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "15.0.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "Mein Anwendungs-Einstellungsereignis"

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ConfigConnectionString() As String
            Get
                Return CType(Me("ConfigConnectionString"), String)
            End Get
            Set(value As String)
                Me("ConfigConnectionString") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=172.24.12.41\schaum;Initial Catalog=SCHAUM_IID;Persist Security Info=True")> _
        Public ReadOnly Property SCHAUM_IIDConnectionString() As String
            Get
                Return CType(Me("SCHAUM_IIDConnectionString"), String)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
 Global.System.Configuration.UserScopedSettingAttribute(),
 Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Default_Mandant() As String
            Get
                Return CType(Me("Default_Mandant"), String)
            End Get
            Set(value As String)
                Me("Default_Mandant") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
 Global.System.Configuration.UserScopedSettingAttribute(),
 Global.System.Configuration.DefaultSettingValueAttribute("Standard")>
        Public Property Default_Terminart() As String
            Get
                Return CType(Me("Default_Terminart"), String)
            End Get
            Set(value As String)
                Me("Default_Terminart") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ConfigConnStringTorlevik() As String
            Get
                Return CType(Me("ConfigConnStringTorlevik"), String)
            End Get
            Set(value As String)
                Me("ConfigConnStringTorlevik") = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=192.168.13.101;Initial Catalog=CP2DD")>
        Public ReadOnly Property CP2DDConnectionString() As String
            Get
                Return CType(Me("CP2DDConnectionString"), String)
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("172.24.10.18")>
        Public ReadOnly Property LabelPrinter_IP() As String
            Get
                Return CType(Me("LabelPrinter_IP"), String)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=192.168.13.101;Initial Catalog=SCHAUM_IID;Persist Security Info=True")>
        Public ReadOnly Property Abschluss_ConnectionString() As String
            Get
                Return CType(Me("Abschluss_ConnectionString"), String)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=192.168.13.101;Initial Catalog=CP2DD;Persist Security Info=True")>
        Public ReadOnly Property Abschluss_ConnStringTorlevik() As String
            Get
                Return CType(Me("Abschluss_ConnStringTorlevik"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.KommiCollo.My.MySettings
            Get
                Return Global.KommiCollo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
