' Exposes a set of remote SOAP operations as ordinary members of a partial client proxy class that
' inherits SoapHttpClientProtocol. Each operation gets a blocking function, which hands its name
' and an ordered argument array to the inherited Invoke and casts the first returned value. It
' also gets two async overloads, which start the same request through InvokeAsync. Completion
' callbacks wrap the base class's InvokeCompletedEventArgs in a typed CompletedEventArgs and raise
' the matching event, but only while a handler is attached. For each operation, the callback
' delegate lives in a field that is filled on the first async call and reused by every later async
' call on the same proxy instance.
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
        ''' Marks the method as an RPC-style SOAP operation. The first value is the SOAPAction sent
        ''' with the request, and the two namespaces qualify the request and response wrapper
        ''' elements. All three must agree with the service's description of the operation, or it
        ''' will not recognize the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergecatcli", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergecatcli(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Invoke finds this method's serialization metadata by the string name, so the string
            ' must equal the VB method name exactly. The call blocks until the response arrives,
            ' and it throws if the service returns a SOAP fault or the request fails.
            Dim results() As Object = Me.Invoke("Stergecatcli", New Object() {nUID})
            ' results(0) holds the element named Result by the return attribute. If it comes back
            ' as Nothing, CType yields False rather than throwing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergecatcliAsync(ByVal nUID As Integer)
            ' Passing Nothing as userState leaves the completion untagged. Use the other overload
            ' when several calls may be in flight and the handler must tell them apart.
            Me.StergecatcliAsync(nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergecatcliAsync(ByVal nUID As Integer, ByVal userState As Object)
            ' The delegate is built once per proxy instance and cached in this field, so later
            ' async calls reuse it instead of creating a new one each time.
            If (Me.StergecatcliOperationCompleted Is Nothing) Then
                Me.StergecatcliOperationCompleted = AddressOf Me.OnStergecatcliOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. It later calls
            ' the cached delegate through the synchronization context current at this call, so a
            ' caller on a UI thread receives completion on that thread.
            Me.InvokeAsync("Stergecatcli", New Object() {nUID}, Me.StergecatcliOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes Object because the callback delegate that InvokeAsync accepts has a single Object
        ''' parameter.
        ''' </summary>
        Private Sub OnStergecatcliOperationCompleted(ByVal arg As Object)
            ' StergecatcliCompletedEvent is the backing delegate VB keeps for the
            ' StergecatcliCompleted event. It is Nothing while no handler is attached, and then
            ' the outcome, including any error, is dropped without notice.
            If (Not (Me.StergecatcliCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, which is why the
                ' narrowing cast is expected to succeed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four pieces of completion data are carried over. Results has nothing useful
                ' when Error is set or Cancelled is True, so handlers should check those before
                ' reading the result.
                RaiseEvent StergecatcliCompleted(Me, New StergecatcliCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same RPC mapping, here for an operation that takes a string and an Integer and answers
        ''' with a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificacatcli", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificacatcli(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The array is matched to the parameters by position, so its order must stay CPARAM
            ' then nUID, following the declaration.
            Dim results() As Object = Me.Invoke("Modificacatcli", New Object() {CPARAM, nUID})
            ' A missing result also becomes False here, so False cannot distinguish a refusal from
            ' an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificacatcliAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Forwards both arguments with a Nothing userState.
            Me.ModificacatcliAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificacatcliAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' This operation has its own delegate field, so completions of this call are routed
            ' only to OnModificacatcliOperationCompleted.
            If (Me.ModificacatcliOperationCompleted Is Nothing) Then
                Me.ModificacatcliOperationCompleted = AddressOf Me.OnModificacatcliOperationCompleted
            End If
            ' The arguments are packed into a new array now, so the request carries the values as
            ' they were at the time of the call.
            Me.InvokeAsync("Modificacatcli", New Object() {CPARAM, nUID}, Me.ModificacatcliOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificacatcliOperationCompleted(ByVal arg As Object)
            ' With no ModificacatcliCompleted handler attached, the completion is ignored.
            If (Not (Me.ModificacatcliCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context that was current when ModificacatcliAsync was called.
                RaiseEvent ModificacatcliCompleted(Me, New ModificacatcliCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the operations above, this one returns an Integer read from the Result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugacatcli", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugacatcli(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            Dim results() As Object = Me.Invoke("Adaugacatcli", New Object() {CPARAM})
            ' A Nothing result converts to 0, which callers cannot tell apart from a genuine zero
            ' returned by the service.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugacatcliAsync(ByVal CPARAM As String)
            ' Forwards CPARAM with no userState.
            Me.AdaugacatcliAsync(CPARAM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugacatcliAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' Lazily creates the delegate on first use, as for the other operations.
            If (Me.AdaugacatcliOperationCompleted Is Nothing) Then
                Me.AdaugacatcliOperationCompleted = AddressOf Me.OnAdaugacatcliOperationCompleted
            End If
            ' Single-element argument array, in line with the one-parameter signature.
            Me.InvokeAsync("Adaugacatcli", New Object() {CPARAM}, Me.AdaugacatcliOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugacatcliOperationCompleted(ByVal arg As Object)
            ' Skips event construction entirely while AdaugacatcliCompleted has no subscriber.
            If (Not (Me.AdaugacatcliCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the Integer result to handlers, once they have checked
                ' Error and Cancelled.
                RaiseEvent AdaugacatcliCompleted(Me, New AdaugacatcliCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The longest argument list in this class: two Integer codes followed by seven strings,
        ''' all sent in declaration order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7addNewClientFromPocketPC", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7addNewClientFromPocketPC(ByVal nParent_Cod As Integer, ByVal nCcli_cod As Integer, ByVal cClieName As String, ByVal cClieCodF As String, ByVal cLocalitatea As String, ByVal cJudet As String, ByVal cStrada As String, ByVal cNr As String, ByVal cTelef As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The nine-element array must follow the parameter list exactly. Adding or reordering
            ' a parameter needs the same change here and in both async overloads, or the values
            ' will no longer line up with the parameters.
            Dim results() As Object = Me.Invoke("_7addNewClientFromPocketPC", New Object() {nParent_Cod, nCcli_cod, cClieName, cClieCodF, cLocalitatea, cJudet, cStrada, cNr, cTelef})
            ' The String result is returned as received, including Nothing when the response
            ' element is null.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _7addNewClientFromPocketPCAsync(ByVal nParent_Cod As Integer, ByVal nCcli_cod As Integer, ByVal cClieName As String, ByVal cClieCodF As String, ByVal cLocalitatea As String, ByVal cJudet As String, ByVal cStrada As String, ByVal cNr As String, ByVal cTelef As String)
            ' Passes all nine values through unchanged, adding a Nothing userState.
            Me._7addNewClientFromPocketPCAsync(nParent_Cod, nCcli_cod, cClieName, cClieCodF, cLocalitatea, cJudet, cStrada, cNr, cTelef, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _7addNewClientFromPocketPCAsync(ByVal nParent_Cod As Integer, ByVal nCcli_cod As Integer, ByVal cClieName As String, ByVal cClieCodF As String, ByVal cLocalitatea As String, ByVal cJudet As String, ByVal cStrada As String, ByVal cNr As String, ByVal cTelef As String, ByVal userState As Object)
            ' The delegate field is shared by every call of this operation on this proxy instance.
            If (Me._7addNewClientFromPocketPCOperationCompleted Is Nothing) Then
                Me._7addNewClientFromPocketPCOperationCompleted = AddressOf Me.On_7addNewClientFromPocketPCOperationCompleted
            End If
            ' The same nine values in the same order as the blocking call, followed by the
            ' caller's tag.
            Me.InvokeAsync("_7addNewClientFromPocketPC", New Object() {nParent_Cod, nCcli_cod, cClieName, cClieCodF, cLocalitatea, cJudet, cStrada, cNr, cTelef}, Me._7addNewClientFromPocketPCOperationCompleted, userState)
        End Sub
        
        Private Sub On_7addNewClientFromPocketPCOperationCompleted(ByVal arg As Object)
            ' Returns quietly when _7addNewClientFromPocketPCCompleted has no handler.
            If (Not (Me._7addNewClientFromPocketPCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String result together with the error, cancellation flag
                ' and user state.
                RaiseEvent _7addNewClientFromPocketPCCompleted(Me, New _7addNewClientFromPocketPCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An operation with no parameters that returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.clientcatValidare", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function clientcatValidare() As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' New Object(-1) {} is a zero-length array, because an upper bound of -1 in VB means
            ' no elements. That matches a method with no parameters.
            Dim results() As Object = Me.Invoke("clientcatValidare", New Object(-1) {})
            ' As with the other Boolean operations, a Nothing result reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub clientcatValidareAsync()
            ' The only argument forwarded is a Nothing userState.
            Me.clientcatValidareAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub clientcatValidareAsync(ByVal userState As Object)
            ' Caches the callback delegate on the first async call.
            If (Me.clientcatValidareOperationCompleted Is Nothing) Then
                Me.clientcatValidareOperationCompleted = AddressOf Me.OnclientcatValidareOperationCompleted
            End If
            ' The async form sends the same empty argument array.
            Me.InvokeAsync("clientcatValidare", New Object(-1) {}, Me.clientcatValidareOperationCompleted, userState)
        End Sub
        
        Private Sub OnclientcatValidareOperationCompleted(ByVal arg As Object)
            ' No subscriber on clientcatValidareCompleted means the result is discarded.
            If (Not (Me.clientcatValidareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion for clientcatValidareCompleted handlers.
                RaiseEvent clientcatValidareCompleted(Me, New clientcatValidareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another operation with no parameters, this one returning a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.getClientcatasXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function getClientcatasXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The whole payload arrives as one string in Result. Nothing here parses or checks it,
            ' so that is left to the caller.
            Dim results() As Object = Me.Invoke("getClientcatasXML", New Object(-1) {})
            ' Returns Nothing unchanged if the service sends a null Result.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getClientcatasXMLAsync()
            ' Starts the download with no userState.
            Me.getClientcatasXMLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getClientcatasXMLAsync(ByVal userState As Object)
            ' Reuses the cached callback once it has been created.
            If (Me.getClientcatasXMLOperationCompleted Is Nothing) Then
                Me.getClientcatasXMLOperationCompleted = AddressOf Me.OngetClientcatasXMLOperationCompleted
            End If
            ' Zero-length argument array, matching the blocking call.
            Me.InvokeAsync("getClientcatasXML", New Object(-1) {}, Me.getClientcatasXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OngetClientcatasXMLOperationCompleted(ByVal arg As Object)
            ' Without a getClientcatasXMLCompleted handler, the fetched string is dropped.
            If (Not (Me.getClientcatasXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the same string the blocking call would return.
                RaiseEvent getClientcatasXMLCompleted(Me, New getClientcatasXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Integer code and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergeclientcat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergeclientcat(ByVal nCod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' nCod is the only element in the argument array.
            Dim results() As Object = Me.Invoke("Stergeclientcat", New Object() {nCod})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergeclientcatAsync(ByVal nCod As Integer)
            ' Forwards nCod with a Nothing userState.
            Me.StergeclientcatAsync(nCod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergeclientcatAsync(ByVal nCod As Integer, ByVal userState As Object)
            ' The delegate is created on first use and kept for later async calls.
            If (Me.StergeclientcatOperationCompleted Is Nothing) Then
                Me.StergeclientcatOperationCompleted = AddressOf Me.OnStergeclientcatOperationCompleted
            End If
            ' Runs in the background and reports completion through
            ' OnStergeclientcatOperationCompleted.
            Me.InvokeAsync("Stergeclientcat", New Object() {nCod}, Me.StergeclientcatOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergeclientcatOperationCompleted(ByVal arg As Object)
            ' Does nothing when no StergeclientcatCompleted handler is attached.
            If (Not (Me.StergeclientcatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean outcome reaches handlers through StergeclientcatCompletedEventArgs.
                RaiseEvent StergeclientcatCompleted(Me, New StergeclientcatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two Integer codes, nCod then nNewclie_cod, and returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaclientcatClient", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaclientcatClient(ByVal nCod As Integer, ByVal nNewclie_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Both codes are Integers, so swapping them in this array would still serialize
            ' without error but send each value as the other parameter. The order must follow the
            ' declaration.
            Dim results() As Object = Me.Invoke("ModificaclientcatClient", New Object() {nCod, nNewclie_cod})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatClientAsync(ByVal nCod As Integer, ByVal nNewclie_cod As Integer)
            ' Forwards both codes with no userState.
            Me.ModificaclientcatClientAsync(nCod, nNewclie_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatClientAsync(ByVal nCod As Integer, ByVal nNewclie_cod As Integer, ByVal userState As Object)
            ' The cached callback is specific to this operation.
            If (Me.ModificaclientcatClientOperationCompleted Is Nothing) Then
                Me.ModificaclientcatClientOperationCompleted = AddressOf Me.OnModificaclientcatClientOperationCompleted
            End If
            ' Same two-code array, in the same order as the blocking call.
            Me.InvokeAsync("ModificaclientcatClient", New Object() {nCod, nNewclie_cod}, Me.ModificaclientcatClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaclientcatClientOperationCompleted(ByVal arg As Object)
            ' Skipped when nobody listens on ModificaclientcatClientCompleted.
            If (Not (Me.ModificaclientcatClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with the completion data wrapped in
                ' ModificaclientcatClientCompletedEventArgs.
                RaiseEvent ModificaclientcatClientCompleted(Me, New ModificaclientcatClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as ModificaclientcatClient, but its second Integer is nNewCatart_Cod and it
        ''' goes to a different SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaclientcatCategorie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaclientcatCategorie(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Only the operation name string and the SOAPAction set this call apart from the
            ' previous one, so both must stay consistent with each other.
            Dim results() As Object = Me.Invoke("ModificaclientcatCategorie", New Object() {nCod, nNewCatart_Cod})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer)
            ' Forwards to the overload that takes a userState, passing Nothing.
            Me.ModificaclientcatCategorieAsync(nCod, nNewCatart_Cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer, ByVal userState As Object)
            ' Lazily binds OnModificaclientcatCategorieOperationCompleted.
            If (Me.ModificaclientcatCategorieOperationCompleted Is Nothing) Then
                Me.ModificaclientcatCategorieOperationCompleted = AddressOf Me.OnModificaclientcatCategorieOperationCompleted
            End If
            ' The arguments go out in declaration order: nCod, then nNewCatart_Cod.
            Me.InvokeAsync("ModificaclientcatCategorie", New Object() {nCod, nNewCatart_Cod}, Me.ModificaclientcatCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaclientcatCategorieOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaclientcatCategorieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion is reported through ModificaclientcatCategorieCompleted.
                RaiseEvent ModificaclientcatCategorieCompleted(Me, New ModificaclientcatCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as Modificacatcli, but a separate operation with its own name, SOAPAction
        ''' and event.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificaclientcat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificaclientcat(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Because the signatures match, a wrong name string here would still compile, yet it
            ' would call a different remote operation.
            Dim results() As Object = Me.Invoke("Modificaclientcat", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Forwards CPARAM and nUID with a Nothing userState.
            Me.ModificaclientcatAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaclientcatAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' Uses its own delegate field, separate from the one for Modificacatcli.
            If (Me.ModificaclientcatOperationCompleted Is Nothing) Then
                Me.ModificaclientcatOperationCompleted = AddressOf Me.OnModificaclientcatOperationCompleted
            End If
            ' String first, then Integer, as declared.
            Me.InvokeAsync("Modificaclientcat", New Object() {CPARAM, nUID}, Me.ModificaclientcatOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaclientcatOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaclientcatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the Boolean outcome in ModificaclientcatCompletedEventArgs.
                RaiseEvent ModificaclientcatCompleted(Me, New ModificaclientcatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes two Integer codes and returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaclientcatClient", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaclientcatClient(ByVal nParentCod As Integer, ByVal nClie_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' nParentCod must come before nClie_cod. Both are Integers, so a swap would not be
            ' caught on serialization.
            Dim results() As Object = Me.Invoke("adaugaclientcatClient", New Object() {nParentCod, nClie_cod})
            ' A Nothing result converts to 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub adaugaclientcatClientAsync(ByVal nParentCod As Integer, ByVal nClie_cod As Integer)
            ' Starts the call without a userState.
            Me.adaugaclientcatClientAsync(nParentCod, nClie_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub adaugaclientcatClientAsync(ByVal nParentCod As Integer, ByVal nClie_cod As Integer, ByVal userState As Object)
            ' Caches the callback delegate for this operation.
            If (Me.adaugaclientcatClientOperationCompleted Is Nothing) Then
                Me.adaugaclientcatClientOperationCompleted = AddressOf Me.OnadaugaclientcatClientOperationCompleted
            End If
            ' Same two-value array as the blocking call.
            Me.InvokeAsync("adaugaclientcatClient", New Object() {nParentCod, nClie_cod}, Me.adaugaclientcatClientOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaclientcatClientOperationCompleted(ByVal arg As Object)
            If (Not (Me.adaugaclientcatClientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, as checked just above.
                RaiseEvent adaugaclientcatClientCompleted(Me, New adaugaclientcatClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors adaugaclientcatClient, except that the second code is nCcli_cod.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaclientcatCategorie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaclientcatCategorie(ByVal nParentCod As Integer, ByVal nCcli_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' nParentCod and nCcli_cod are sent positionally, in declaration order.
            Dim results() As Object = Me.Invoke("adaugaclientcatCategorie", New Object() {nParentCod, nCcli_cod})
            ' An Integer result, where 0 may also mean that the response held no value.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub adaugaclientcatCategorieAsync(ByVal nParentCod As Integer, ByVal nCcli_cod As Integer)
            ' Forwards the two codes with a Nothing userState.
            Me.adaugaclientcatCategorieAsync(nParentCod, nCcli_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub adaugaclientcatCategorieAsync(ByVal nParentCod As Integer, ByVal nCcli_cod As Integer, ByVal userState As Object)
            ' Binds the completion callback on first use.
            If (Me.adaugaclientcatCategorieOperationCompleted Is Nothing) Then
                Me.adaugaclientcatCategorieOperationCompleted = AddressOf Me.OnadaugaclientcatCategorieOperationCompleted
            End If
            ' Runs in the background and completes through
            ' OnadaugaclientcatCategorieOperationCompleted.
            Me.InvokeAsync("adaugaclientcatCategorie", New Object() {nParentCod, nCcli_cod}, Me.adaugaclientcatCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaclientcatCategorieOperationCompleted(ByVal arg As Object)
            If (Not (Me.adaugaclientcatCategorieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion for adaugaclientcatCategorieCompleted handlers.
                RaiseEvent adaugaclientcatCategorieCompleted(Me, New adaugaclientcatCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three Integer codes, combining the parent, client and category codes of the two
        ''' operations above in a single call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugaclientcat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugaclientcat(ByVal nParentCod As Integer, ByVal nClie_cod As Integer, ByVal nCcli_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' A three-element array of Integers in the order nParentCod, nClie_cod, nCcli_cod.
            ' Reordering it would not fail on serialization, so it has to follow the signature.
            Dim results() As Object = Me.Invoke("Adaugaclientcat", New Object() {nParentCod, nClie_cod, nCcli_cod})
            ' Converted with CType, so a Nothing result becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugaclientcatAsync(ByVal nParentCod As Integer, ByVal nClie_cod As Integer, ByVal nCcli_cod As Integer)
            ' Passes all three codes along with a Nothing userState.
            Me.AdaugaclientcatAsync(nParentCod, nClie_cod, nCcli_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugaclientcatAsync(ByVal nParentCod As Integer, ByVal nClie_cod As Integer, ByVal nCcli_cod As Integer, ByVal userState As Object)
            ' The delegate is created once and reused for every later AdaugaclientcatAsync call.
            If (Me.AdaugaclientcatOperationCompleted Is Nothing) Then
                Me.AdaugaclientcatOperationCompleted = AddressOf Me.OnAdaugaclientcatOperationCompleted
            End If
            ' Same array order as the blocking call.
            Me.InvokeAsync("Adaugaclientcat", New Object() {nParentCod, nClie_cod, nCcli_cod}, Me.AdaugaclientcatOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaclientcatOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdaugaclientcatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Integer result via AdaugaclientcatCompletedEventArgs.
                RaiseEvent AdaugaclientcatCompleted(Me, New AdaugaclientcatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes seven strings and returns a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7SyncPocketPC", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7SyncPocketPC(ByVal cTip As String, ByVal cClientCod As String, ByVal cMstoCod As String, ByVal cData As String, ByVal cDatai As String, ByVal cDataf As String, ByVal cDestination As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The date values cData, cDatai and cDataf travel as plain strings, so their format is
            ' whatever the caller builds. The proxy does no parsing or validation before sending.
            Dim results() As Object = Me.Invoke("_7SyncPocketPC", New Object() {cTip, cClientCod, cMstoCod, cData, cDatai, cDataf, cDestination})
            ' The response string is returned as received, and it may be Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _7SyncPocketPCAsync(ByVal cTip As String, ByVal cClientCod As String, ByVal cMstoCod As String, ByVal cData As String, ByVal cDatai As String, ByVal cDataf As String, ByVal cDestination As String)
            ' Forwards all seven strings with no userState.
            Me._7SyncPocketPCAsync(cTip, cClientCod, cMstoCod, cData, cDatai, cDataf, cDestination, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _7SyncPocketPCAsync(ByVal cTip As String, ByVal cClientCod As String, ByVal cMstoCod As String, ByVal cData As String, ByVal cDatai As String, ByVal cDataf As String, ByVal cDestination As String, ByVal userState As Object)
            ' Lazily binds On_7SyncPocketPCOperationCompleted as this operation's completion
            ' callback.
            If (Me._7SyncPocketPCOperationCompleted Is Nothing) Then
                Me._7SyncPocketPCOperationCompleted = AddressOf Me.On_7SyncPocketPCOperationCompleted
            End If
            ' Sends the same seven strings in declaration order, tagged with the caller's
            ' userState.
            Me.InvokeAsync("_7SyncPocketPC", New Object() {cTip, cClientCod, cMstoCod, cData, cDatai, cDataf, cDestination}, Me._7SyncPocketPCOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
