' Client-side calls to a SOAP RPC web service, covering groups of operations named for MstocSubu,
' MstocBarcod, catarta and case records, plus a configcasa lookup. Each operation comes as a
' blocking Function and a pair of Async overloads. The Function hands the operation name and an
' argument array to the inherited Invoke and casts the first returned value. The Async path starts
' InvokeAsync with a completion delegate that is created once per operation and then reused. When
' the call ends, that delegate wraps the framework's InvokeCompletedEventArgs in an
' operation-specific args object and raises the matching Completed event, so async callers get
' results only through events.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for GetMstocSubuAsXML, run by the protocol's async machinery once
        ''' the call ends. The arg parameter carries the framework's InvokeCompletedEventArgs typed
        ''' as Object, so the CType below raises InvalidCastException if anything else is passed.
        ''' </summary>
        Private Sub OnGetMstocSubuAsXMLOperationCompleted(ByVal arg As Object)
            ' GetMstocSubuAsXMLCompletedEvent is the hidden delegate field that Visual Basic
            ' creates for the GetMstocSubuAsXMLCompleted event. Testing it skips building an args
            ' object when no handler is attached, since RaiseEvent would do nothing then anyway.
            If (Not (Me.GetMstocSubuAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. A failed call
                ' therefore reaches subscribers as a non-null Error rather than as an exception
                ' thrown from this callback.
                RaiseEvent GetMstocSubuAsXMLCompleted(Me, New GetMstocSubuAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RPC-style SOAP binding. The first argument is sent as the SOAPAction header, the two
        ''' namespaces qualify the request and response wrapper elements, and the return value is
        ''' read from the element named Result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeMstocSubu", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeMstocSubu(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Invoke blocks until the response arrives and finds this method's SOAP metadata by
            ' the name string, so the string must stay identical to the Function name. A SOAP
            ' fault from the server is thrown from here as a SoapException.
            Dim results() As Object = Me.Invoke("StergeMstocSubu", New Object() {nUID})
            ' Invoke has already deserialized Result into a Boolean using this Function's return
            ' type, and the return value always sits first in the array. The CType therefore only
            ' unboxes results(0).
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This convenience overload passes Nothing as userState, so handlers cannot tell
        ''' concurrent StergeMstocSubu calls apart by UserState.
        ''' </summary>
        Public Overloads Sub StergeMstocSubuAsync(ByVal nUID As Integer)
            Me.StergeMstocSubuAsync(nUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. The userState value comes back unchanged in the
        ''' Completed event args, which lets a caller match each reply to its request.
        ''' </summary>
        Public Overloads Sub StergeMstocSubuAsync(ByVal nUID As Integer, ByVal userState As Object)
            ' The delegate is created on first use and reused for every later call, so all pending
            ' StergeMstocSubu calls share one completion callback and differ only by UserState.
            If (Me.StergeMstocSubuOperationCompleted Is Nothing) Then
                Me.StergeMstocSubuOperationCompleted = AddressOf Me.OnStergeMstocSubuOperationCompleted
            End If
            ' InvokeAsync returns at once. Completion is posted through the synchronization
            ' context captured at this call, so in a UI application the Completed event fires on
            ' the UI thread.
            Me.InvokeAsync("StergeMstocSubu", New Object() {nUID}, Me.StergeMstocSubuOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished StergeMstocSubu call, whether that call succeeded, failed or
        ''' was cancelled.
        ''' </summary>
        Private Sub OnStergeMstocSubuOperationCompleted(ByVal arg As Object)
            If (Not (Me.StergeMstocSubuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergeMstocSubuCompleted(Me, New StergeMstocSubuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same binding pattern with two parameters. Their order in the request follows this
        ''' method's signature: CPARAM first, nUID second.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocSubu", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocSubu(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The array order must match the parameter list. For example, ModificaMstocSubu("x",
            ' 42) sends {"x", 42}; swapping the elements would pair each value with the wrong
            ' parameter.
            Dim results() As Object = Me.Invoke("ModificaMstocSubu", New Object() {CPARAM, nUID})
            ' The Boolean comes straight from the service's Result element; nothing in this class
            ' interprets it.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaMstocSubuAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificaMstocSubuAsync(CPARAM, nUID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async path builds the argument array in the same CPARAM, nUID order as the blocking
        ''' call, and it must stay that way.
        ''' </summary>
        Public Overloads Sub ModificaMstocSubuAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificaMstocSubuOperationCompleted Is Nothing) Then
                Me.ModificaMstocSubuOperationCompleted = AddressOf Me.OnModificaMstocSubuOperationCompleted
            End If
            Me.InvokeAsync("ModificaMstocSubu", New Object() {CPARAM, nUID}, Me.ModificaMstocSubuOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Subscribers who attach after the call started but before it finished still receive it,
        ''' because the event field is read only when this callback runs.
        ''' </summary>
        Private Sub OnModificaMstocSubuOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaMstocSubuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocSubuCompleted(Me, New ModificaMstocSubuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaMstocSubu", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaMstocSubu(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Unlike the Sterge and Modifica calls, this one takes only CPARAM. It returns an
            ' Integer already deserialized from Result, so the CType only unboxes it.
            Dim results() As Object = Me.Invoke("AdaugaMstocSubu", New Object() {CPARAM})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugaMstocSubuAsync(ByVal CPARAM As String)
            Me.AdaugaMstocSubuAsync(CPARAM, Nothing)
        End Sub
        
        Public Overloads Sub AdaugaMstocSubuAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' The integer that the service returns is available to async callers only through the
            ' AdaugaMstocSubuCompleted event args.
            If (Me.AdaugaMstocSubuOperationCompleted Is Nothing) Then
                Me.AdaugaMstocSubuOperationCompleted = AddressOf Me.OnAdaugaMstocSubuOperationCompleted
            End If
            Me.InvokeAsync("AdaugaMstocSubu", New Object() {CPARAM}, Me.AdaugaMstocSubuOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaMstocSubuOperationCompleted(ByVal arg As Object)
            ' If nothing subscribes to AdaugaMstocSubuCompleted, the returned integer from an
            ' async call is discarded.
            If (Not (Me.AdaugaMstocSubuCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugaMstocSubuCompleted(Me, New AdaugaMstocSubuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation returning a String. The text is passed back exactly as the
        ''' service sent it, without parsing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetMstocBarcodAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetMstocBarcodAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' New Object(-1) {} builds a zero-length array (upper bound -1), which is how an
            ' operation with no parameters is invoked.
            Dim results() As Object = Me.Invoke("GetMstocBarcodAsXML", New Object(-1) {})
            ' If the Result element arrives nil, the value returned is Nothing rather than an
            ' empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMstocBarcodAsXMLAsync()
            ' Forwards Nothing as userState.
            Me.GetMstocBarcodAsXMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMstocBarcodAsXMLAsync(ByVal userState As Object)
            If (Me.GetMstocBarcodAsXMLOperationCompleted Is Nothing) Then
                Me.GetMstocBarcodAsXMLOperationCompleted = AddressOf Me.OnGetMstocBarcodAsXMLOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking call.
            Me.InvokeAsync("GetMstocBarcodAsXML", New Object(-1) {}, Me.GetMstocBarcodAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMstocBarcodAsXMLOperationCompleted(ByVal arg As Object)
            ' The string result travels inside the args object together with the error flag, so
            ' handlers read it only after checking Error.
            If (Not (Me.GetMstocBarcodAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMstocBarcodAsXMLCompleted(Me, New GetMstocBarcodAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeMstocBarcod", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeMstocBarcod(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' This differs from StergeMstocSubu only in the operation name; nUID is sent as the
            ' single Integer argument.
            Dim results() As Object = Me.Invoke("StergeMstocBarcod", New Object() {nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StergeMstocBarcodAsync(ByVal nUID As Integer)
            Me.StergeMstocBarcodAsync(nUID, Nothing)
        End Sub
        
        Public Overloads Sub StergeMstocBarcodAsync(ByVal nUID As Integer, ByVal userState As Object)
            ' Each operation has its own delegate field, so starting a Barcod call leaves
            ' callbacks pending for other operations untouched.
            If (Me.StergeMstocBarcodOperationCompleted Is Nothing) Then
                Me.StergeMstocBarcodOperationCompleted = AddressOf Me.OnStergeMstocBarcodOperationCompleted
            End If
            Me.InvokeAsync("StergeMstocBarcod", New Object() {nUID}, Me.StergeMstocBarcodOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergeMstocBarcodOperationCompleted(ByVal arg As Object)
            ' Handlers added or removed during the call take effect, because this check happens
            ' only at completion.
            If (Not (Me.StergeMstocBarcodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergeMstocBarcodCompleted(Me, New StergeMstocBarcodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocBarcod", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocBarcod(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Same CPARAM, nUID order as the other Modifica calls; the operation string must match
            ' the Function name ModificaMstocBarcod exactly.
            Dim results() As Object = Me.Invoke("ModificaMstocBarcod", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaMstocBarcodAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificaMstocBarcodAsync(CPARAM, nUID, Nothing)
        End Sub
        
        Public Overloads Sub ModificaMstocBarcodAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' The delegate is assigned lazily here and kept for the life of this proxy instance.
            If (Me.ModificaMstocBarcodOperationCompleted Is Nothing) Then
                Me.ModificaMstocBarcodOperationCompleted = AddressOf Me.OnModificaMstocBarcodOperationCompleted
            End If
            Me.InvokeAsync("ModificaMstocBarcod", New Object() {CPARAM, nUID}, Me.ModificaMstocBarcodOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocBarcodOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaMstocBarcodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocBarcodCompleted(Me, New ModificaMstocBarcodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaMstocBarcod", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaMstocBarcod(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' A single String argument; the Integer result is unboxed from results(0).
            Dim results() As Object = Me.Invoke("AdaugaMstocBarcod", New Object() {CPARAM})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugaMstocBarcodAsync(ByVal CPARAM As String)
            Me.AdaugaMstocBarcodAsync(CPARAM, Nothing)
        End Sub
        
        Public Overloads Sub AdaugaMstocBarcodAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' Reuses the same lazily created delegate pattern, so repeated AdaugaMstocBarcod calls
            ' do not allocate new callbacks.
            If (Me.AdaugaMstocBarcodOperationCompleted Is Nothing) Then
                Me.AdaugaMstocBarcodOperationCompleted = AddressOf Me.OnAdaugaMstocBarcodOperationCompleted
            End If
            Me.InvokeAsync("AdaugaMstocBarcod", New Object() {CPARAM}, Me.AdaugaMstocBarcodOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaMstocBarcodOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdaugaMstocBarcodCompletedEvent) Is Nothing) Then
                ' Wraps the outcome in AdaugaMstocBarcodCompletedEventArgs before raising, so
                ' handlers get a typed args object rather than the raw InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugaMstocBarcodCompleted(Me, New AdaugaMstocBarcodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another parameterless String operation; its SOAPAction text and Invoke string both read
        ''' GetCatartaAsXML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetCatartaAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetCatartaAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The empty array means the request carries no parameters.
            Dim results() As Object = Me.Invoke("GetCatartaAsXML", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetCatartaAsXMLAsync()
            Me.GetCatartaAsXMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCatartaAsXMLAsync(ByVal userState As Object)
            If (Me.GetCatartaAsXMLOperationCompleted Is Nothing) Then
                Me.GetCatartaAsXMLOperationCompleted = AddressOf Me.OnGetCatartaAsXMLOperationCompleted
            End If
            ' The async variant also sends an empty argument array, and the string reaches
            ' handlers through GetCatartaAsXMLCompleted.
            Me.InvokeAsync("GetCatartaAsXML", New Object(-1) {}, Me.GetCatartaAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCatartaAsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCatartaAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCatartaAsXMLCompleted(Me, New GetCatartaAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Operation names in this group use a lowercase c (Stergecatarta, Modificacatarta,
        ''' Adaugacatarta). The SOAPAction text, the Function name and the Invoke string carry the
        ''' same spelling and must change together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergecatarta", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergecatarta(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' nUID is sent as the only argument, and the Boolean answer is unboxed from
            ' results(0).
            Dim results() As Object = Me.Invoke("Stergecatarta", New Object() {nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StergecatartaAsync(ByVal nUID As Integer)
            Me.StergecatartaAsync(nUID, Nothing)
        End Sub
        
        Public Overloads Sub StergecatartaAsync(ByVal nUID As Integer, ByVal userState As Object)
            If (Me.StergecatartaOperationCompleted Is Nothing) Then
                Me.StergecatartaOperationCompleted = AddressOf Me.OnStergecatartaOperationCompleted
            End If
            ' The delegate passed here is the one created above for this operation alone.
            Me.InvokeAsync("Stergecatarta", New Object() {nUID}, Me.StergecatartaOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergecatartaOperationCompleted(ByVal arg As Object)
            If (Not (Me.StergecatartaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergecatartaCompleted(Me, New StergecatartaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificacatarta", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificacatarta(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' CPARAM goes first and nUID second, matching the parameter list of Modificacatarta.
            Dim results() As Object = Me.Invoke("Modificacatarta", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificacatartaAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificacatartaAsync(CPARAM, nUID, Nothing)
        End Sub
        
        Public Overloads Sub ModificacatartaAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificacatartaOperationCompleted Is Nothing) Then
                Me.ModificacatartaOperationCompleted = AddressOf Me.OnModificacatartaOperationCompleted
            End If
            ' The async request sends the same two-element array in the same order.
            Me.InvokeAsync("Modificacatarta", New Object() {CPARAM, nUID}, Me.ModificacatartaOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificacatartaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificacatartaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificacatartaCompleted(Me, New ModificacatartaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugacatarta", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugacatarta(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Returns the Integer from Result; an async caller sees it only in the
            ' AdaugacatartaCompleted args.
            Dim results() As Object = Me.Invoke("Adaugacatarta", New Object() {CPARAM})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugacatartaAsync(ByVal CPARAM As String)
            Me.AdaugacatartaAsync(CPARAM, Nothing)
        End Sub
        
        Public Overloads Sub AdaugacatartaAsync(ByVal CPARAM As String, ByVal userState As Object)
            If (Me.AdaugacatartaOperationCompleted Is Nothing) Then
                Me.AdaugacatartaOperationCompleted = AddressOf Me.OnAdaugacatartaOperationCompleted
            End If
            ' userState is returned unchanged in the completed event args and is never read by
            ' this class.
            Me.InvokeAsync("Adaugacatarta", New Object() {CPARAM}, Me.AdaugacatartaOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugacatartaOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdaugacatartaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugacatartaCompleted(Me, New AdaugacatartaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the record operations, configcasa takes nCas_cod instead of nUID and returns a
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.configcasa", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function configcasa(ByVal nCas_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' For example, configcasa(3) sends {3} and returns whatever string the service put in
            ' Result.
            Dim results() As Object = Me.Invoke("configcasa", New Object() {nCas_cod})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub configcasaAsync(ByVal nCas_cod As Integer)
            Me.configcasaAsync(nCas_cod, Nothing)
        End Sub
        
        Public Overloads Sub configcasaAsync(ByVal nCas_cod As Integer, ByVal userState As Object)
            If (Me.configcasaOperationCompleted Is Nothing) Then
                Me.configcasaOperationCompleted = AddressOf Me.OnconfigcasaOperationCompleted
            End If
            ' nCas_cod travels as the single argument, just as in the blocking call.
            Me.InvokeAsync("configcasa", New Object() {nCas_cod}, Me.configcasaOperationCompleted, userState)
        End Sub
        
        Private Sub OnconfigcasaOperationCompleted(ByVal arg As Object)
            ' Skips building the args object when nothing subscribes to configcasaCompleted.
            If (Not (Me.configcasaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent configcasaCompleted(Me, New configcasaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetcaseAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetcaseAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Parameterless String operation; the empty array again stands for no parameters.
            Dim results() As Object = Me.Invoke("GetcaseAsXML", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetcaseAsXMLAsync()
            Me.GetcaseAsXMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetcaseAsXMLAsync(ByVal userState As Object)
            If (Me.GetcaseAsXMLOperationCompleted Is Nothing) Then
                Me.GetcaseAsXMLOperationCompleted = AddressOf Me.OnGetcaseAsXMLOperationCompleted
            End If
            ' Completion goes through OnGetcaseAsXMLOperationCompleted, which raises
            ' GetcaseAsXMLCompleted.
            Me.InvokeAsync("GetcaseAsXML", New Object(-1) {}, Me.GetcaseAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetcaseAsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetcaseAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetcaseAsXMLCompleted(Me, New GetcaseAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergecase", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergecase(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Same single-Integer shape as the other Sterge operations, with the Boolean unboxed
            ' from results(0).
            Dim results() As Object = Me.Invoke("Stergecase", New Object() {nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StergecaseAsync(ByVal nUID As Integer)
            Me.StergecaseAsync(nUID, Nothing)
        End Sub
        
        Public Overloads Sub StergecaseAsync(ByVal nUID As Integer, ByVal userState As Object)
            If (Me.StergecaseOperationCompleted Is Nothing) Then
                Me.StergecaseOperationCompleted = AddressOf Me.OnStergecaseOperationCompleted
            End If
            ' Concurrent Stergecase calls share this delegate and are told apart only by
            ' userState.
            Me.InvokeAsync("Stergecase", New Object() {nUID}, Me.StergecaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergecaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.StergecaseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergecaseCompleted(Me, New StergecaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificacase", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificacase(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The CPARAM, nUID order must match the Modificacase parameter list, as in the other
            ' Modifica calls.
            Dim results() As Object = Me.Invoke("Modificacase", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificacaseAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificacaseAsync(CPARAM, nUID, Nothing)
        End Sub
        
        Public Overloads Sub ModificacaseAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificacaseOperationCompleted Is Nothing) Then
                Me.ModificacaseOperationCompleted = AddressOf Me.OnModificacaseOperationCompleted
            End If
            ' The async request uses the same argument order as the blocking call.
            Me.InvokeAsync("Modificacase", New Object() {CPARAM, nUID}, Me.ModificacaseOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificacaseOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificacaseCompletedEvent) Is Nothing) Then
                ' The CType raises InvalidCastException if the callback ever receives anything
                ' other than InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured when ModificacaseAsync was called, carrying the
                ' outcome unchanged to subscribers.
                RaiseEvent ModificacaseCompleted(Me, New ModificacaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
