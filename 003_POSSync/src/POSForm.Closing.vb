' Closes the current sale on the POS form. GlobalInchidere reads the card, check and cash amounts
' from the payment labels and passes them to InchidereBon, which uses the settings to choose a
' non-fiscal receipt, a fiscal one or ImprimaInchidere. ImprimaInchidere and CreateBonNefiscal
' both take the next receipt number from settings, add a row to TblBon and write a .bon text file.
' That file holds a header line, one line per TblSync item and the payment lines from Pay; the
' writer then moves DataCL.pnImpTotal into nZTotal. After a successful close, GlobalInchidere
' reports nZTotal to the Z report and the customer display, removes items whose imprimat is "F"
' and resets the client selection.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing.Font
Imports System.Drawing.FontFamily
Imports telbeRa
Imports Microsoft.Win32
Imports System.Math
Imports telbeRa.Log

Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finishes a sale. With an empty TblSync it only resets the client selection; otherwise it
    ''' closes the receipt through InchidereBon and resets the form in both outcomes. The outcomes
    ''' differ only in whether the Z report, the customer display and the item cleanup run first.
    ''' </summary>
    Private Sub GlobalInchidere()
        Service.varDiscount = 0

        Dim nCardPay As Double
        Dim nCashPay As Double
        Dim nCeckPay As Double
        ' A credit sale is booked entirely as a card payment. The receipt total is copied into the
        ' card label and the other amounts are zeroed, so the reads below give card = total, check
        ' = 0 and cash = 0.
        If Credit = True Then
            lblIncasatCard.Text = lblBonTotal.Text
            lblTotalIncasat.Text = "0"
            lblIncasatCEC.Text = "0"
            lblIncasatCash.Text = "0"
            lblRest.Text = "0"
        End If

        Discount = True
        ' Input stays blocked while the receipt is being closed; each branch below turns it back
        ' on.
        Me.Enabled = False 'dezactiveaza fer
        Dim c As Integer
        c = TblSync.Rows.Count
        Select Case c
            Case 0
                tboxBAR.Focus()
                Me.Enabled = True
                ' "-1" marks that no client and no fidelity card are selected; the same reset is
                ' repeated in every branch.
                SelectedClientCod = "-1"
                SelectedFidelCard = "-1"
                lblClientName.Text = "Client: Persoana Fizica"
                lblFidelCard.Text = "Card:"
                Me.Enabled = True
                tboxBAR.Focus()
            Case Else
                ' Val parses only a leading number with '.' as the decimal point, so "12.50" gives
                ' 12.5 but "12,50" gives 12. Each label is zeroed right after being read so the
                ' next sale starts empty.
                nCardPay = Val(lblIncasatCard.Text) 'card
                lblIncasatCard.Text = "0"
                nCeckPay = Val(lblIncasatCEC.Text)
                lblIncasatCEC.Text = "0"  'cec
                nCashPay = Val(lblIncasatCash.Text)
                lblIncasatCash.Text = "0" 'numerar
                lblTotalIncasat.Text = "0"
                ' InchidereBon returns False only when the fiscal receipt failed and the operator
                ' refused to continue unprinted. In that case nothing goes to the Z report and the
                ' items stay in TblSync.
                If InchidereBon(nCardPay, nCeckPay, nCashPay, SelectedClientCod) Then
                    ' nZTotal holds the total that the receipt writers copy from
                    ' DataCL.pnImpTotal; it is reported and displayed here, then zeroed.
                    AddToZraport(SelectedCasier, My.Settings.cas_cod, My.Settings.INBORD_COD, nZTotal.ToString, nCeckPay.ToString, nCardPay.ToString, nCashPay.ToString)
                    oCustomerDisplay.DisplayTotal(nZTotal)
                    nZTotal = 0

                    Dim X As Integer
                    Dim Y As Integer
                    Y = TblSync.Rows.Count
                    X = 0
                    Try
                        ' X advances only past kept rows. After a delete, Y shrinks and X stays
                        ' put, because the next row is expected to move into position X. Example:
                        ' rows F,T,F → delete index 0 (Y=2), keep index 0 (X=1), delete index 1
                        ' (Y=1), loop ends.
                        While X <= Y - 1
                            If TblSync.Rows(X).Item("imprimat") = "F" Then
                                ' PAYSELECTEDPUMPS is called with the index before the row is
                                ' deleted, so the index still refers to the row being paid.
                                DataCL.PAYSELECTEDPUMPS(X)
                                TblSync.Rows(X).Delete()
                                Y = Y - 1
                            Else
                                X = X + 1
                            End If
                        End While
                    Catch ex As System.Exception
                        oLog.WriteLog("GlobalInchidere", ex)
                    End Try
                    ListRefresh()
                    ' DSGlobal is set back to DSGlobalTemp and the buttons are rebuilt from the
                    ' first row's cod in its second table, so that table needs at least one row.
                    DSGlobal = DSGlobalTemp
                    BuildButtons(DSGlobal.Tables(1).Rows(0).Item("cod"))
                    Me.Enabled = True
                    tboxBAR.Focus()
                    SelectedClientCod = "-1"
                    SelectedFidelCard = "-1"
                    lblClientName.Text = "Client: Persoana Fizica"
                    lblFidelCard.Text = "Card:"
                    Me.Enabled = True
                    tboxBAR.Focus()
                Else
                    ' Even when the close was refused, the form is reset and the client cleared,
                    ' while the items remain for another attempt.
                    ListRefresh()
                    DSGlobal = DSGlobalTemp
                    BuildButtons(DSGlobal.Tables(1).Rows(0).Item("cod"))
                    Me.Enabled = True
                    tboxBAR.Focus()
                    SelectedClientCod = "-1"
                    SelectedFidelCard = "-1"
                    lblClientName.Text = "Client : Persoana Fizica"
                    lblFidelCard.Text = "Card:"
                    Me.Enabled = True
                    tboxBAR.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Chooses how to close the receipt from two settings. When fiscal is False it writes a
    ''' non-fiscal receipt. When fiscal is True and bImpType is False it tries CreateBonFiscal and,
    ''' on failure, asks whether to fall back to a non-fiscal receipt. When bImpType is True it goes
    ''' through ImprimaInchidere. Only the operator's No answer returns False.
    ''' </summary>
    Private Function InchidereBon(ByVal payCARD As Double, ByVal payCHECK As Double, ByVal payCASH As Double, ByVal codCLIENT As String) As Boolean
        Dim bResult As Boolean = True

        Dim nButton As Integer
        Dim bContinue As Boolean

        Dim bFiscalPay As Boolean
        Dim iFiscalNeReset As Integer


        Select Case My.Settings.fiscal
            Case False 'Nefiscal
                CreateBonNefiscal(payCARD, payCHECK, payCASH, codCLIENT)
                Return True
            Case True 'Fiscal
                Select Case My.Settings.bImpType
                    Case False 'Reset memorie 
                        bContinue = CreateBonFiscal(payCARD, payCHECK, payCASH, codCLIENT)
                        If bContinue Then
                            Return True
                        Else
                            ' A YesNo MsgBox returns only Yes or No, so one of the two cases below
                            ' always returns.
                            nButton = MsgBox(" Bonul nu poate fi tiparit ! Continuati inchiderea bonului in mod netiparit ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
                            Select Case nButton
                                Case MsgBoxResult.Yes
                                    CreateBonNefiscal(payCARD, payCHECK, payCASH, codCLIENT)
                                    Return True
                                Case MsgBoxResult.No
                                    Return False
                            End Select
                        End If
                    Case True 'Zreport
                        ' ImprimaInchidere reports no outcome, so this branch always ends in the
                        ' final Return True.
                        ImprimaInchidere(payCARD, payCHECK, payCASH, codCLIENT)
                End Select
        End Select
        Return True
    End Function
    ''' <summary>
    ''' Writes one "mode;amount;" line per tender used (3 card, 2 check, 1 cash). When bFiscalPay is
    ''' set it also registers the payment: queued as a text command in ECRdp if Bdatprint is set,
    ''' otherwise sent through ECR, where a nonzero result writes an amount-0 line and returns
    ''' False. Card and check come first, and if they already cover DataCL.pnImpTotal, cash is
    ''' skipped.
    ''' </summary>
    Private Function Pay(ByVal payCARD As Double, ByVal payCHECK As Double, ByVal payCASH As Double, ByVal w As System.IO.StreamWriter, ByVal bFiscalPay As Boolean)
        Dim nTotalTotal As Double = 0
        Dim nFiscalPay As Double = 0
        Dim iFiscalPay As Integer = 0

        Dim sCommand As String
        DataCL.RotEcrTotal()
        If payCARD > 0 Then
            nFiscalPay = payCARD
            If bFiscalPay Then
                If Bdatprint Then
                    sCommand = "T," & ECRdp.ECRNUMBER.ToString.Trim & ",______,_,__;"
                    sCommand = sCommand & Me.transform_modplata_datprint("3") & ";"
                    ' Amounts are sent as integers scaled by ROTUNJIRE decimal places, so 12.5
                    ' with ROTUNJIRE 2 becomes 1250. CInt rounds to the nearest integer, with ties
                    ' going to even.
                    sCommand = sCommand & CInt(nFiscalPay * 10 ^ CDbl(ECRdp.ROTUNJIRE)).ToString & ";;;;"
                    ' Each payment adds one CRLF-terminated command to CSALECOMMANDS and a
                    ' parallel "-3" entry to ABORCODES, so both lists grow in the same order.
                    ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + sCommand + Chr(13) + Chr(10)
                    ECRdp.ABORCODES = ECRdp.ABORCODES + "-3" + Chr(13) + Chr(10)
                Else
                    If ECR.PAYCARD(nFiscalPay, "0") <> 0 Then
                        w.WriteLine("3;0;")
                        Return False
                    End If
                End If
            End If
            w.WriteLine("3;" & nFiscalPay.ToString & ";")
            nTotalTotal = nTotalTotal + nFiscalPay
        End If
        If payCHECK > 0 Then
            nFiscalPay = payCHECK
            If bFiscalPay Then
                If Bdatprint Then
                    sCommand = "T," & ECRdp.ECRNUMBER.ToString.Trim & ",______,_,__;"
                    sCommand = sCommand & Me.transform_modplata_datprint("2") & ";"
                    sCommand = sCommand & CInt(nFiscalPay * 10 ^ CDbl(ECRdp.ROTUNJIRE)).ToString & ";;;;"
                    ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + sCommand + Chr(13) + Chr(10)
                    ECRdp.ABORCODES = ECRdp.ABORCODES + "-2" + Chr(13) + Chr(10)
                Else
                    If ECR.PAYCHECK(nFiscalPay, "0") <> 0 Then
                        w.WriteLine("2;0;")
                        Return False
                    End If
                End If
            End If
            w.WriteLine("2;" & nFiscalPay.ToString & ";")
            nTotalTotal = nTotalTotal + nFiscalPay
        End If
        ' Example: total 100, card 60 and check 40 give 100 >= 100, so the method returns here and
        ' any cash amount is neither written nor sent.
        If nTotalTotal >= DataCL.pnImpTotal Then Return True

        If payCASH > 0 Then
            nFiscalPay = payCASH
            If bFiscalPay Then
                If Bdatprint Then
                    sCommand = "T," & ECRdp.ECRNUMBER.ToString.Trim & ",______,_,__;"
                    sCommand = sCommand & Me.transform_modplata_datprint("1") & ";"
                    sCommand = sCommand & CInt(nFiscalPay * 10 ^ CDbl(ECRdp.ROTUNJIRE)).ToString & ";;;;"
                    ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + sCommand + Chr(13) + Chr(10)
                    ECRdp.ABORCODES = ECRdp.ABORCODES + "-1" + Chr(13) + Chr(10)
                Else
                    If ECR.PAYCASH(nFiscalPay) <> 0 Then
                        w.WriteLine("1;0;")
                        Return False
                    End If
                End If
            End If
            w.WriteLine("1;" & nFiscalPay.ToString & ";")
            nTotalTotal = nTotalTotal + nFiscalPay
        End If
        'daca este rest
        nFiscalPay = DataCL.pnImpTotal - nTotalTotal
        ' This is the shortfall still unpaid after cash. Example: total 100, card 30 and cash 50
        ' leave 20, which is written as a second cash line "1;20;". Overpayment makes the value
        ' negative, so change is never written.
        If nFiscalPay > 0 Then
            If bFiscalPay Then
                If Bdatprint Then
                    sCommand = "T," & ECRdp.ECRNUMBER.ToString.Trim & ",______,_,__;"
                    sCommand = sCommand & Me.transform_modplata_datprint("1") & ";"
                    sCommand = sCommand & CInt(nFiscalPay * 10 ^ CDbl(ECRdp.ROTUNJIRE)).ToString & ";;;;"
                    ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + sCommand + Chr(13) + Chr(10)
                    ECRdp.ABORCODES = ECRdp.ABORCODES + "-1" + Chr(13) + Chr(10)
                Else
                    If ECR.PAYCASH(nFiscalPay) <> 0 Then
                        w.WriteLine("1;0;")
                        Return False
                    End If
                End If
            End If
            w.WriteLine("1;" & nFiscalPay.ToString & ";")
            nTotalTotal = nTotalTotal + nFiscalPay
        End If
        Return True

    End Function
    ''' <summary>
    ''' Writes the receipt file for the bImpType path. Unlike CreateBonNefiscal, the header ends
    ''' with the fiscal setting flag and has no fidelity card field, Pay is told to drive the fiscal
    ''' device, and items are not passed to DataCL.IncEcrTotal.
    ''' </summary>
    Private Sub ImprimaInchidere(ByVal payCARD As Double, ByVal payCHECK As Double, ByVal payCash As Double, ByVal codCLIENT As String)
        Dim nIndex As Integer = TblBon.Rows.Count
        Dim row As System.Data.DataRow
        Dim oStreamWriter As System.IO.StreamWriter
        Dim sCurrentLine As String
        Dim y As Integer, yy As Integer
        Dim sBonPath As String

        ' The number is the stored uNrBon plus one and is saved before the file is written. For
        ' example, "41" becomes 42 and the file is named <cas_cod>_42.bon. A value with no leading
        ' digits gives Val 0, so numbering restarts at 1.
        CurentBonNr = CInt(Val(My.Settings.uNrBon) + 1)
        My.Settings.uNrBon = CurentBonNr.ToString
        My.Settings.INBORD_COD = My.Settings.uNrBon
        My.Settings.Save()
        oConfigSettings.SaveSettings()


        row = TblBon.NewRow
        My.Settings.INBORD_COD = CurentBonNr.ToString
        row.Item("PosBord_cod") = My.Settings.INBORD_COD
        ' The slashes are quoted, so they stay '/' whatever the culture's date separator is. The
        ' month has no leading zero, and the current culture's long time follows.
        row.Item("datatime") = Format(Now, "dd'/'M'/'yy") & " " & Date.Now.ToLongTimeString
        row.Item("clie_cod") = codCLIENT
        row.Item("nr_doc") = CurentBonNr.ToString
        row.Item("cas_cod") = My.Settings.cas_cod
        row.Item("casi_cod") = SelectedCasier
        If Credit = True Then row.Item("credit") = "1" Else row.Item("credit") = "0"
        row.Item("subu_cod") = My.Settings.unit_cod
        row.Item("imprima") = "0"
        sBonPath = My.Settings.cas_cod & "_" & CurentBonNr.ToString & ".bon"
        oStreamWriter = CreateBonFile(sBonPath)
        row.Item("file_name") = sBonPath
        TblBon.Rows.Add(row)
        'write header
        sCurrentLine = Nothing
        ' The header is bon code;date time;client;number;register;cashier;credit;unit;fiscal flag,
        ' closed by '|' instead of ';'.
        sCurrentLine = sCurrentLine & My.Settings.INBORD_COD & ";"
        sCurrentLine = sCurrentLine & Format(Now, "dd'/'M'/'yy") & " " & Date.Now.ToLongTimeString & ";"
        sCurrentLine = sCurrentLine & codCLIENT & ";"
        sCurrentLine = sCurrentLine & CurentBonNr.ToString & ";"
        sCurrentLine = sCurrentLine & My.Settings.cas_cod & ";"
        sCurrentLine = sCurrentLine & SelectedCasier & ";"
        If Credit = True Then sCurrentLine = sCurrentLine & "1;" Else sCurrentLine = sCurrentLine & "0;"
        ' Credit is cleared only after it has been written to both the TblBon row and the header,
        ' so the next sale starts as non-credit.
        Credit = False
        sCurrentLine = sCurrentLine & My.Settings.unit_cod & ";"
        If My.Settings.fiscal Then sCurrentLine = sCurrentLine & "1" Else sCurrentLine = sCurrentLine & "0"
        sCurrentLine = sCurrentLine & "|"
        oStreamWriter.WriteLine(sCurrentLine)
        'write body
        y = TblSync.Rows.Count
        ' Each item line is msto_cod;pret_a;tva;p_tva;cantitate;p_discount with no trailing ';'.
        ' Only the last item gets a '~', ending the item block, so an empty TblSync writes no '~'
        ' at all.
        For yy = 0 To y - 1
            sCurrentLine = Nothing
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("msto_cod").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("pret_a").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("tva").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("p_tva").ToString & ";"
            If yy = y - 1 Then
                sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("cantitate").ToString & ";" & TblSync.Rows(yy).Item("p_discount").ToString & "~"

            Else
                sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("cantitate").ToString & ";" & TblSync.Rows(yy).Item("p_discount").ToString

            End If
            oStreamWriter.WriteLine(sCurrentLine)
        Next yy
        'write pay
        Pay(payCARD, payCHECK, payCash, oStreamWriter, True)

        ' The total is handed to nZTotal for GlobalInchidere's Z report and then cleared, so the
        ' next receipt's total starts at zero.
        nZTotal = DataCL.pnImpTotal
        DataCL.pnImpTotal = 0
        ' This method owns the writer and closes it here, after the payment lines.
        oStreamWriter.Flush()
        oStreamWriter.Close()

    End Sub
    ''' <summary>
    ''' Writes a non-fiscal receipt in the same order as ImprimaInchidere. The differences: the
    ''' header has a fixed "0" fiscal flag plus SelectedFidelCard, each item also goes to
    ''' DataCL.IncEcrTotal, and Pay only writes lines without contacting a device.
    ''' </summary>
    Private Sub CreateBonNefiscal(ByVal payCARD As Double, ByVal payCHECK As Double, ByVal payCASH As Double, ByVal codCLIENT As String)
        Dim nIndex As Integer = TblBon.Rows.Count
        Dim row As System.Data.DataRow
        Dim oStreamWriter As System.IO.StreamWriter
        Dim sCurrentLine As String
        Dim y As Integer, yy As Integer
        Dim sBonPath As String

        CurentBonNr = CInt(Val(My.Settings.uNrBon) + 1)
        My.Settings.uNrBon = CurentBonNr.ToString
        My.Settings.INBORD_COD = My.Settings.uNrBon
        My.Settings.INBORD_COD = CurentBonNr.ToString
        My.Settings.Save()
        oConfigSettings.SaveSettings()

        row = TblBon.NewRow
        row.Item("PosBord_cod") = My.Settings.INBORD_COD
        row.Item("datatime") = Format(Now, "dd'/'M'/'yy") & " " & Date.Now.ToLongTimeString
        row.Item("clie_cod") = codCLIENT
        row.Item("nr_doc") = CurentBonNr.ToString
        row.Item("cas_cod") = My.Settings.cas_cod
        row.Item("casi_cod") = SelectedCasier
        If Credit = True Then row.Item("credit") = "1" Else row.Item("credit") = "0"
        row.Item("subu_cod") = My.Settings.unit_cod
        row.Item("imprima") = "0"
        sBonPath = My.Settings.cas_cod & "_" & CurentBonNr.ToString & ".bon"
        oStreamWriter = CreateBonFile(sBonPath)
        row.Item("file_name") = sBonPath
        TblBon.Rows.Add(row)
        'write header
        sCurrentLine = Nothing
        sCurrentLine = sCurrentLine & My.Settings.INBORD_COD & ";"
        sCurrentLine = sCurrentLine & Format(Now, "dd'/'M'/'yy") & " " & Date.Now.ToLongTimeString & ";"
        sCurrentLine = sCurrentLine & codCLIENT & ";"
        sCurrentLine = sCurrentLine & CurentBonNr.ToString & ";"
        sCurrentLine = sCurrentLine & My.Settings.cas_cod & ";"
        sCurrentLine = sCurrentLine & SelectedCasier & ";"
        If Credit = True Then sCurrentLine = sCurrentLine & "1;" Else sCurrentLine = sCurrentLine & "0;"
        Credit = False
        sCurrentLine = sCurrentLine & My.Settings.unit_cod & ";"
        ' The fiscal flag is always "0" here. The fidelity card code, which GlobalInchidere resets
        ' to "-1", is the last header field before '|'.
        sCurrentLine = sCurrentLine & "0;"
        sCurrentLine = sCurrentLine & SelectedFidelCard & "|"
        oStreamWriter.WriteLine(sCurrentLine)
        'write body
        y = TblSync.Rows.Count
        For yy = 0 To y - 1
            sCurrentLine = Nothing
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("msto_cod").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("pret_a").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("tva").ToString & ";"
            sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("p_tva").ToString & ";"
            If yy = y - 1 Then
                sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("cantitate").ToString & ";" & TblSync.Rows(yy).Item("p_discount").ToString & "~"

            Else
                sCurrentLine = sCurrentLine & TblSync.Rows(yy).Item("cantitate").ToString & ";" & TblSync.Rows(yy).Item("p_discount").ToString

            End If
            oStreamWriter.WriteLine(sCurrentLine)

            ' Each item's price, quantity and VAT percent go to DataCL.IncEcrTotal inside this
            ' loop, before Pay and the nZTotal copy read DataCL.pnImpTotal.
            DataCL.IncEcrTotal(CType(TblSync.Rows(yy).Item("pret_a"), Double), CType(TblSync.Rows(yy).Item("cantitate"), Double), CType(TblSync.Rows(yy).Item("p_tva"), Double))
        Next yy
        'write pay
        Pay(payCARD, payCHECK, payCASH, oStreamWriter, False)

        nZTotal = DataCL.pnImpTotal
        DataCL.pnImpTotal = 0
        oStreamWriter.Flush()
        oStreamWriter.Close()
    End Sub
    ''' <summary>
    ''' Maps the tender codes used in Pay (1 cash, 2 check, 3 card) to the device payment codes 0, 1
    ''' and 2. Any other value falls back to 0, the same as cash.
    ''' </summary>
    Private Function transform_modplata_datprint(ByVal modalitate As String) As String
        Select Case modalitate
            Case "1"
                Return "0"
            Case "2"
                Return "1"
            Case "3"
                Return "2"
            Case Else
                Return "0"
        End Select
    End Function

#Region "Lab"

#End Region

End Class
