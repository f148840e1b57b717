Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property CSRServer() As String
            Get
                Return CType(Me("CSRServer"),String)
            End Get
            Set
                Me("CSRServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CommonServiceRepair")>  _
        Public Property CSRDatabase() As String
            Get
                Return CType(Me("CSRDatabase"),String)
            End Get
            Set
                Me("CSRDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property CSRUser() As String
            Get
                Return CType(Me("CSRUser"),String)
            End Get
            Set
                Me("CSRUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CSRPass() As String
            Get
                Return CType(Me("CSRPass"),String)
            End Get
            Set
                Me("CSRPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property HarmServer() As String
            Get
                Return CType(Me("HarmServer"),String)
            End Get
            Set
                Me("HarmServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HarmonyData")>  _
        Public Property HarmDatabase() As String
            Get
                Return CType(Me("HarmDatabase"),String)
            End Get
            Set
                Me("HarmDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property HarmUser() As String
            Get
                Return CType(Me("HarmUser"),String)
            End Get
            Set
                Me("HarmUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HarmPass() As String
            Get
                Return CType(Me("HarmPass"),String)
            End Get
            Set
                Me("HarmPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property EFACServer() As String
            Get
                Return CType(Me("EFACServer"),String)
            End Get
            Set
                Me("EFACServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EFACS_spoof LIVE")>  _
        Public Property EFACDatabase() As String
            Get
                Return CType(Me("EFACDatabase"),String)
            End Get
            Set
                Me("EFACDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property EFACUser() As String
            Get
                Return CType(Me("EFACUser"),String)
            End Get
            Set
                Me("EFACUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EFACPass() As String
            Get
                Return CType(Me("EFACPass"),String)
            End Get
            Set
                Me("EFACPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property XIQServer() As String
            Get
                Return CType(Me("XIQServer"),String)
            End Get
            Set
                Me("XIQServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("XGardIQ")>  _
        Public Property XIQDatabase() As String
            Get
                Return CType(Me("XIQDatabase"),String)
            End Get
            Set
                Me("XIQDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property XIQUser() As String
            Get
                Return CType(Me("XIQUser"),String)
            End Get
            Set
                Me("XIQUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property XIQPass() As String
            Get
                Return CType(Me("XIQPass"),String)
            End Get
            Set
                Me("XIQPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property DefaultCSRServer() As String
            Get
                Return CType(Me("DefaultCSRServer"),String)
            End Get
            Set
                Me("DefaultCSRServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CommonServiceRepair")>  _
        Public Property DefaultCSRDatabase() As String
            Get
                Return CType(Me("DefaultCSRDatabase"),String)
            End Get
            Set
                Me("DefaultCSRDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property DefaultCSRUser() As String
            Get
                Return CType(Me("DefaultCSRUser"),String)
            End Get
            Set
                Me("DefaultCSRUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DefaultCSRPass() As String
            Get
                Return CType(Me("DefaultCSRPass"),String)
            End Get
            Set
                Me("DefaultCSRPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property DefaultHarmServer() As String
            Get
                Return CType(Me("DefaultHarmServer"),String)
            End Get
            Set
                Me("DefaultHarmServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HarmonyData")>  _
        Public Property DefaultHarmDatabase() As String
            Get
                Return CType(Me("DefaultHarmDatabase"),String)
            End Get
            Set
                Me("DefaultHarmDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property DefaultHarmUser() As String
            Get
                Return CType(Me("DefaultHarmUser"),String)
            End Get
            Set
                Me("DefaultHarmUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DefaultHarmPass() As String
            Get
                Return CType(Me("DefaultHarmPass"),String)
            End Get
            Set
                Me("DefaultHarmPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property DefaultEFACServer() As String
            Get
                Return CType(Me("DefaultEFACServer"),String)
            End Get
            Set
                Me("DefaultEFACServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EFACS_spoof LIVE")>  _
        Public Property DefaultEFACDatabase() As String
            Get
                Return CType(Me("DefaultEFACDatabase"),String)
            End Get
            Set
                Me("DefaultEFACDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property DefaultEFACUser() As String
            Get
                Return CType(Me("DefaultEFACUser"),String)
            End Get
            Set
                Me("DefaultEFACUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DefaultEFACPass() As String
            Get
                Return CType(Me("DefaultEFACPass"),String)
            End Get
            Set
                Me("DefaultEFACPass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("sql01.example\Production")>  _
        Public Property DefaultXIQServer() As String
            Get
                Return CType(Me("DefaultXIQServer"),String)
            End Get
            Set
                Me("DefaultXIQServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("XGardIQ")>  _
        Public Property DefaultXIQDatabase() As String
            Get
                Return CType(Me("DefaultXIQDatabase"),String)
            End Get
            Set
                Me("DefaultXIQDatabase") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("temp")>  _
        Public Property DefaultXIQUser() As String
            Get
                Return CType(Me("DefaultXIQUser"),String)
            End Get
            Set
                Me("DefaultXIQUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DefaultXIQPass() As String
            Get
                Return CType(Me("DefaultXIQPass"),String)
            End Get
            Set
                Me("DefaultXIQPass") = value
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
        Friend ReadOnly Property Settings() As Global.DetectorsPro.My.MySettings
            Get
                Return Global.DetectorsPro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
