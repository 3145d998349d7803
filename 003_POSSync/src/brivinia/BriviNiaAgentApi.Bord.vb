' Defines part of a SOAP client proxy that calls remote RPC-encoded web-service operations over
' HTTP through the SoapHttpClientProtocol base class. Each operation comes as a blocking method
' that passes its arguments to Invoke and casts the first returned value. Two Async overloads hand
' the same arguments to InvokeAsync instead. On the async path a callback delegate is stored
' lazily in a per-operation field, and when the call finishes that callback turns the
' InvokeCompletedEventArgs into an operation-specific Completed event. Connection settings such as
' Url, credentials and timeout live on the base class and are shared by every call made through
' one instance.
Imports sgdatprint
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Web.Services.Description
Imports System.Security.Permissions
Namespace brivinia
Partial Public Class BriviNiaAgentApi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Completion events for further remote operations of this proxy, each typed by its own
    ''' delegate so a handler receives an argument class specific to that operation.
    ''' </summary>
    Public Event StergeclientcatCompleted As StergeclientcatCompletedEventHandler

    Public Event ModificaclientcatClientCompleted As ModificaclientcatClientCompletedEventHandler

    Public Event ModificaclientcatCategorieCompleted As ModificaclientcatCategorieCompletedEventHandler

    Public Event ModificaclientcatCompleted As ModificaclientcatCompletedEventHandler

    Public Event adaugaclientcatClientCompleted As adaugaclientcatClientCompletedEventHandler

    Public Event adaugaclientcatCategorieCompleted As adaugaclientcatCategorieCompletedEventHandler

    Public Event AdaugaclientcatCompleted As AdaugaclientcatCompletedEventHandler

    Public Event _7SyncPocketPCCompleted As _7SyncPocketPCCompletedEventHandler

    Public Event MstocatValidareCompleted As MstocatValidareCompletedEventHandler

    Public Event GetMstocatAsXMLCompleted As GetMstocatAsXMLCompletedEventHandler

    Public Event StergeMstocatCompleted As StergeMstocatCompletedEventHandler

    Public Event ModificaMstocatArticolCompleted As ModificaMstocatArticolCompletedEventHandler

    Public Event ModificaMstocatCategorieCompleted As ModificaMstocatCategorieCompletedEventHandler

    Public Event ModificaMstocatCompleted As ModificaMstocatCompletedEventHandler

    Public Event adaugaMstocatArticolCompleted As adaugaMstocatArticolCompletedEventHandler

    Public Event adaugaMstocatCategorieCompleted As adaugaMstocatCategorieCompletedEventHandler

    Public Event AdaugaMstocatCompleted As AdaugaMstocatCompletedEventHandler

    Public Event GetagentiAsXMLCompleted As GetagentiAsXMLCompletedEventHandler

    Public Event StergeagentiCompleted As StergeagentiCompletedEventHandler

    Public Event ModificaagentiCompleted As ModificaagentiCompletedEventHandler

    Public Event AdaugaagentiCompleted As AdaugaagentiCompletedEventHandler

    Public Event VERSIUNECompleted As VERSIUNECompletedEventHandler

    ''' <summary>
    ''' The SOAP action and both namespaces go on the wire and must match the service contract
    ''' exactly; the return value is read from a response element named Result because of the
    ''' SoapElement attribute on the return type.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.EXECSQL", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function EXECSQL(ByVal CSQL As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> String
        ' Invoke looks up this method's SOAP metadata by the name string, so that string must stay
        ' equal to the method name, and the array must list the arguments in parameter order. A
        ' SOAP fault or transport failure surfaces here as an exception.
        Dim results() As Object = Me.Invoke("EXECSQL", New Object() {CSQL})
        ' The single returned string is taken from the first slot of the results array; an absent
        ' value casts to Nothing.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Starts the call with a Nothing userState, so handlers cannot tell overlapping EXECSQL calls
    ''' apart by UserState.
    ''' </summary>
    Public Overloads Sub EXECSQLAsync(ByVal CSQL As String)
        Me.EXECSQLAsync(CSQL, Nothing)
    End Sub

    ''' <summary>
    ''' userState is carried unchanged to the UserState of the Completed event args, which lets a
    ''' caller match a result to the request that started it.
    ''' </summary>
    Public Overloads Sub EXECSQLAsync(ByVal CSQL As String, ByVal userState As Object)
        ' The callback delegate is created once and cached in this field, so later calls reuse the
        ' same instance instead of allocating a new one.
        If (Me.EXECSQLOperationCompleted Is Nothing) Then
            Me.EXECSQLOperationCompleted = AddressOf Me.OnEXECSQLOperationCompleted
        End If
        ' InvokeAsync returns at once; the outcome, including any exception, is delivered later to
        ' OnEXECSQLOperationCompleted rather than thrown from here.
        Me.InvokeAsync("EXECSQL", New Object() {CSQL}, Me.EXECSQLOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Receives the base class's InvokeCompletedEventArgs boxed as Object, so it is cast back
    ''' before use.
    ''' </summary>
    Private Sub OnEXECSQLOperationCompleted(ByVal arg As Object)
        ' EXECSQLCompletedEvent is the hidden backing field Visual Basic generates for the
        ' EXECSQLCompleted event; testing it skips the cast and the args allocation when nobody
        ' has subscribed.
        If (Not (Me.EXECSQLCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed through unchanged; a handler
            ' should check Error and Cancelled before trusting the result.
            RaiseEvent EXECSQLCompleted(Me, New EXECSQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends a string code and an integer selector, serialized in that order as RPC parameters, and
    ''' returns a Double.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetClientVanz", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function GetClientVanz(ByVal lclief_cod As String, ByVal i_type As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Double
        Dim results() As Object = Me.Invoke("GetClientVanz", New Object() {lclief_cod, i_type})
        ' CType on a Nothing result would give 0.0, which cannot be distinguished from a genuine
        ' zero returned by the service.
        Return CType(results(0), Double)
    End Function

    ''' <summary>
    ''' Convenience overload that forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub GetClientVanzAsync(ByVal lclief_cod As String, ByVal i_type As Integer)
        Me.GetClientVanzAsync(lclief_cod, i_type, Nothing)
    End Sub

    ''' <summary>
    ''' The arguments are boxed in the same order as the blocking call because the same SOAP
    ''' metadata serializes them.
    ''' </summary>
    Public Overloads Sub GetClientVanzAsync(ByVal lclief_cod As String, ByVal i_type As Integer, ByVal userState As Object)
        ' This field belongs to GetClientVanz alone, so each operation dispatches to its own
        ' completion handler even when several calls run at once.
        If (Me.GetClientVanzOperationCompleted Is Nothing) Then
            Me.GetClientVanzOperationCompleted = AddressOf Me.OnGetClientVanzOperationCompleted
        End If
        Me.InvokeAsync("GetClientVanz", New Object() {lclief_cod, i_type}, Me.GetClientVanzOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' The base class invokes this through the synchronization context captured when InvokeAsync
    ''' was called, so on a UI thread the event is raised on that thread.
    ''' </summary>
    Private Sub OnGetClientVanzOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClientVanzCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args are built only after a subscriber is confirmed, following the same
            ' pattern as the EXECSQL handler.
            RaiseEvent GetClientVanzCompleted(Me, New GetClientVanzCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Sends one integer code and receives a Boolean from the service; a Nothing result would
    ''' convert to False through CType.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.ConfirmareBord", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function ConfirmareBord(ByVal lBord_cod As Integer) As <System.Xml.Serialization.SoapElementAttribute("Result")> Boolean
        Dim results() As Object = Me.Invoke("ConfirmareBord", New Object() {lBord_cod})
        Return CType(results(0), Boolean)
    End Function

    ''' <summary>
    ''' Forwards with no userState, so all results of this overload carry UserState Nothing.
    ''' </summary>
    Public Overloads Sub ConfirmareBordAsync(ByVal lBord_cod As Integer)
        Me.ConfirmareBordAsync(lBord_cod, Nothing)
    End Sub

    ''' <summary>
    ''' Lazily wires OnConfirmareBordOperationCompleted before the first asynchronous ConfirmareBord
    ''' request.
    ''' </summary>
    Public Overloads Sub ConfirmareBordAsync(ByVal lBord_cod As Integer, ByVal userState As Object)
        If (Me.ConfirmareBordOperationCompleted Is Nothing) Then
            Me.ConfirmareBordOperationCompleted = AddressOf Me.OnConfirmareBordOperationCompleted
        End If
        ' The integer is boxed into the argument array; the reply arrives later through
        ' ConfirmareBordCompleted.
        Me.InvokeAsync("ConfirmareBord", New Object() {lBord_cod}, Me.ConfirmareBordOperationCompleted, userState)
    End Sub

    Private Sub OnConfirmareBordOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when ConfirmareBordCompleted has no handler, so an unobserved result
        ' or error is discarded silently.
        If (Not (Me.ConfirmareBordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ConfirmareBordCompleted(Me, New ConfirmareBordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The whole cPachetCSV text travels as one string parameter, and the service answers with an
    ''' Integer.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.DepunereBonCSV", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function DepunereBonCSV(ByVal cPachetCSV As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
        Dim results() As Object = Me.Invoke("DepunereBonCSV", New Object() {cPachetCSV})
        ' The Integer is unboxed from the first results slot; a Nothing value there would become
        ' 0.
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub DepunereBonCSVAsync(ByVal cPachetCSV As String)
        Me.DepunereBonCSVAsync(cPachetCSV, Nothing)
    End Sub

    ''' <summary>
    ''' Same cached-delegate setup as the other Async methods, scoped to DepunereBonCSV.
    ''' </summary>
    Public Overloads Sub DepunereBonCSVAsync(ByVal cPachetCSV As String, ByVal userState As Object)
        If (Me.DepunereBonCSVOperationCompleted Is Nothing) Then
            Me.DepunereBonCSVOperationCompleted = AddressOf Me.OnDepunereBonCSVOperationCompleted
        End If
        ' The string is handed to InvokeAsync as is; any failure shows up only as Error on the
        ' DepunereBonCSVCompleted args.
        Me.InvokeAsync("DepunereBonCSV", New Object() {cPachetCSV}, Me.DepunereBonCSVOperationCompleted, userState)
    End Sub

    Private Sub OnDepunereBonCSVOperationCompleted(ByVal arg As Object)
        ' Raising is skipped when no handler is attached, which avoids building args that nobody
        ' would read.
        If (Not (Me.DepunereBonCSVCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent DepunereBonCSVCompleted(Me, New DepunereBonCSVCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Adauga_7ABord, Adauga_7Bord, AdaugaABord and AdaugaBord share one shape, a single string
    ''' CPARAM in and an Integer out, and differ only in the operation name; the SOAP action, the
    ''' Invoke name and the InvokeAsync name must all agree for the intended operation to run.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adauga_7ABord", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function Adauga_7ABord(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
        ' Must stay "Adauga_7ABord"; passing a neighbouring name would serialize the request under
        ' a different operation.
        Dim results() As Object = Me.Invoke("Adauga_7ABord", New Object() {CPARAM})
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub Adauga_7ABordAsync(ByVal CPARAM As String)
        Me.Adauga_7ABordAsync(CPARAM, Nothing)
    End Sub

    ''' <summary>
    ''' Caches OnAdauga_7ABordOperationCompleted on the first asynchronous use, then starts the
    ''' request.
    ''' </summary>
    Public Overloads Sub Adauga_7ABordAsync(ByVal CPARAM As String, ByVal userState As Object)
        If (Me.Adauga_7ABordOperationCompleted Is Nothing) Then
            Me.Adauga_7ABordOperationCompleted = AddressOf Me.OnAdauga_7ABordOperationCompleted
        End If
        Me.InvokeAsync("Adauga_7ABord", New Object() {CPARAM}, Me.Adauga_7ABordOperationCompleted, userState)
    End Sub

    Private Sub OnAdauga_7ABordOperationCompleted(ByVal arg As Object)
        If (Not (Me.Adauga_7ABordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Adauga_7ABordCompleted(Me, New Adauga_7ABordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same contract as Adauga_7ABord, but addressed to the Adauga_7Bord operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.Adauga_7Bord", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function Adauga_7Bord(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
        Dim results() As Object = Me.Invoke("Adauga_7Bord", New Object() {CPARAM})
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub Adauga_7BordAsync(ByVal CPARAM As String)
        Me.Adauga_7BordAsync(CPARAM, Nothing)
    End Sub

    Public Overloads Sub Adauga_7BordAsync(ByVal CPARAM As String, ByVal userState As Object)
        If (Me.Adauga_7BordOperationCompleted Is Nothing) Then
            Me.Adauga_7BordOperationCompleted = AddressOf Me.OnAdauga_7BordOperationCompleted
        End If
        ' The name string here selects which operation runs remotely, so it must match the
        ' synchronous method's name.
        Me.InvokeAsync("Adauga_7Bord", New Object() {CPARAM}, Me.Adauga_7BordOperationCompleted, userState)
    End Sub

    Private Sub OnAdauga_7BordOperationCompleted(ByVal arg As Object)
        ' Raises Adauga_7BordCompleted only when a handler is attached.
        If (Not (Me.Adauga_7BordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Adauga_7BordCompleted(Me, New Adauga_7BordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Single-string-in, Integer-out operation addressed as AdaugaABord.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaABord", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function AdaugaABord(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
        Dim results() As Object = Me.Invoke("AdaugaABord", New Object() {CPARAM})
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub AdaugaABordAsync(ByVal CPARAM As String)
        Me.AdaugaABordAsync(CPARAM, Nothing)
    End Sub

    Public Overloads Sub AdaugaABordAsync(ByVal CPARAM As String, ByVal userState As Object)
        If (Me.AdaugaABordOperationCompleted Is Nothing) Then
            Me.AdaugaABordOperationCompleted = AddressOf Me.OnAdaugaABordOperationCompleted
        End If
        ' Arguments and userState go to InvokeAsync; completion is routed to
        ' OnAdaugaABordOperationCompleted through the cached field.
        Me.InvokeAsync("AdaugaABord", New Object() {CPARAM}, Me.AdaugaABordOperationCompleted, userState)
    End Sub

    Private Sub OnAdaugaABordOperationCompleted(ByVal arg As Object)
        If (Not (Me.AdaugaABordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AdaugaABordCompleted(Me, New AdaugaABordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Single-string-in, Integer-out operation addressed as AdaugaBord.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.AdaugaBord", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function AdaugaBord(ByVal CPARAM As String) As <System.Xml.Serialization.SoapElementAttribute("Result")> Integer
        Dim results() As Object = Me.Invoke("AdaugaBord", New Object() {CPARAM})
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub AdaugaBordAsync(ByVal CPARAM As String)
        Me.AdaugaBordAsync(CPARAM, Nothing)
    End Sub

    Public Overloads Sub AdaugaBordAsync(ByVal CPARAM As String, ByVal userState As Object)
        If (Me.AdaugaBordOperationCompleted Is Nothing) Then
            Me.AdaugaBordOperationCompleted = AddressOf Me.OnAdaugaBordOperationCompleted
        End If
        ' Uses the AdaugaBord-specific callback field, so its result never reaches another
        ' operation's event.
        Me.InvokeAsync("AdaugaBord", New Object() {CPARAM}, Me.AdaugaBordOperationCompleted, userState)
    End Sub

    Private Sub OnAdaugaBordOperationCompleted(ByVal arg As Object)
        ' The backing-field check mirrors the other handlers and keeps the cast from running when
        ' nobody listens.
        If (Not (Me.AdaugaBordCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AdaugaBordCompleted(Me, New AdaugaBordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes no parameters and returns a string from the Result element.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://tempuri.org/BriviNiaAgentApi/action/BriviNiaAgentApi.GetMstocSubuAsXML", RequestNamespace:="http://tempuri.org/BriviNiaAgentApi/message/", ResponseNamespace:="http://tempuri.org/BriviNiaAgentApi/message/")> _
    Public Function GetMstocSubuAsXML() As <System.Xml.Serialization.SoapElementAttribute("Result")> String
        ' New Object(-1) {} is a zero-length array, because a Visual Basic array bound is the last
        ' index and -1 means no elements; this is how a parameterless operation is invoked.
        Dim results() As Object = Me.Invoke("GetMstocSubuAsXML", New Object(-1) {})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub GetMstocSubuAsXMLAsync()
        ' Forwards with a Nothing userState, like the other single-argument overloads.
        Me.GetMstocSubuAsXMLAsync(Nothing)
    End Sub

    Public Overloads Sub GetMstocSubuAsXMLAsync(ByVal userState As Object)
        ' Assigns OnGetMstocSubuAsXMLOperationCompleted to the cached field on first use, as the
        ' other operations do.
        If (Me.GetMstocSubuAsXMLOperationCompleted Is Nothing) Then
            Me.GetMstocSubuAsXMLOperationCompleted = AddressOf Me.OnGetMstocSubuAsXMLOperationCompleted
        End If
        ' The async call also passes an empty argument array, matching the parameterless signature
        ' on the service.
        Me.InvokeAsync("GetMstocSubuAsXML", New Object(-1) {}, Me.GetMstocSubuAsXMLOperationCompleted, userState)
    End Sub

End Class
End Namespace
