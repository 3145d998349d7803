Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selectaţi fisierul dorit ...")>  _
        Public Property Title() As String
            Get
                Return CType(Me("Title"),String)
            End Get
            Set
                Me("Title") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selectaţi directorul dorit şi apăsaţi butonul OK...")>  _
        Public Property Header() As String
            Get
                Return CType(Me("Header"),String)
            End Get
            Set
                Me("Header") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Introduceţi numele fişierului ...")>  _
        Public Property TitleSave() As String
            Get
                Return CType(Me("TitleSave"),String)
            End Get
            Set
                Me("TitleSave") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property raport() As String
            Get
                Return CType(Me("raport"),String)
            End Get
            Set
                Me("raport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.29")>  _
        Public Property Dpret1() As Double
            Get
                Return CType(Me("Dpret1"),Double)
            End Get
            Set
                Me("Dpret1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2.8")>  _
        Public Property Dpret2() As Double
            Get
                Return CType(Me("Dpret2"),Double)
            End Get
            Set
                Me("Dpret2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3.42")>  _
        Public Property Dpret3() As Double
            Get
                Return CType(Me("Dpret3"),Double)
            End Get
            Set
                Me("Dpret3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2.27")>  _
        Public Property Dpret4() As Double
            Get
                Return CType(Me("Dpret4"),Double)
            End Get
            Set
                Me("Dpret4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3.54")>  _
        Public Property Dpret5() As Double
            Get
                Return CType(Me("Dpret5"),Double)
            End Get
            Set
                Me("Dpret5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3.95")>  _
        Public Property Dpret6() As Double
            Get
                Return CType(Me("Dpret6"),Double)
            End Get
            Set
                Me("Dpret6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4.02")>  _
        Public Property Dpret7() As Double
            Get
                Return CType(Me("Dpret7"),Double)
            End Get
            Set
                Me("Dpret7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.23")>  _
        Public Property Dpret8() As Double
            Get
                Return CType(Me("Dpret8"),Double)
            End Get
            Set
                Me("Dpret8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3.17")>  _
        Public Property Dpret9() As Double
            Get
                Return CType(Me("Dpret9"),Double)
            End Get
            Set
                Me("Dpret9") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property Dpret10() As Double
            Get
                Return CType(Me("Dpret10"),Double)
            End Get
            Set
                Me("Dpret10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("01")>  _
        Public Property p1id() As String
            Get
                Return CType(Me("p1id"),String)
            End Get
            Set
                Me("p1id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("02")>  _
        Public Property p2id() As String
            Get
                Return CType(Me("p2id"),String)
            End Get
            Set
                Me("p2id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("03")>  _
        Public Property p3id() As String
            Get
                Return CType(Me("p3id"),String)
            End Get
            Set
                Me("p3id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("04")>  _
        Public Property p4id() As String
            Get
                Return CType(Me("p4id"),String)
            End Get
            Set
                Me("p4id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("05")>  _
        Public Property p5id() As String
            Get
                Return CType(Me("p5id"),String)
            End Get
            Set
                Me("p5id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("06")>  _
        Public Property p6id() As String
            Get
                Return CType(Me("p6id"),String)
            End Get
            Set
                Me("p6id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("07")>  _
        Public Property p7id() As String
            Get
                Return CType(Me("p7id"),String)
            End Get
            Set
                Me("p7id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("08")>  _
        Public Property p8id() As String
            Get
                Return CType(Me("p8id"),String)
            End Get
            Set
                Me("p8id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("09")>  _
        Public Property p9id() As String
            Get
                Return CType(Me("p9id"),String)
            End Get
            Set
                Me("p9id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property p10id() As String
            Get
                Return CType(Me("p10id"),String)
            End Get
            Set
                Me("p10id") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property versiune() As Integer
            Get
                Return CType(Me("versiune"),Integer)
            End Get
            Set
                Me("versiune") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property simulare() As Boolean
            Get
                Return CType(Me("simulare"),Boolean)
            End Get
            Set
                Me("simulare") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property tcexist() As Boolean
            Get
                Return CType(Me("tcexist"),Boolean)
            End Get
            Set
                Me("tcexist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM3")>  _
        Public Property tcport() As String
            Get
                Return CType(Me("tcport"),String)
            End Get
            Set
                Me("tcport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CashrId() As String
            Get
                Return CType(Me("CashrId"),String)
            End Get
            Set
                Me("CashrId") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property cas_cod() As String
            Get
                Return CType(Me("cas_cod"),String)
            End Get
            Set
                Me("cas_cod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property INBORD_COD() As String
            Get
                Return CType(Me("INBORD_COD"),String)
            End Get
            Set
                Me("INBORD_COD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("19")>  _
        Public Property unit_cod() As String
            Get
                Return CType(Me("unit_cod"),String)
            End Get
            Set
                Me("unit_cod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\temp\")>  _
        Public Property import_path() As String
            Get
                Return CType(Me("import_path"),String)
            End Get
            Set
                Me("import_path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property export_path() As String
            Get
                Return CType(Me("export_path"),String)
            End Get
            Set
                Me("export_path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://agentserver.example/agentapi/AgentApi.WSDL")>  _
        Public Property WSDL() As String
            Get
                Return CType(Me("WSDL"),String)
            End Get
            Set
                Me("WSDL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property barcods() As String
            Get
                Return CType(Me("barcods"),String)
            End Get
            Set
                Me("barcods") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property barcodl() As String
            Get
                Return CType(Me("barcodl"),String)
            End Get
            Set
                Me("barcodl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("9")>  _
        Public Property cants1() As String
            Get
                Return CType(Me("cants1"),String)
            End Get
            Set
                Me("cants1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property cantl1() As String
            Get
                Return CType(Me("cantl1"),String)
            End Get
            Set
                Me("cantl1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("11")>  _
        Public Property cants2() As String
            Get
                Return CType(Me("cants2"),String)
            End Get
            Set
                Me("cants2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("12")>  _
        Public Property cantl2() As String
            Get
                Return CType(Me("cantl2"),String)
            End Get
            Set
                Me("cantl2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property refresh() As String
            Get
                Return CType(Me("refresh"),String)
            End Get
            Set
                Me("refresh") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("38400")>  _
        Public Property npspeed() As String
            Get
                Return CType(Me("npspeed"),String)
            End Get
            Set
                Me("npspeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("13")>  _
        Public Property npostype() As String
            Get
                Return CType(Me("npostype"),String)
            End Get
            Set
                Me("npostype") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("29")>  _
        Public Property prefix() As String
            Get
                Return CType(Me("prefix"),String)
            End Get
            Set
                Me("prefix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("none")>  _
        Public Property disppath() As String
            Get
                Return CType(Me("disppath"),String)
            End Get
            Set
                Me("disppath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bCantarDigital() As Boolean
            Get
                Return CType(Me("bCantarDigital"),Boolean)
            End Get
            Set
                Me("bCantarDigital") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")>  _
        Public Property cPORTCANTAR() As String
            Get
                Return CType(Me("cPORTCANTAR"),String)
            End Get
            Set
                Me("cPORTCANTAR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bSimulareCantar() As Boolean
            Get
                Return CType(Me("bSimulareCantar"),Boolean)
            End Get
            Set
                Me("bSimulareCantar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property bImpType() As Boolean
            Get
                Return CType(Me("bImpType"),Boolean)
            End Get
            Set
                Me("bImpType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Online() As Boolean
            Get
                Return CType(Me("Online"),Boolean)
            End Get
            Set
                Me("Online") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property fiscal() As Boolean
            Get
                Return CType(Me("fiscal"),Boolean)
            End Get
            Set
                Me("fiscal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property depOnline() As Boolean
            Get
                Return CType(Me("depOnline"),Boolean)
            End Get
            Set
                Me("depOnline") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("49")>  _
        Public Property NrLinii() As String
            Get
                Return CType(Me("NrLinii"),String)
            End Get
            Set
                Me("NrLinii") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property uNrBon() As String
            Get
                Return CType(Me("uNrBon"),String)
            End Get
            Set
                Me("uNrBon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property npnumber() As String
            Get
                Return CType(Me("npnumber"),String)
            End Get
            Set
                Me("npnumber") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property bECRServer() As Boolean
            Get
                Return CType(Me("bECRServer"),Boolean)
            End Get
            Set
                Me("bECRServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cECRServerAddress() As String
            Get
                Return CType(Me("cECRServerAddress"),String)
            End Get
            Set
                Me("cECRServerAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5050")>  _
        Public Property nECRServerPort() As String
            Get
                Return CType(Me("nECRServerPort"),String)
            End Get
            Set
                Me("nECRServerPort") = value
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
        Friend ReadOnly Property Settings() As Global.POSSync.My.MySettings
            Get
                Return Global.POSSync.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
