' Wraps a set of remote SOAP RPC operations so callers can run each one either blocking or in the
' background, on top of the SoapHttpClientProtocol base class. Most operations here come as a
' group: a blocking function that hands the operation name and an argument array to Invoke and
' casts the first returned value; two Async overloads that lazily store a callback delegate in a
' per-operation field and call InvokeAsync; and a private completion handler. That handler turns
' the framework's InvokeCompletedEventArgs into an operation-specific args object and raises the
' matching Completed event. The string passed to Invoke or InvokeAsync must match the proxy method
' name, because the base class finds the SOAP attributes by that name.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub depunereComenziAsync(ByVal cPachetCSV As String)
            ' Forwards with a Nothing token, so a handler cannot tell this completion apart from
            ' another pending depunereComenzi call; callers starting several at once should use
            ' the two-argument overload and pass distinct tokens.
            Me.depunereComenziAsync(cPachetCSV, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub depunereComenziAsync(ByVal cPachetCSV As String, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in the field, so every later
            ' async call of this operation reuses one delegate instead of allocating a new one
            ' each time.
            If (Me.depunereComenziOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so completions are always reported through
                ' this proxy's own events rather than another proxy's.
                Me.depunereComenziOperationCompleted = AddressOf Me.OndepunereComenziOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background; the stored
            ' delegate later receives an InvokeCompletedEventArgs whether the call succeeds, fails
            ' or is cancelled, with userState handed back unchanged. The single CSV string is the
            ' only element of the argument array.
            Me.InvokeAsync("depunereComenzi", New Object() {cPachetCSV}, Me.depunereComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the background call ends; arg is always the InvokeCompletedEventArgs built by
        ''' the framework for InvokeAsync, which is why the cast below can be done without a type
        ''' check.
        ''' </summary>
        Private Sub OndepunereComenziOperationCompleted(ByVal arg As Object)
            ' depunereComenziCompletedEvent is the hidden delegate field Visual Basic creates for
            ' the depunereComenziCompleted event; it is Nothing while no handler is attached, and
            ' then the outcome is dropped without building an args object.
            If (Not (Me.depunereComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the operation's own args
                ' type, so subscribers get the returned values together with any exception and the
                ' token they supplied.
                RaiseEvent depunereComenziCompleted(Me, New depunereComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7Getclientorders", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7Getclientorders(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Invoke blocks until the response arrives and throws if the call fails, so no partial
            ' result is ever returned. The three values go out in declaration order, the integer
            ' code first and then the two dates; reordering the array would put values into the
            ' wrong SOAP elements.
            Dim results() As Object = Me.Invoke("_7Getclientorders", New Object() {nClientCod, dDatai, dDataf})
            ' results lists the returned values in order; the single element named Result sits at
            ' index 0 and is cast to String, and a Nothing there stays Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _7GetclientordersAsync(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date)
            ' Same request as the four-argument overload but without a caller token, which leaves
            ' UserState as Nothing in the completed args.
            Me._7GetclientordersAsync(nClientCod, dDatai, dDataf, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _7GetclientordersAsync(ByVal nClientCod As Integer, ByVal dDatai As Date, ByVal dDataf As Date, ByVal userState As Object)
            ' Lazy delegate setup as for the other operations: the field is filled once per proxy
            ' instance and reused for every later call.
            If (Me._7GetclientordersOperationCompleted Is Nothing) Then
                Me._7GetclientordersOperationCompleted = AddressOf Me.On_7GetclientordersOperationCompleted
            End If
            ' The integer and both dates are boxed into the argument array; the outcome reaches
            ' handlers of _7GetclientordersCompleted instead of being returned to this caller.
            Me.InvokeAsync("_7Getclientorders", New Object() {nClientCod, dDatai, dDataf}, Me._7GetclientordersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the background _7Getclientorders call, invoked through the
        ''' delegate stored in _7GetclientordersOperationCompleted.
        ''' </summary>
        Private Sub On_7GetclientordersOperationCompleted(ByVal arg As Object)
            ' Skips the args allocation when nothing listens to _7GetclientordersCompleted, since
            ' the backing event field is Nothing in that case.
            If (Not (Me._7GetclientordersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The framework results array is passed on whole, so the typed args object reads
                ' the returned string from it, not from a separate value.
                RaiseEvent _7GetclientordersCompleted(Me, New _7GetclientordersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.getAComenziAsXml", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function getAComenziAsXml() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' New Object(-1) {} creates an array with upper bound -1, that is, zero elements,
            ' matching an operation that takes no parameters.
            Dim results() As Object = Me.Invoke("getAComenziAsXml", New Object(-1) {})
            ' The one returned value sits at index 0 and is converted to String; with Option
            ' Strict Off this conversion is checked only at run time.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAComenziAsXmlAsync()
            ' Starts the parameterless request without a token; handlers then see Nothing as
            ' UserState.
            Me.getAComenziAsXmlAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAComenziAsXmlAsync(ByVal userState As Object)
            ' Only the first async call of getAComenziAsXml creates the delegate; later calls find
            ' the field already set.
            If (Me.getAComenziAsXmlOperationCompleted Is Nothing) Then
                Me.getAComenziAsXmlOperationCompleted = AddressOf Me.OngetAComenziAsXmlOperationCompleted
            End If
            ' Same empty argument array as the blocking version, since both paths describe the
            ' same remote operation.
            Me.InvokeAsync("getAComenziAsXml", New Object(-1) {}, Me.getAComenziAsXmlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Called once per finished getAComenziAsXml background request, with the framework's
        ''' completion data in arg.
        ''' </summary>
        Private Sub OngetAComenziAsXmlOperationCompleted(ByVal arg As Object)
            ' Without subscribers the completion is discarded, so a result fetched in the
            ' background is lost unless a handler was attached before the call ended.
            If (Not (Me.getAComenziAsXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in getAComenziAsXmlCompletedEventArgs and raises the event
                ' with this proxy as sender.
                RaiseEvent getAComenziAsXmlCompleted(Me, New getAComenziAsXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.getComenziAsXml", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function getComenziAsXml() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Parameterless blocking call; any transport or SOAP fault surfaces here as an
            ' exception from Invoke.
            Dim results() As Object = Me.Invoke("getComenziAsXml", New Object(-1) {})
            ' Index 0 holds the Result element, converted to String for the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getComenziAsXmlAsync()
            ' Overload without a token, forwarding Nothing as userState.
            Me.getComenziAsXmlAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getComenziAsXmlAsync(ByVal userState As Object)
            ' Creates the getComenziAsXml callback once and stores it for reuse by later async
            ' calls on this instance.
            If (Me.getComenziAsXmlOperationCompleted Is Nothing) Then
                Me.getComenziAsXmlOperationCompleted = AddressOf Me.OngetComenziAsXmlOperationCompleted
            End If
            ' Runs the request in the background; the string result is delivered only through
            ' getComenziAsXmlCompleted.
            Me.InvokeAsync("getComenziAsXml", New Object(-1) {}, Me.getComenziAsXmlOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for getComenziAsXml, reached through the cached delegate.
        ''' </summary>
        Private Sub OngetComenziAsXmlOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field so that no args object is built when nobody is
            ' subscribed.
            If (Not (Me.getComenziAsXmlCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState unchanged into the typed args for
                ' subscribers.
                RaiseEvent getComenziAsXmlCompleted(Me, New getComenziAsXmlCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.getNr_evidComanda", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function getNr_evidComanda() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The operation name string must equal this method's name, because the base class
            ' looks up the SOAP metadata of the proxy method by that name.
            Dim results() As Object = Me.Invoke("getNr_evidComanda", New Object(-1) {})
            ' The first and only returned value is converted to String and returned as is.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getNr_evidComandaAsync()
            ' Starts getNr_evidComanda in the background with no caller token.
            Me.getNr_evidComandaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getNr_evidComandaAsync(ByVal userState As Object)
            ' Same lazy initialisation of the per-operation callback field as elsewhere in this
            ' class.
            If (Me.getNr_evidComandaOperationCompleted Is Nothing) Then
                Me.getNr_evidComandaOperationCompleted = AddressOf Me.OngetNr_evidComandaOperationCompleted
            End If
            ' Zero-element argument array again; the result arrives later through
            ' getNr_evidComandaCompleted.
            Me.InvokeAsync("getNr_evidComanda", New Object(-1) {}, Me.getNr_evidComandaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the framework's completion data for getNr_evidComanda.
        ''' </summary>
        Private Sub OngetNr_evidComandaOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached to getNr_evidComandaCompleted.
            If (Not (Me.getNr_evidComandaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed args from the framework data and raises the event on the thread
                ' chosen by the framework for async completions.
                RaiseEvent getNr_evidComandaCompleted(Me, New getNr_evidComandaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeAComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeAComenzi(ByVal cUID As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' A single string argument identifies what the remote operation acts on; Invoke blocks
            ' until the Boolean reply or a fault arrives.
            Dim results() As Object = Me.Invoke("StergeAComenzi", New Object() {cUID})
            ' The returned value is converted to Boolean; a Nothing value would become False, so a
            ' missing reply looks the same as a false one.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergeAComenziAsync(ByVal cUID As String)
            ' Forwards the string with a Nothing token to the two-argument overload.
            Me.StergeAComenziAsync(cUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergeAComenziAsync(ByVal cUID As String, ByVal userState As Object)
            ' The StergeAComenzi delegate is created once and then reused by every later async
            ' call.
            If (Me.StergeAComenziOperationCompleted Is Nothing) Then
                Me.StergeAComenziOperationCompleted = AddressOf Me.OnStergeAComenziOperationCompleted
            End If
            ' The string is the only element of the argument array; the Boolean outcome is
            ' delivered through StergeAComenziCompleted.
            Me.InvokeAsync("StergeAComenzi", New Object() {cUID}, Me.StergeAComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the background StergeAComenzi call.
        ''' </summary>
        Private Sub OnStergeAComenziOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached, and then the
            ' outcome is dropped.
            If (Not (Me.StergeAComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the framework completion data into StergeAComenziCompletedEventArgs for
                ' subscribers.
                RaiseEvent StergeAComenziCompleted(Me, New StergeAComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeComenzi(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Integer variant taking one numeric identifier instead of a string; it is boxed into
            ' the one-element argument array.
            Dim results() As Object = Me.Invoke("StergeComenzi", New Object() {nUID})
            ' Converts index 0 to Boolean; as with the other Boolean operations, a Nothing value
            ' would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergeComenziAsync(ByVal nUID As Integer)
            ' Token-less overload forwarding Nothing as userState.
            Me.StergeComenziAsync(nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergeComenziAsync(ByVal nUID As Integer, ByVal userState As Object)
            ' Caches the StergeComenzi callback in its field on first use.
            If (Me.StergeComenziOperationCompleted Is Nothing) Then
                Me.StergeComenziOperationCompleted = AddressOf Me.OnStergeComenziOperationCompleted
            End If
            ' The integer goes out boxed as the only argument, and the result reaches
            ' StergeComenziCompleted handlers.
            Me.InvokeAsync("StergeComenzi", New Object() {nUID}, Me.StergeComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of StergeComenzi background calls.
        ''' </summary>
        Private Sub OnStergeComenziOperationCompleted(ByVal arg As Object)
            ' Skips args construction when nobody listens to StergeComenziCompleted.
            If (Not (Me.StergeComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StergeComenziCompleted with the typed args built from the framework data.
                RaiseEvent StergeComenziCompleted(Me, New StergeComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaAComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaAComenzi(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Two arguments go out in declaration order, the string CPARAM first and then the
            ' integer nUID; swapping them in the array would send each value under the other
            ' parameter.
            Dim results() As Object = Me.Invoke("ModificaAComenzi", New Object() {CPARAM, nUID})
            ' The Boolean reply at index 0 is returned; a Nothing value converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaAComenziAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Forwards both values plus a Nothing token.
            Me.ModificaAComenziAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaAComenziAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' Lazy creation of the ModificaAComenzi callback, kept for reuse.
            If (Me.ModificaAComenziOperationCompleted Is Nothing) Then
                Me.ModificaAComenziOperationCompleted = AddressOf Me.OnModificaAComenziOperationCompleted
            End If
            ' Same two-element array in the same order as the blocking call, so both paths send
            ' identical requests.
            Me.InvokeAsync("ModificaAComenzi", New Object() {CPARAM, nUID}, Me.ModificaAComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ModificaAComenzi.
        ''' </summary>
        Private Sub OnModificaAComenziOperationCompleted(ByVal arg As Object)
            ' Does nothing when ModificaAComenziCompleted has no handlers.
            If (Not (Me.ModificaAComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the outcome in ModificaAComenziCompletedEventArgs and raises the event.
                RaiseEvent ModificaAComenziCompleted(Me, New ModificaAComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaComenzi(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Sends CPARAM then nUID, the same order as the parameter list, and blocks for the
            ' Boolean reply.
            Dim results() As Object = Me.Invoke("ModificaComenzi", New Object() {CPARAM, nUID})
            ' Index 0 holds the single Result value, converted to Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaComenziAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Token-less overload for ModificaComenzi.
            Me.ModificaComenziAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaComenziAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' Fills the ModificaComenzi callback field once per instance.
            If (Me.ModificaComenziOperationCompleted Is Nothing) Then
                Me.ModificaComenziOperationCompleted = AddressOf Me.OnModificaComenziOperationCompleted
            End If
            ' Two-element argument array in the same order as the blocking version.
            Me.InvokeAsync("ModificaComenzi", New Object() {CPARAM, nUID}, Me.ModificaComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives completion data for the ModificaComenzi background call.
        ''' </summary>
        Private Sub OnModificaComenziOperationCompleted(ByVal arg As Object)
            ' Skips raising when nobody listens to ModificaComenziCompleted.
            If (Not (Me.ModificaComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the framework's results, error, cancel flag and token to
                ' ModificaComenziCompleted subscribers.
                RaiseEvent ModificaComenziCompleted(Me, New ModificaComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaAComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaAComenzi(ByVal cParamComenzi As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' One string argument; the reply is a number rather than a success flag.
            Dim results() As Object = Me.Invoke("AdaugaAComenzi", New Object() {cParamComenzi})
            ' The returned value is converted to Integer; a Nothing value would become 0, so a
            ' caller cannot tell a missing reply from a returned 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugaAComenziAsync(ByVal cParamComenzi As String)
            ' Forwards with a Nothing token.
            Me.AdaugaAComenziAsync(cParamComenzi, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugaAComenziAsync(ByVal cParamComenzi As String, ByVal userState As Object)
            ' Creates the AdaugaAComenzi callback once and stores it in its field.
            If (Me.AdaugaAComenziOperationCompleted Is Nothing) Then
                Me.AdaugaAComenziOperationCompleted = AddressOf Me.OnAdaugaAComenziOperationCompleted
            End If
            ' The integer result of the background call reaches handlers through
            ' AdaugaAComenziCompleted.
            Me.InvokeAsync("AdaugaAComenzi", New Object() {cParamComenzi}, Me.AdaugaAComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for AdaugaAComenzi.
        ''' </summary>
        Private Sub OnAdaugaAComenziOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when no handler is attached.
            If (Not (Me.AdaugaAComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AdaugaAComenziCompleted with the typed args.
                RaiseEvent AdaugaAComenziCompleted(Me, New AdaugaAComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaComenzi", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function AdaugaComenzi(ByVal cParamComenzi As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Blocking call with one string argument and an integer reply.
            Dim results() As Object = Me.Invoke("AdaugaComenzi", New Object() {cParamComenzi})
            ' Integer conversion of index 0; as with AdaugaAComenzi, Nothing would read as 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugaComenziAsync(ByVal cParamComenzi As String)
            ' Token-less overload for AdaugaComenzi.
            Me.AdaugaComenziAsync(cParamComenzi, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugaComenziAsync(ByVal cParamComenzi As String, ByVal userState As Object)
            ' Lazy callback initialisation for AdaugaComenzi.
            If (Me.AdaugaComenziOperationCompleted Is Nothing) Then
                Me.AdaugaComenziOperationCompleted = AddressOf Me.OnAdaugaComenziOperationCompleted
            End If
            ' One-element argument array, the same as the blocking call.
            Me.InvokeAsync("AdaugaComenzi", New Object() {cParamComenzi}, Me.AdaugaComenziOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the AdaugaComenzi background call.
        ''' </summary>
        Private Sub OnAdaugaComenziOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field before building args.
            If (Not (Me.AdaugaComenziCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AdaugaComenziCompleted with the copied completion data.
                RaiseEvent AdaugaComenziCompleted(Me, New AdaugaComenziCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetCatartAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetCatartAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Parameterless call, hence the zero-element array, whose reply is a string.
            Dim results() As Object = Me.Invoke("GetCatartAsXML", New Object(-1) {})
            ' The first returned value is cast to String and returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCatartAsXMLAsync()
            ' Starts GetCatartAsXML in the background with no token.
            Me.GetCatartAsXMLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCatartAsXMLAsync(ByVal userState As Object)
            ' Caches the GetCatartAsXML callback delegate on first use.
            If (Me.GetCatartAsXMLOperationCompleted Is Nothing) Then
                Me.GetCatartAsXMLOperationCompleted = AddressOf Me.OnGetCatartAsXMLOperationCompleted
            End If
            ' The string result reaches GetCatartAsXMLCompleted handlers once the call finishes.
            Me.InvokeAsync("GetCatartAsXML", New Object(-1) {}, Me.GetCatartAsXMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetCatartAsXML.
        ''' </summary>
        Private Sub OnGetCatartAsXMLOperationCompleted(ByVal arg As Object)
            ' Skips raising when GetCatartAsXMLCompleted has no handlers.
            If (Not (Me.GetCatartAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the framework data in GetCatartAsXMLCompletedEventArgs.
                RaiseEvent GetCatartAsXMLCompleted(Me, New GetCatartAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergecatart", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergecatart(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' One integer argument, boxed into the array, and a Boolean reply.
            Dim results() As Object = Me.Invoke("Stergecatart", New Object() {nUID})
            ' Converts index 0 to Boolean; Nothing would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergecatartAsync(ByVal nUID As Integer)
            ' Forwards with a Nothing token.
            Me.StergecatartAsync(nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergecatartAsync(ByVal nUID As Integer, ByVal userState As Object)
            ' Lazy creation of the Stergecatart callback.
            If (Me.StergecatartOperationCompleted Is Nothing) Then
                Me.StergecatartOperationCompleted = AddressOf Me.OnStergecatartOperationCompleted
            End If
            ' The integer is the only argument sent by the background request.
            Me.InvokeAsync("Stergecatart", New Object() {nUID}, Me.StergecatartOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Stergecatart.
        ''' </summary>
        Private Sub OnStergecatartOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached.
            If (Not (Me.StergecatartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises StergecatartCompleted with the typed args.
                RaiseEvent StergecatartCompleted(Me, New StergecatartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificacatart", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificacatart(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Sends CPARAM then nUID in declaration order and waits for the Boolean reply.
            Dim results() As Object = Me.Invoke("Modificacatart", New Object() {CPARAM, nUID})
            ' Boolean conversion of the single returned value.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificacatartAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Token-less overload for Modificacatart.
            Me.ModificacatartAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificacatartAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            ' Fills the Modificacatart callback field once.
            If (Me.ModificacatartOperationCompleted Is Nothing) Then
                Me.ModificacatartOperationCompleted = AddressOf Me.OnModificacatartOperationCompleted
            End If
            ' Same argument order as the blocking call: the string first, then the integer.
            Me.InvokeAsync("Modificacatart", New Object() {CPARAM, nUID}, Me.ModificacatartOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data for Modificacatart.
        ''' </summary>
        Private Sub OnModificacatartOperationCompleted(ByVal arg As Object)
            ' Skips args construction without subscribers.
            If (Not (Me.ModificacatartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises ModificacatartCompleted with results, error, cancel flag and token.
                RaiseEvent ModificacatartCompleted(Me, New ModificacatartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugacatart", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugacatart(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' One string argument and an integer reply, the same shape as the other Adauga
            ' operations.
            Dim results() As Object = Me.Invoke("Adaugacatart", New Object() {CPARAM})
            ' Integer conversion; a Nothing value would become 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugacatartAsync(ByVal CPARAM As String)
            ' Forwards with a Nothing token.
            Me.AdaugacatartAsync(CPARAM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugacatartAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' Creates the Adaugacatart callback once per instance.
            If (Me.AdaugacatartOperationCompleted Is Nothing) Then
                Me.AdaugacatartOperationCompleted = AddressOf Me.OnAdaugacatartOperationCompleted
            End If
            ' The single string argument is sent in the background, and the integer outcome
            ' reaches AdaugacatartCompleted.
            Me.InvokeAsync("Adaugacatart", New Object() {CPARAM}, Me.AdaugacatartOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for Adaugacatart.
        ''' </summary>
        Private Sub OnAdaugacatartOperationCompleted(ByVal arg As Object)
            ' Drops the outcome when no handler is attached.
            If (Not (Me.AdaugacatartCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises AdaugacatartCompleted with the typed args.
                RaiseEvent AdaugacatartCompleted(Me, New AdaugacatartCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetcatcliAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetcatcliAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Parameterless blocking call, hence the empty argument array, returning a string.
            Dim results() As Object = Me.Invoke("GetcatcliAsXML", New Object(-1) {})
            ' The Result value at index 0 is cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetcatcliAsXMLAsync()
            ' Starts GetcatcliAsXML without a caller token.
            Me.GetcatcliAsXMLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetcatcliAsXMLAsync(ByVal userState As Object)
            ' Lazy creation of the GetcatcliAsXML callback delegate.
            If (Me.GetcatcliAsXMLOperationCompleted Is Nothing) Then
                Me.GetcatcliAsXMLOperationCompleted = AddressOf Me.OnGetcatcliAsXMLOperationCompleted
            End If
            ' Zero-element argument array; the reply arrives through GetcatcliAsXMLCompleted.
            Me.InvokeAsync("GetcatcliAsXML", New Object(-1) {}, Me.GetcatcliAsXMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetcatcliAsXML, reached through the cached delegate.
        ''' </summary>
        Private Sub OnGetcatcliAsXMLOperationCompleted(ByVal arg As Object)
            ' Skips raising when GetcatcliAsXMLCompleted has no subscribers.
            If (Not (Me.GetcatcliAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the framework completion data into GetcatcliAsXMLCompletedEventArgs and
                ' raises the event with this proxy as sender.
                RaiseEvent GetcatcliAsXMLCompleted(Me, New GetcatcliAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
