Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PORTACOM() As String
            Get
                Return CType(Me("PORTACOM"),String)
            End Get
            Set
                Me("PORTACOM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PRODOTTO() As String
            Get
                Return CType(Me("PRODOTTO"),String)
            End Get
            Set
                Me("PRODOTTO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_DM() As String
            Get
                Return CType(Me("NSERIE_DM"),String)
            End Get
            Set
                Me("NSERIE_DM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_DTS() As String
            Get
                Return CType(Me("NSERIE_DTS"),String)
            End Get
            Set
                Me("NSERIE_DTS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DTS300_FILE() As String
            Get
                Return CType(Me("DTS300_FILE"),String)
            End Get
            Set
                Me("DTS300_FILE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_DM4() As String
            Get
                Return CType(Me("NSERIE_DM4"),String)
            End Get
            Set
                Me("NSERIE_DM4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DM204_FILE() As String
            Get
                Return CType(Me("DM204_FILE"),String)
            End Get
            Set
                Me("DM204_FILE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_DM2() As String
            Get
                Return CType(Me("NSERIE_DM2"),String)
            End Get
            Set
                Me("NSERIE_DM2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("60")>  _
        Public Property DACL() As String
            Get
                Return CType(Me("DACL"),String)
            End Get
            Set
                Me("DACL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("360")>  _
        Public Property DACM() As String
            Get
                Return CType(Me("DACM"),String)
            End Get
            Set
                Me("DACM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("760")>  _
        Public Property DACH() As String
            Get
                Return CType(Me("DACH"),String)
            End Get
            Set
                Me("DACH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL() As String
            Get
                Return CType(Me("FILE_COLL"),String)
            End Get
            Set
                Me("FILE_COLL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL_DTS() As String
            Get
                Return CType(Me("FILE_COLL_DTS"),String)
            End Get
            Set
                Me("FILE_COLL_DTS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_IFIF() As String
            Get
                Return CType(Me("NSERIE_IFIF"),String)
            End Get
            Set
                Me("NSERIE_IFIF") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("400")>  _
        Public Property THR_15L() As String
            Get
                Return CType(Me("THR_15L"),String)
            End Get
            Set
                Me("THR_15L") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("465")>  _
        Public Property THR_15H() As String
            Get
                Return CType(Me("THR_15H"),String)
            End Get
            Set
                Me("THR_15H") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255")>  _
        Public Property A0DB() As String
            Get
                Return CType(Me("A0DB"),String)
            End Get
            Set
                Me("A0DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("205")>  _
        Public Property A1DB() As String
            Get
                Return CType(Me("A1DB"),String)
            End Get
            Set
                Me("A1DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("195")>  _
        Public Property A2DB() As String
            Get
                Return CType(Me("A2DB"),String)
            End Get
            Set
                Me("A2DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("185")>  _
        Public Property A3DB() As String
            Get
                Return CType(Me("A3DB"),String)
            End Get
            Set
                Me("A3DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("175")>  _
        Public Property A4DB() As String
            Get
                Return CType(Me("A4DB"),String)
            End Get
            Set
                Me("A4DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("164")>  _
        Public Property A5DB() As String
            Get
                Return CType(Me("A5DB"),String)
            End Get
            Set
                Me("A5DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("158")>  _
        Public Property A6DB() As String
            Get
                Return CType(Me("A6DB"),String)
            End Get
            Set
                Me("A6DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("151")>  _
        Public Property A7DB() As String
            Get
                Return CType(Me("A7DB"),String)
            End Get
            Set
                Me("A7DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("145")>  _
        Public Property A8DB() As String
            Get
                Return CType(Me("A8DB"),String)
            End Get
            Set
                Me("A8DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("138")>  _
        Public Property A9DB() As String
            Get
                Return CType(Me("A9DB"),String)
            End Get
            Set
                Me("A9DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("132")>  _
        Public Property A10DB() As String
            Get
                Return CType(Me("A10DB"),String)
            End Get
            Set
                Me("A10DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property A11DB() As String
            Get
                Return CType(Me("A11DB"),String)
            End Get
            Set
                Me("A11DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("124")>  _
        Public Property A12DB() As String
            Get
                Return CType(Me("A12DB"),String)
            End Get
            Set
                Me("A12DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("120")>  _
        Public Property A13DB() As String
            Get
                Return CType(Me("A13DB"),String)
            End Get
            Set
                Me("A13DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("116")>  _
        Public Property A14DB() As String
            Get
                Return CType(Me("A14DB"),String)
            End Get
            Set
                Me("A14DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("112")>  _
        Public Property A15DB() As String
            Get
                Return CType(Me("A15DB"),String)
            End Get
            Set
                Me("A15DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("110")>  _
        Public Property A16DB() As String
            Get
                Return CType(Me("A16DB"),String)
            End Get
            Set
                Me("A16DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("108")>  _
        Public Property A17DB() As String
            Get
                Return CType(Me("A17DB"),String)
            End Get
            Set
                Me("A17DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("106")>  _
        Public Property A18DB() As String
            Get
                Return CType(Me("A18DB"),String)
            End Get
            Set
                Me("A18DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("104")>  _
        Public Property A19DB() As String
            Get
                Return CType(Me("A19DB"),String)
            End Get
            Set
                Me("A19DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("102")>  _
        Public Property A20DB() As String
            Get
                Return CType(Me("A20DB"),String)
            End Get
            Set
                Me("A20DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("NULL")>  _
        Public Property FILE_COLL_SAT32() As String
            Get
                Return CType(Me("FILE_COLL_SAT32"),String)
            End Get
            Set
                Me("FILE_COLL_SAT32") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SAT32_avanti() As Boolean
            Get
                Return CType(Me("SAT32_avanti"),Boolean)
            End Get
            Set
                Me("SAT32_avanti") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SAT32_audio() As Boolean
            Get
                Return CType(Me("SAT32_audio"),Boolean)
            End Get
            Set
                Me("SAT32_audio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SAT32_strum() As Boolean
            Get
                Return CType(Me("SAT32_strum"),Boolean)
            End Get
            Set
                Me("SAT32_strum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("true")>  _
        Public Property SAT32_nserie() As String
            Get
                Return CType(Me("SAT32_nserie"),String)
            End Get
            Set
                Me("SAT32_nserie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("101")>  _
        Public Property A21DB() As String
            Get
                Return CType(Me("A21DB"),String)
            End Get
            Set
                Me("A21DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property A22DB() As String
            Get
                Return CType(Me("A22DB"),String)
            End Get
            Set
                Me("A22DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("99")>  _
        Public Property A23DB() As String
            Get
                Return CType(Me("A23DB"),String)
            End Get
            Set
                Me("A23DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("98")>  _
        Public Property A24DB() As String
            Get
                Return CType(Me("A24DB"),String)
            End Get
            Set
                Me("A24DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("97")>  _
        Public Property A25DB() As String
            Get
                Return CType(Me("A25DB"),String)
            End Get
            Set
                Me("A25DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("96")>  _
        Public Property A26DB() As String
            Get
                Return CType(Me("A26DB"),String)
            End Get
            Set
                Me("A26DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("95")>  _
        Public Property A27DB() As String
            Get
                Return CType(Me("A27DB"),String)
            End Get
            Set
                Me("A27DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("94")>  _
        Public Property A28DB() As String
            Get
                Return CType(Me("A28DB"),String)
            End Get
            Set
                Me("A28DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("93")>  _
        Public Property A29DB() As String
            Get
                Return CType(Me("A29DB"),String)
            End Get
            Set
                Me("A29DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("92")>  _
        Public Property A30DB() As String
            Get
                Return CType(Me("A30DB"),String)
            End Get
            Set
                Me("A30DB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("805")>  _
        Public Property OVERCURR() As String
            Get
                Return CType(Me("OVERCURR"),String)
            End Get
            Set
                Me("OVERCURR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1:8087")>  _
        Public Property IP_FIELD() As String
            Get
                Return CType(Me("IP_FIELD"),String)
            End Get
            Set
                Me("IP_FIELD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property nTENT() As String
            Get
                Return CType(Me("nTENT"),String)
            End Get
            Set
                Me("nTENT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NSERIE_DSP() As String
            Get
                Return CType(Me("NSERIE_DSP"),String)
            End Get
            Set
                Me("NSERIE_DSP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property COLL_CB_AVANTI() As Boolean
            Get
                Return CType(Me("COLL_CB_AVANTI"),Boolean)
            End Get
            Set
                Me("COLL_CB_AVANTI") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property COLL_CB_DEBUG() As Boolean
            Get
                Return CType(Me("COLL_CB_DEBUG"),Boolean)
            End Get
            Set
                Me("COLL_CB_DEBUG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property COLL_CB_AUDIO() As Boolean
            Get
                Return CType(Me("COLL_CB_AUDIO"),Boolean)
            End Get
            Set
                Me("COLL_CB_AUDIO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property COLL_CB_STRUM() As Boolean
            Get
                Return CType(Me("COLL_CB_STRUM"),Boolean)
            End Get
            Set
                Me("COLL_CB_STRUM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL_DSP() As String
            Get
                Return CType(Me("FILE_COLL_DSP"),String)
            End Get
            Set
                Me("FILE_COLL_DSP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property COLL_USB() As String
            Get
                Return CType(Me("COLL_USB"),String)
            End Get
            Set
                Me("COLL_USB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
        Public Property COLL_IP_SPECTRUM() As String
            Get
                Return CType(Me("COLL_IP_SPECTRUM"),String)
            End Get
            Set
                Me("COLL_IP_SPECTRUM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
        Public Property COLL_IP_NETWORK() As String
            Get
                Return CType(Me("COLL_IP_NETWORK"),String)
            End Get
            Set
                Me("COLL_IP_NETWORK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1:8087")>  _
        Public Property COLL_IP_FIELD() As String
            Get
                Return CType(Me("COLL_IP_FIELD"),String)
            End Get
            Set
                Me("COLL_IP_FIELD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property COLL_AUDIO_STEP() As String
            Get
                Return CType(Me("COLL_AUDIO_STEP"),String)
            End Get
            Set
                Me("COLL_AUDIO_STEP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property COLL_AUDIO_END() As String
            Get
                Return CType(Me("COLL_AUDIO_END"),String)
            End Get
            Set
                Me("COLL_AUDIO_END") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BATCH_FLASHCAT() As String
            Get
                Return CType(Me("BATCH_FLASHCAT"),String)
            End Get
            Set
                Me("BATCH_FLASHCAT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BATCH_PICKIT() As String
            Get
                Return CType(Me("BATCH_PICKIT"),String)
            End Get
            Set
                Me("BATCH_PICKIT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL_PWM() As String
            Get
                Return CType(Me("FILE_COLL_PWM"),String)
            End Get
            Set
                Me("FILE_COLL_PWM") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL_STORICO() As String
            Get
                Return CType(Me("FILE_COLL_STORICO"),String)
            End Get
            Set
                Me("FILE_COLL_STORICO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FILE_COLL_PRINTER() As String
            Get
                Return CType(Me("FILE_COLL_PRINTER"),String)
            End Get
            Set
                Me("FILE_COLL_PRINTER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property COLL_CB_PRINTER() As Boolean
            Get
                Return CType(Me("COLL_CB_PRINTER"),Boolean)
            End Get
            Set
                Me("COLL_CB_PRINTER") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property COLL_AUDIO_STEPSTOP() As String
            Get
                Return CType(Me("COLL_AUDIO_STEPSTOP"),String)
            End Get
            Set
                Me("COLL_AUDIO_STEPSTOP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property COLL_CHECKPID() As Boolean
            Get
                Return CType(Me("COLL_CHECKPID"),Boolean)
            End Get
            Set
                Me("COLL_CHECKPID") = value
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
        Friend ReadOnly Property Settings() As Global.DORLANIX.My.MySettings
            Get
                Return Global.DORLANIX.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
