' Formats point-of-sale events (welcome, sold item, removed or changed item, total, voided
' receipt) into two text lines and hands them, with a configured device name, to a driver object.
' Every event method goes through the private Display, which skips the driver and returns False
' unless a usable name is set. The name comes from application settings at construction and can be
' swapped later through SetPrinterName.
Imports System.Threading.Thread
Imports System.Runtime.InteropServices

Public Class CustomerDisplay
    Dim DISP As drvdispl.drvdispl
    Dim cPrinterName As String = ""

    Const cMsg1 = "SC BRIVINIA SOFTWARE SRL "
    Const cMsg2 = "BRIVINIA POS 1.0 "
    Const cMsg3 = "STERS:"
    Const cMsg4 = "MODIFICAT: "
    Const cMsg5 = "MULTUMIM! "
    Const cMsg6 = "BON ANULAT! "
    Const cMsg7 = "TOTAL: "

    ''' <summary>
    ''' Callers here ignore the returned flag, so an uninstalled display is silently skipped.
    ''' </summary>
    Private Function Display(ByVal cLine1 As String, ByVal cLine2 As String)
        If Not DisplayIsInstalled() Then
            Return False
        Else
            DISP.LISTARE(cLine1, cLine2, cPrinterName)
            Return True
        End If
    End Function

    Public Function DisplayIsInstalled()
        ' Empty text or the literal "none" (case-sensitive) both mean no display.
        If Not cPrinterName = "" And Not cPrinterName = "none" Then
            Return True
        End If

        Return False
    End Function

    Public Sub DisplayWelcome()
        Display(cMsg1, cMsg2)
    End Sub

    Sub DisplaySaleLine(ByVal nCantitate As Double, ByVal nPretA As Double, ByVal cDescriere As String, ByVal cMasuId As String)
        Dim cCantitate As String
        Dim cPret As String
        Dim cTotal As String
        Dim cText1 As String
        Dim cText2 As String
        ' Twenty-three spaces of padding make Substring(0, 20) safe for short text: "MILK" becomes
        ' "MILK" plus 16 spaces, while longer text is cut to 20 characters.
        Dim cSpace As String = "                       "

        cCantitate = System.Math.Round(nCantitate, 3, MidpointRounding.AwayFromZero).ToString
        cPret = System.Math.Round(nPretA, 2, MidpointRounding.AwayFromZero).ToString
        ' The total uses the unrounded inputs: quantity 2, unit "BUC", price 1.25 gives "2
        ' BUCx1.25=2.5" with the current culture's decimal separator.
        cTotal = System.Math.Round(nPretA * nCantitate, 2, MidpointRounding.AwayFromZero).ToString

        cText1 = (cDescriere + cSpace).Substring(0, 20)
        cText2 = (cCantitate.TrimEnd + " " + cMasuId.TrimEnd + "x" + _
                  cPret.TrimEnd + "=" + cTotal.TrimEnd + cSpace).Substring(0, 20)

        Display(cText1, cText2)
    End Sub

    Public Sub DisplayStorno(ByVal nCantitate As Double, ByVal cDescriere As String)
        Dim cText1 As String
        Dim cText2 As String
        Dim cCantitate As String
        Dim cSpace As String = "                       "

        cText1 = cMsg3
        cCantitate = System.Math.Round(nCantitate, 3, MidpointRounding.AwayFromZero).ToString
        ' The same layout as DisplayModificare, with only the first-line label differing.
        cText2 = (cCantitate.TrimEnd + " - " + cDescriere.TrimEnd + cSpace).Substring(0, 20)

        Display(cText1, cText2)
    End Sub
    Public Sub DisplayModificare(ByVal nCantitate As Double, ByVal cDescriere As String)
        Dim cText1 As String
        Dim cText2 As String
        Dim cCantitate As String
        Dim cSpace As String = "                       "

        cText1 = cMsg4
        cCantitate = System.Math.Round(nCantitate, 3, MidpointRounding.AwayFromZero).ToString
        cText2 = (cCantitate.TrimEnd + " - " + cDescriere.TrimEnd + cSpace).Substring(0, 20)

        Display(cText1, cText2)
    End Sub

    Sub DisplayTotal(ByVal nTotal As Double)
        Dim cText1 As String
        Dim cText2 As String
        Dim cTotal As String
        Dim cSpace As String = "                       "

        cText2 = cMsg5
        cTotal = System.Math.Round(nTotal, 2, MidpointRounding.AwayFromZero).ToString
        ' Unlike the other events, the amount goes on the first line and the fixed message on the
        ' second.
        cText1 = (cMsg7 + cTotal.TrimEnd + cSpace).Substring(0, 20)

        Display(cText1, cText2)
    End Sub

    Sub DisplayReceiptVoid()
        Display(cMsg6, cMsg2)
    End Sub

    Public Sub New()
        cPrinterName = My.Settings.disppath
        DISP = New drvdispl.drvdispl
    End Sub


    Public Sub SetPrinterName(ByVal cNewPrinterName As String)
        ' The new name applies on the next display call without recreating the driver.
        cPrinterName = cNewPrinterName
    End Sub

    Public Function GetPrinterName()
        Return cPrinterName
    End Function

End Class
