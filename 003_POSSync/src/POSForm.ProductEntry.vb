' Adds products to the current receipt from category and product buttons, or from codes scanned or
' typed into tboxBAR, and pages through both button sets. Category buttons rebuild the product
' buttons through buildPbuttons, and product buttons end in PBSelect. Enter in tboxBAR is routed
' by the GetCode mode to a product, client, credit or loyalty-card lookup. A sale line gets its
' row from dsGlobal.Tables(2), a quantity in newCant and a discounted price, passes the NrLinii
' line limit, and goes to DataCL.PutInList before the customer display and ListRefresh. The shared
' form fields i, maxsor and k serve as loop counters, so each search leaves its row index in i and
' the next search overwrites it.
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Xml.XPath
Imports POSSync.Synccl
Imports POSSync.ServiceLib
Imports POSSync.DataCl
Imports POSSync.printing


Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' sb11 and sb12 pass fixed slots 10 and 11, while sb1 to sb10 take their slot from their
    ''' position in Pbuttons.
    ''' </summary>
    Private Sub sb11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sb11.Click
        PBSelect(10)
    End Sub
    Private Sub sb12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sb12.Click
        PBSelect(11)
    End Sub
    Private Sub sb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sb1.Click, sb2.Click, sb3.Click, sb4.Click, sb5.Click, sb6.Click, sb7.Click, sb8.Click, sb9.Click, sb10.Click
        PBSelect(Array.IndexOf(Pbuttons, sender))
    End Sub

    ''' <summary>
    ''' Opens the category of a category button (its cod in Tag) on the product buttons, from
    ''' their first page.
    ''' </summary>
    Private Sub b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click, b2.Click, b3.Click, b4.Click, b5.Click, b6.Click, b7.Click, b8.Click, b9.Click, b10.Click, b11.Click, b12.Click
        ' A button without a Tag does nothing except return focus to the barcode box.
        If CType(sender, Button).Tag IsNot Nothing Then
            ppofset = 0
            buildPbuttons(CType(sender, Button).Tag)
        End If
        tboxBAR.Focus()
    End Sub

    ''' <summary>
    ''' Acts on product button slot nr: an empty slot does nothing, a node slot opens that
    ''' subcategory, and any other slot adds its product as one receipt line.
    ''' </summary>
    Private Sub PBSelect(ByVal nr As Integer)

        Dim found As Boolean

        Dim keyindex As Integer
        Dim keyfound As String
        Dim newPretA As Double
        If Pbuttons(nr).Text = "" Then
            tboxBAR.Focus()
        Else
            ' A node slot descends into a subcategory. The current product page offset is kept in
            ' pofset so that backBtn_Click can restore it, and the new level starts at offset 0.
            If pnod(nr) = 1 Then
                pofset = ppofset
                ppofset = 0
                buildPbuttons(pbuttonstag(nr))
            Else

                keyfound = pbuttonsTagMsto_Cod(nr)

                maxsor = dsGlobal.Tables(2).Rows.Count
                i = 0
                ' Linear search by msto_cod. When it ends with a match, i holds the row that every
                ' later read in this method uses.
                While i <= maxsor - 1
                    If dsglobal.Tables(2).Rows(i).Item("msto_cod") = keyfound Then
                        found = True
                        Exit While
                    End If
                    i = i + 1
                End While
                If found Then
                    ' Manual price mode is one-shot: it needs both ModPretA and the checkbox, and
                    ' the checkbox is cleared after one line.
                    If ModPretA And CHBIntPretA.Checked Then
                        If btnScale.Visible then
                            Try
                                ' The scale text ends in the two characters "kg", which are cut
                                ' off, so "1.250kg" gives a quantity of "1.250". A zero reading or
                                ' an unreadable one falls back to asking through InputFRM.
                                If btnScale.Text.Trim <> "0.000kg" Then
                                    newCant = btnScale.Text.Trim.Substring(0, btnScale.Text.Trim.Length - 2)
                                Else
                                    InputFRM.ShowDialog()
                                End If
                            Catch ex As Exception
                                oLog.WriteLog("PBSelect:", ex)
                                InputFRM.ShowDialog()
                            End Try
                        Else
                            InputFRM.ShowDialog()
                        End If
                        ' InputPretAFRM also writes its answer into newCant, so the quantity is
                        ' saved first. The price is then read from newCant and the quantity put
                        ' back, passing through Double on the way, so "1.500" comes back as its
                        ' Double text.
                        dim tmpNewCant as Double =newCant
                        InputPretAFRM.ShowDialog()
                        newPretA = newCant
                        newCant = CStr(tmpNewCant)
                        CHBIntPretA.Checked = False
                    Else
                        If btnScale.Visible then
                            Try
                                If btnScale.Text.Trim <> "0.000kg" Then
                                    newCant = btnScale.Text.Trim.Substring(0, btnScale.Text.Trim.Length - 2)
                                Else
                                    InputFRM.ShowDialog()
                                End If
                            Catch ex As Exception
                                oLog.WriteLog("PBSelect:", ex)
                                InputFRM.ShowDialog()
                            End Try
                        Else
                            InputFRM.ShowDialog()
                        End If
                        ' Normal price is pret_a less varDiscount percent, for example 10 with a
                        ' discount of 15 gives 10 - 1.5 = 8.5.
                        newPretA = Val(dsGlobal.Tables(2).Rows(i).Item("pret_a"))
                        newPretA = newPretA - newPretA * varDiscount / 100
                    End If

                    ' The line limit is checked after the quantity and price were asked for.
                    ' Reaching NrLinii lines blocks the new line.
                    If TblSync.Rows.Count >= Val(My.Settings.NrLinii) Then
                        MsgBox(" Limita maxima depasita, inchideti bonul ! ", MsgBoxStyle.Information)
                        tboxBAR.Focus()
                        Exit Sub
                    End If
                    ' The two branches differ only in the last argument, which carries the fiscal
                    ' setting into PutInList.
                    If Not My.Settings.fiscal Then
                        DataCL.PutInList(keyfound, newPretA, dsglobal.Tables(2).Rows(i).Item("ptva"), newCant, dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"), False)
                    Else
                        If My.Settings.fiscal = True Then
                            DataCL.PutInList(keyfound, newPretA, dsGlobal.Tables(2).Rows(i).Item("ptva"), newCant, dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"), True)
                        End If
                    End If
                    oCustomerDisplay.DisplaySaleLine(Val(newCant), Val(newPretA), dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"))
                    ' The default quantity of 1 is restored for the next line.
                    newCant = "1"
                    ListRefresh()
                    found = False
                End If
            End If
            tboxBAR.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Moves the product buttons one level up by finding the row of pnparent in Tables(1) and
    ''' taking its parent_cod.
    ''' </summary>
    Private Sub backBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackBtn.Click
        maxsor = dsGlobal.Tables(1).Rows.Count
        keres = 0
        While keres <= maxsor - 1
            If dsGlobal.Tables(1).Rows(keres).Item("cod") = pnparent Then
                pnparent = dsGlobal.Tables(1).Rows(keres).Item("parent_cod")
                Exit While
            End If
            keres = keres + 1
        End While
        ' A parent code below 1 means the top level, which is rebuilt from the first category row.
        ' Otherwise the page offset saved when descending comes back. Only one level of offset is
        ' kept in pofset, so deeper returns start from the page saved last.
        If pnparent < 1 Then
            buildPbuttons(dsGlobal.Tables(1).Rows(0).Item("cod"))
        Else
            ppofset = pofset
            pofset = 0
            buildPbuttons(pnparent)
        End If
        tboxBAR.Focus()
    End Sub

    Private Sub PCLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCLeft.Click

        ' Pages back by four buttons and never goes below 0.
        ppofset = ppofset - 4
        If ppofset < 0 Then ppofset = 0
        Try
            buildPbuttons(pnparent)
        Catch ex As Exception
            oLog.WriteLog("PCLeft_Click", ex)
        End Try
        tboxBAR.Focus()
    End Sub
    Private Sub PCRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCRight.Click
        ' The rows under pnparent are counted again, since every lookup in this class rewrites
        ' maxsor. Example: 20 rows and ppofset 8 leave 12 items, so the offset moves to 12.
        If (CatalogRows(pnparent, False).Count - ppofset) >= 12 Then ppofset = ppofset + 4
        Try 
            buildPbuttons(pnparent)
        Catch ex As Exception
            oLog.WriteLog("PCLeft_Click", ex)
        End Try
        tboxBAR.Focus()
    End Sub

    ''' <summary>
    ''' Same paging as for the product buttons, applied to the category buttons with ofset and
    ''' nparent.
    ''' </summary>
    Private Sub CLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLeft.Click
        ofset = ofset - 4
        If ofset < 0 Then ofset = 0
        Try
            buildButtons(nparent)
        Catch ex As Exception
            oLog.WriteLog("CLeft_Click", ex)
        End Try
        tboxBAR.Focus()
    End Sub

    Private Sub CRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRight.Click
        ' Moves forward four only while at least 12 categories remain from the current offset. For
        ' example, 15 rows at offset 4 leave 11, so the page stays.
        If (CatalogRows(nparent, True).Count - ofset) >= 12 Then ofset = ofset + 4
        Try
            buildButtons(nparent)
        Catch ex As Exception
            oLog.WriteLog("CRight_Click", ex)
        End Try
        tboxBAR.Focus()
    End Sub

    Private Sub tboxBAR_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tboxBAR.KeyPress
        Dim found As Boolean = False
        Dim comparam As String
        Dim newPretA As Double
        Dim localCardFidel As String
        ' Typing "%" masks the entry at once.
        If e.KeyChar = "%" Then tboxBAR.PasswordChar = "*"
        ' Only Enter submits. The box is cleared and unmasked, and every "%" and "?" is removed
        ' from the captured text. Any other key leaves comparam empty, so nothing below runs.
        If e.KeyChar = Chr(13) Then

            comparam = tboxBAR.Text
            tboxBAR.Text = ""
            tboxBAR.PasswordChar = Chr(0)
            comparam = comparam.Replace("%", "")
            comparam = comparam.Replace("?", "")
        Else
            comparam = ""
        End If
        If comparam.Length = 0 Then
        Else

            ' GetCode selects the lookup. Client, credit and loyalty modes each return to "MSTOC"
            ' after one Enter, whether or not the code was found.
            Select Case GetCode
                Case "MSTOC" ' input a msto_cod 
                    If (e.KeyChar = Chr(13)) Then
                        ' locateprodus maps a barcode to msto_cod and also sets lcCantitate, which
                        ' becomes the quantity of this line.
                        comparam = locateprodus(comparam.Trim)
                        If comparam = "-1" Then
                            MsgBox(" Produs inexistent !!!", MsgBoxStyle.Exclamation)
                        Else
                            maxsor = dsGlobal.Tables(2).Rows.Count
                            i = 0
                            ' The code is searched again in Tables(2) to get its row. A code that
                            ' locateprodus found only in Tables(0) has no row here, so no line is
                            ' added and no message is shown.
                            While i <= maxsor - 1
                                If dsGlobal.Tables(2).Rows(i).Item("msto_cod") = comparam Then
                                    found = True
                                    Exit While
                                End If
                                i = i + 1
                            End While
                            If found Then
                                newPretA = Val(dsGlobal.Tables(2).Rows(i).Item("pret_a"))
                                newPretA = newPretA - newPretA * varDiscount / 100

                                If TblSync.Rows.Count >= Val(My.Settings.NrLinii) Then
                                    MsgBox(" Limita maxima depasita, inchideti bonul ! ", MsgBoxStyle.Information)
                                    tboxBAR.Focus()
                                    Exit Sub
                                End If

                                newCant = lcCantitate

                                If Not My.Settings.fiscal Then
                                    DataCL.PutInList(comparam, newPretA, dsGlobal.Tables(2).Rows(i).Item("ptva"), newCant, dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"), False)
                                Else
                                    If My.Settings.fiscal = True Then
                                        DataCL.PutInList(comparam, newPretA, dsGlobal.Tables(2).Rows(i).Item("ptva"), newCant, dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"), True)
                                    End If
                                End If
                                oCustomerDisplay.DisplaySaleLine(Val(newCant), Val(newPretA), dsGlobal.Tables(2).Rows(i).Item("descriere"), dsGlobal.Tables(2).Rows(i).Item("masu_id"))
                                newCant = "1"
                                ListRefresh()
                                found = False
                            End If

                        End If
                        ' The default quantity is restored even when the product was not found.
                        newCant = "1"
                    End If

                Case "CLIENT" ' input  client 
                    If e.KeyChar = Chr(13) Then

                        comparam = locateclient(comparam.Trim)
                        If comparam = "-1" Then
                            MsgBox(" Client inexistent !!!", MsgBoxStyle.Exclamation)
                        Else
                            ' Discount is a one-shot request. Only then is the client stored as
                            ' SelectedClientCod and its discount applied to the lines already on
                            ' the receipt.
                            If Discount Then
                                SelectedClientCod = comparam
                                DataCL.AplicaDiscount(comparam)
                                ListRefresh()
                                Discount = False

                            End If
                            ' "-1" means no card is selected yet. A card is taken from the client
                            ' only then, and a result of "-1" or "0" means the client has none.
                            If SelectedFidelCard = "-1" Then
                                localCardFidel = LocateFidelCardFromCLient(comparam)
                                If Not (localCardFidel = "-1" Or localCardFidel = "0") Then
                                    SelectedFidelCard = localCardFidel
                                End If

                            End If
                        End If
                        _ClientFidel.BackColor = Color.LimeGreen
                        GetCode = "MSTOC"
                        OnENTEROK = ""
                        ButtonsOFFON("ON")
                    End If

                Case "CREDIT" 'input a client credit
                    If e.KeyChar = Chr(13) Then

                        comparam = locateclient(comparam.Trim)
                        If comparam = "-1" Then
                            MsgBox(" Client inexistent !!!", MsgBoxStyle.Exclamation)
                        Else
                            ' Unlike client mode, credit mode always stores the client and sets
                            ' Credit.
                            SelectedClientCod = comparam
                            Credit = True
                            If SelectedFidelCard = "-1" Then
                                localCardFidel = LocateFidelCardFromCLient(comparam)

                                If Not (localCardFidel = "-1" Or localCardFidel = "0") Then

                                    SelectedFidelCard = localCardFidel
                                End If

                            End If


                        End If
                        _DecontareCredit.BackColor = Color.LimeGreen
                        GetCode = "MSTOC"
                        ButtonsOFFON("ON")
                        OnENTEROK = ""
                    End If

                Case "FIDELITATE" ' input coduri card fidelitate
                    If e.KeyChar = Chr(13) Then

                        Dim clientFidel As String
                        ' A loyalty card is looked up by its card_id. A result of "-1" or "0" is
                        ' rejected.
                        localCardFidel = LocateFidelCard(comparam.Trim)
                        If localCardFidel = "-1" Or localCardFidel = "0" Then
                            MsgBox(" Card fidelitate inexistent !!!", MsgBoxStyle.Exclamation)
                        Else
                            ' The client is filled in from the card only when none is selected, so
                            ' a client chosen earlier is kept.
                            If SelectedClientCod = "-1" Then
                                clientFidel = LocateClientFromFidelCard(localCardFidel)
                                If Not clientFidel = "-1" Then
                                    SelectedClientCod = clientFidel
                                End If
                            End If
                            SelectedFidelCard = localCardFidel
                        End If

                        _CardFidelitate.BackColor = Color.LimeGreen
                        tboxBAR.PasswordChar = Chr(0)
                        OnENTEROK = ""
                        GetCode = "MSTOC"
                        ButtonsOFFON("ON")
                    End If


            End Select
        End If
    End Sub

    Private Sub tboxBAR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tboxBAR.TextChanged
        ' Card data starts with "%": the entry is masked from then on, as in INPUT.
        If tboxBAR.Text.Contains("%") Then tboxBAR.PasswordChar = "*"
    End Sub

    ''' <summary>
    ''' Returns the msto_cod for a barcode, or "-1" if none matches, and sets lcCantitate as a side
    ''' effect. A code of length 1 leaves lcCantitate at its previous value.
    ''' </summary>
    Private Function locateprodus(ByVal bcode As String) As Object
        Dim msgcod As String
        Dim msgValue As String
        Dim msgCant As String

        If bcode.Trim.Length <> 1 Then
            ' Weighed-item barcode: after the prefix, the first 7 characters plus seven zeros form
            ' the code looked up, characters 7-8 give whole kilograms and characters 9-11 give
            ' grams. For example, with prefix 21, "2112345012505" gives code "21123450000000" and
            ' quantity 01.250, that is 1.25. The padding with spaces keeps Substring from failing
            ' on short codes.
            If bcode.Substring(0, 2) = My.Settings.prefix Then ' cantar cu cod / cantitate 
                bcode = bcode & "                    "
                msgcod = bcode.Substring(0, 7) & "0000000"

                msgCant = bcode.Substring(7, 2)
                msgValue = bcode.Substring(9, 3)
                lcCantitate = Math.Round(Val(msgCant & "." & msgValue), 3, MidpointRounding.AwayFromZero).ToString
                 bcode = msgcod
            Else ' cantar normal 
                ' Any other barcode takes its quantity from the scale reading, or 1 when the
                ' reading is zero or the scale is hidden.
                If btnScale.Visible Then
                    Try
                        If btnScale.Text.Trim <> "0.000kg" Then
                            lcCantitate = btnScale.Text.Trim.Substring(0, btnScale.Text.Trim.Length - 2)
                        Else
                            lcCantitate = "1"
                        End If
                    Catch ex As Exception
                        oLog.WriteLog("locateprodus:", ex)
                    End Try

                Else
                    lcCantitate = "1"

                End If
            End If
        End If

        ' Tables(2) is searched first and Tables(0) second. A beep marks a match, and the first
        ' matching barcode wins.
        maxsor = dsGlobal.Tables(2).Rows.Count
        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(2).Rows(i).Item("barcode") = bcode Then
                 Beep(600, 100)
                Return dsGlobal.Tables(2).Rows(i).Item("msto_cod")
            End If
            i = i + 1
        End While
        maxsor = dsGlobal.Tables(0).Rows.Count
        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(0).Rows(i).Item("barcode") = bcode Then
                 Beep(600, 100)
                Return dsGlobal.Tables(0).Rows(i).Item("msto_cod")
            End If
            i = i + 1
        End While


        Return "-1"
    End Function
    ''' <summary>
    ''' Finds a client by CLIEFCOD in Tables(3), shows its name, and returns clie_cod, or "-1" if
    ''' none matches.
    ''' </summary>
    Private Function locateclient(ByVal bcode) As String

        maxsor = dsGlobal.Tables(3).Rows.Count
        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(3).Rows(i).Item("CLIEFCOD") = bcode Then
                lblClientName.Text = "Client: " + dsGlobal.Tables(3).Rows(i).Item("clie_name")
                Return dsGlobal.Tables(3).Rows(i).Item("clie_cod")
            End If
            i = i + 1
        End While

        Return "-1"
    End Function
    Private Function LocateFidelCard(ByVal card_id As String) As String
        ' Loyalty cards are read from the last table in dsGlobal, wherever that is. Both sides of
        ' the compare are trimmed.
        Dim fidelLastTblIndex As Integer = dsGlobal.Tables.Count - 1
        maxsor = dsGlobal.Tables(fidelLastTblIndex).Rows.Count
        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(fidelLastTblIndex).Rows(i).Item("card_id").Trim = card_id.Trim Then
                lblFidelCard.Text = "Card:" + dsGlobal.Tables(fidelLastTblIndex).Rows(i).Item("card_hnaem")
                Return dsGlobal.Tables(fidelLastTblIndex).Rows(i).Item("card_cod")
            End If
           
            i = i + 1
        End While

        Return "-1"
    End Function
    ''' <summary>
    ''' Returns the first client in Tables(3) whose card_cod matches, after showing its name, or
    ''' "-1" if none matches.
    ''' </summary>
    Private Function LocateClientFromFidelCard(ByVal card_cod As String) As String
        maxsor = dsGlobal.Tables(3).Rows.Count

        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(3).Rows(i).Item("card_cod").trim = card_cod.Trim Then
                lblClientName.Text = "Client: " + dsGlobal.Tables(3).Rows(i).Item("clie_name")

                Return dsGlobal.Tables(3).Rows(i).Item("clie_cod")
            End If
            i = i + 1
        End While

        Return "-1"
    End Function
    ''' <summary>
    ''' Returns the client's card_cod even when no card row matches it. The card table only supplies
    ''' the label, and callers treat "0" as no card.
    ''' </summary>
    Private Function LocateFidelCardFromCLient(ByVal clie_cod As String) As String
        maxsor = dsGlobal.Tables(3).Rows.Count

        i = 0
        While i <= maxsor - 1
            If dsGlobal.Tables(3).Rows(i).Item("clie_COD").Trim = clie_cod.Trim Then
                Dim fidelLastTblIndex As Integer = dsGlobal.Tables.Count - 1

                Dim maxCard As Integer = dsGlobal.Tables(fidelLastTblIndex).Rows.Count
                k = 0
                While k <= maxCard - 1
                    If dsGlobal.Tables(fidelLastTblIndex).Rows(k).Item("card_cod").Trim = dsGlobal.Tables(3).Rows(i).Item("card_cod").Trim Then
                        lblFidelCard.Text = "Card:" + dsGlobal.Tables(fidelLastTblIndex).Rows(k).Item("card_hnaem")
                        Exit While
                    End If

                    k = k + 1
                End While
                Return dsGlobal.Tables(3).Rows(i).Item("card_cod")
            End If
            i = i + 1
        End While

        Return "-1"
    End Function

End Class
