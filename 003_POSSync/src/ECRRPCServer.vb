Imports System.Xml.XPath
Imports POSSync.XmlRpc
Imports System.Collections

''' <summary>
''' Exposes the inherited sgECR state and queries as remote calls by registering this object with an
''' XmlRpcServer under the name "ECR".
''' </summary>
Public Class ECRRPCServer
    Inherits sgECR

    Private port As Integer
    Private server As XmlRpcServer

    Public Sub New()
        MyBase.New(True)

        ' The listening port comes from application settings, so it is fixed when the object is
        ' constructed.
        port = My.Settings.nECRServerPort

        ' The server is created here but not started; clients can connect only after StartServer
        ' is called.
        server = New XmlRpcServer(port)
        server.Add("ECR", Me)
    End Sub

    Public Sub StartServer()
        server.StartServer()
    End Sub

    Public Sub StopServer()
        server.StopServer()
    End Sub

    'PROPRIEDADES PRIVADAS ECR

    'MAXTAX, NDECPOSNUMDISP, NDECPOSNUMROUND, NDECROT05, NDECROTCANT, NDECROTTAX, NDECROTTOT,


    Public Function _GET_MAXTAX() As Integer
        ' Each _GET_/_SET_ pair reads or writes an inherited field directly, so remote clients can
        ' use it through plain method calls. Setters accept any integer without validation.
        Return MAXTAX
    End Function

    Public Sub _SET_MAXTAX(ByVal nvalue As Integer)
        MAXTAX = nvalue
    End Sub

    Public Function _GET_NDECPOSNUMDISP() As Integer
        Return NDECPOSNUMDISP
    End Function

    Public Sub _SET_NDECPOSNUMDISP(ByVal nvalue As Integer)
        NDECPOSNUMDISP = nvalue
    End Sub

    Public Function _GET_NDECPOSNUMROUND() As Integer
        Return NDECPOSNUMROUND
    End Function

    Public Sub _SET_NDECPOSNUMROUND(ByVal nvalue As Integer)
        NDECPOSNUMROUND = nvalue
    End Sub

    Public Function _GET_NDECROT05() As Integer
        Return NDECROT05
    End Function

    Public Sub _SET_NDECROT05(ByVal nvalue As Integer)
        NDECROT05 = nvalue
    End Sub

    Public Function _GET_NDECROTCANT() As Integer
        Return NDECROTCANT
    End Function

    Public Sub _SET_NDECROTCANT(ByVal nvalue As Integer)
        NDECROTCANT = nvalue
    End Sub

    Public Function _GET_NDECROTTAX() As Integer
        Return NDECROTTAX
    End Function

    Public Sub _SET_NDECROTTAX(ByVal nvalue As Integer)
        NDECROTTAX = nvalue
    End Sub

    Public Function _GET_NDECROTTOT() As Integer
        Return NDECROTTOT
    End Function

    Public Sub _SET_NDECROTTOT(ByVal nvalue As Integer)
        NDECROTTOT = nvalue
    End Sub


    'READONLY PROPERTIES
    Public Function _GET_ECR_TLASTSALEVALUE(ByVal BREFRESH As Boolean) As Hashtable
        Dim nret As Integer
        Dim nvalue As Double
        Dim ht As Hashtable

        ' Each read-only wrapper turns the base call's return code and ByRef output into one
        ' Hashtable. The code goes under "NRETVAL" and the value under its own key. nvalue starts
        ' at 0, so if the base call leaves it unassigned, the reply carries 0 next to whatever
        ' NRETVAL reports.
        nret = GET_ECR_TLASTSALEVALUE(BREFRESH, nvalue)

        ht = New Hashtable
        ht.Add("NRETVAL", nret)
        ht.Add("NVALUE", nvalue)

        Return ht
    End Function

    Public Function _GET_ECR_DATETIME(ByVal BREFRES As Boolean) As Hashtable
        Dim dt As DateTime
        ' dt starts as DateTime.MinValue and is returned as is if the base call does not set it.
        Dim nret As Integer = GET_ECR_DATETIME(BREFRES, dt)
        Dim ht As Hashtable

        ht = New Hashtable
        ht.Add("NRETVAL", nret)
        ht.Add("DTDATATIME", dt)

        Return ht
    End Function

    Public Function _GET_ECR_MAXDISCOUNT(ByVal BREFRES As Boolean) As Hashtable
        Dim nMAXDISCOUNT As Double
        Dim nret = GET_ECR_MAXDISCOUNT(BREFRES, nMAXDISCOUNT)

        Dim ht As Hashtable
        ht = New Hashtable
        ht.Add("NRETVAL", nret)
        ht.Add("DMAX", nMAXDISCOUNT)

        Return ht
    End Function

    Public Function _GET_ECR_NRBON(ByVal BREFRESH As Boolean) As Hashtable
        Dim nret As Integer
        Dim nNRBON As Integer
        Dim ht As Hashtable

        nret = GET_ECR_NRBON(BREFRESH, nNRBON)

        ht = New Hashtable
        ht.Add("NRETVAL", nret)
        ht.Add("NNRBON", nNRBON)

        Return ht
    End Function

    Public Function _GET_ECR_TLASTSALETAX(ByVal BREFRESH As Boolean, ByVal TAXLEVEL As Integer) As Hashtable
        Dim nret As Integer
        Dim nBASEVal As Double
        Dim nTAXVal As Double
        Dim nTOTALVal As Double
        Dim ht As Hashtable

        ' The base call takes the tax output before the base output. The keys remap them: NVALUE
        ' holds tax, NBVALUE holds base, and NTOTAL holds total for the requested TAXLEVEL.
        nret = GET_ECR_TLASTSALETAX(BREFRESH, TAXLEVEL, nTAXVal, nBASEVal, nTOTALVal)

        ht = New Hashtable
        ht.Add("NRETVAL", nret)
        ht.Add("NVALUE", nTAXVal)
        ht.Add("NBVALUE", nBASEVal)
        ht.Add("NTOTAL", nTOTALVal)

        Return ht
    End Function
End Class
