' Wraps a remote ECR server reached over XML-RPC at the address given to the constructor, exposing
' each remote method as a property or function. Every member reuses the one XmlRpcRequest held in
' client: it sets MethodName, clears Params, adds arguments in the positional order the remote
' method expects, and calls Send with the stored address. Integer settings are cached in fields
' that start at -1, filled by a successful read and reset by their setters, and CONFIGURE reads
' them all after a successful configuration. Most members report failure through a return value
' (-1, 0 or an empty string), but the critical-section pair throws once its retries run out and
' CONFIG_SERVER lets exceptions other than WebException reach the caller.
Option Explicit On

Imports POSSync.XmlRpc

Public Class ECRRPCClient
    Const cServerName As String = "ECR"

    ''' <summary>
    ''' Endpoint passed to every Send; it is set once in the constructor and never changed
    ''' afterwards.
    ''' </summary>
    Private cServerAddress As String
    ''' <summary>
    ''' One request object is shared by all members, and each call rewrites its MethodName and
    ''' Params, so a call must finish sending before the next call is built on the same instance.
    ''' </summary>
    Private client As XmlRpcRequest


    ''' <summary>
    ''' The address is stored without any check; a bad address only shows up when a member calls
    ''' Send.
    ''' </summary>
    Public Sub New(ByVal cServerAddress As String)
        Me.cServerAddress = cServerAddress
        client = New XmlRpcRequest()
    End Sub

    ''' <summary>
    ''' -1 means the value is not known yet; any value of 0 or more counts as cached and is returned
    ''' without a network call.
    ''' </summary>
    Dim _MAXTAX As Integer = -1

    Public Property MAXTAX() As Integer
        Get
            Try
                ' Cache hit: once a read has stored, say, 2, every later read returns 2 without
                ' contacting the server until the setter or CONFIGURE changes the field.
                If _MAXTAX >= 0 Then
                    Return _MAXTAX
                End If

                client.MethodName = "ECR._GET_MAXTAX"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                ' A fault returns 0 and leaves the cache unchanged, so the next read asks the
                ' server again; the caller cannot tell this 0 from a real value of 0.
                If resp.IsFault Then
                    Return 0
                Else
                    ' The server value is cached as received; if it is negative, for example -1,
                    ' the check above treats it as not cached and the next read fetches it again.
                    _MAXTAX = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                ' Send or conversion failures also give 0 and leave the cache unchanged.
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            ' The response is ignored and every exception is swallowed, so a failed write gives no
            ' sign. The cached field is cleared, so a later read asks the server for the value it
            ' holds.
            Try
                _MAXTAX = -1
                client.MethodName = "ECR._SET_MAXTAX"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same cache scheme as MAXTAX: -1 until the first successful read, and reset to -1 by the
    ''' setter.
    ''' </summary>
    Dim _NDECPOSNUMDISP As Integer = -1

    Public Property NDECPOSNUMDISP() As Integer
        Get
            Try
                ' Returns the cached value while the field holds 0 or more.
                If _NDECPOSNUMDISP >= 0 Then
                    Return _NDECPOSNUMDISP
                End If

                client.MethodName = "ECR._GET_NDECPOSNUMDISP"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                ' A fault gives 0 and does not cache it, so the next read tries the server again.
                If resp.IsFault Then
                    Return 0
                Else
                    _NDECPOSNUMDISP = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' The field is reset before the send, so even when the send fails the next read
                ' goes to the server instead of returning the old cached value.
                _NDECPOSNUMDISP = -1
                client.MethodName = "ECR._SET_NDECPOSNUMDISP"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Cached the same way as the other settings; CONFIGURE also fills this field after a
    ''' successful configuration.
    ''' </summary>
    Dim _NDECPOSNUMROUND As Integer = -1

    Public Property NDECPOSNUMROUND() As Integer
        Get
            Try
                If _NDECPOSNUMROUND >= 0 Then
                    Return _NDECPOSNUMROUND
                End If

                client.MethodName = "ECR._GET_NDECPOSNUMROUND"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                If resp.IsFault Then
                    ' 0 on fault, with the field left at -1 or at its old value.
                    Return 0
                Else
                    _NDECPOSNUMROUND = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Reset first, then the set call carries the new value as its only parameter.
                _NDECPOSNUMROUND = -1
                client.MethodName = "ECR._SET_NDECPOSNUMROUND"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same -1 sentinel cache as the settings above.
    ''' </summary>
    Dim _NDECROT05 As Integer = -1

    Public Property NDECROT05() As Integer
        Get
            Try
                If _NDECROT05 >= 0 Then
                    Return _NDECROT05
                End If

                client.MethodName = "ECR._GET_NDECROT05"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                ' Fault gives 0 and leaves the field as it was.
                If resp.IsFault Then
                    Return 0
                Else
                    _NDECROT05 = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Reset before sending so that a later read fetches the value the server holds.
                _NDECROT05 = -1
                client.MethodName = "ECR._SET_NDECROT05"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same -1 sentinel cache as the settings above.
    ''' </summary>
    Dim _NDECROTCANT As Integer = -1

    Public Property NDECROTCANT() As Integer
        Get
            Try
                If _NDECROTCANT >= 0 Then
                    Return _NDECROTCANT
                End If

                client.MethodName = "ECR._GET_NDECROTCANT"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                If resp.IsFault Then
                    Return 0
                Else
                    ' Stored only on a successful, non-fault response that converts to Integer.
                    _NDECROTCANT = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Reset before sending, so a later read fetches the value the server holds.
                _NDECROTCANT = -1
                client.MethodName = "ECR._SET_NDECROTCANT"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same -1 sentinel cache as the settings above.
    ''' </summary>
    Dim _NDECROTTAX As Integer = -1

    Public Property NDECROTTAX() As Integer
        Get
            Try
                If _NDECROTTAX >= 0 Then
                    Return _NDECROTTAX
                End If

                client.MethodName = "ECR._GET_NDECROTTAX"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                If resp.IsFault Then
                    Return 0
                Else
                    ' Stored only on a successful, non-fault response that converts to Integer.
                    _NDECROTTAX = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Reset before sending, so a later read fetches the value the server holds.
                _NDECROTTAX = -1
                client.MethodName = "ECR._SET_NDECROTTAX"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same -1 sentinel cache as the settings above; it is the last of the seven fields CONFIGURE
    ''' reads back.
    ''' </summary>
    Dim _NDECROTTOT As Integer = -1

    Public Property NDECROTTOT() As Integer
        Get
            Try
                If _NDECROTTOT >= 0 Then
                    Return _NDECROTTOT
                End If

                client.MethodName = "ECR._GET_NDECROTTOT"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
                If resp.IsFault Then
                    Return 0
                Else
                    _NDECROTTOT = CInt(resp.Value)
                    Return CInt(resp.Value)
                End If

            Catch ex As Exception
                Return 0
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                ' Reset before sending, so a later read fetches the value the server holds.
                _NDECROTTOT = -1
                client.MethodName = "ECR._SET_NDECROTTOT"
                client.Params.Clear()

                client.Params.Add(Value)

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)
            Catch ex As Exception
            End Try
        End Set
    End Property

    ' -- PING (Return: Integer)
    Public Function PING() As Integer
        ' PING has no IsFault check: the response value is converted directly, and any exception
        ' from Send or from that conversion gives 0.
        Try
            client.MethodName = "ECR.PING"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            Return CInt(resp.Value)

        Catch ex As Exception
            ' Here the failure value is 0, not the -1 used by the sale and payment functions.
            Return 0
        End Try
    End Function

    ' -- CONFIG_SERVER (Return: Object)
    Public Function CONFIG_SERVER(ByVal NPORTSPEED, ByVal NECRTYPE, ByVal NPORTNUM, ByVal NECRNUM, ByVal NROT1, ByVal NROT2, ByVal NROT3, ByVal NROT4, ByVal NROT5, ByVal NROT6, ByVal NROT7) As Object
        ' The eleven parameters have no declared type, so they are Object, and whatever the caller
        ' passes is added to Params unchanged for the XML-RPC layer to encode.
        Try
            client.MethodName = "ECR.CONFIG_SERVER"
            client.Params.Clear()

            ' XML-RPC parameters are positional: the four port and ECR settings come first, then
            ' NROT1 through NROT7 in order.
            client.Params.Add(NPORTSPEED)
            client.Params.Add(NECRTYPE)
            client.Params.Add(NPORTNUM)
            client.Params.Add(NECRNUM)
            client.Params.Add(NROT1)
            client.Params.Add(NROT2)
            client.Params.Add(NROT3)
            client.Params.Add(NROT4)
            client.Params.Add(NROT5)
            client.Params.Add(NROT6)
            client.Params.Add(NROT7)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            ' The server value is returned without a cast, so the caller gets whatever type the
            ' response decoded to, or the Integer -1 on a fault.
            Return resp.Value

        Catch ex As System.Net.WebException
            ' Only WebException is caught here; any other exception from building or sending the
            ' request reaches the caller.
            Return -1
        End Try
    End Function

    ' -- CONFIGURE (Return: Integer)
    Public Function CONFIGURE(ByVal nportspeed As Integer, ByVal necrtype As Integer, ByVal nportnum As Integer, ByVal necrnum As Integer, ByVal ndecposnumdisp As Integer, ByVal ndecposnumround As Integer) As Integer
        Try
            client.MethodName = "ECR.CONFIGURE"
            client.Params.Clear()

            ' The six arguments are positional, so their order must match the remote CONFIGURE
            ' signature exactly.
            client.Params.Add(nportspeed)
            client.Params.Add(necrtype)
            client.Params.Add(nportnum)
            client.Params.Add(necrnum)
            client.Params.Add(ndecposnumdisp)
            client.Params.Add(ndecposnumround)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            ' After a successful configure, each cached setting is read through its property. A
            ' field that already holds 0 or more is returned as it is, so only fields still at -1
            ' cause a server call; a getter that fails returns 0, which is then stored here and
            ' served from the cache by later reads.
            Try
                _MAXTAX = MAXTAX
                _NDECPOSNUMDISP = NDECPOSNUMDISP
                _NDECPOSNUMROUND = NDECPOSNUMROUND
                _NDECROT05 = NDECROT05
                _NDECROTCANT = NDECROTCANT
                _NDECROTTAX = NDECROTTAX
                _NDECROTTOT = NDECROTTOT
            Catch ex As Exception
                ' The property getters catch their own exceptions, so this branch only sees an
                ' exception that escapes them.
                Return -1
            End Try

            ' The CONFIGURE result is returned only after all seven property reads have run.
            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- DISCOUNT (RETURN: Integer)
    Public Function DISCOUNT(ByVal [TYPE] As Int32, ByVal PROCENT As Double) As Integer
        Try
            client.MethodName = "ECR.DISCOUNT"
            client.Params.Clear()

            ' TYPE is bracketed because it is a Visual Basic keyword; it is sent first, then the
            ' percentage as a Double.
            client.Params.Add([TYPE])
            client.Params.Add(PROCENT)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- ENDOFSALE (Return: Integer)
    Public Function ENDOFSALE() As Integer
        ' Takes no arguments; a fault or any exception gives -1, and otherwise the server's
        ' integer is returned.
        Try
            client.MethodName = "ECR.ENDOFSALE"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_DATETIME (Return: Integer)
    Public Function GET_ECR_DATETIME(ByVal BREFRES As Boolean, ByRef DTDATATIME As DateTime) As Integer
        Try
            ' The remote name starts with an underscore, unlike names such as
            ' ECR.GET_ECR_LASTACKRESULT; each string must match the server's method name exactly.
            client.MethodName = "ECR._GET_ECR_DATETIME"
            client.Params.Clear()

            client.Params.Add(BREFRES)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            ' The server returns a struct, read here as a Hashtable keyed by field name; a value
            ' that cannot be cast or converted throws and gives -1.
            Dim result As Hashtable = CType(resp.Value, Hashtable)

            ' The output is written before NRETVAL is converted, so if that conversion fails the
            ' caller gets -1 with DTDATATIME already changed; on a fault it is left unchanged.
            DTDATATIME = CDate(result("DTDATATIME"))

            Return CInt(result("NRETVAL"))

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_LASTACKRESULT (Return: Integer)
    Public Function GET_ECR_LASTACKRESULT() As Integer
        Try
            ' Unlike the underscore getters, this one sends no refresh flag and reads a plain
            ' integer instead of a struct.
            client.MethodName = "ECR.GET_ECR_LASTACKRESULT"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_MAXDISCOUNT (Return: Integer)
    Public Function GET_ECR_MAXDISCOUNT(ByVal BREFRES As Boolean, ByRef DMAX As Double) As Integer
        Try
            client.MethodName = "ECR._GET_ECR_MAXDISCOUNT"
            client.Params.Clear()

            client.Params.Add(BREFRES)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            ' Same struct pattern as GET_ECR_DATETIME: DMAX goes to the ByRef argument and NRETVAL
            ' becomes the return value.
            Dim result As Hashtable = CType(resp.Value, Hashtable)

            DMAX = CDbl(result("DMAX"))

            Return CInt(result("NRETVAL"))

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_NRBON
    Public Function GET_ECR_NRBON(ByVal BREFRESH As Boolean, ByRef NNRBON As Integer) As Integer
        Try
            client.MethodName = "ECR._GET_ECR_NRBON"
            client.Params.Clear()

            client.Params.Add(BREFRESH)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Dim result As Hashtable = CType(resp.Value, Hashtable)

            ' NNRBON is assigned before NRETVAL is read, so a failed NRETVAL conversion returns -1
            ' with NNRBON already updated.
            NNRBON = CInt(result("NNRBON"))

            Return CInt(result("NRETVAL"))

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_TAXLEVEL (Return: Integer)
    Public Function GET_ECR_TAXLEVEL(ByVal TAXVALUE As Integer) As Integer
        Try
            client.MethodName = "ECR.GET_ECR_TAXLEVEL"
            client.Params.Clear()

            ' Tax value in, level out as a plain integer; GET_TAXLEVEL further down calls a
            ' separate remote method.
            client.Params.Add(TAXVALUE)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_TLASTSALETAX (Return: Integer)
    Public Function GET_ECR_TLASTSALETAX(ByVal BREFRESH As Boolean, ByVal TAXLEVEL As Integer, ByRef NVALUE As Double, ByRef NBVALUE As Double, ByRef NTOTAL As Double) As Integer
        Try
            client.MethodName = "ECR._GET_ECR_TLASTSALETAX"
            client.Params.Clear()

            ' Refresh flag first, then tax level, matching the remote parameter order.
            client.Params.Add(BREFRESH)
            client.Params.Add(TAXLEVEL)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Dim result As Hashtable = CType(resp.Value, Hashtable)

            ' The three outputs are assigned one at a time, so a conversion failure part way
            ' through leaves the earlier outputs updated, the later ones unchanged, and returns
            ' -1.
            NVALUE = CDbl(result("NVALUE"))
            NBVALUE = CDbl(result("NBVALUE"))
            NTOTAL = CDbl(result("NTOTAL"))

            Return CInt(result("NRETVAL"))

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_TLASTSALEVALUE (Return: Integer)
    Public Function GET_ECR_TLASTSALEVALUE(ByVal BREFRESH As Boolean, ByRef NVALUE As Double) As Integer
        Try
            client.MethodName = "ECR._GET_ECR_TLASTSALEVALUE"
            client.Params.Clear()

            client.Params.Add(BREFRESH)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Dim result As Hashtable = CType(resp.Value, Hashtable)

            ' Single-output version of the last-sale struct read: NVALUE out, NRETVAL returned.
            NVALUE = CDbl(result("NVALUE"))

            Return CInt(result("NRETVAL"))

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ECR_UNITCOD (Return: Object)
    Public Function GET_ECR_UNITCOD(ByVal BREFRESH As Boolean, ByVal UNIT As String) As Object
        Try
            client.MethodName = "ECR.GET_ECR_UNITCOD"
            client.Params.Clear()

            client.Params.Add(BREFRESH)
            client.Params.Add(UNIT)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                ' The return type is Object, so -1 here is a boxed Integer while success returns
                ' the raw response value; callers must check the type or compare against -1.
                Return -1
            End If

            Return resp.Value

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_ERROK_SALE(Return: Int32) 


    Public Function GET_ERROK_SALE(ByVal NUMBEROFFERR As Integer) As Integer
        Try
            client.MethodName = "ECR.GET_ERROK_SALE"
            client.Params.Clear()

            ' The error number is the only argument; a fault or an exception gives -1.
            client.Params.Add(NUMBEROFFERR)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            Else
                Return CInt(resp.Value)
            End If

        Catch ex As Exception
            Return -1
        End Try
    End Function


    Public Function GET_FLAG(ByVal NUMBEROFFLAG As Integer) As String
        Try
            client.MethodName = "ECR.GET_FLAG"
            client.Params.Clear()

            client.Params.Add(NUMBEROFFLAG)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                ' The failure value is an empty string, so an empty flag returned by the server
                ' looks the same as a failure.
                Return ""
            Else
                Return CStr(resp.Value)
            End If

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ' -- GET_TAXES_STR
    Public Function GET_TAXES_STR() As String
        ' Takes no arguments and returns the server's string, or an empty string on a fault or
        ' exception.
        Try
            client.MethodName = "ECR.GET_TAXES_STR"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return ""
            Else
                Return CStr(resp.Value)
            End If

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- GET_TAXLEVEL (Return: Integer)
    Public Function GET_TAXLEVEL(ByVal PROCVALUE As Integer) As Integer
        Try
            client.MethodName = "ECR.GET_TAXLEVEL"
            client.Params.Clear()

            ' Sends the percentage to ECR.GET_TAXLEVEL, which is a different remote method from
            ' ECR.GET_ECR_TAXLEVEL above.
            client.Params.Add(PROCVALUE)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- GET_UNITS_STR
    Public Function GET_UNITS_STR() As String
        Try
            client.MethodName = "ECR.GET_UNITS_STR"
            client.Params.Clear()

            ' A non-fault value is converted with CStr; a failed conversion is caught and gives an
            ' empty string.
            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return ""
            Else
                Return CStr(resp.Value)
            End If

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- GETERRORMESSAGE (Return: String)
    Public Function GETERRORMESSAGE(ByVal NERRORCOD As Integer) As String
        Try
            client.MethodName = "ECR.GETERRORMESSAGE"
            client.Params.Clear()

            ' Error code in, message out; a failed lookup gives an empty string and no exception.
            client.Params.Add(NERRORCOD)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return ""
            End If

            Return CStr(resp.Value)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- GETFUNCTIONSUPORTFLAG (Return: String)
    Public Function GETFUNCTIONSUPORTFLAG() As String
        Try
            client.MethodName = "ECR.GETFUNCTIONSUPORTFLAG"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return ""
            End If

            ' The server's string is returned as it is.
            Return CStr(resp.Value)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- INFO (Return: String)
    Public Function INFO() As String
        Try
            client.MethodName = "ECR.INFO"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return ""
            End If

            ' Like the other string getters, an empty string stands for both a fault and a failed
            ' send.
            Return CStr(resp.Value)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- PAYCARD (Return: Integer)
    Public Function PAYCARD(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer
        Try
            client.MethodName = "ECR.PAYCARD"
            client.Params.Clear()

            ' Amount first, then card number; PAYCHECK sends the same pair in the same order to a
            ' different remote method.
            client.Params.Add(NSUM)
            client.Params.Add(CCARDNUM)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- PAYCASH (Return: Integer)
    Public Function PAYCASH(ByVal NSUM As Double) As Integer
        Try
            client.MethodName = "ECR.PAYCASH"
            client.Params.Clear()

            ' Only the amount is sent; -1 on a fault or any exception.
            client.Params.Add(NSUM)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- PAYCHECK (Return: Integer)
    Public Function PAYCHECK(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer
        Try
            client.MethodName = "ECR.PAYCHECK"
            client.Params.Clear()

            client.Params.Add(NSUM)
            ' Same argument order as PAYCARD: amount, then number.
            client.Params.Add(CCARDNUM)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- RECEIPTVOID (Return: String)
    Public Function RECEIPTVOID() As String
        Try
            client.MethodName = "ECR.RECEIPTVOID"
            client.Params.Clear()

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            ' This void call returns a String, so failure is an empty string rather than -1.
            If resp.IsFault Then
                Return ""
            End If

            Return CStr(resp.Value)

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ' -- SALE (Return: Integer)
    Public Function SALE(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double) As Integer
        Try
            client.MethodName = "ECR.SALE"
            client.Params.Clear()

            ' Five positional arguments; VERIFY_SALE sends the same five in the same order and
            ' STORNO adds NINDEX as a sixth, so a change in order must be matched on the server
            ' side.
            client.Params.Add(CPLU)
            client.Params.Add(NUM)
            client.Params.Add(NTVA)
            client.Params.Add(NPRET)
            client.Params.Add(NCANTITATE)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- STORNO
    Public Function STORNO(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double, ByVal NINDEX As Integer) As Integer
        Try
            client.MethodName = "ECR.STORNO"
            client.Params.Clear()

            client.Params.Add(CPLU)
            client.Params.Add(NUM)
            client.Params.Add(NTVA)
            client.Params.Add(NPRET)
            client.Params.Add(NCANTITATE)
            ' NINDEX is the only argument STORNO adds to the SALE list, and it goes last.
            client.Params.Add(NINDEX)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- VERIFY_SALE (Return: Integer)
    Public Function VERIFY_SALE(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double) As Integer
        Try
            ' Same arguments and order as SALE; only the remote method name differs.
            client.MethodName = "ECR.VERIFY_SALE"
            client.Params.Clear()

            client.Params.Add(CPLU)
            client.Params.Add(NUM)
            client.Params.Add(NTVA)
            client.Params.Add(NPRET)
            client.Params.Add(NCANTITATE)

            Dim resp As XmlRpcResponse = client.Send(cServerAddress)

            If resp.IsFault Then
                Return -1
            End If

            Return CInt(resp.Value)

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ' -- Functii critical section
    Public Function EnterCriticalSection() As Boolean
        ' bRetry never changes, so the loop ends only by returning the server's answer or by the
        ' throw below.
        Dim bRetry As Boolean = True

        'counter secunde asteptare pentru tentativele de accesare server
        Dim I As Integer = 1

        While bRetry

            Try
                client.MethodName = "ECR.EnterCriticalSection"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)

                ' A non-fault response is returned at once, even when its value is False; a fault
                ' or an exception falls through to the wait and retry.
                If resp.IsFault = False Then
                    Return CType(resp.Value, Boolean)
                End If
            Catch ex As Exception
            End Try

            ' Waits half a second before the next attempt.
            If bRetry Then Threading.Thread.Sleep(500)
            I = I + 1

            If I = 3 Then
                Throw New Exception("Accesare server a esuat. Serverul este ocupat sau nu functioneaza!")
            End If

        End While

        Return True
    End Function

    Public Function ExitCriticalSection() As Boolean
        ' Same two-attempt retry as EnterCriticalSection, calling the remote exit method instead.
        Dim bRetry As Boolean = True

        'counter secunde asteptare pentru tentativele de accesare server
        Dim I As Integer = 1

        While bRetry

            Try
                client.MethodName = "ECR.ExitCriticalSection"
                client.Params.Clear()

                Dim resp As XmlRpcResponse = client.Send(cServerAddress)

                ' A non-fault response returns the server's Boolean directly, False included.
                If resp.IsFault = False Then
                    Return CType(resp.Value, Boolean)
                End If
            Catch ex As Exception

            End Try

            If bRetry Then Threading.Thread.Sleep(500)
            I = I + 1

            If I = 3 Then
                Throw New Exception("Accesare server a esuat. Serverul este ocupat sau nu functioneaza!")
            End If

        End While

        Return True
    End Function
End Class
