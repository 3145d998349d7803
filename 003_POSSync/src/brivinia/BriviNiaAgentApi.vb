' Implements a SOAP-over-HTTP client proxy for the remote BriviNiaAgentApi service by extending
' SoapHttpClientProtocol, so request sending and XML serialization come from the base class rather
' than from code here. Option Strict Off permits implicit narrowing conversions and late binding
' anywhere in the file. The class keeps one SendOrPostCallback field per remote operation and
' declares Completed events named after the same operations, the pairing used by the event-based
' asynchronous pattern. The constructor fixes a long timeout and the endpoint. The shadowed Url
' and UseDefaultCredentials properties share the useDefaultCredentialsSetExplicitly flag, so the
' order in which they are set decides whether default credentials survive a Url change.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BriviNiaAgentApiSoapBinding", [Namespace]:="http://tempuri.org/BriviNiaAgentApi/wsdl/")>  _
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each field named as an operation name followed by OperationCompleted holds a
        ''' SendOrPostCallback, the delegate type that SynchronizationContext.Post and Send accept;
        ''' keeping a separate field per operation lets each operation's completion reach its own
        ''' Completed event.
        ''' </summary>
        Private EXECSQLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetClientVanzOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConfirmareBordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DepunereBonCSVOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The underscore inside Adauga_7ABord and Adauga_7Bord is an ordinary identifier
        ''' character, so these two fields are distinct from AdaugaABord and AdaugaBord below.
        ''' </summary>
        Private Adauga_7ABordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Adauga_7BordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaABordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaBordOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From here the Get...AsXML, Sterge..., Modifica... and Adauga... quartet repeats per
        ''' entity, so adding an entity means adding all four fields in the same pattern.
        ''' </summary>
        Private GetMstocSubuAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeMstocSubuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocSubuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaMstocSubuOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMstocBarcodAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeMstocBarcodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocBarcodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaMstocBarcodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCatartaAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergecatartaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificacatartaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugacatartaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private configcasaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetcaseAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergecaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificacaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugacaseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetcasieriAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergecasierOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificacasierOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugacasierOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SETSINCFOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The leading underscore is needed because a Visual Basic identifier cannot begin with a
        ''' digit, so names that start with 7 must be written as _7.
        ''' </summary>
        Private _7OFFLNSYNCPOSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7SYNCPOSOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Mstocata differs from Mstocat (further down) by one letter, and each has its own set of
        ''' fields; check the exact name before editing either group.
        ''' </summary>
        Private MstocataValidareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMstocataAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeMstocataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocataArticolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocataCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocataOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Visual Basic identifiers are case-insensitive, so adaugaMstocataArticol and
        ''' AdaugaMstocata are distinct only because their letters differ, not because of the
        ''' lowercase start; a new field differing from an existing one only in case would not
        ''' compile.
        ''' </summary>
        Private adaugaMstocataArticolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adaugaMstocataCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaMstocataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GETSEQ_CURVALOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7SetMstocPretvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7CheckStocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private statiStComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FisaClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Soldclient_noAgentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SoldclientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7ListaComenzilorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7ComRezstocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RezervareStocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConfirmareDepComandaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private depunereComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7GetclientordersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAComenziAsXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getComenziAsXmlOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getNr_evidComandaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeAComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaAComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaAComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaComenziOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCatartAsXML and GetCatartaAsXML, near the top, are separate fields that differ by a
        ''' trailing letter.
        ''' </summary>
        Private GetCatartAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergecatartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificacatartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugacatartOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetcatcliAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergecatcliOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificacatcliOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugacatcliOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7addNewClientFromPocketPCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private clientcatValidareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getClientcatasXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeclientcatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaclientcatClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaclientcatCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaclientcatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adaugaclientcatClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adaugaclientcatCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaclientcatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _7SyncPocketPCOperationCompleted As System.Threading.SendOrPostCallback
        
        Private MstocatValidareOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMstocatAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeMstocatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocatArticolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocatCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaMstocatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adaugaMstocatArticolOperationCompleted As System.Threading.SendOrPostCallback
        
        Private adaugaMstocatCategorieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaMstocatOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetagentiAsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StergeagentiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaagentiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdaugaagentiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VERSIUNEOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Defaults to False as a Boolean field. Only the UseDefaultCredentials setter assigns it,
        ''' and only the Url setter reads it, so until a caller sets UseDefaultCredentials the Url
        ''' setter is free to clear default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The endpoint address is required at construction; there is no parameterless constructor
        ''' here.
        ''' </summary>
        Public Sub New(ByVal URL As String)
            ' Base initialization runs first so that Timeout and Url are applied to a fully
            ' initialized SoapHttpClientProtocol.
            MyBase.New
            ' Timeout is in milliseconds: 300000 ms is 300 s, or 5 minutes, against the 100000 ms
            ' base default.
            Me.Timeout = 300000
            ' Because Visual Basic ignores case, a bare URL here is the parameter; the Me
            ' qualifier is what reaches the property, and because Me is typed as this class, the
            ' shadowed setter with its credential rule runs. Written as Url = URL, the line would
            ' assign the parameter to itself and leave the endpoint unset.
            Me.Url = URL
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property rather than overriding it. The credential adjustment
        ''' runs only when Url is set through a reference typed as BriviNiaAgentApi; setting it
        ''' through a SoapHttpClientProtocol reference goes straight to the base setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter reads the base value directly, so it returns the same Url whichever
                ' reference type was used to set it.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold to clear default credentials:
                ' IsLocalFileSystemWebService is True for the current base Url, the flag is False,
                ' and it is False for the incoming value. If the caller has set
                ' UseDefaultCredentials at any point, the flag is True and their choice is left
                ' alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly instead of going through the shadowed property,
                    ' so the flag stays False and a later Url change can apply the same rule
                    ' again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base value is assigned only after the test because the test compares the old
                ' Url still held in MyBase.Url with the incoming one. Reversed, both calls would
                ' see the same string, and the condition needing one True and one False could
                ' never hold.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows, so the flag is recorded only when this property is set through a reference
        ''' of this class's type.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag, so the credential setting itself is
                ' the same as setting the base property directly.
                MyBase.UseDefaultCredentials = value
                ' This sets True even when value is False, so explicitly turning default
                ' credentials off also protects that choice from the Url setter's rule.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each event of this form carries the outcome of the asynchronous call to the operation of
        ''' the same name, through the EventHandler delegate type named after it.
        ''' </summary>
        Public Event EXECSQLCompleted As EXECSQLCompletedEventHandler
        
        Public Event GetClientVanzCompleted As GetClientVanzCompletedEventHandler
        
        Public Event ConfirmareBordCompleted As ConfirmareBordCompletedEventHandler
        
        Public Event DepunereBonCSVCompleted As DepunereBonCSVCompletedEventHandler
        
        Public Event Adauga_7ABordCompleted As Adauga_7ABordCompletedEventHandler
        
        Public Event Adauga_7BordCompleted As Adauga_7BordCompletedEventHandler
        
        Public Event AdaugaABordCompleted As AdaugaABordCompletedEventHandler
        
        Public Event AdaugaBordCompleted As AdaugaBordCompletedEventHandler
        
        Public Event GetMstocSubuAsXMLCompleted As GetMstocSubuAsXMLCompletedEventHandler
        
        Public Event StergeMstocSubuCompleted As StergeMstocSubuCompletedEventHandler
        
        Public Event ModificaMstocSubuCompleted As ModificaMstocSubuCompletedEventHandler
        
        Public Event AdaugaMstocSubuCompleted As AdaugaMstocSubuCompletedEventHandler
        
        Public Event GetMstocBarcodAsXMLCompleted As GetMstocBarcodAsXMLCompletedEventHandler
        
        Public Event StergeMstocBarcodCompleted As StergeMstocBarcodCompletedEventHandler
        
        Public Event ModificaMstocBarcodCompleted As ModificaMstocBarcodCompletedEventHandler
        
        Public Event AdaugaMstocBarcodCompleted As AdaugaMstocBarcodCompletedEventHandler
        
        Public Event GetCatartaAsXMLCompleted As GetCatartaAsXMLCompletedEventHandler
        
        Public Event StergecatartaCompleted As StergecatartaCompletedEventHandler
        
        Public Event ModificacatartaCompleted As ModificacatartaCompletedEventHandler
        
        Public Event AdaugacatartaCompleted As AdaugacatartaCompletedEventHandler
        
        ''' <summary>
        ''' configcasaCompleted starts in lowercase; because names ignore case, an event called
        ''' ConfigcasaCompleted could not be declared alongside it.
        ''' </summary>
        Public Event configcasaCompleted As configcasaCompletedEventHandler
        
        ''' <summary>
        ''' Like the others, this event pairs with the callback field that has the same operation
        ''' name, here GetcaseAsXMLOperationCompleted.
        ''' </summary>
        Public Event GetcaseAsXMLCompleted As GetcaseAsXMLCompletedEventHandler
        
    End Class
    
End Namespace
