' Stand-in for sgdatprint, the datprint fiscal printer driver behind Service.ECRdp. The till fills
' CSALECOMMANDS with one command line per sale ("S,...") and payment ("T,...") and ABORCODES with one
' code per command. IMPRIMABON prints the buffered commands as one receipt: it appends them to the
' text file datprint_receipts.txt in the folder of this assembly (Stubs.dll, beside POSSync.exe),
' empties both buffers (no command was aborted) and returns 0; when the file cannot be written it
' returns -2 with the reason in CERRORMESSAGE. gettaxlevel gives the printer's tax level (from 1) of
' a VAT rate, -1 when the printer has none; SCUTNIVEL is the level of the exempt rate (0%).
' Only the members the till uses are here.

Namespace sgdatprint

    Public Class sgdatprint

        Public ECRNUMBER As Integer = 1
        Public ROTUNJIRE As Integer = 2         ' decimals of the amounts
        Public NDECROT05 As Integer = 0
        Public NDECROTCANT As Integer = 3       ' decimals of the quantities
        Public CSALECOMMANDS As String = ""
        Public ABORCODES As String = ""
        Public CERRORMESSAGE As String = ""

        ' The VAT rates programmed in the printer, level 1 first.
        Private COTE() As Double = {19, 9, 5, 0}

        Public ReadOnly Property SCUTNIVEL() As Integer
            Get
                Return gettaxlevel(0)
            End Get
        End Property

        Public Function gettaxlevel(ByVal nProcent As Double) As Integer
            Dim nIndex As Integer = Array.IndexOf(COTE, nProcent)
            If nIndex < 0 Then Return -1
            Return nIndex + 1
        End Function

        Public Function IMPRIMABON() As Integer
            Try
                File.AppendAllText(Path.Combine(Path.GetDirectoryName(Me.GetType().Assembly.Location), "datprint_receipts.txt"), _
                                   "BON " & Now.ToString("dd.MM.yyyy HH:mm:ss") & Environment.NewLine & CSALECOMMANDS & _
                                   "----------------------------------------" & Environment.NewLine)
            Catch ex As Exception
                CERRORMESSAGE = ex.Message
                Return -2
            End Try
            CSALECOMMANDS = ""
            ABORCODES = ""
            Return 0
        End Function

    End Class

End Namespace
