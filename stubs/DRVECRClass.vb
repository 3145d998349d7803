' Stand-in for sysdrv.DRVECRClass, the fiscal register (ECR) driver that sgECR forwards to by name.
' It keeps the open receipt in memory (SALE, STORNO, PAYCASH / PAYCARD / PAYCHECK, RECEIPTVOID). As
' soon as the payments cover the total the receipt is closed: it is appended to the text file
' ecr_receipts.txt in the folder of this assembly (Stubs.dll, beside POSSync.exe) as
' "BON FISCAL NR. n", n one more than the last number in that file. A voided receipt is appended as
' "BON ANULAT" and takes no number. A sale on a tax level the register does not have (outside
' 1..MAXTAX) is refused. 0 means success; any other result is an error code that GETERRORMESSAGE
' explains. Only the members the till calls are here.

Namespace sysdrv

    Public Class DRVECRClass

        Const ERR_NOBON As Integer = 1      ' payment, storno or void with no receipt open
        Const ERR_TAX As Integer = 2        ' a sale on a tax level the register does not have

        ' Rounding of the register: decimals of prices, quantities, taxes and totals. The till sets
        ' them after CONFIGURE when it works with datprint; otherwise these values stay.
        Public Property MAXTAX As Integer = 4
        Public Property NDECPOSNUMDISP As Integer = 2
        Public Property NDECPOSNUMROUND As Integer = 2
        Public Property NDECROT05 As Integer = 0
        Public Property NDECROTCANT As Integer = 3
        Public Property NDECROTTAX As Integer = 2
        Public Property NDECROTTOT As Integer = 2

        Private nEcrNum As Integer = 1
        Private units As New List(Of String)                ' unit names, in the order first asked for
        Private bon As New System.Text.StringBuilder        ' the lines of the open receipt
        Private bOpen As Boolean = False
        Private nTotal As Double = 0
        Private nPaid As Double = 0
        Private nLastBon As Integer = -1                    ' -1: not yet read from the file

        Public Function CONFIGURE(ByVal nportspeed As Integer, ByVal necrtype As Integer, ByVal nportnum As Integer, ByVal necrnum As Integer, ByVal ndecposnumdisp As Integer, ByVal ndecposnumround As Integer) As Integer
            nEcrNum = necrnum
            Me.NDECPOSNUMDISP = ndecposnumdisp
            Me.NDECPOSNUMROUND = ndecposnumround
            Return 0
        End Function

        ' One flag per function: storno, discount, void, line by line, receipt number, tax values,
        ' date/time.
        Public Function GETFUNCTIONSUPORTFLAG() As String
            Return "1011001"
        End Function

        Public Function GETERRORMESSAGE(ByVal NERRORCOD As Integer) As String
            Select Case NERRORCOD
                Case 0
                    Return "OK"
                Case ERR_NOBON
                    Return "Nu exista bon deschis"
                Case ERR_TAX
                    Return "Nivel TVA inexistent"
                Case Else
                    Return "Eroare necunoscuta"
            End Select
        End Function

        Public Function GET_ECR_DATETIME(ByVal BREFRES As Boolean, ByRef DTDATATIME As Date) As Integer
            DTDATATIME = Now
            Return 0
        End Function

        ' The code of a unit of measure, from 1; SALE and STORNO take it one lower.
        Public Function GET_ECR_UNITCOD(ByVal BREFRESH As Boolean, ByVal UNIT As String) As Integer
            Dim cUnit As String = UNIT.Trim.ToUpper
            If Not units.Contains(cUnit) Then units.Add(cUnit)
            Return units.IndexOf(cUnit) + 1
        End Function

        Public Function SALE(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double) As Integer
            If NTVA < 1 Or NTVA > MAXTAX Then Return ERR_TAX
            Dim nValoare As Double = Valoare(NPRET, NCANTITATE)
            bon.AppendLine(Linie(CPLU, NUM, NTVA, NPRET, NCANTITATE, nValoare))
            nTotal += nValoare
            bOpen = True
            Return 0
        End Function

        Public Function STORNO(ByVal CPLU As String, ByVal NUM As Integer, ByVal NTVA As Integer, ByVal NPRET As Double, ByVal NCANTITATE As Double, ByVal NINDEX As Integer) As Integer
            If Not bOpen Then Return ERR_NOBON
            Dim nValoare As Double = Valoare(NPRET, NCANTITATE)
            bon.AppendLine("STORNO linia " & NINDEX.ToString)
            bon.AppendLine(Linie(CPLU, NUM, NTVA, NPRET, NCANTITATE, -nValoare))
            nTotal -= nValoare
            Return 0
        End Function

        Public Function PAYCASH(ByVal NSUM As Double) As Integer
            Return Plata("NUMERAR", NSUM)
        End Function

        Public Function PAYCARD(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer
            Return Plata("CARD", NSUM)
        End Function

        Public Function PAYCHECK(ByVal NSUM As Double, ByVal CCARDNUM As String) As Integer
            Return Plata("CEC", NSUM)
        End Function

        Public Function RECEIPTVOID() As Integer
            If Not bOpen Then Return ERR_NOBON
            File.AppendAllText(Fisier(), "BON ANULAT  " & Now.ToString("dd.MM.yyyy HH:mm:ss") & Environment.NewLine & _
                               bon.ToString & "----------------------------------------" & Environment.NewLine)
            Goleste()
            Return 0
        End Function

        ' The value of a line, rounded as the till's CalcLineVals rounds it.
        Private Function Valoare(ByVal nPret As Double, ByVal nCant As Double) As Double
            Return Math.Round(Math.Round(nPret, NDECPOSNUMDISP) * Math.Round(nCant, NDECROTCANT), NDECROTTOT, MidpointRounding.AwayFromZero)
        End Function

        Private Function Linie(ByVal cDescriere As String, ByVal nUnit As Integer, ByVal nTva As Integer, ByVal nPret As Double, ByVal nCant As Double, ByVal nValoare As Double) As String
            Dim cUnit As String = ""
            If nUnit >= 0 And nUnit < units.Count Then cUnit = units(nUnit)
            Return cDescriere & "  " & nCant.ToString("F" & NDECROTCANT, CultureInfo.InvariantCulture) & " " & cUnit & " x " & _
                   Suma(nPret) & " = " & Suma(nValoare) & "  TVA " & nTva.ToString
        End Function

        Private Function Suma(ByVal n As Double) As String
            Return n.ToString("F" & NDECROTTOT, CultureInfo.InvariantCulture)
        End Function

        ' A payment; the receipt is closed once the payments cover its total.
        Private Function Plata(ByVal cMod As String, ByVal NSUM As Double) As Integer
            If Not bOpen Then Return ERR_NOBON
            bon.AppendLine(cMod & "  " & Suma(NSUM))
            nPaid += NSUM
            If Math.Round(nPaid, NDECROTTOT) >= Math.Round(nTotal, NDECROTTOT) Then InchideBon()
            Return 0
        End Function

        Private Sub InchideBon()
            If nLastBon < 0 Then
                nLastBon = 0
                If File.Exists(Fisier()) Then
                    For Each cLine As String In File.ReadAllLines(Fisier())
                        If cLine.StartsWith("BON FISCAL NR. ") Then nLastBon = Val(cLine.Substring(15))
                    Next
                End If
            End If
            nLastBon += 1

            File.AppendAllText(Fisier(), "BON FISCAL NR. " & nLastBon.ToString & "  CASA " & nEcrNum.ToString & "  " & Now.ToString("dd.MM.yyyy HH:mm:ss") & Environment.NewLine & _
                               bon.ToString & _
                               "TOTAL  " & Suma(nTotal) & Environment.NewLine & _
                               "REST  " & Suma(nPaid - nTotal) & Environment.NewLine & _
                               "----------------------------------------" & Environment.NewLine)
            Goleste()
        End Sub

        Private Sub Goleste()
            bon.Length = 0
            bOpen = False
            nTotal = 0
            nPaid = 0
        End Sub

        Private Function Fisier() As String
            Return Path.Combine(Path.GetDirectoryName(Me.GetType().Assembly.Location), "ecr_receipts.txt")
        End Function

    End Class

End Namespace
