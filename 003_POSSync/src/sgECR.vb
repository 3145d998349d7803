' Forwards commands and settings to one late-bound object that does the real work, so callers use
' the same members whether commands run in this process or go to a server. The constructor fixes
' the target once: a local sysdrv.DRVECRClass, or an ECRRPCClient built with a server address from
' the application settings or from the caller. Most members pass their arguments straight to that
' object and return its result unchanged, with no state kept here. Option Strict Off is what lets
' these calls be resolved at run time on a variable typed Object. CONFIGURE alone is bracketed by
' EnterCriticalSection and ExitCriticalSection, and PING alone answers for itself in server mode.
Option Explicit On
Option Strict Off

Public Class sgECR

    ''' <summary>
    ''' Target of every forwarded call; assigned only in the constructors, so its concrete type
    ''' decides for the object's whole life whether calls are local or remote.
    ''' </summary>
    Private oECR As Object      'The ECR object
    ''' <summary>
    ''' Set from the constructor flag and read only by PING.
    ''' </summary>
    Private bServer As Object   'True if we are writing the ECR server
    Dim m_inputQueue As New System.Collections.Queue '' Coada de obiecte de intrare (sag SP Queue)

    ''' <summary>
    ''' True builds the local driver that processes commands itself; False builds a client whose
    ''' address comes from My.Settings.cECRServerAddress.
    ''' </summary>
    Public Sub New(ByVal bServer As Boolean)
        Me.bServer = bServer

        If bServer Then
            ' 1. initializam obiectul local
            '    care ne va procesa comenzile
            oECR = New sysdrv.DRVECRClass
        Else
            ' 2. initializam obiectul remote
            '    prin care ii trimitem comenzile server-ului
            oECR = New ECRRPCClient(My.Settings.cECRServerAddress)
        End If
    End Sub

    ''' <summary>
    ''' Always builds the remote client, using the given address instead of the one in the
    ''' application settings.
    ''' </summary>
    Public Sub New(ByVal cECRServerAddress As String)
        oECR = New ECRRPCClient(cECRServerAddress)
    End Sub

    ''' <summary>
    ''' Each property here reads or writes the same-named member on oECR on every access, with
    ''' nothing cached, so in client mode every get and set is a round trip to the server.
    ''' </summary>
    Public Property MAXTAX() As Object
        Get
            MAXTAX = oECR.MAXTAX
        End Get
        Set(ByVal Value As Object)
            oECR.MAXTAX = Value
        End Set
    End Property

    Public Property NDECPOSNUMDISP() As Object
        Get
            NDECPOSNUMDISP = oECR.NDECPOSNUMDISP
        End Get
        Set(ByVal Value As Object)
            oECR.NDECPOSNUMDISP = Value
        End Set
    End Property

    Public Property NDECPOSNUMROUND() As Object
        Get
            NDECPOSNUMROUND = oECR.NDECPOSNUMROUND
        End Get
        Set(ByVal Value As Object)
            oECR.NDECPOSNUMROUND = Value
        End Set
    End Property

    Public Property NDECROT05() As Object
        Get
            NDECROT05 = oECR.NDECROT05
        End Get
        Set(ByVal Value As Object)
            oECR.NDECROT05 = Value
        End Set
    End Property

    Public Property NDECROTCANT() As Object
        Get
            NDECROTCANT = oECR.NDECROTCANT
        End Get
        Set(ByVal Value As Object)
            oECR.NDECROTCANT = Value
        End Set
    End Property

    Public Property NDECROTTAX() As Object
        Get
            NDECROTTAX = oECR.NDECROTTAX
        End Get
        Set(ByVal Value As Object)
            oECR.NDECROTTAX = Value
        End Set
    End Property

    Public Property NDECROTTOT() As Object
        Get
            NDECROTTOT = oECR.NDECROTTOT
        End Get
        Set(ByVal Value As Object)
            oECR.NDECROTTOT = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes all eleven integers to the target in the same order and returns its result as an
    ''' Object.
    ''' </summary>
    Public Function CONFIG_SERVER(ByVal NPORTSPEED As Integer, ByVal NECRTYPE As Integer, ByVal NPORTNUM As Integer, ByVal NECRNUM As Integer, ByVal NROT1 As Integer, ByVal NROT2 As Integer, ByVal NROT3 As Integer, ByVal NROT4 As Integer, ByVal NROT5 As Integer, ByVal NROT6 As Integer, ByVal NROT7 As Integer) As Object
        CONFIG_SERVER = oECR.CONFIG_SERVER(NPORTSPEED, NECRTYPE, NPORTNUM, NECRNUM, NROT1, NROT2, NROT3, NROT4, NROT5, NROT6, NROT7)
    End Function

    ''' <summary>
    ''' Returns -1 if entering the section fails or throws, or if leaving it throws; in that last
    ''' case the driver call has already run and its result is lost. Otherwise the driver's result
    ''' is returned.
    ''' </summary>
    Public Function CONFIGURE(ByVal nportspeed As Integer, ByVal necrtype As Integer, ByVal nportnum As Integer, ByVal necrnum As Integer, ByVal ndecposnumdisp As Integer, ByVal ndecposnumround As Integer) As Integer
        Try
            Try
                If (Not EnterCriticalSection()) Then
                    Return -1
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Return -1
            End Try

            ' The target's return value is converted to Integer at run time, so a result that
            ' cannot be converted throws and lands in the outer Catch.
            Dim iOK As Integer = oECR.CONFIGURE(nportspeed, necrtype, nportnum, necrnum, _
                                                    ndecposnumdisp, ndecposnumround)
            Try
                ExitCriticalSection()
            Catch ex As Exception
                MsgBox(ex.Message)
                Return -1
            End Try

            Return iOK
        Catch ex As Exception
            ' Releases the section before rethrowing, so a failing driver call does not leave it
            ' held.
            ExitCriticalSection()
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' In server mode the driver lives in this process, so 1 is returned without touching it; a
    ''' client asks the remote object instead.
    ''' </summary>
    Public Function PING() As Integer
        If (Not bServer) Then
            PING = oECR.PING
        Else
            PING = 1
        End If
    End Function

    ''sysdrv.dll (interface: sysdrv.dal)  ECR Object
    Public Function DISCOUNT(ByVal type As Integer, ByVal procent As Double) As Integer

        DISCOUNT = oECR.DISCOUNT(type, procent)

    End Function

    Public Function ENDOFSALE() As Integer

        ENDOFSALE = oECR.ENDOFSALE

    End Function

    ''' <summary>
    ''' The status is the return value, and the requested data comes back through the ByRef
    ''' argument, which is passed on as a variable so the late-bound call can write into it; the
    ''' other GET_ECR_ methods with ByRef arguments work the same way.
    ''' </summary>
    Public Function GET_ECR_DATETIME(ByVal BREFRES As Boolean, ByRef DTDATATIME As Date) As Integer

        GET_ECR_DATETIME = oECR.GET_ECR_DATETIME(BREFRES, DTDATATIME)

    End Function

    Public Function GET_ECR_LASTACKRESULT() As Integer

        GET_ECR_LASTACKRESULT = oECR.GET_ECR_LASTACKRESULT

    End Function

    Public Function GET_ECR_MAXDISCOUNT(ByVal BREFRES As Boolean, ByRef DMAX As Double) As Integer

        GET_ECR_MAXDISCOUNT = oECR.GET_ECR_MAXDISCOUNT(BREFRES, DMAX)

    End Function

    Public Function GET_ECR_NRBON(ByVal BREFRESH As Boolean, ByRef NNRBON As Integer) As Integer

        GET_ECR_NRBON = oECR.GET_ECR_NRBON(BREFRESH, NNRBON)

    End Function

    Public Function GET_ECR_TAXLEVEL(ByVal TAXVALUE As Integer) As Integer

        GET_ECR_TAXLEVEL = oECR.GET_ECR_TAXLEVEL(TAXVALUE)

    End Function

    Public Function GET_ECR_TLASTSALETAX(ByVal BREFRESH As Boolean, ByVal TAXLEVEL As Integer, ByRef NVALUE As Double, ByRef NBVALUE As Double, ByRef NTOTAL As Double) As Integer

        GET_ECR_TLASTSALETAX = oECR.GET_ECR_TLASTSALETAX(BREFRESH, TAXLEVEL, NVALUE, NBVALUE, NTOTAL)

    End Function

    Public Function GET_ECR_TLASTSALEVALUE(ByVal BREFRESH As Boolean, ByRef NVALUE As Double) As Integer

        GET_ECR_TLASTSALEVALUE = oECR.GET_ECR_TLASTSALEVALUE(BREFRESH, NVALUE)

    End Function

    Public Function GET_ECR_UNITCOD(ByVal BREFRESH As Boolean, ByVal UNIT As String) As Integer

        GET_ECR_UNITCOD = oECR.GET_ECR_UNITCOD(BREFRESH, UNIT)

    End Function

    Public Function GET_ERROK_SALE(ByVal NUMBEROFFERR As Integer) As Integer

        GET_ERROK_SALE = oECR.GET_ERROK_SALE(NUMBEROFFERR)

    End Function

    Public Function GET_FLAG(ByVal NUMBEROFFLAG As Integer) As String

        GET_FLAG = oECR.GET_FLAG(NUMBEROFFLAG)

    End Function

    Public Function GET_TAXES_STR() As String

        GET_TAXES_STR = oECR.GET_TAXES_STR()

    End Function

    Public Function GET_TAXLEVEL(ByVal PROCVALUE As Integer) As Integer

        GET_TAXLEVEL = oECR.GET_TAXLEVEL(PROCVALUE)

    End Function

    Public Function GET_UNITS_STR() As String

        GET_UNITS_STR = oECR.GET_UNITS_STR()

    End Function

    Public Function GETERRORMESSAGE(ByVal NERRORCOD As Integer) As String

        GETERRORMESSAGE = oECR.GETERRORMESSAGE(NERRORCOD)

    End Function

    Public Function GETFUNCTIONSUPORTFLAG() As String

        GETFUNCTIONSUPORTFLAG = oECR.GETFUNCTIONSUPORTFLAG()

    End Function

    Public Function INFO() As String

        INFO = oECR.INFO()

    End Function

    ''' <summary>
    ''' The payment methods pass the sum, and for card and check also the string argument, straight
    ''' to the target and return its status.
    ''' </summary>
    Public Function PAYCARD(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer

        PAYCARD = oECR.PAYCARD(NSUM, CCARDNUM)

    End Function

    Public Function PAYCASH(ByVal NSUM As Double) As Integer

        PAYCASH = oECR.PAYCASH(NSUM)

    End Function

    Public Function PAYCHECK(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer

        PAYCHECK = oECR.PAYCHECK(NSUM, CCARDNUM)

    End Function

    Public Function RECEIPTVOID() As Integer

        RECEIPTVOID = oECR.RECEIPTVOID

    End Function

    ''' <summary>
    ''' SALE, STORNO and VERIFY_SALE take the same five values in the same order; STORNO adds NINDEX
    ''' as a sixth.
    ''' </summary>
    Public Function SALE(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double) As Integer

        SALE = oECR.SALE(CPLU, NUM, NTVA, NPRET, NCANTITATE)

    End Function

    Public Function STORNO(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double, ByVal NINDEX As Integer) As Integer

        STORNO = oECR.STORNO(CPLU, NUM, NTVA, NPRET, NCANTITATE, NINDEX)

    End Function

    Public Function VERIFY_SALE(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double) As Integer

        VERIFY_SALE = oECR.VERIFY_SALE(CPLU, NUM, NTVA, NPRET, NCANTITATE)

    End Function

    ''' <summary>
    ''' Takes no lock and always returns True, so CONFIGURE's -1 paths for entering are never taken
    ''' at present.
    ''' </summary>
    Public Function EnterCriticalSection() As Boolean
        ' La momentul actual, trebuie platita licenta
        ' pentru a folosi functie multithreading din
        ' biblioteca sc.vbsync.dll
        Return True
    End Function

    ''' <summary>
    ''' Also does nothing and always returns True; CONFIGURE ignores the returned value and only
    ''' reacts to an exception.
    ''' </summary>
    Public Function ExitCriticalSection() As Boolean
        Return True
    End Function

End Class
