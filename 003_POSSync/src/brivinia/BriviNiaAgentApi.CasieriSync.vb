' Wraps a remote SOAP web service so the program can call its operations over HTTP with RPC-style
' messages, using the SoapHttpClientProtocol base class to build requests and parse responses.
' Each operation has three parts that work together. A blocking function calls Invoke and casts
' the first returned value. A pair of Async overloads lets the shorter one forward Nothing as
' userState to the longer one, which creates a completion delegate once, caches it on the instance
' and starts the call with InvokeAsync. A private callback turns the InvokeCompletedEventArgs into
' a typed event argument and raises the matching Completed event, so handlers must be attached
' before an Async call starts if they are to see its outcome.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugacase", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugacase(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' Invoke serializes CPARAM as the only RPC parameter, sends the request and blocks the
            ' calling thread until the response arrives. The string must match this method's name,
            ' because the base class finds the method by that name to read its SoapRpcMethod
            ' attribute; renaming one without the other makes the call fail at run time. A SOAP
            ' fault reaches the caller as a thrown exception, not as a return value.
            Dim results() As Object = Me.Invoke("Adaugacase", New Object() {CPARAM})
            ' The element named Result comes back as the first entry of results. Under Option
            ' Strict Off, CType converts it to Integer, and a Nothing value becomes 0, so a caller
            ' cannot tell a missing result from a real zero.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugacaseAsync(ByVal CPARAM As String)
            ' Passes Nothing as userState, so completion handlers get no value to tell overlapping
            ' calls of this operation apart.
            Me.AdaugacaseAsync(CPARAM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugacaseAsync(ByVal CPARAM As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and then kept on the
            ' instance, so later calls reuse it instead of creating a new one each time.
            If (Me.AdaugacaseOperationCompleted Is Nothing) Then
                Me.AdaugacaseOperationCompleted = AddressOf Me.OnAdaugacaseOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. When the
            ' request finishes, fails or is cancelled, the cached delegate receives an
            ' InvokeCompletedEventArgs holding the results, the error, the cancel flag and this
            ' userState. The same userState can be passed to the base class's CancelAsync to
            ' cancel this call.
            Me.InvokeAsync("Adaugacase", New Object() {CPARAM}, Me.AdaugacaseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the background call ends. The base class posts it through the synchronization
        ''' context captured when InvokeAsync was called, so in a forms application it runs on the
        ''' thread that started the call.
        ''' </summary>
        Private Sub OnAdaugacaseOperationCompleted(ByVal arg As Object)
            ' AdaugacaseCompletedEvent is the delegate that Visual Basic keeps behind the
            ' AdaugacaseCompleted event, and it is Nothing while no handler is attached. In that
            ' case the result, including any error, is discarded without notice.
            If (Not (Me.AdaugacaseCompletedEvent) Is Nothing) Then
                ' The cast relies on InvokeAsync always handing its callback an
                ' InvokeCompletedEventArgs. Any other argument type would throw here, on the
                ' completion thread.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed to the typed argument so
                ' handlers can read the outcome. A failed call puts its exception in Error rather
                ' than throwing it here, so handlers must check Error and Cancelled before they
                ' use the result.
                RaiseEvent AdaugacaseCompleted(Me, New AdaugacaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetcasieriAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetcasieriAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' New Object(-1) {} declares an array with upper bound -1, which means length 0, so
            ' the request carries no parameter elements for this parameterless operation.
            Dim results() As Object = Me.Invoke("GetcasieriAsXML", New Object(-1) {})
            ' The result stays a String, and a Nothing response stays Nothing. Code that parses
            ' the returned text must check for Nothing first.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetcasieriAsXMLAsync()
            ' Same forwarding as the other shorter overloads: the userState seen by the
            ' GetcasieriAsXMLCompleted handlers is Nothing.
            Me.GetcasieriAsXMLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetcasieriAsXMLAsync(ByVal userState As Object)
            ' Creates the completion delegate once per instance, as for the other operations.
            ' Because it is shared, all pending calls of this operation on the instance complete
            ' through this one delegate.
            If (Me.GetcasieriAsXMLOperationCompleted Is Nothing) Then
                Me.GetcasieriAsXMLOperationCompleted = AddressOf Me.OnGetcasieriAsXMLOperationCompleted
            End If
            ' Again an empty parameter array. The operation name string must stay identical to the
            ' one used by the blocking GetcasieriAsXML, or the two paths would reach different
            ' operations.
            Me.InvokeAsync("GetcasieriAsXML", New Object(-1) {}, Me.GetcasieriAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetcasieriAsXMLOperationCompleted(ByVal arg As Object)
            ' With no handler attached to GetcasieriAsXMLCompleted, the returned string is thrown
            ' away.
            If (Not (Me.GetcasieriAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed argument is built only when someone listens, so nothing is allocated
                ' for unobserved completions.
                RaiseEvent GetcasieriAsXMLCompleted(Me, New GetcasieriAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Stergecasier", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Stergecasier(ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' The Integer nUID is boxed into the parameter array and serialized as the single RPC
            ' parameter.
            Dim results() As Object = Me.Invoke("Stergecasier", New Object() {nUID})
            ' A Nothing result converts to False, which looks the same as a False sent by the
            ' service.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergecasierAsync(ByVal nUID As Integer)
            ' Forwards with a Nothing userState.
            Me.StergecasierAsync(nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergecasierAsync(ByVal nUID As Integer, ByVal userState As Object)
            If (Me.StergecasierOperationCompleted Is Nothing) Then
                Me.StergecasierOperationCompleted = AddressOf Me.OnStergecasierOperationCompleted
            End If
            ' The Integer is boxed once here and serialized in the background.
            Me.InvokeAsync("Stergecasier", New Object() {nUID}, Me.StergecasierOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergecasierOperationCompleted(ByVal arg As Object)
            ' Without a StergecasierCompleted handler the Boolean outcome and any error are
            ' dropped.
            If (Not (Me.StergecasierCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergecasierCompleted(Me, New StergecasierCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Modificacasier", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Modificacasier(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Arguments are matched to the declared parameters by position, so the array must keep
            ' the order CPARAM then nUID. Swapping them would still compile because the array is
            ' typed As Object.
            Dim results() As Object = Me.Invoke("Modificacasier", New Object() {CPARAM, nUID})
            ' As with the other Boolean operations, a Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificacasierAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Forwards both arguments unchanged plus a Nothing userState.
            Me.ModificacasierAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificacasierAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificacasierOperationCompleted Is Nothing) Then
                Me.ModificacasierOperationCompleted = AddressOf Me.OnModificacasierOperationCompleted
            End If
            ' Same argument order as the blocking call; both paths must be changed together if the
            ' parameters change.
            Me.InvokeAsync("Modificacasier", New Object() {CPARAM, nUID}, Me.ModificacasierOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificacasierOperationCompleted(ByVal arg As Object)
            ' Handlers of ModificacasierCompleted receive the result only if they are attached
            ' before the call completes.
            If (Not (Me.ModificacasierCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificacasierCompleted(Me, New ModificacasierCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adaugacasier", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function Adaugacasier(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' The operation string differs from Adaugacase by only two letters. Each string routes
            ' to its own remote operation, so a slip in the string would quietly call the other
            ' one.
            Dim results() As Object = Me.Invoke("Adaugacasier", New Object() {CPARAM})
            ' Nothing converts to 0, as in Adaugacase.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AdaugacasierAsync(ByVal CPARAM As String)
            ' Forwards with a Nothing userState.
            Me.AdaugacasierAsync(CPARAM, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AdaugacasierAsync(ByVal CPARAM As String, ByVal userState As Object)
            If (Me.AdaugacasierOperationCompleted Is Nothing) Then
                Me.AdaugacasierOperationCompleted = AddressOf Me.OnAdaugacasierOperationCompleted
            End If
            ' Uses its own cached delegate, separate from the one for Adaugacase, so the
            ' completions of the two operations never mix.
            Me.InvokeAsync("Adaugacasier", New Object() {CPARAM}, Me.AdaugacasierOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdaugacasierOperationCompleted(ByVal arg As Object)
            ' No handler on AdaugacasierCompleted means the returned Integer is lost.
            If (Not (Me.AdaugacasierCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AdaugacasierCompleted(Me, New AdaugacasierCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.SETSINCF", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function SETSINCF(ByVal NCASCOD As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' NCASCOD is sent as an Integer; the server receives whatever value the caller passes,
            ' including 0 or negatives, as nothing here checks it.
            Dim results() As Object = Me.Invoke("SETSINCF", New Object() {NCASCOD})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SETSINCFAsync(ByVal NCASCOD As Integer)
            ' Forwards with a Nothing userState.
            Me.SETSINCFAsync(NCASCOD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SETSINCFAsync(ByVal NCASCOD As Integer, ByVal userState As Object)
            If (Me.SETSINCFOperationCompleted Is Nothing) Then
                Me.SETSINCFOperationCompleted = AddressOf Me.OnSETSINCFOperationCompleted
            End If
            ' Starts the background call with the single Integer argument.
            Me.InvokeAsync("SETSINCF", New Object() {NCASCOD}, Me.SETSINCFOperationCompleted, userState)
        End Sub
        
        Private Sub OnSETSINCFOperationCompleted(ByVal arg As Object)
            ' The outcome is delivered only through SETSINCFCompleted handlers.
            If (Not (Me.SETSINCFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SETSINCFCompleted(Me, New SETSINCFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7OFFLNSYNCPOS", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7OFFLNSYNCPOS(ByVal cData As String, ByVal NUNIT_COD As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' The array keeps the order cData then NUNIT_COD, the String before the Integer, as in
            ' the method signature. The String result is returned as is, and Nothing stays
            ' Nothing.
            Dim results() As Object = Me.Invoke("_7OFFLNSYNCPOS", New Object() {cData, NUNIT_COD})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _7OFFLNSYNCPOSAsync(ByVal cData As String, ByVal NUNIT_COD As Integer)
            ' Forwards both arguments and a Nothing userState.
            Me._7OFFLNSYNCPOSAsync(cData, NUNIT_COD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _7OFFLNSYNCPOSAsync(ByVal cData As String, ByVal NUNIT_COD As Integer, ByVal userState As Object)
            ' The delegate field and callback names keep the leading underscore of the operation
            ' name, and AddressOf must point at On_7OFFLNSYNCPOSOperationCompleted.
            If (Me._7OFFLNSYNCPOSOperationCompleted Is Nothing) Then
                Me._7OFFLNSYNCPOSOperationCompleted = AddressOf Me.On_7OFFLNSYNCPOSOperationCompleted
            End If
            ' The operation name string includes the leading underscore and must match the method
            ' name exactly.
            Me.InvokeAsync("_7OFFLNSYNCPOS", New Object() {cData, NUNIT_COD}, Me._7OFFLNSYNCPOSOperationCompleted, userState)
        End Sub
        
        Private Sub On_7OFFLNSYNCPOSOperationCompleted(ByVal arg As Object)
            ' The backing delegate _7OFFLNSYNCPOSCompletedEvent is Nothing until a handler is
            ' attached to _7OFFLNSYNCPOSCompleted.
            If (Not (Me._7OFFLNSYNCPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7OFFLNSYNCPOSCompleted(Me, New _7OFFLNSYNCPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi._7SYNCPOS", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function _7SYNCPOS(ByVal CCASCOD As String, ByVal cData As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Both parameters are Strings, so swapping CCASCOD and cData at a call site or in this
            ' array compiles without warning but sends the values to the wrong parameters.
            Dim results() As Object = Me.Invoke("_7SYNCPOS", New Object() {CCASCOD, cData})
            ' A Nothing response yields Nothing, not an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _7SYNCPOSAsync(ByVal CCASCOD As String, ByVal cData As String)
            ' Forwards with a Nothing userState.
            Me._7SYNCPOSAsync(CCASCOD, cData, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _7SYNCPOSAsync(ByVal CCASCOD As String, ByVal cData As String, ByVal userState As Object)
            If (Me._7SYNCPOSOperationCompleted Is Nothing) Then
                Me._7SYNCPOSOperationCompleted = AddressOf Me.On_7SYNCPOSOperationCompleted
            End If
            ' The array order must match the blocking call, CCASCOD then cData.
            Me.InvokeAsync("_7SYNCPOS", New Object() {CCASCOD, cData}, Me._7SYNCPOSOperationCompleted, userState)
        End Sub
        
        Private Sub On_7SYNCPOSOperationCompleted(ByVal arg As Object)
            ' The result string is dropped when no _7SYNCPOSCompleted handler is attached.
            If (Not (Me._7SYNCPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _7SYNCPOSCompleted(Me, New _7SYNCPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.MstocataValidare", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function MstocataValidare() As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Empty parameter array: the upper bound -1 gives length 0.
            Dim results() As Object = Me.Invoke("MstocataValidare", New Object(-1) {})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub MstocataValidareAsync()
            ' Forwards with a Nothing userState.
            Me.MstocataValidareAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub MstocataValidareAsync(ByVal userState As Object)
            If (Me.MstocataValidareOperationCompleted Is Nothing) Then
                Me.MstocataValidareOperationCompleted = AddressOf Me.OnMstocataValidareOperationCompleted
            End If
            ' Same empty array as the blocking call, started in the background.
            Me.InvokeAsync("MstocataValidare", New Object(-1) {}, Me.MstocataValidareOperationCompleted, userState)
        End Sub
        
        Private Sub OnMstocataValidareOperationCompleted(ByVal arg As Object)
            ' Without a MstocataValidareCompleted handler, the Boolean and any error are dropped.
            If (Not (Me.MstocataValidareCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MstocataValidareCompleted(Me, New MstocataValidareCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetMstocataAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function GetMstocataAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
            ' Parameterless call that returns text; the length-0 array means the request has no
            ' parameter elements.
            Dim results() As Object = Me.Invoke("GetMstocataAsXML", New Object(-1) {})
            ' Returns Nothing unchanged when the response carries no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMstocataAsXMLAsync()
            ' Forwards with a Nothing userState.
            Me.GetMstocataAsXMLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMstocataAsXMLAsync(ByVal userState As Object)
            If (Me.GetMstocataAsXMLOperationCompleted Is Nothing) Then
                Me.GetMstocataAsXMLOperationCompleted = AddressOf Me.OnGetMstocataAsXMLOperationCompleted
            End If
            ' Starts the parameterless call in the background through the cached delegate.
            Me.InvokeAsync("GetMstocataAsXML", New Object(-1) {}, Me.GetMstocataAsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMstocataAsXMLOperationCompleted(ByVal arg As Object)
            ' The typed argument is built only when a GetMstocataAsXMLCompleted handler exists.
            If (Not (Me.GetMstocataAsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMstocataAsXMLCompleted(Me, New GetMstocataAsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.StergeMstocata", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function StergeMstocata(ByVal nCod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' nCod is boxed and sent as the only parameter.
            Dim results() As Object = Me.Invoke("StergeMstocata", New Object() {nCod})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub StergeMstocataAsync(ByVal nCod As Integer)
            ' Forwards with a Nothing userState.
            Me.StergeMstocataAsync(nCod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub StergeMstocataAsync(ByVal nCod As Integer, ByVal userState As Object)
            If (Me.StergeMstocataOperationCompleted Is Nothing) Then
                Me.StergeMstocataOperationCompleted = AddressOf Me.OnStergeMstocataOperationCompleted
            End If
            ' Same single Integer argument as the blocking call.
            Me.InvokeAsync("StergeMstocata", New Object() {nCod}, Me.StergeMstocataOperationCompleted, userState)
        End Sub
        
        Private Sub OnStergeMstocataOperationCompleted(ByVal arg As Object)
            ' The outcome is discarded when no StergeMstocataCompleted handler is attached.
            If (Not (Me.StergeMstocataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StergeMstocataCompleted(Me, New StergeMstocataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocataArticol", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocataArticol(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Both parameters are Integers, so swapping nCod and nNewMsto_cod compiles silently.
            ' The order here must follow the method signature.
            Dim results() As Object = Me.Invoke("ModificaMstocataArticol", New Object() {nCod, nNewMsto_cod})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataArticolAsync(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer)
            ' Forwards both Integers and a Nothing userState.
            Me.ModificaMstocataArticolAsync(nCod, nNewMsto_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataArticolAsync(ByVal nCod As Integer, ByVal nNewMsto_cod As Integer, ByVal userState As Object)
            If (Me.ModificaMstocataArticolOperationCompleted Is Nothing) Then
                Me.ModificaMstocataArticolOperationCompleted = AddressOf Me.OnModificaMstocataArticolOperationCompleted
            End If
            ' Must keep the same nCod, nNewMsto_cod order as the blocking call.
            Me.InvokeAsync("ModificaMstocataArticol", New Object() {nCod, nNewMsto_cod}, Me.ModificaMstocataArticolOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocataArticolOperationCompleted(ByVal arg As Object)
            ' Reports only to handlers attached to ModificaMstocataArticolCompleted.
            If (Not (Me.ModificaMstocataArticolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocataArticolCompleted(Me, New ModificaMstocataArticolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocataCategorie", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocataCategorie(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' As in ModificaMstocataArticol, two Integers sent by position; nNewCatart_Cod must
            ' stay second.
            Dim results() As Object = Me.Invoke("ModificaMstocataCategorie", New Object() {nCod, nNewCatart_Cod})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer)
            ' Forwards with a Nothing userState.
            Me.ModificaMstocataCategorieAsync(nCod, nNewCatart_Cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataCategorieAsync(ByVal nCod As Integer, ByVal nNewCatart_Cod As Integer, ByVal userState As Object)
            If (Me.ModificaMstocataCategorieOperationCompleted Is Nothing) Then
                Me.ModificaMstocataCategorieOperationCompleted = AddressOf Me.OnModificaMstocataCategorieOperationCompleted
            End If
            ' Array order nCod then nNewCatart_Cod, the same as the blocking call.
            Me.InvokeAsync("ModificaMstocataCategorie", New Object() {nCod, nNewCatart_Cod}, Me.ModificaMstocataCategorieOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocataCategorieOperationCompleted(ByVal arg As Object)
            ' The result is lost when no ModificaMstocataCategorieCompleted handler is attached.
            If (Not (Me.ModificaMstocataCategorieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocataCategorieCompleted(Me, New ModificaMstocataCategorieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ModificaMstocata", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function ModificaMstocata(ByVal CPARAM As String, ByVal nUID As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
            ' Has the same shape as Modificacasier, String then Integer, but uses its own
            ' operation name, so the two stay independent.
            Dim results() As Object = Me.Invoke("ModificaMstocata", New Object() {CPARAM, nUID})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataAsync(ByVal CPARAM As String, ByVal nUID As Integer)
            ' Forwards with a Nothing userState.
            Me.ModificaMstocataAsync(CPARAM, nUID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ModificaMstocataAsync(ByVal CPARAM As String, ByVal nUID As Integer, ByVal userState As Object)
            If (Me.ModificaMstocataOperationCompleted Is Nothing) Then
                Me.ModificaMstocataOperationCompleted = AddressOf Me.OnModificaMstocataOperationCompleted
            End If
            ' Keeps the CPARAM, nUID order of the blocking call.
            Me.InvokeAsync("ModificaMstocata", New Object() {CPARAM, nUID}, Me.ModificaMstocataOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaMstocataOperationCompleted(ByVal arg As Object)
            ' Handlers of ModificaMstocataCompleted get the result only if they are attached
            ' before completion.
            If (Not (Me.ModificaMstocataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaMstocataCompleted(Me, New ModificaMstocataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.adaugaMstocataArticol", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")>  _
        Public Function adaugaMstocataArticol(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
            ' The name starts with a lowercase letter, and the string must match that case
            ' exactly. The arguments nParentCod and nMsto_cod are both Integers and are matched by
            ' position.
            Dim results() As Object = Me.Invoke("adaugaMstocataArticol", New Object() {nParentCod, nMsto_cod})
            ' Nothing converts to 0, so an empty response and a returned zero look the same.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub adaugaMstocataArticolAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer)
            ' Forwards with a Nothing userState.
            Me.adaugaMstocataArticolAsync(nParentCod, nMsto_cod, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub adaugaMstocataArticolAsync(ByVal nParentCod As Integer, ByVal nMsto_cod As Integer, ByVal userState As Object)
            If (Me.adaugaMstocataArticolOperationCompleted Is Nothing) Then
                Me.adaugaMstocataArticolOperationCompleted = AddressOf Me.OnadaugaMstocataArticolOperationCompleted
            End If
            ' Same argument order as the blocking call, started in the background.
            Me.InvokeAsync("adaugaMstocataArticol", New Object() {nParentCod, nMsto_cod}, Me.adaugaMstocataArticolOperationCompleted, userState)
        End Sub
        
        Private Sub OnadaugaMstocataArticolOperationCompleted(ByVal arg As Object)
            ' With no adaugaMstocataArticolCompleted handler, the returned Integer and any error
            ' are dropped.
            If (Not (Me.adaugaMstocataArticolCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed argument from the four parts of the base-class result and
                ' raises the event on the thread chosen by the captured synchronization context.
                RaiseEvent adaugaMstocataArticolCompleted(Me, New adaugaMstocataArticolCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
