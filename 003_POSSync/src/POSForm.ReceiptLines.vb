' Manages the open receipt on the POS form. The rows of TblSync are the receipt lines, and
' ListRefresh rebuilds the ActComanda list and the total, paid and change labels from them after
' each change. Lines are added through the barcode text box and ActComanda_KeyPress, removed
' through stergepoz and changed through ModCant; each edits TblSync and then calls ListRefresh. In
' fiscal mode with bImpType set, removals and quantity changes first send a storno to the ECR, and
' a failed storno leaves the row in place. The on-screen keypad fills tboxBAR, and ButtonsOFFON
' disables the sale and payment buttons while the quantity calculator is active.
Imports sgCommon.CommonFunctions.CustomerDisplay
Imports System.Globalization
Imports telbeRa


Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

#Region "Comanda ,bara , calcul rest , mod. cantit."

    ''' <summary>
    ''' Rebuilds the receipt list from scratch. Clear removes both the items and the columns, so the
    ''' six columns are recreated on every call. Then every TblSync row is renumbered and turned
    ''' into one list item.
    ''' </summary>
    Private Sub ListRefresh()

        ActComanda.Clear()
        Dim i As Integer


        Dim poz As String = " 1.1 " ' pozitia in lista
        Dim ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4 As ColumnHeader
        Dim ColumnHeader5, ColumnHeader6 As ColumnHeader

        ColumnHeader1 = New ColumnHeader
        ColumnHeader2 = New ColumnHeader
        ColumnHeader3 = New ColumnHeader
        ColumnHeader4 = New ColumnHeader
        ColumnHeader5 = New ColumnHeader
        ColumnHeader6 = New ColumnHeader

        ColumnHeader1.Text = "Produs"
        ColumnHeader1.TextAlign = HorizontalAlignment.Left
        ColumnHeader1.Width = 130

        ColumnHeader2.Text = "Ct."
        ColumnHeader2.TextAlign = HorizontalAlignment.Left
        ColumnHeader2.Width = 50

        ' The product code column has width 0, so the code travels with each item without being
        ' shown.
        ColumnHeader3.Text = ""
        ColumnHeader3.TextAlign = HorizontalAlignment.Left
        ColumnHeader3.Width = 0

        ColumnHeader4.Text = "UM"
        ColumnHeader4.Width = 25
        ColumnHeader4.TextAlign = HorizontalAlignment.Left

        ' The INDEX column is also hidden. DeleteBtn_Click reads it back as SubItems(4), so the
        ' column order here must stay in step with that position.
        ColumnHeader5.Text = "INDEX"
        ColumnHeader5.Width = 0
        ColumnHeader5.TextAlign = HorizontalAlignment.Left

        ColumnHeader6.Text = "P"
        ColumnHeader6.Width = 50
        ColumnHeader6.TextAlign = HorizontalAlignment.Left

        poz = " 1.2 "
        ActComanda.Columns.Add(ColumnHeader1)
        ActComanda.Columns.Add(ColumnHeader2)
        ActComanda.Columns.Add(ColumnHeader3)
        ActComanda.Columns.Add(ColumnHeader4)
        ActComanda.Columns.Add(ColumnHeader5)
        ActComanda.Columns.Add(ColumnHeader6)
        ActComanda.HeaderStyle = ColumnHeaderStyle.None

        '--- --- Generare index --- --- --- --- ---

        Dim Nrz As Integer
        Nrz = Service.TblSync.Rows.Count

        poz = " 1.3 "


        For i = 0 To Nrz - 1
            Service.TblSync.Rows(i).Item("index") = (i + 1).ToString
        Next

        '--- --- --- --- --- --- --- --- --- --- ---

        Dim NrLinii As Integer
        Dim csir As String
        Dim tchar As String, cant As String, umas As String, sIndex As String
        Dim ctva As String
        NrLinii = Service.TblSync.Rows.Count
        poz = " 1.4 "
        Dim item As System.Windows.Forms.ListViewItem
        item = New ListViewItem()
        ActComanda.Focus()
        ActComanda.BeginUpdate()

        For i = 0 To NrLinii - 1
            Try
                poz = " 1.5 "

                csir = Service.TblSync.Rows(i).Item("descriere")
                poz = " 1.5.1 "
                cant = Service.TblSync.Rows(i).Item("cantitate") ' cantitate
                poz = " 1.5.2 "
                tchar = Service.TblSync.Rows(i).Item("msto_cod")
                poz = " 1.5.3 "
                umas = Service.TblSync.Rows(i).Item("um") ' UM
                poz = " 1.5.4 "
                sIndex = Service.TblSync.Rows(i).Item("index")
                poz = " 1.5.5 "
                ctva = Service.TblSync.Rows(i).Item("pret_a")
                poz = " 1.5.6 "

                ' The item text is the description. The subitems follow the column order above:
                ' quantity, product code, unit, index, price.
                item = New ListViewItem(csir)
                item.SubItems.Add(cant)

                item.SubItems.Add(tchar)
                item.SubItems.Add(umas)
                item.SubItems.Add(sIndex)
                item.SubItems.Add(ctva)
                ActComanda.Items.Add(item)
                ActComanda.BackColor = Color.Gold
                ' The totals are recomputed for each row, so they end at the full receipt total.
                ' With no rows the loop never runs, and these labels keep their previous values.
                lblBonTotal.Text = calcul().ToString
                Service.totalPeBon = calcul()
                ' The paid amount is the sum of the card, cash and CEC labels read with Val, which
                ' gives 0 for empty or non-numeric text.
                lblTotalIncasat.Text = (Val(lblIncasatCard.Text) + Val(lblIncasatCash.Text) + Val(lblIncasatCEC.Text)).ToString
                poz = " 1.6 "
                ' Change due is the total minus the paid amount, rounded to 2 decimals. For
                ' example, a total of 47.30 with 50 paid gives -2.7, shown in red. A positive
                ' remainder (still owed) shows in white, and exactly 0 leaves the colour as it
                ' was.
                lblRest.Text = Math.Round(calcul() - Val(lblTotalIncasat.Text), 2, MidpointRounding.AwayFromZero).ToString
                If Val(lblRest.Text) > 0 Then
                    lblRest.ForeColor = Color.White
                ElseIf Val(lblRest.Text) < 0 Then
                    lblRest.ForeColor = Color.Red
                End If
            Catch ex As Exception
                ' A row that fails, such as one with a missing column or a value that cannot
                ' convert to String, is logged and skipped, so the other lines still appear.
                Service.oLog.WriteLog("ListRefresh", ex)
            End Try
        Next

        ActComanda.EndUpdate()

        ' Scrolls to the last line so the newest item stays visible.
        If ActComanda.Items.Count <> 0 Then ActComanda.Items(ActComanda.Items.Count - 1).EnsureVisible()

    End Sub

    ''' <summary>
    ''' Removes the first selected line, identified by its hidden index. It passes True so that a
    ''' receipt emptied by this deletion is cancelled through AnulareBon(True).
    ''' </summary>
    Private Sub DeleteBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteBtn.Click
        Dim i As ListView.SelectedIndexCollection = Me.ActComanda.SelectedIndices
        If i.Count > 0 Then
            Dim chei As String = Me.ActComanda.Items.Item(i(0)).SubItems(4).Text
            stergepoz(chei, True)
        End If
        ' Focus returns to the barcode box so the next scan lands there.
        tboxBAR.Focus()

    End Sub
    ''' <summary>
    ''' sIndex is compared with the "index" column, the 1-based position set by ListRefresh, not
    ''' with the product code.
    ''' </summary>
    Private Function stergepoz(ByVal sIndex As String, ByVal bAnulareBonZero As Boolean)
        Dim bSuccess As Boolean = True
        ' The form stays disabled while a line is removed, so no other button can act on TblSync
        ' during an ECR storno. Every exit path re-enables it.
        Me.Enabled = False

        If Not Service.Functions._Stornare Then
            ' Exit For stops at the first row whose index matches, so at most one line is removed
            ' per call. TCONTSTERGE receives the row position before the row is deleted.
            For i As Integer = 0 To TblSync.Rows.Count - 1
                If (TblSync.Rows(i)("index") = sIndex) Then
                    oCustomerDisplay.DisplayStorno(CDbl(TblSync.Rows(i)("cantitate")), CStr(TblSync.Rows(i)("descriere")))
                    DataCL.TCONTSTERGE(i)
                    TblSync.Rows(i).Delete()
                    Exit For
                End If
            Next
            Me.Enabled = True
            ListRefresh()
        ElseIf Service.Functions._Stornare = True Then
            If Not My.Settings.fiscal Then
                For i As Integer = 0 To TblSync.Rows.Count - 1
                    If (TblSync.Rows(i)("index") = sIndex) Then
                        oCustomerDisplay.DisplayStorno(CDbl(TblSync.Rows(i)("cantitate")), CStr(TblSync.Rows(i)("descriere")))
                        DataCL.TCONTSTERGE(i)
                        TblSync.Rows(i).Delete()
                        Exit For
                    End If
                Next
                ListRefresh()
            ElseIf My.Settings.fiscal = True Then
                For i As Integer = 0 To TblSync.Rows.Count - 1
                    If (TblSync.Rows(i)("index") = sIndex) Then
                        ' With bImpType set, the line is reversed on the ECR first. It is removed
                        ' locally only if STORNO returns 0.
                        If My.Settings.bImpType Then
                            Dim csir As String = CStr(TblSync.Rows(i)("descriere"))
                            Dim unitcode As Integer = ECR.GET_ECR_UNITCOD(False, TblSync.Rows(i)("um").ToString)
                            Dim LineNo As Integer = 1

                            Dim ctva As Integer
                            ' Finds the VAT code whose ptva equals the line's p_tva. If none
                            ' matches, ctva stays 0.
                            For inc As Integer = 0 To TblTva.Rows.Count - 1
                                If TblTva.Rows(inc)("ptva") = TblSync.Rows(i)("p_tva") Then
                                    ctva = TblTva.Rows(inc)("cod")
                                    Exit For
                                End If
                            Next

                            Dim pret As Double = Val(TblSync.Rows(i)("pret_a"))
                            Dim cant As Double = Val(TblSync.Rows(i)("cantitate"))
                            Dim index As Integer = Val(TblSync.Rows(i)("index"))

                            Dim rez As Integer = ECR.STORNO(csir, unitcode - 1, ctva, pret, cant, index)
                            If rez = 0 Then
                                ' The stored ECR total is lowered only for lines that the ECR
                                ' accepted.
                                DataCL.DecEcrTotal(CDbl(TblSync.Rows(i)("pret_a")), CDbl(TblSync.Rows(i)("cantitate")), CDbl(TblSync.Rows(i)("p_tva")))
                                oCustomerDisplay.DisplayStorno(CDbl(TblSync.Rows(i)("cantitate")), CStr(TblSync.Rows(i)("descriere")))
                                DataCL.TCONTSTERGE(i)
                                TblSync.Rows(i).Delete()
                            Else
                                ' On failure the error text is shown and the row stays. The False
                                ' result tells ModCant not to add the line again.
                                MsgBox(ECR.GETERRORMESSAGE(rez))
                                Me.Enabled = True
                                Return False
                            End If
                        Else
                            oCustomerDisplay.DisplayStorno(CDbl(TblSync.Rows(i)("cantitate")), CStr(TblSync.Rows(i)("descriere")))
                            DataCL.TCONTSTERGE(i)
                            TblSync.Rows(i).Delete()
                        End If
                        Exit For
                    End If
                Next
                Me.Enabled = True
                ListRefresh()
            End If
        End If

        ' Any path that leaves the receipt empty calls AnulareBon with the caller's flag. ModCant
        ' passes False here and then re-adds the line itself.
        If TblSync.Rows.Count = 0 Then
            AnulareBon(bAnulareBonZero)
        End If

        Me.Enabled = True

        ' Also returns True when no row matched sIndex.
        Return True
    End Function

    Private Sub ModifCant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModifCant.Click
        ' OnENTEROK records that the calculator's Enter should apply a quantity change to the
        ' selected line. The sale buttons are switched off meanwhile.
        OnENTEROK = "MODCANT"
        ButtonsOFFON("OFF")
        ActivateCalc(True)
    End Sub

    ' moze ceva momai optimizare dar nu-i bai imi e lene..
    Private Sub _1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _1.Click
        ' Each keypad button appends its digit to tboxBAR, the same box that receives scanned
        ' codes.
        tboxBAR.Text = tboxBAR.Text + "1"
    End Sub

    Private Sub _2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _2.Click
        tboxBAR.Text = tboxBAR.Text + "2"
    End Sub

    Private Sub _3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _3.Click
        tboxBAR.Text = tboxBAR.Text + "3"
    End Sub

    Private Sub _4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _4.Click
        tboxBAR.Text = tboxBAR.Text + "4"
    End Sub

    Private Sub _5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _5.Click
        tboxBAR.Text = tboxBAR.Text + "5"
    End Sub

    Private Sub _6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _6.Click
        tboxBAR.Text = tboxBAR.Text + "6"
    End Sub

    Private Sub _7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _7.Click
        tboxBAR.Text = tboxBAR.Text + "7"
    End Sub

    Private Sub _8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _8.Click
        tboxBAR.Text = tboxBAR.Text + "8"
    End Sub

    Private Sub _9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _9.Click
        tboxBAR.Text = tboxBAR.Text + "9"
    End Sub

    Private Sub _0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _0.Click
        tboxBAR.Text = tboxBAR.Text + "0"
    End Sub

    ''' <summary>
    ''' Appends a decimal point only if the text has none yet. For example, "12." stays "12." on a
    ''' second press.
    ''' </summary>
    Private Sub _PONT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _PONT.Click
        Dim Pcount As Boolean = False
        Try
            For i As Integer = 0 To Len(tboxBAR.Text) - 1
                Dim x As Char = tboxBAR.Text.Chars(i)
                If (x.ToString = ".") Then
                    Pcount = True
                End If
            Next
        Catch ex As Exception
            oLog.WriteLog("_PONT_Click", ex)
        End Try

        If Pcount Then
        Else
            tboxBAR.Text = tboxBAR.Text + "."
        End If
    End Sub

    ''' <summary>
    ''' Clears the whole entry, not just the last character.
    ''' </summary>
    Private Sub _C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _C.Click
        tboxBAR.Text = ""
    End Sub

    ''' <summary>
    ''' Any action other than "ON" or "OFF" changes nothing except re-syncing _CardFidelitate.
    ''' </summary>
    Private Sub ButtonsOFFON(ByVal action As String)

        Select Case action
            Case "ON"

                b1.Enabled = True
                b2.Enabled = True
                b3.Enabled = True
                b4.Enabled = True
                b5.Enabled = True
                b6.Enabled = True
                b7.Enabled = True
                b8.Enabled = True
                b9.Enabled = True
                b10.Enabled = True
                b11.Enabled = True
                b12.Enabled = True



                sb1.Enabled = True
                sb2.Enabled = True
                sb3.Enabled = True
                sb4.Enabled = True
                sb5.Enabled = True
                sb6.Enabled = True
                sb7.Enabled = True
                sb8.Enabled = True
                sb9.Enabled = True
                sb10.Enabled = True
                sb11.Enabled = True
                sb12.Enabled = True


                _DecontareCredit.Enabled = True
                ' With bImpType set, the loyalty-client button stays disabled even when everything
                ' else is switched on.
                If My.Settings.bImpType Then
                    _ClientFidel.Enabled = False
                Else
                    _ClientFidel.Enabled = True
                End If
                _CARD.Enabled = True
                _CEC.Enabled = True
                _CASH.Enabled = True
                _BVF.Enabled = True

                btnInchidere.Enabled = True
                DeleteBtn.Enabled = True
                ModifCant.Enabled = True
                Logout.Enabled = True


            Case "OFF"
                b1.Enabled = False
                b2.Enabled = False
                b3.Enabled = False
                b4.Enabled = False
                b5.Enabled = False
                b6.Enabled = False
                b7.Enabled = False
                b8.Enabled = False
                b9.Enabled = False
                b10.Enabled = False
                b11.Enabled = False
                b12.Enabled = False

                sb1.Enabled = False
                sb2.Enabled = False
                sb3.Enabled = False
                sb4.Enabled = False
                sb5.Enabled = False
                sb6.Enabled = False
                sb7.Enabled = False
                sb8.Enabled = False
                sb9.Enabled = False
                sb10.Enabled = False
                sb11.Enabled = False
                sb12.Enabled = False


                _DecontareCredit.Enabled = False
                _ClientFidel.Enabled = False
                _CARD.Enabled = False
                _CEC.Enabled = False
                _CASH.Enabled = False
                _BVF.Enabled = False
                btnInchidere.Enabled = False
                DeleteBtn.Enabled = False
                ModifCant.Enabled = False
                Logout.Enabled = False

        End Select
        ' The loyalty card button follows _ClientFidel after either branch.
        _CardFidelitate.Enabled = _ClientFidel.Enabled
    End Sub

    ''' <summary>
    ''' Returns the receipt total as the sum of per-line amounts. Each line is rounded to 2 decimals
    ''' before it is added, so the total equals the sum of the rounded line values.
    ''' </summary>
    Private Function calcul() As Double
        Dim dTot As Double
        Dim dSubTot As Double
        Dim i As Integer
        Dim NrLinii As Integer = TblSync.Rows.Count

        Select Case NrLinii
            Case 0 : calcul = 0
            Case Is > 0
                For i = 0 To NrLinii - 1
                    ' The 0.000001 nudge lifts a product that a double may hold just below a
                    ' half-cent. For example, 0.35 × 1.5 = 0.525 may be stored as 0.52499…; the
                    ' nudge makes it 0.525001, which rounds to 0.53. Val turns an empty or
                    ' non-numeric field into 0.
                    dSubTot = Math.Round(Val(TblSync.Rows(i)("pret_a")) * Val(TblSync.Rows(i)("cantitate")) + 0.000001, 2, MidpointRounding.AwayFromZero)
                    dTot += dSubTot
                Next
                calcul = dTot
            ' A row count is never negative, so only the two cases above apply. An empty receipt
            ' returns 0.
            Case Else

        End Select

    End Function

    ''' <summary>
    ''' Sets the quantity of the line whose hidden 1-based index equals sIndex. cant is the new
    ''' quantity as text.
    ''' </summary>
    Private Sub ModCant(ByVal sIndex As String, ByVal cant As String)

        Dim nTotalLines As Integer = TblSync.Rows.Count
        Dim i As Integer
        ' If no row matches, the loop ends with i = nTotalLines and the method does nothing.
        For i = 0 To nTotalLines - 1
            If TblSync.Rows(i)("index") = sIndex Then
                Exit For
            End If
        Next

        If i < nTotalLines Then
            ' Lines with a non-empty Pmp value are left unchanged.
            If TblSync.Rows(i)("Pmp").ToString <> "" Then
                Exit Sub
            Else
                ' The line's fields are copied first because the fiscal path deletes the row
                ' before adding it again.
                Dim sProdCode As String = TblSync.Rows(i)("msto_cod")
                Dim sPrice As String = TblSync.Rows(i)("pret_a")
                Dim sTva As String = TblSync.Rows(i)("p_tva")
                Dim sDescription As String = TblSync.Rows(i)("descriere")
                Dim sUm As String = TblSync.Rows(i)("um")

                If My.Settings.fiscal And My.Settings.bImpType Then

                    ' On the fiscal printer path the whole line is reversed and then added again
                    ' with the new quantity. If quantity × price is not positive, for example cant
                    ' "0", the line simply stays removed.
                    If stergepoz(sIndex, False) Then
                        'storno
                        If Val(cant) * Val(sPrice) > 0 Then
                            DataCL.PutInList(sProdCode, sPrice, sTva, cant, sDescription, sUm, True)
                        End If
                    End If

                Else

                    ' Otherwise the row is edited in place. The tva text uses en-US format with 2
                    ' decimals and no group separator, so 1234.5 becomes "1234.50".
                    Dim nfiFormatter = (New CultureInfo("en-US", False)).NumberFormat()
                    nfiFormatter.NumberDecimalDigits = 2
                    nfiFormatter.NumberGroupSeparator = ""

                    Dim l As LineVals = DataCL.CalcLineVals(sPrice, sTva, cant)
                    TblSync.Rows(i).Item("tva") = l.lnTVA.ToString("N", nfiFormatter)
                    TblSync.Rows(i).Item("cantitate") = cant

                End If
                ' Refreshing after either path renumbers the index values and recomputes the
                ' totals.
                ListRefresh()

                oCustomerDisplay.DisplayModificare(Val(cant), sDescription)
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the list gains focus with nothing selected, focus goes back to the barcode box so
    ''' scanner input lands there.
    ''' </summary>
    Private Sub ActComanda_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActComanda.GotFocus
        Dim i As ListView.SelectedIndexCollection = ActComanda.SelectedIndices
        If i.Count = 0 Then
            tboxBAR.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Keystrokes sent to the list are forwarded into tboxBAR, so scanning still works while the
    ''' list has focus. Enter submits the collected code.
    ''' </summary>
    Private Sub ActComanda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ActComanda.KeyPress
        Dim isExist As Boolean = False

        ' A "%" switches the box to masked display until Enter is pressed.
        If CStr(e.KeyChar) = "%" Then
            tboxBAR.PasswordChar = "*"

        End If
        ' The Enter character is appended too. Trim below removes it, because a carriage return
        ' counts as whitespace.
        tboxBAR.Text = tboxBAR.Text + CStr(e.KeyChar)
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Dim varString As String = tboxBAR.Text
            ' Strips "%" and "?" from the collected text before the product lookup.
            varString = varString.Replace("%", "")
            varString = varString.Replace("?", "")
            tboxBAR.PasswordChar = ""
            tboxBAR.Text = "*"

            Dim strmsto_cod As String
            strmsto_cod = locateprodus(varString.Trim)
            ' locateprodus signals an unknown product with "-1".
            If strmsto_cod = "-1" Then
                MsgBox(" Produs inexistent !!!", MsgBoxStyle.Exclamation)
            Else

                ' The code is looked up again in DSGlobal table 2 to get the price, VAT,
                ' description and unit. A code missing from that table is silently ignored.
                maxsor = DSGlobal.Tables(2).Rows.Count
                For i = 0 To maxsor - 1
                    If DSGlobal.Tables(2).Rows(i).Item("msto_cod") = strmsto_cod Then
                        isExist = True
                        Exit For

                    End If
                Next

                If isExist Then
                    Dim nPretProdus As Double = Val(DSGlobal.Tables(2).Rows(i).Item("pret_a"))
                    ' varDiscount is a percentage. For example, a price of 20 with varDiscount 15
                    ' gives 17.
                    nPretProdus = nPretProdus - nPretProdus * varDiscount / 100

                    ' Stops adding lines once the line count reaches the NrLinii setting.
                    If TblSync.Rows.Count >= Val(My.Settings.NrLinii) Then
                        MsgBox(" Limita maxima depasita, inchideti bonul ! ", MsgBoxStyle.Information)
                        tboxBAR.Focus()
                        Exit Sub
                    End If

                    ' The two branches differ only in the last PutInList argument, which equals
                    ' My.Settings.fiscal.
                    If Not My.Settings.fiscal Then
                        DataCL.PutInList(strmsto_cod, CStr(nPretProdus), DSGlobal.Tables(2).Rows(i).Item("ptva"), newCant, DSGlobal.Tables(2).Rows(i).Item("descriere"), DSGlobal.Tables(2).Rows(i).Item("masu_id"), False)
                    ElseIf My.Settings.fiscal = True Then
                        DataCL.PutInList(strmsto_cod, CStr(nPretProdus), DSGlobal.Tables(2).Rows(i).Item("ptva"), newCant, DSGlobal.Tables(2).Rows(i).Item("descriere"), DSGlobal.Tables(2).Rows(i).Item("masu_id"), True)
                    End If
                    oCustomerDisplay.DisplaySaleLine(Val(newCant), Val(nPretProdus), DSGlobal.Tables(2).Rows(i).Item("descriere"), DSGlobal.Tables(2).Rows(i).Item("masu_id"))

                    ' newCant is reset to "1", so the next scan adds a single unit unless it is
                    ' changed first.
                    newCant = "1"
                    ListRefresh()
                    isExist = False
                End If
            End If

        End If
    End Sub

    Private Sub ActComanda_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ActComanda.MouseClick
        Dim i As ListView.SelectedIndexCollection = ActComanda.SelectedIndices
        If i.Count = 0 Then
            tboxBAR.Focus()
            Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Resets the scale button text. If TCCREATED, TimerTCONT is paused while GlobalInchidere runs
    ''' and restarted afterwards, so it cannot tick during closing.
    ''' </summary>
    Private Sub btnInchidere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInchidere.Click
        SetBtnScale("0.000kg")
        If TCCREATED Then TimerTCONT.Stop()
        GlobalInchidere()
        If TCCREATED Then TimerTCONT.Start()
    End Sub

End Class
