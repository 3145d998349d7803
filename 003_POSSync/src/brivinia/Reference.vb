' Wraps a SOAP RPC web service as typed client calls on a SoapHttpClientProtocol subclass, and
' adds one completed-event argument class. Each remote operation has a blocking method that passes
' the operation name and a positional argument array to Invoke, then casts the first returned
' element. Each also has an Async pair: the short overload forwards a null userState to the full
' one. The full overload builds a completion callback once, keeps it, and hands it to InvokeAsync.
' When the call ends, that callback wraps the outcome in an operation-specific args object and
' raises the matching Completed event, but only if a handler is attached.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous call started with this callback finishes. If the event has no
        ''' subscriber, the outcome is dropped, errors included, and nothing is thrown.
        ''' </summary>
        Private Sub On_7SyncPocketPCOperationCompleted(ByVal arg As Object)
            If (Not (Me._7SyncPocketPCCompletedEvent) Is Nothing) Then
                ' The callback signature takes Object, so this cast is what exposes Results,
                ' Error, Cancelled and UserState from InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the raw response array, passed on unopened. The args object unpacks
                ' element 0 only when its Result property is read.
                RaiseEvent _7SyncPocketPCCompleted(Me, New _7SyncPocketPCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RPC-style binding: the attribute supplies the SOAPAction value and the request and
        ''' response element namespaces. These strings must match the service description exactly or
        ''' the message will not match what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.MstocatValidare", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function MstocatValidare() As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' New Object(-1) {} is an empty array (upper bound -1, length 0) because the operation
            ' takes no parameters. Invoke finds the method metadata by this name string, so it
            ' must spell this method's own name.
            Dim results() As Object = Me.Invoke("MstocatValidare", New Object(-1) {})
            ' Invoke blocks until the response arrives and throws on a SOAP fault or transport
            ' error, so this line is reached only on success. Element 0 holds the value read from
            ' the Result element.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwarding Nothing means the completion event reports a null UserState. Callers that
        ''' need to tell concurrent calls apart must use the other overload.
        ''' </summary>
        Public Overloads Sub MstocatValidareAsync()
            Me.MstocatValidareAsync(Nothing)
        End Sub
        
        Public Overloads Sub MstocatValidareAsync(ByVal userState As Object)
            ' The delegate is created on first use and kept in its field, so every later async
            ' call to this operation reuses the same callback.
            If (Me.MstocatValidareOperationCompleted Is Nothing) Then
                Me.MstocatValidareOperationCompleted = AddressOf Me.OnMstocatValidareOperationCompleted
            End If
            ' Returns at once. The base class records the caller's synchronization context and
            ' later posts the callback there, so UI handlers can touch controls directly. A
            ' non-null userState still pending from an earlier call is rejected by the base class.
            Me.InvokeAsync("MstocatValidare", New Object(-1) {}, Me.MstocatValidareOperationCompleted, userState)
        End Sub
        
        Private Sub OnMstocatValidareOperationCompleted(ByVal arg As Object)
            ' Checks the event's implicit backing delegate, which is Nothing when no handler is
            ' attached. This check is what lets the completion be dropped silently.
            If (Not (Me.MstocatValidareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean answer stays boxed inside Results until the args object unpacks it.
                RaiseEvent MstocatValidareCompleted(Me, New MstocatValidareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetMstocatAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetMstocatAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Same empty-argument shape as MstocatValidare. Here the reply is text rather than a
            ' flag.
            Dim results() As Object = Me.Invoke("GetMstocatAsXML", New Object(-1) {})
            ' CType of a null element to String yields Nothing instead of throwing, so callers
            ' should be ready for Nothing as well as text.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMstocatAsXMLAsync()
            Me.GetMstocatAsXMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMstocatAsXMLAsync(ByVal userState As Object)
            ' Same lazy setup as the other Async overloads. Each operation keeps its own callback
            ' field, so the operations never share a delegate.
            If (Me.GetMstocatAsXMLOperationCompleted Is Nothing) Then
                Me.GetMstocatAsXMLOperationCompleted = AddressOf Me.OnGetMstocatAsXMLOperationCompleted
            End If
            Me.InvokeAsync("GetMstocatAsXML", New Object(-1) {}, Me.GetMstocatAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMstocatAsXMLOperationCompleted(ByVal arg As Object)
            ' With no subscriber, any XML string fetched in the background is discarded.
            If (Not (Me.GetMstocatAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMstocatAsXMLCompleted(Me, New GetMstocatAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeMstocat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeMstocat(ByVal nCod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The Integer is boxed into a one-element array. Invoke maps array items to message
            ' parts by position, so nCod goes out as the only part.
            Dim results() As Object = Me.Invoke("StergeMstocat", New Object() {nCod})
            ' With Option Strict Off this is a converting cast from Object. A null element would
            ' become False rather than raise an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StergeMstocatAsync(ByVal nCod As Integer)
            Me.StergeMstocatAsync(nCod, Nothing)
        End Sub
        
        Public Overloads Sub StergeMstocatAsync(ByVal nCod As Integer, ByVal userState As Object)
            If (Me.StergeMstocatOperationCompleted Is Nothing) Then
                Me.StergeMstocatOperationCompleted = AddressOf Me.OnStergeMstocatOperationCompleted
            End If
            ' A new argument array is built per call, so concurrent calls never share or overwrite
            ' each other's arguments.
            Me.InvokeAsync("StergeMstocat", New Object() {nCod}, Me.StergeMstocatOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergeMstocatOperationCompleted(ByVal arg As Object)
            If (Not (Me.StergeMstocatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergeMstocatCompleted(Me, New StergeMstocatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocatArticol", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocatArticol(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The array order must follow the declared parameter order. Both values are Integer,
            ' so swapping nCod and nNewMsto_cod here would send each under the other's name with
            ' nothing to catch it.
            Dim results() As Object = Me.Invoke("ModificaMstocatArticol", New Object() {nCod, nNewMsto_cod})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaMstocatArticolAsync(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer)
            ' Passes both codes unchanged and adds a null userState.
            Me.ModificaMstocatArticolAsync(nCod, nNewMsto_cod, Nothing)
        End Sub
        
        Public Overloads Sub ModificaMstocatArticolAsync(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer, ByVal userState As Object)
            If (Me.ModificaMstocatArticolOperationCompleted Is Nothing) Then
                Me.ModificaMstocatArticolOperationCompleted = AddressOf Me.OnModificaMstocatArticolOperationCompleted
            End If
            ' Both Integers are boxed at call time, so later changes to the caller's variables do
            ' not affect the request in flight.
            Me.InvokeAsync("ModificaMstocatArticol", New Object() {nCod, nNewMsto_cod}, Me.ModificaMstocatArticolOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocatArticolOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaMstocatArticolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocatArticolCompleted(Me, New ModificaMstocatArticolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocatCategorie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocatCategorie(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Same two-Integer positional layout as ModificaMstocatArticol. The second part
            ' carries nNewCatart_Cod instead.
            Dim results() As Object = Me.Invoke("ModificaMstocatCategorie", New Object() {nCod, nNewCatart_Cod})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaMstocatCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer)
            Me.ModificaMstocatCategorieAsync(nCod, nNewCatart_Cod, Nothing)
        End Sub
        
        Public Overloads Sub ModificaMstocatCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer, ByVal userState As Object)
            If (Me.ModificaMstocatCategorieOperationCompleted Is Nothing) Then
                ' Same lazy setup as above: once assigned, the field is never reset, so the check
                ' only skips work on later calls.
                Me.ModificaMstocatCategorieOperationCompleted = AddressOf Me.OnModificaMstocatCategorieOperationCompleted
            End If
            Me.InvokeAsync("ModificaMstocatCategorie", New Object() {nCod, nNewCatart_Cod}, Me.ModificaMstocatCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocatCategorieOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaMstocatCategorieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocatCategorieCompleted(Me, New ModificaMstocatCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocat(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Mixed argument types: a String first, then an Integer. CPARAM is sent as given,
            ' including Nothing, and its encoding is left to the SOAP serializer.
            Dim results() As Object = Me.Invoke("ModificaMstocat", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaMstocatAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificaMstocatAsync(CPARAM, nUID, Nothing)
        End Sub
        
        Public Overloads Sub ModificaMstocatAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' Built on the first async ModificaMstocat call and reused afterwards.
            If (Me.ModificaMstocatOperationCompleted Is Nothing) Then
                Me.ModificaMstocatOperationCompleted = AddressOf Me.OnModificaMstocatOperationCompleted
            End If
            Me.InvokeAsync("ModificaMstocat", New Object() {CPARAM, nUID}, Me.ModificaMstocatOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocatOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaMstocatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the Boolean reply boxed in Results, together with the
                ' caller's userState.
                RaiseEvent ModificaMstocatCompleted(Me, New ModificaMstocatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaMstocatArticol", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaMstocatArticol(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' The lower-case initial is significant. Invoke looks the method up by this exact
            ' string, and the SOAPAction in the attribute uses the same spelling.
            Dim results() As Object = Me.Invoke("adaugaMstocatArticol", New Object() {nParentCod, nMsto_cod})
            ' Unlike the Modifica and Sterge calls, this reply is an Integer. A null element would
            ' convert to 0 under Option Strict Off.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub adaugaMstocatArticolAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer)
            Me.adaugaMstocatArticolAsync(nParentCod, nMsto_cod, Nothing)
        End Sub
        
        Public Overloads Sub adaugaMstocatArticolAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal userState As Object)
            If (Me.adaugaMstocatArticolOperationCompleted Is Nothing) Then
                Me.adaugaMstocatArticolOperationCompleted = AddressOf Me.OnadaugaMstocatArticolOperationCompleted
            End If
            ' The two codes are sent in declared order: nParentCod first, then nMsto_cod.
            Me.InvokeAsync("adaugaMstocatArticol", New Object() {nParentCod, nMsto_cod}, Me.adaugaMstocatArticolOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaMstocatArticolOperationCompleted(ByVal arg As Object)
            If (Not (Me.adaugaMstocatArticolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent adaugaMstocatArticolCompleted(Me, New adaugaMstocatArticolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaMstocatCategorie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaMstocatCategorie(ByVal nParentCod As Integer, ByVal nCart_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Mirrors adaugaMstocatArticol. Only the second part differs, carrying nCart_cod.
            Dim results() As Object = Me.Invoke("adaugaMstocatCategorie", New Object() {nParentCod, nCart_cod})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub adaugaMstocatCategorieAsync(ByVal nParentCod As Integer, ByVal nCart_cod As Integer)
            Me.adaugaMstocatCategorieAsync(nParentCod, nCart_cod, Nothing)
        End Sub
        
        Public Overloads Sub adaugaMstocatCategorieAsync(ByVal nParentCod As Integer, ByVal nCart_cod As Integer, ByVal userState As Object)
            If (Me.adaugaMstocatCategorieOperationCompleted Is Nothing) Then
                ' The callback name keeps the lower-case initial of the operation, so it must stay
                ' in step with the method it serves.
                Me.adaugaMstocatCategorieOperationCompleted = AddressOf Me.OnadaugaMstocatCategorieOperationCompleted
            End If
            Me.InvokeAsync("adaugaMstocatCategorie", New Object() {nParentCod, nCart_cod}, Me.adaugaMstocatCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaMstocatCategorieOperationCompleted(ByVal arg As Object)
            If (Not (Me.adaugaMstocatCategorieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent adaugaMstocatCategorieCompleted(Me, New adaugaMstocatCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaMstocat", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaMstocat(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Three positional parts in declared order: nParentCod, nMsto_cod, nCart_cod. Example:
            ' AdaugaMstocat(1, 2, 3) sends nParentCod=1, nMsto_cod=2, nCart_cod=3.
            Dim results() As Object = Me.Invoke("AdaugaMstocat", New Object() {nParentCod, nMsto_cod, nCart_cod})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugaMstocatAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer)
            ' Keeps the three codes in the same order and adds a null userState as a fourth
            ' argument.
            Me.AdaugaMstocatAsync(nParentCod, nMsto_cod, nCart_cod, Nothing)
        End Sub
        
        Public Overloads Sub AdaugaMstocatAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal nCart_cod As Integer, ByVal userState As Object)
            If (Me.AdaugaMstocatOperationCompleted Is Nothing) Then
                Me.AdaugaMstocatOperationCompleted = AddressOf Me.OnAdaugaMstocatOperationCompleted
            End If
            ' The fourth argument to InvokeAsync is the userState, not a message part. Only the
            ' three-element array is sent to the service.
            Me.InvokeAsync("AdaugaMstocat", New Object() {nParentCod, nMsto_cod, nCart_cod}, Me.AdaugaMstocatOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaMstocatOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdaugaMstocatCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugaMstocatCompleted(Me, New AdaugaMstocatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetagentiAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetagentiAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' No parameters, so the same empty array as the other fetch calls; the reply is
            ' returned as text.
            Dim results() As Object = Me.Invoke("GetagentiAsXML", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetagentiAsXMLAsync()
            Me.GetagentiAsXMLAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetagentiAsXMLAsync(ByVal userState As Object)
            ' This lazy setup follows the same once-only rule as every other Async overload here.
            If (Me.GetagentiAsXMLOperationCompleted Is Nothing) Then
                Me.GetagentiAsXMLOperationCompleted = AddressOf Me.OnGetagentiAsXMLOperationCompleted
            End If
            Me.InvokeAsync("GetagentiAsXML", New Object(-1) {}, Me.GetagentiAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetagentiAsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetagentiAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetagentiAsXMLCompleted(Me, New GetagentiAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergeagenti", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergeagenti(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' A single Integer part named nUID. The Boolean reply comes from element 0.
            Dim results() As Object = Me.Invoke("Stergeagenti", New Object() {nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StergeagentiAsync(ByVal nUID As Integer)
            Me.StergeagentiAsync(nUID, Nothing)
        End Sub
        
        Public Overloads Sub StergeagentiAsync(ByVal nUID As Integer, ByVal userState As Object)
            If (Me.StergeagentiOperationCompleted Is Nothing) Then
                Me.StergeagentiOperationCompleted = AddressOf Me.OnStergeagentiOperationCompleted
            End If
            ' The one-element array must stay in step with the synchronous Stergeagenti so both
            ' paths send the same message.
            Me.InvokeAsync("Stergeagenti", New Object() {nUID}, Me.StergeagentiOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergeagentiOperationCompleted(ByVal arg As Object)
            If (Not (Me.StergeagentiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergeagentiCompleted(Me, New StergeagentiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificaagenti", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificaagenti(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Same String-then-Integer layout as ModificaMstocat, under a different operation name
            ' and SOAPAction.
            Dim results() As Object = Me.Invoke("Modificaagenti", New Object() {CPARAM, nUID})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaagentiAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            Me.ModificaagentiAsync(CPARAM, nUID, Nothing)
        End Sub
        
        Public Overloads Sub ModificaagentiAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificaagentiOperationCompleted Is Nothing) Then
                Me.ModificaagentiOperationCompleted = AddressOf Me.OnModificaagentiOperationCompleted
            End If
            ' CPARAM and nUID are packed in declared order. Reordering them would break the
            ' positional mapping.
            Me.InvokeAsync("Modificaagenti", New Object() {CPARAM, nUID}, Me.ModificaagentiOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaagentiOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaagentiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaagentiCompleted(Me, New ModificaagentiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugaagenti", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugaagenti(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' One String part in, one Integer out. The reply is converted, not strictly cast, from
            ' the boxed element.
            Dim results() As Object = Me.Invoke("Adaugaagenti", New Object() {CPARAM})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub AdaugaagentiAsync(ByVal CPARAM As String)
            Me.AdaugaagentiAsync(CPARAM, Nothing)
        End Sub
        
        Public Overloads Sub AdaugaagentiAsync(ByVal CPARAM As String, ByVal userState As Object)
            If (Me.AdaugaagentiOperationCompleted Is Nothing) Then
                Me.AdaugaagentiOperationCompleted = AddressOf Me.OnAdaugaagentiOperationCompleted
            End If
            ' A one-element array even for a single argument: InvokeAsync always expects an array
            ' of parameters.
            Me.InvokeAsync("Adaugaagenti", New Object() {CPARAM}, Me.AdaugaagentiOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugaagentiOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdaugaagentiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugaagentiCompleted(Me, New AdaugaagentiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.VERSIUNE", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function VERSIUNE() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Takes no arguments and returns text. The same null-to-Nothing behaviour applies as
            ' for the other String replies.
            Dim results() As Object = Me.Invoke("VERSIUNE", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VERSIUNEAsync()
            Me.VERSIUNEAsync(Nothing)
        End Sub
        
        Public Overloads Sub VERSIUNEAsync(ByVal userState As Object)
            If (Me.VERSIUNEOperationCompleted Is Nothing) Then
                Me.VERSIUNEOperationCompleted = AddressOf Me.OnVERSIUNEOperationCompleted
            End If
            ' The userState given here comes back unchanged on the completion event's args.
            Me.InvokeAsync("VERSIUNE", New Object(-1) {}, Me.VERSIUNEOperationCompleted, userState)
        End Sub
        
        Private Sub OnVERSIUNEOperationCompleted(ByVal arg As Object)
            If (Not (Me.VERSIUNECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VERSIUNECompleted(Me, New VERSIUNECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Public Shadows re-exposes the base class's protected, non-virtual CancelAsync, so
        ''' callers can cancel a pending call using the userState they passed to an Async method.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base class ends the matching pending call, and its completion then reports
            ' Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or String.Empty short-circuits to False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A relative or malformed url makes the Uri constructor throw UriFormatException
            ' instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port comes from the Uri, so an address with no explicit port uses its scheme's
            ' default. That default, for example 80 or 443, fails the 1024 test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous EXECSQL call to event handlers. It keeps the raw
    ''' response array and exposes its first element as a String only after checking for failure or
    ''' cancellation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class EXECSQLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The raw response array handed over by the completion callback. It is kept as given and
        ''' read only through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend restricts construction to this assembly. The base constructor records exception,
        ''' cancelled and userState for RaiseExceptionIfNecessary and the handler.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Throws TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled. So a failed or cancelled call
                ' never yields a value here.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the service's String reply. A null element comes back as
                ' Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
