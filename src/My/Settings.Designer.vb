Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Automatische My.Settings-Speicherung"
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
         Global.System.Configuration.DefaultSettingValueAttribute("0.05")>  _
        Public Property Nebenkostensatz() As Double
            Get
                Return CType(Me("Nebenkostensatz"),Double)
            End Get
            Set
                Me("Nebenkostensatz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property PageBorderLeft() As Double
            Get
                Return CType(Me("PageBorderLeft"),Double)
            End Get
            Set
                Me("PageBorderLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property PageBorderRight() As Double
            Get
                Return CType(Me("PageBorderRight"),Double)
            End Get
            Set
                Me("PageBorderRight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrameSummery() As Boolean
            Get
                Return CType(Me("ShowFrameSummery"),Boolean)
            End Get
            Set
                Me("ShowFrameSummery") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowCurrentFrames() As Boolean
            Get
                Return CType(Me("ShowCurrentFrames"),Boolean)
            End Get
            Set
                Me("ShowCurrentFrames") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrmHonorartafel() As String
            Get
                Return CType(Me("ShowFrmHonorartafel"),String)
            End Get
            Set
                Me("ShowFrmHonorartafel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrmGrundhonorar() As Boolean
            Get
                Return CType(Me("ShowFrmGrundhonorar"),Boolean)
            End Get
            Set
                Me("ShowFrmGrundhonorar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrmLeistungsphasen() As Boolean
            Get
                Return CType(Me("ShowFrmLeistungsphasen"),Boolean)
            End Get
            Set
                Me("ShowFrmLeistungsphasen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ShowFrmAbminderungen() As Boolean
            Get
                Return CType(Me("ShowFrmAbminderungen"),Boolean)
            End Get
            Set
                Me("ShowFrmAbminderungen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrmSonstiges() As Boolean
            Get
                Return CType(Me("ShowFrmSonstiges"),Boolean)
            End Get
            Set
                Me("ShowFrmSonstiges") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowFrmGesamthonorar() As Boolean
            Get
                Return CType(Me("ShowFrmGesamthonorar"),Boolean)
            End Get
            Set
                Me("ShowFrmGesamthonorar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
        Public Property HOAIAusgabe() As Short
            Get
                Return CType(Me("HOAIAusgabe"),Short)
            End Get
            Set
                Me("HOAIAusgabe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property EuroStattDM() As Boolean
            Get
                Return CType(Me("EuroStattDM"),Boolean)
            End Get
            Set
                Me("EuroStattDM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InterPolAufNull() As Boolean
            Get
                Return CType(Me("InterPolAufNull"),Boolean)
            End Get
            Set
                Me("InterPolAufNull") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property HOAITafel() As Short
            Get
                Return CType(Me("HOAITafel"),Short)
            End Get
            Set
                Me("HOAITafel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PrintRW() As Boolean
            Get
                Return CType(Me("PrintRW"),Boolean)
            End Get
            Set
                Me("PrintRW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NKvH() As Short
            Get
                Return CType(Me("NKvH"),Short)
            End Get
            Set
                Me("NKvH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Zellbezug() As Boolean
            Get
                Return CType(Me("Zellbezug"),Boolean)
            End Get
            Set
                Me("Zellbezug") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PrintDate() As Boolean
            Get
                Return CType(Me("PrintDate"),Boolean)
            End Get
            Set
                Me("PrintDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportRWtoWord() As Boolean
            Get
                Return CType(Me("ExportRWtoWord"),Boolean)
            End Get
            Set
                Me("ExportRWtoWord") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportRWtoExcel() As Boolean
            Get
                Return CType(Me("ExportRWtoExcel"),Boolean)
            End Get
            Set
                Me("ExportRWtoExcel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportDate() As Boolean
            Get
                Return CType(Me("ExportDate"),Boolean)
            End Get
            Set
                Me("ExportDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NKaufNachweis() As Boolean
            Get
                Return CType(Me("NKaufNachweis"),Boolean)
            End Get
            Set
                Me("NKaufNachweis") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastfile_01() As String
            Get
                Return CType(Me("lastfile_01"),String)
            End Get
            Set
                Me("lastfile_01") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastfile_02() As String
            Get
                Return CType(Me("lastfile_02"),String)
            End Get
            Set
                Me("lastfile_02") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastfile_03() As String
            Get
                Return CType(Me("lastfile_03"),String)
            End Get
            Set
                Me("lastfile_03") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastfile_04() As String
            Get
                Return CType(Me("lastfile_04"),String)
            End Get
            Set
                Me("lastfile_04") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastfile_05() As String
            Get
                Return CType(Me("lastfile_05"),String)
            End Get
            Set
                Me("lastfile_05") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property PrintProjektangaben() As Boolean
            Get
                Return CType(Me("PrintProjektangaben"),Boolean)
            End Get
            Set
                Me("PrintProjektangaben") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExportProjektangaben() As Boolean
            Get
                Return CType(Me("ExportProjektangaben"),Boolean)
            End Get
            Set
                Me("ExportProjektangaben") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Setting() As Boolean
            Get
                Return CType(Me("Setting"),Boolean)
            End Get
            Set
                Me("Setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SuccessIO() As Date
            Get
                Return CType(Me("SuccessIO"),Date)
            End Get
            Set
                Me("SuccessIO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SuccessStart() As Integer
            Get
                Return CType(Me("SuccessStart"),Integer)
            End Get
            Set
                Me("SuccessStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.19")>  _
        Public Property Mehrwertsteuersatz() As Double
            Get
                Return CType(Me("Mehrwertsteuersatz"),Double)
            End Get
            Set
                Me("Mehrwertsteuersatz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AllowAHO() As Boolean
            Get
                Return CType(Me("AllowAHO"),Boolean)
            End Get
            Set
                Me("AllowAHO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HOAIUseProxy() As Boolean
            Get
                Return CType(Me("HOAIUseProxy"),Boolean)
            End Get
            Set
                Me("HOAIUseProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HOAIProxy() As String
            Get
                Return CType(Me("HOAIProxy"),String)
            End Get
            Set
                Me("HOAIProxy") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8080")>  _
        Public Property HOAIPort() As Short
            Get
                Return CType(Me("HOAIPort"),Short)
            End Get
            Set
                Me("HOAIPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HOAIProxyUserName() As String
            Get
                Return CType(Me("HOAIProxyUserName"),String)
            End Get
            Set
                Me("HOAIProxyUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HOAIProxyPassword() As String
            Get
                Return CType(Me("HOAIProxyPassword"),String)
            End Get
            Set
                Me("HOAIProxyPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HOAIUseProxyRegistration() As Boolean
            Get
                Return CType(Me("HOAIUseProxyRegistration"),Boolean)
            End Get
            Set
                Me("HOAIUseProxyRegistration") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8000/")>  _
        Public Property HOAIUpdateServer() As String
            Get
                Return CType(Me("HOAIUpdateServer"),String)
            End Get
            Set
                Me("HOAIUpdateServer") = value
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
        Friend ReadOnly Property Settings() As Global.HOAI50.My.MySettings
            Get
                Return Global.HOAI50.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
