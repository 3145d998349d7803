Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Reflection
Imports System.Threading
Imports System.Globalization

''' <summary>
''' XML-RPC over HTTP for the register server (ECRRPCServer) and its clients (ECRRPCClient).
''' Values: int/i4, double, boolean, string, dateTime.iso8601 and struct (Hashtable); a value
''' without a type is a string. A fault carries the struct faultCode/faultString.
''' </summary>
Namespace XmlRpc

    ''' <summary>
    ''' One outgoing call. The caller fills MethodName and Params, then Send encodes each parameter
    ''' in list order as one param through XmlRpcValue.Write, so the order of Params must match the
    ''' order of the remote method's arguments.
    ''' </summary>
    Public Class XmlRpcRequest
        Public MethodName As String
        Public Params As New ArrayList

        ''' <summary>
        ''' POSTs the methodCall to url and reads the methodResponse. Transport errors are thrown
        ''' (WebException); a fault comes back as a response with IsFault set.
        ''' </summary>
        Public Function Send(ByVal url As String) As XmlRpcResponse
            ' The whole methodCall is built in memory first, so its byte length is known and can
            ' be set as ContentLength before the request stream is opened.
            Dim ms As New MemoryStream
            Dim w As XmlWriter = XmlWriter.Create(ms, XmlRpcValue.WriterSettings)
            w.WriteStartElement("methodCall")
            w.WriteElementString("methodName", MethodName)
            w.WriteStartElement("params")
            For Each p As Object In Params
                w.WriteStartElement("param")
                XmlRpcValue.Write(w, p)
                w.WriteEndElement()
            Next
            w.WriteEndElement()
            w.WriteEndElement()
            ' Closing the writer flushes the elements still open into ms; calling ms.ToArray
            ' before this would give a truncated document.
            w.Close()

            Dim body() As Byte = ms.ToArray()
            Dim req As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            req.Method = "POST"
            req.ContentType = "text/xml"
            req.ContentLength = body.Length
            Using s As Stream = req.GetRequestStream()
                s.Write(body, 0, body.Length)
            End Using

            Dim doc As New XmlDocument
            ' Whitespace is kept so string values keep their leading and trailing spaces; typed
            ' values are trimmed by XmlRpcValue.Read before they are parsed.
            doc.PreserveWhitespace = True
            Using resp As WebResponse = req.GetResponse()
                doc.Load(resp.GetResponseStream())
            End Using

            Dim res As New XmlRpcResponse
            ' The fault value is looked for first, and the first param value only when there is no
            ' fault. If the response has neither, Value stays Nothing and IsFault stays False.
            Dim v As XmlNode = doc.SelectSingleNode("/methodResponse/fault/value")
            If v Is Nothing Then
                v = doc.SelectSingleNode("/methodResponse/params/param/value")
            Else
                res.IsFault = True
            End If
            If v IsNot Nothing Then res.Value = XmlRpcValue.Read(v)
            Return res
        End Function
    End Class

    ''' <summary>
    ''' Result of Send. A fault is returned rather than thrown, so IsFault has to be tested before
    ''' Value is used.
    ''' </summary>
    Public Class XmlRpcResponse
        Public IsFault As Boolean
        ''' <summary>The decoded result; for a fault, the fault struct (Hashtable).</summary>
        Public Value As Object
    End Class

    ''' <summary>
    ''' Answers methodCalls named "object.method" (e.g. "ECR._GET_MAXTAX") by calling the method of
    ''' the object registered under that name, one request at a time on a background thread.
    ''' A Sub (or a Nothing result) answers an empty string; an exception or a missing method
    ''' answers a fault.
    ''' </summary>
    Public Class XmlRpcServer
        Private port As Integer
        ''' <summary>
        ''' Registered objects, keyed by the part of the method name before its last dot. Add with a
        ''' name already present replaces the earlier object.
        ''' </summary>
        Private objects As New Hashtable
        Private listener As HttpListener
        Private worker As Thread

        Public Sub New(ByVal port As Integer)
            Me.port = port
        End Sub

        Public Sub Add(ByVal name As String, ByVal obj As Object)
            objects(name) = obj
        End Sub

        Public Sub StartServer()
            listener = New HttpListener
            ' Like the till's TCP listener, it listens on the first address of this host's name.
            listener.Prefixes.Add("http://" & Dns.GetHostEntry(Dns.GetHostName()).AddressList(0).ToString & ":" & port & "/")
            listener.Start()

            ' A background thread, so the running listener does not keep the process alive when
            ' the program exits.
            worker = New Thread(AddressOf Listen)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Public Sub StopServer()
            ' GetContext then throws and the worker thread ends.
            listener.Close()
        End Sub

        Private Sub Listen()
            Try
                While True
                    ' GetContext blocks until a request arrives, and Answer runs on this same
                    ' thread, so requests are served strictly one after another.
                    Dim ctx As HttpListenerContext = listener.GetContext()
                    Try
                        ' An error while answering one request is swallowed so the loop keeps
                        ' serving; the outer Try ends the loop once GetContext throws after the
                        ' listener is closed.
                        Answer(ctx)
                    Catch ex As Exception
                    End Try
                End While
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Parses the methodCall, dispatches it by reflection and always writes a methodResponse:
        ''' the result inside params, or a fault struct when any step before the write throws.
        ''' </summary>
        Private Sub Answer(ByVal ctx As HttpListenerContext)
            Dim result As Object
            Dim isFault As Boolean = False

            Try
                Dim doc As New XmlDocument
                doc.PreserveWhitespace = True
                doc.Load(ctx.Request.InputStream)

                ' A request without a methodName element has no node here, so InnerText throws and
                ' the Catch answers with a fault.
                Dim name As String = doc.SelectSingleNode("/methodCall/methodName").InnerText.Trim()
                Dim args As New ArrayList
                For Each v As XmlNode In doc.SelectNodes("/methodCall/params/param/value")
                    args.Add(XmlRpcValue.Read(v))
                Next

                ' The split is on the last dot, so "ECR._GET_MAXTAX" gives object "ECR" and method
                ' "_GET_MAXTAX". A name without a dot gives -1 and Substring throws; an
                ' unregistered object name gives Nothing and GetType throws. Both cases are
                ' answered as faults.
                Dim dot As Integer = name.LastIndexOf("."c)
                Dim obj As Object = objects(name.Substring(0, dot))
                Dim m As MethodInfo = Nothing
                For Each mi As MethodInfo In obj.GetType().GetMethods()
                    ' Overloads are told apart only by parameter count, not by type. The first
                    ' method that GetMethods returns with the right name and count wins.
                    If mi.Name = name.Substring(dot + 1) AndAlso mi.GetParameters().Length = args.Count Then
                        m = mi
                        Exit For
                    End If
                Next
                If m Is Nothing Then Throw New MissingMethodException("Metoda " & name & " nu exista")

                Dim ps() As ParameterInfo = m.GetParameters()
                Dim a(ps.Length - 1) As Object
                For n As Integer = 0 To ps.Length - 1
                    a(n) = args(n)
                    ' An argument already of the parameter's type passes unchanged, and so does
                    ' Nothing. Any other goes through Convert.ChangeType with invariant culture:
                    ' an i4 5 for a Double parameter becomes 5.0, and a string "12" for an Integer
                    ' parameter becomes 12. A conversion that fails throws and is answered as a
                    ' fault.
                    If a(n) IsNot Nothing AndAlso Not ps(n).ParameterType.IsInstanceOfType(a(n)) Then
                        a(n) = Convert.ChangeType(a(n), ps(n).ParameterType, CultureInfo.InvariantCulture)
                    End If
                Next

                ' A Sub returns Nothing, which Write encodes as an empty string value.
                result = m.Invoke(obj, a)
            Catch ex As Exception
                ' Invoke wraps the method's own exception, and unwrapping it puts that exception's
                ' message, not the reflection wrapper's, in faultString.
                If TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing Then ex = ex.InnerException
                Dim fault As New Hashtable
                ' The code is 1 for every failure, so only faultString differs from one fault to
                ' another.
                fault("faultCode") = 1
                fault("faultString") = ex.Message
                result = fault
                isFault = True
            End Try

            Dim ms As New MemoryStream
            Dim w As XmlWriter = XmlWriter.Create(ms, XmlRpcValue.WriterSettings)
            w.WriteStartElement("methodResponse")
            If isFault Then
                w.WriteStartElement("fault")
                XmlRpcValue.Write(w, result)
                w.WriteEndElement()
            Else
                w.WriteStartElement("params")
                w.WriteStartElement("param")
                XmlRpcValue.Write(w, result)
                w.WriteEndElement()
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.Close()

            Dim body() As Byte = ms.ToArray()
            ctx.Response.ContentType = "text/xml"
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        End Sub
    End Class

    ''' <summary>Writes and reads one &lt;value&gt; element.</summary>
    Friend Class XmlRpcValue
        ''' <summary>
        ''' Compact ISO 8601 form, with no separators in the date and no time zone; Read also
        ''' accepts the dashed form.
        ''' </summary>
        Const cDateFormat As String = "yyyyMMdd'T'HH:mm:ss"

        Public Shared ReadOnly Property WriterSettings() As XmlWriterSettings
            Get
                Dim s As New XmlWriterSettings
                ' UTF-8 without a byte order mark, so the body starts directly with the XML
                ' declaration. A new settings object is made on each read.
                s.Encoding = New UTF8Encoding(False)
                Return s
            End Get
        End Property

        Public Shared Sub Write(ByVal w As XmlWriter, ByVal o As Object)
            Dim ci As CultureInfo = CultureInfo.InvariantCulture

            w.WriteStartElement("value")
            ' Every integer type, Long included, goes out as i4 through Int64, so the text is the
            ' plain decimal number.
            If TypeOf o Is Integer OrElse TypeOf o Is Short OrElse TypeOf o Is Byte OrElse TypeOf o Is Long Then
                w.WriteElementString("i4", Convert.ToInt64(o).ToString(ci))
            ElseIf TypeOf o Is Double OrElse TypeOf o Is Single OrElse TypeOf o Is Decimal Then
                ' The round-trip format "R" writes text that parses back to the same Double, for
                ' example 0.1 as "0.1". Invariant culture keeps the decimal separator a dot
                ' whatever the till's locale.
                w.WriteElementString("double", Convert.ToDouble(o).ToString("R", ci))
            ElseIf TypeOf o Is Boolean Then
                w.WriteElementString("boolean", If(CBool(o), "1", "0"))
            ElseIf TypeOf o Is Date Then
                ' The format has no fractional seconds and no offset, so milliseconds and the
                ' DateTime kind do not survive the trip.
                w.WriteElementString("dateTime.iso8601", CDate(o).ToString(cDateFormat, ci))
            ElseIf TypeOf o Is IDictionary Then
                w.WriteStartElement("struct")
                ' Each entry becomes one member. The key is converted with CStr and the value is
                ' written recursively, so nested dictionaries become nested structs.
                For Each de As DictionaryEntry In CType(o, IDictionary)
                    w.WriteStartElement("member")
                    w.WriteElementString("name", CStr(de.Key))
                    Write(w, de.Value)
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            Else
                ' Anything not matched above goes out as a string: Nothing becomes the empty
                ' string, and any other object its ToString text.
                w.WriteElementString("string", If(o Is Nothing, "", o.ToString()))
            End If
            w.WriteEndElement()
        End Sub

        Public Shared Function Read(ByVal v As XmlNode) As Object
            Dim ci As CultureInfo = CultureInfo.InvariantCulture
            Dim t As XmlNode = FirstElement(v)

            ' A value with no child element is an untyped string and is returned as its raw
            ' InnerText.
            If t Is Nothing Then Return v.InnerText

            Select Case t.Name
                Case "i4", "int"
                    Return Integer.Parse(t.InnerText.Trim(), ci)
                Case "double"
                    Return Double.Parse(t.InnerText.Trim(), NumberStyles.Float, ci)
                Case "boolean"
                    ' Only the text "1" is true; "0", "true" or anything else reads as False.
                    Return t.InnerText.Trim() = "1"
                Case "dateTime.iso8601"
                    Return Date.ParseExact(t.InnerText.Trim(), New String() {cDateFormat, "yyyy-MM-dd'T'HH:mm:ss"}, ci, DateTimeStyles.None)
                Case "struct"
                    Dim ht As New Hashtable
                    For Each m As XmlNode In t.ChildNodes
                        If m.NodeType = XmlNodeType.Element Then
                            ' Member names become Hashtable keys, so a repeated name keeps the
                            ' last value read.
                            ht(m.SelectSingleNode("name").InnerText) = Read(m.SelectSingleNode("value"))
                        End If
                    Next
                    Return ht
                Case Else
                    ' string and any type not listed return their text untrimmed.
                    Return t.InnerText
            End Select
        End Function

        ''' <summary>
        ''' Skips the text and whitespace nodes that PreserveWhitespace keeps in the document, so
        ''' the type element is found even in indented XML.
        ''' </summary>
        Private Shared Function FirstElement(ByVal n As XmlNode) As XmlNode
            For Each c As XmlNode In n.ChildNodes
                If c.NodeType = XmlNodeType.Element Then Return c
            Next
            Return Nothing
        End Function
    End Class

End Namespace
