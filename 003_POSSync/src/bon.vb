''' <summary>
''' Holds the state of one receipt: register codes and a fiscal flag fixed at construction, an
''' in-memory table and a VirtualECR built with the object, a stream writer with a receipt file
''' extension, and running payment totals. Public methods handle lines, cancellation and payment,
''' while private ones open, write and close the receipt.
''' </summary>
Public Class bon

#Region "Variables"
    Private tblBon As DataTable
    Private oVirtualECR As POSSync.VirtualECR

    Private Const cBonFileExt As String = ".bon"
    ''' <summary>
    ''' The constructor does not open this writer, so it stays Nothing until something assigns it.
    ''' </summary>
    Private hBon As System.IO.StreamWriter

    Private nCasCod As Int32
    Private nCasiCod As Int32
    Private bFiscal As Boolean

    ''' <summary>
    ''' These payment and printed totals start at zero for each new instance, as does nBonIndex.
    ''' </summary>
    Private nIncCard As Double
    Private nIncCec As Double
    Private nIncNumerar As Double
    Private nImprimatTotal As Double

    Private nBonIndex As Integer
#End Region

#Region "Constructor"
    Public Sub New(ByVal nCasCod As Int32, ByVal nCasiCod As Int32, ByVal bFiscal As Boolean)
        Me.nCasCod = nCasCod
        Me.nCasiCod = nCasiCod
        Me.bFiscal = bFiscal

        ' The table is created with no columns defined.
        tblBon = New DataTable
        oVirtualECR = New VirtualECR
    End Sub
#End Region

#Region "Bon Handling"
    Public Sub AdaugaLinie(ByVal nMstoCod As Int32, ByVal nPretA As Double, _
                            ByVal nTva As Double, ByVal nPtva As Int32, ByVal nCantitate As Double, ByVal cDescriere As String, _
                            ByVal cUm As String, ByVal nPDiscount As Double)
    End Sub

    Public Sub StergeLinie(ByVal nMstoCod As Int32, ByVal bAnulareBonZero As Boolean)
    End Sub

    Public Sub ModificaLinie(ByVal nMstoCod As Int32, ByVal nCant As Double)
    End Sub

    Public Sub AnulareBon(ByVal bBonZeroDeschis As Boolean)
    End Sub

    Public Sub Pay()
    End Sub

    Public Sub PayCash(ByVal nSuma As Double)
    End Sub

    Public Sub PayCard(ByVal nSuma As Double)
    End Sub

    Public Sub PayCec(ByVal nSuma As Double)
    End Sub

    Private Sub DeschideBon()
    End Sub

    Private Sub ScrieLinieBon()
    End Sub

    Private Sub InchideBon()
    End Sub

#End Region

End Class
