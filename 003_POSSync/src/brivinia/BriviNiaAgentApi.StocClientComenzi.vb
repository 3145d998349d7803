' Wraps remote SOAP RPC operations as typed methods on a proxy derived from
' SoapHttpClientProtocol, so callers pass plain Integer, String and Date values and get an
' Integer, Boolean or String back. Every blocking function has the same shape: it packs its
' arguments into an object array, passes the array to Invoke under the function's own name, and
' casts the first returned element. Most operations also have two Async overloads and a private
' handler. The state-free overload forwards Nothing, the stateful one lazily creates a completion
' callback and calls InvokeAsync, and the handler turns the raw completion into a typed Completed
' event. The callback fields and event subscriptions are per-instance state shared by every call
' of one operation, while per-call data travels only in the argument array and userState.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAPAction string is split across two physical lines and joined with &amp;, so the
        ''' action sent is the single concatenated constant. Request and response elements are
        ''' qualified with the message namespace given here. A change on either side must keep these
        ''' strings in step or the remote end will not match the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaMstocataCategor"& _ 
            "ie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaMstocataCategorie(ByVal nParentCod As Integer, ByVal nCart_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Invoke finds the serialization metadata by this name, so the string must equal the
            ' .NET method name exactly. It also maps array elements to parameters by position, not
            ' by name, so the array must list the arguments in signature order.
            Dim results() As Object = Me.Invoke("adaugaMstocataCategorie", New Object() {nParentCod, nCart_cod})
            ' With Option Strict Off, CType on a Nothing element yields 0 rather than throwing, so
            ' a response that carries no Result value is indistinguishable from a real zero. A
            ' SOAP fault never reaches this line, because Invoke raises it as an exception first.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This only forwards with a Nothing userState, so all Async behaviour lives in the
        ''' stateful overload below. A caller that starts overlapping calls and needs to tell their
        ''' completions apart should use that overload with a distinct state object.
        ''' </summary>
        Public Overloads Sub adaugaMstocataCategorieAsync(ByVal nParentCod As Integer, ByVal nCart_cod As Integer)
            Me.adaugaMstocataCategorieAsync(nParentCod, nCart_cod, Nothing)
        End Sub
        
        Public Overloads Sub adaugaMstocataCategorieAsync(ByVal nParentCod As Integer, ByVal nCart_cod As Integer, ByVal userState As Object)
            ' The callback delegate is built on first use and then reused by every later Async
            ' call on this instance. The If keeps repeated calls from allocating a new delegate
            ' each time.
            If (Me.adaugaMstocataCategorieOperationCompleted Is Nothing) Then
                Me.adaugaMstocataCategorieOperationCompleted = AddressOf Me.OnadaugaMstocataCategorieOperationCompleted
            End If
            ' InvokeAsync returns at once. The server's reply, any fault and any cancellation all
            ' arrive later through the callback, so no exception from the remote call surfaces
            ' here. The userState object is passed through untouched and comes back in the
            ' completion arguments.
            Me.InvokeAsync("adaugaMstocataCategorie", New Object() {nParentCod, nCart_cod}, Me.adaugaMstocataCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaMstocataCategorieOperationCompleted(ByVal arg As Object)
            ' In VB, Is binds tighter than Not, so this reads Not (field Is Nothing). The field is
            ' the event's implicit backing delegate, so the handler does nothing when no one has
            ' subscribed, and the cast and allocation below are skipped.
            If (Not (Me.adaugaMstocataCategorieCompletedEvent) Is Nothing) Then
                ' The object passed to a callback given to InvokeAsync is an
                ' InvokeCompletedEventArgs, so the cast is expected to succeed. It exposes the raw
                ' result array together with Error, Cancelled and the caller's UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, the error, the cancelled flag and the user state are all
                ' handed on unchanged. A subscriber therefore has to inspect the error and
                ' cancelled flag itself; this handler does not filter failed calls out.
                RaiseEvent adaugaMstocataCategorieCompleted(Me, New adaugaMstocataCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same RPC binding as the other operations, with a single-line action string. Three
        ''' Integer parameters go out in the order nParentCod, nMsto_cod, nCart_cod.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaMstocata", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaMstocata(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' The array keeps the signature's order, so swapping two Integer arguments here would
            ' still compile and serialize but would send each value under the wrong parameter.
            Dim results() As Object = Me.Invoke("AdaugaMstocata", New Object() {nParentCod, nMsto_cod, nCart_cod})
            ' A Nothing result becomes 0 under this cast, as with the other Integer-returning
            ' operations.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugaMstocataAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer)
            Me.AdaugaMstocataAsync(nParentCod, nMsto_cod, nCart_cod, Nothing)
        End Sub
        
        Public Overloads Sub AdaugaMstocataAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer, ByVal userState As Object)
            ' Shares the lazy-creation rule of the other operations: one callback per instance,
            ' created on the first Async call.
            If (Me.AdaugaMstocataOperationCompleted Is Nothing) Then
                Me.AdaugaMstocataOperationCompleted = AddressOf Me.OnAdaugaMstocataOperationCompleted
            End If
            Me.InvokeAsync("AdaugaMstocata", New Object() {nParentCod, nMsto_cod, nCart_cod}, Me.AdaugaMstocataOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaMstocataOperationCompleted(ByVal arg As Object)
            ' Raises only when at least one handler is attached; see the precedence note on the
            ' first handler.
            If (Not (Me.AdaugaMstocataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugaMstocataCompleted(Me, New AdaugaMstocataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one String and returns an Integer. The string goes out as-is, so any checking of
        ''' Calias is left to the remote side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GETSEQ_CURVAL", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GETSEQ_CURVAL(ByVal Calias As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' A one-element array; Invoke still needs an array even for a single argument.
            Dim results() As Object = Me.Invoke("GETSEQ_CURVAL", New Object() {Calias})
            ' Under Option Strict Off an empty Result becomes 0, so a caller cannot tell a missing
            ' value from zero by the return alone.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub GETSEQ_CURVALAsync(ByVal Calias As String)
            Me.GETSEQ_CURVALAsync(Calias, Nothing)
        End Sub
        
        Public Overloads Sub GETSEQ_CURVALAsync(ByVal Calias As String, ByVal userState As Object)
            ' The callback is created on demand, the same as the others.
            If (Me.GETSEQ_CURVALOperationCompleted Is Nothing) Then
                Me.GETSEQ_CURVALOperationCompleted = AddressOf Me.OnGETSEQ_CURVALOperationCompleted
            End If
            Me.InvokeAsync("GETSEQ_CURVAL", New Object() {Calias}, Me.GETSEQ_CURVALOperationCompleted, userState)
        End Sub
        
        Private Sub OnGETSEQ_CURVALOperationCompleted(ByVal arg As Object)
            ' Skips raising when GETSEQ_CURVALCompleted has no subscribers.
            If (Not (Me.GETSEQ_CURVALCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GETSEQ_CURVALCompleted(Me, New GETSEQ_CURVALCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation returns Boolean. Its method name starts with an underscore and a digit,
        ''' and that exact spelling is what goes into both the action string and the Invoke call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7SetMstocPretv", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7SetMstocPretv(ByVal nCart_cod As Integer, ByVal cListMstoCod As String, ByVal datai As Date, ByVal datas As Date, ByVal nClientCod As Integer, ByVal nCoef As Integer, ByVal cGestID As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Seven arguments of mixed types travel in signature order, including two Date values
            ' and two String values. Passing datas before datai, or the two Strings swapped, would
            ' still compile, so the order here is the only guard.
            Dim results() As Object = Me.Invoke("_7SetMstocPretv", New Object() {nCart_cod, cListMstoCod, datai, datas, nClientCod, nCoef, cGestID})
            ' CType of Nothing to Boolean yields False, so an empty Result reads the same as a
            ' genuine False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub _7SetMstocPretvAsync(ByVal nCart_cod As Integer, ByVal cListMstoCod As String, ByVal datai As Date, ByVal datas As Date, ByVal nClientCod As Integer, ByVal nCoef As Integer, ByVal cGestID As String)
            ' Forwards the seven arguments unchanged and adds a Nothing user state.
            Me._7SetMstocPretvAsync(nCart_cod, cListMstoCod, datai, datas, nClientCod, nCoef, cGestID, Nothing)
        End Sub
        
        Public Overloads Sub _7SetMstocPretvAsync(ByVal nCart_cod As Integer, ByVal cListMstoCod As String, ByVal datai As Date, ByVal datas As Date, ByVal nClientCod As Integer, ByVal nCoef As Integer, ByVal cGestID As String, ByVal userState As Object)
            ' Lazily binds On_7SetMstocPretvOperationCompleted once per proxy instance.
            If (Me._7SetMstocPretvOperationCompleted Is Nothing) Then
                Me._7SetMstocPretvOperationCompleted = AddressOf Me.On_7SetMstocPretvOperationCompleted
            End If
            ' The same seven-element array as the blocking call; both paths must be changed
            ' together if a parameter is added or reordered.
            Me.InvokeAsync("_7SetMstocPretv", New Object() {nCart_cod, cListMstoCod, datai, datas, nClientCod, nCoef, cGestID}, Me._7SetMstocPretvOperationCompleted, userState)
        End Sub
        
        Private Sub On_7SetMstocPretvOperationCompleted(ByVal arg As Object)
            ' Raises the typed event only when the backing delegate is non-null.
            If (Not (Me._7SetMstocPretvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7SetMstocPretvCompleted(Me, New _7SetMstocPretvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the Result element as a String; the text is passed back without parsing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7CheckStoc", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7CheckStoc(ByVal cListMstoCant As String, ByVal cGestID As String, ByVal nModeret As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Two Strings and an Integer, sent positionally as cListMstoCant, cGestID, nModeret.
            Dim results() As Object = Me.Invoke("_7CheckStoc", New Object() {cListMstoCant, cGestID, nModeret})
            ' A missing Result yields Nothing, unlike the Integer and Boolean operations, which
            ' turn it into 0 or False; callers should allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub _7CheckStocAsync(ByVal cListMstoCant As String, ByVal cGestID As String, ByVal nModeret As Integer)
            Me._7CheckStocAsync(cListMstoCant, cGestID, nModeret, Nothing)
        End Sub
        
        Public Overloads Sub _7CheckStocAsync(ByVal cListMstoCant As String, ByVal cGestID As String, ByVal nModeret As Integer, ByVal userState As Object)
            ' On first use the delegate is created and stored for reuse.
            If (Me._7CheckStocOperationCompleted Is Nothing) Then
                Me._7CheckStocOperationCompleted = AddressOf Me.On_7CheckStocOperationCompleted
            End If
            Me.InvokeAsync("_7CheckStoc", New Object() {cListMstoCant, cGestID, nModeret}, Me._7CheckStocOperationCompleted, userState)
        End Sub
        
        Private Sub On_7CheckStocOperationCompleted(ByVal arg As Object)
            ' Guard against raising with no listeners.
            If (Not (Me._7CheckStocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7CheckStocCompleted(Me, New _7CheckStocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Date parameters here come in start-then-end order (dDatai, dDataf), which differs from
        ''' FisaClient and the two Soldclient operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.statiStComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function statiStComenzi(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date, ByVal Moderet As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Four arguments in signature order; Moderet is last.
            Dim results() As Object = Me.Invoke("statiStComenzi", New Object() {nClientCod, dDatai, dDataf, Moderet})
            ' Returns the String as received, possibly Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub statiStComenziAsync(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date, ByVal Moderet As Integer)
            Me.statiStComenziAsync(nClientCod, dDatai, dDataf, Moderet, Nothing)
        End Sub
        
        Public Overloads Sub statiStComenziAsync(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date, ByVal Moderet As Integer, ByVal userState As Object)
            ' Single delegate per instance, built on the first Async call.
            If (Me.statiStComenziOperationCompleted Is Nothing) Then
                Me.statiStComenziOperationCompleted = AddressOf Me.OnstatiStComenziOperationCompleted
            End If
            Me.InvokeAsync("statiStComenzi", New Object() {nClientCod, dDatai, dDataf, Moderet}, Me.statiStComenziOperationCompleted, userState)
        End Sub
        
        Private Sub OnstatiStComenziOperationCompleted(ByVal arg As Object)
            ' No event is raised without subscribers.
            If (Not (Me.statiStComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent statiStComenziCompleted(Me, New statiStComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DataF comes before datai in this signature, the reverse of statiStComenzi, so callers
        ''' moving code between the two must reorder their Date arguments. The client code parameter
        ''' here is a String, not an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.FisaClient", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function FisaClient(ByVal cClient_cod As String, ByVal DataF As Date, ByVal datai As Date, ByVal Xmlret As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The array mirrors that order, so the first Date sent is DataF.
            Dim results() As Object = Me.Invoke("FisaClient", New Object() {cClient_cod, DataF, datai, Xmlret})
            ' The result String is returned unchanged; Nothing is possible.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub FisaClientAsync(ByVal cClient_cod As String, ByVal DataF As Date, ByVal datai As Date, ByVal Xmlret As Integer)
            Me.FisaClientAsync(cClient_cod, DataF, datai, Xmlret, Nothing)
        End Sub
        
        Public Overloads Sub FisaClientAsync(ByVal cClient_cod As String, ByVal DataF As Date, ByVal datai As Date, ByVal Xmlret As Integer, ByVal userState As Object)
            ' The completion callback is created on the first Async call and reused afterwards.
            If (Me.FisaClientOperationCompleted Is Nothing) Then
                Me.FisaClientOperationCompleted = AddressOf Me.OnFisaClientOperationCompleted
            End If
            Me.InvokeAsync("FisaClient", New Object() {cClient_cod, DataF, datai, Xmlret}, Me.FisaClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnFisaClientOperationCompleted(ByVal arg As Object)
            ' Raises FisaClientCompleted only if something is attached.
            If (Not (Me.FisaClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FisaClientCompleted(Me, New FisaClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same two Dates in the same order as Soldclient (gdDataF first), plus the
        ''' client code, but has no agent or Moderet parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Soldclient_noAgent", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Soldclient_noAgent(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Three values in signature order: gdDataF, gdDatai, gnClie_cod.
            Dim results() As Object = Me.Invoke("Soldclient_noAgent", New Object() {gdDataF, gdDatai, gnClie_cod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Soldclient_noAgentAsync(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer)
            Me.Soldclient_noAgentAsync(gdDataF, gdDatai, gnClie_cod, Nothing)
        End Sub
        
        Public Overloads Sub Soldclient_noAgentAsync(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer, ByVal userState As Object)
            ' Builds its delegate lazily, the same as the other operations.
            If (Me.Soldclient_noAgentOperationCompleted Is Nothing) Then
                Me.Soldclient_noAgentOperationCompleted = AddressOf Me.OnSoldclient_noAgentOperationCompleted
            End If
            Me.InvokeAsync("Soldclient_noAgent", New Object() {gdDataF, gdDatai, gnClie_cod}, Me.Soldclient_noAgentOperationCompleted, userState)
        End Sub
        
        Private Sub OnSoldclient_noAgentOperationCompleted(ByVal arg As Object)
            ' No subscribers means no allocation and no event.
            If (Not (Me.Soldclient_noAgentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Soldclient_noAgentCompleted(Me, New Soldclient_noAgentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five parameters: two Dates with the end-named one first, then three Integers. This is
        ''' the same Date ordering as Soldclient_noAgent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Soldclient", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Soldclient(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer, ByVal gnAgent As Integer, ByVal Moderet As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Positional packing; gnAgent and Moderet are both Integer, so exchanging them would
            ' go unnoticed at compile time.
            Dim results() As Object = Me.Invoke("Soldclient", New Object() {gdDataF, gdDatai, gnClie_cod, gnAgent, Moderet})
            ' Returns the String result unchanged, and it may be Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SoldclientAsync(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer, ByVal gnAgent As Integer, ByVal Moderet As Integer)
            Me.SoldclientAsync(gdDataF, gdDatai, gnClie_cod, gnAgent, Moderet, Nothing)
        End Sub
        
        Public Overloads Sub SoldclientAsync(ByVal gdDataF As Date, ByVal gdDatai As Date, ByVal gnClie_cod As Integer, ByVal gnAgent As Integer, ByVal Moderet As Integer, ByVal userState As Object)
            ' The delegate is created once and stored on the instance.
            If (Me.SoldclientOperationCompleted Is Nothing) Then
                Me.SoldclientOperationCompleted = AddressOf Me.OnSoldclientOperationCompleted
            End If
            Me.InvokeAsync("Soldclient", New Object() {gdDataF, gdDatai, gnClie_cod, gnAgent, Moderet}, Me.SoldclientOperationCompleted, userState)
        End Sub
        
        Private Sub OnSoldclientOperationCompleted(ByVal arg As Object)
            ' Guards the RaiseEvent with the backing-field check.
            If (Not (Me.SoldclientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SoldclientCompleted(Me, New SoldclientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a Date and an Integer. The Date parameter is named cData but is typed Date, so it
        ''' is serialized as a date value, not as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7ListaComenzilor", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7ListaComenzilor(ByVal cData As Date, ByVal nAgentCod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The array order matches the signature: the date first, then the agent code.
            Dim results() As Object = Me.Invoke("_7ListaComenzilor", New Object() {cData, nAgentCod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub _7ListaComenzilorAsync(ByVal cData As Date, ByVal nAgentCod As Integer)
            Me._7ListaComenzilorAsync(cData, nAgentCod, Nothing)
        End Sub
        
        Public Overloads Sub _7ListaComenzilorAsync(ByVal cData As Date, ByVal nAgentCod As Integer, ByVal userState As Object)
            ' Delegate creation on first use, as elsewhere.
            If (Me._7ListaComenzilorOperationCompleted Is Nothing) Then
                Me._7ListaComenzilorOperationCompleted = AddressOf Me.On_7ListaComenzilorOperationCompleted
            End If
            Me.InvokeAsync("_7ListaComenzilor", New Object() {cData, nAgentCod}, Me._7ListaComenzilorOperationCompleted, userState)
        End Sub
        
        Private Sub On_7ListaComenzilorOperationCompleted(ByVal arg As Object)
            ' Raises only for attached handlers.
            If (Not (Me._7ListaComenzilorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7ListaComenzilorCompleted(Me, New _7ListaComenzilorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An Integer, a String and an Integer flag, in that order; returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7ComRezstoc", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7ComRezstoc(ByVal nComCod As Integer, ByVal cGestID As String, ByVal nFlag As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Sent in signature order: nComCod, cGestID, nFlag.
            Dim results() As Object = Me.Invoke("_7ComRezstoc", New Object() {nComCod, cGestID, nFlag})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub _7ComRezstocAsync(ByVal nComCod As Integer, ByVal cGestID As String, ByVal nFlag As Integer)
            Me._7ComRezstocAsync(nComCod, cGestID, nFlag, Nothing)
        End Sub
        
        Public Overloads Sub _7ComRezstocAsync(ByVal nComCod As Integer, ByVal cGestID As String, ByVal nFlag As Integer, ByVal userState As Object)
            ' Reuses one callback per proxy instance.
            If (Me._7ComRezstocOperationCompleted Is Nothing) Then
                Me._7ComRezstocOperationCompleted = AddressOf Me.On_7ComRezstocOperationCompleted
            End If
            Me.InvokeAsync("_7ComRezstoc", New Object() {nComCod, cGestID, nFlag}, Me._7ComRezstocOperationCompleted, userState)
        End Sub
        
        Private Sub On_7ComRezstocOperationCompleted(ByVal arg As Object)
            ' Skips the event when no one listens.
            If (Not (Me._7ComRezstocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7ComRezstocCompleted(Me, New _7ComRezstocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameter shape as _7ComRezstoc except that the first argument is a String
        ''' (cPachetCSV), which is sent as a single value without splitting or escaping here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.RezervareStoc", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function RezervareStoc(ByVal cPachetCSV As String, ByVal cGestID As String, ByVal nFlag As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The String, the second String and the Integer go out positionally.
            Dim results() As Object = Me.Invoke("RezervareStoc", New Object() {cPachetCSV, cGestID, nFlag})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RezervareStocAsync(ByVal cPachetCSV As String, ByVal cGestID As String, ByVal nFlag As Integer)
            Me.RezervareStocAsync(cPachetCSV, cGestID, nFlag, Nothing)
        End Sub
        
        Public Overloads Sub RezervareStocAsync(ByVal cPachetCSV As String, ByVal cGestID As String, ByVal nFlag As Integer, ByVal userState As Object)
            ' Lazily bound callback, shared by all RezervareStocAsync calls on this proxy.
            If (Me.RezervareStocOperationCompleted Is Nothing) Then
                Me.RezervareStocOperationCompleted = AddressOf Me.OnRezervareStocOperationCompleted
            End If
            Me.InvokeAsync("RezervareStoc", New Object() {cPachetCSV, cGestID, nFlag}, Me.RezervareStocOperationCompleted, userState)
        End Sub
        
        Private Sub OnRezervareStocOperationCompleted(ByVal arg As Object)
            ' Raises RezervareStocCompleted only when subscribed.
            If (Not (Me.RezervareStocCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RezervareStocCompleted(Me, New RezervareStocCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one String and returns Boolean. CPARAM is passed through as-is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ConfirmareDepComanda", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ConfirmareDepComanda(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' A one-element argument array.
            Dim results() As Object = Me.Invoke("ConfirmareDepComanda", New Object() {CPARAM})
            ' An empty Result becomes False under this cast.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ConfirmareDepComandaAsync(ByVal CPARAM As String)
            Me.ConfirmareDepComandaAsync(CPARAM, Nothing)
        End Sub
        
        Public Overloads Sub ConfirmareDepComandaAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' The delegate is created the first time this Async overload runs.
            If (Me.ConfirmareDepComandaOperationCompleted Is Nothing) Then
                Me.ConfirmareDepComandaOperationCompleted = AddressOf Me.OnConfirmareDepComandaOperationCompleted
            End If
            Me.InvokeAsync("ConfirmareDepComanda", New Object() {CPARAM}, Me.ConfirmareDepComandaOperationCompleted, userState)
        End Sub
        
        Private Sub OnConfirmareDepComandaOperationCompleted(ByVal arg As Object)
            ' No subscribers means no event.
            If (Not (Me.ConfirmareDepComandaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConfirmareDepComandaCompleted(Me, New ConfirmareDepComandaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single String and returns a String. Only the blocking form is defined for this
        ''' operation, so it has no Completed event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.depunereComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function depunereComenzi(ByVal cPachetCSV As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Invoke runs on the calling thread and returns when the response arrives or raises if
            ' the call fails.
            Dim results() As Object = Me.Invoke("depunereComenzi", New Object() {cPachetCSV})
            ' Returns the String result as received, which may be Nothing.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
