' Writes one sale to the fiscal cash register and to a semicolon-separated .bon export file,
' taking the items from TblSync and adding a header row to TblBon. CreateBonFiscal takes a new
' receipt number from the settings and writes the header line. It then sends each item either
' directly through ECR.SALE or, when Bdatprint is set, as buffered command lines in
' ECRdp.CSALECOMMANDS, with matching codes in ECRdp.ABORCODES, which ECRdp.IMPRIMABON prints
' later. Each item's imprimat column ends as "F" when it went on this receipt and "T" when it must
' go on another. The register's critical section is taken before any item is sent and released at
' the end or when a partial receipt is closed. The remaining handlers recolor pressed buttons and
' cancel the current receipt.
Imports System.Data.SqlClient
Imports System.IO
Imports System
Imports telbeRa
Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when the register lock cannot be taken or released. A receipt cut short by a
    ''' failed item still returns True once the printed part is paid. Other exceptions inside the
    ''' main block are rethrown after the lock is released and the file closed.
    ''' </summary>
    Private Function CreateBonFiscal(ByVal payCARD As Double, ByVal payCHECK As Double, ByVal payCASH As Double, ByVal codCLIENT As String) As Boolean
        CreateBonFiscal = True
        Dim i As Integer ' this is for rows counting
        Dim j As Integer ' this is for rows counting
        Dim k As Integer

        Dim ln As String
        Dim new_txt_bon As String
        Dim ret_resp As Boolean
        Dim sternea As Integer = 0 'this for deleting the file
        Dim filename As String
        ' Set once a partial receipt has been closed with its own total command, so the normal Pay
        ' call after the loop is skipped.
        Dim addcont As Boolean = False

        ln = ""
        j = TblBon.Rows.Count

        ' The counter is incremented and saved before anything is sent, so a number is used up
        ' even when the method later returns False. The same value becomes the board code, the
        ' document number and part of the file name.
        CurentBonNr = Val(My.Settings.uNrBon) + 1
        My.Settings.uNrBon = CurentBonNr.ToString
        My.Settings.INBORD_COD = My.Settings.uNrBon


        My.Settings.INBORD_COD = CurentBonNr.ToString

        My.Settings.Save()
        ' Both the application settings and oConfigSettings are saved, so the new number is
        ' written out before the sale starts.
        oConfigSettings.SaveSettings()

        'create the new line to insert in table

        Dim row_save As DataRow
        Dim txt_date As String
        row_save = TblBon.NewRow

        row_save("PosBord_cod") = My.Settings.INBORD_COD

        ' Day with two digits, month without a leading zero and a two-digit year, followed by the
        ' long time string. The same text is repeated in the file header.
        row_save("datatime") = Format(Now(), "dd'/'M'/'yy") & " " & DateTime.Now.ToLongTimeString

        row_save("clie_cod") = codCLIENT ' the client cod
        row_save("nr_doc") = CurentBonNr.ToString 'cont de bon
        row_save("cas_cod") = My.Settings.cas_cod ' prelua casa in care se face vanzarea
        row_save("casi_cod") = SelectedCasier

        If Credit Then 'Here is implemented the modality to do a sale on credit
            row_save("credit") = "1"
        Else
            row_save("credit") = "0"
        End If

        row_save("subu_cod") = My.Settings.unit_cod 'unit retail
        row_save("imprima") = "1"

        ' The name joins the register code and the receipt number, so two registers sharing a
        ' number still get different files.
        filename = My.Settings.cas_cod & "_" & CurentBonNr.ToString & ".bon"
        Dim myTextWriter As StreamWriter = CreateBonFile(filename)

        row_save("file_name") = filename ' code of the bon

        'add the line to the table
        TblBon.Rows.Add(row_save)

        txt_date = Nothing
        ' Header line: board code, date-time, client, document number, register, cashier, credit
        ' flag, unit, fiscal flag and loyalty card, separated by ';' and closed by '|'. It is kept
        ' in txt_date because the -1 recovery path writes it again into a fresh file.
        txt_date &= My.Settings.INBORD_COD & ";"
        txt_date &= Format(Now(), "dd'/'M'/'yy") & " " & DateTime.Now.ToLongTimeString & ";"
        txt_date &= codCLIENT & ";"
        txt_date &= CurentBonNr.ToString & ";" ' this is doc nr
        txt_date &= My.Settings.cas_cod & ";" 'cod casa
        txt_date &= SelectedCasier & ";" 'cod casier
        If Credit Then 'cod de credit
            txt_date &= "1;"
        Else
            txt_date &= "0;"
        End If
        ' Credit applies to this receipt only; it is cleared once both the table row and the
        ' header have recorded it.
        Credit = False
        txt_date &= My.Settings.unit_cod & ";"
        If My.Settings.fiscal = False Then
            txt_date &= "0;"
        ElseIf My.Settings.fiscal = True Then
            txt_date &= "1;"
        End If
        txt_date &= SelectedFidelCard & "|" ' cod card fidelitate


        myTextWriter.WriteLine(txt_date)

        'Now process the date from tblsync
        'the number of articles that will be saved

        k = TblSync.Rows.Count
        Try
            Try
                ' The lock must be held before any sale reaches the register. If it is refused,
                ' the file already holds the header and is closed, and the row stays in TblBon.
                If Not ECR.EnterCriticalSection Then
                    myTextWriter.Close()
                    Return False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                myTextWriter.Close()
                Return False
            End Try
            If Bdatprint Then
                ECRdp.ABORCODES = "" ' reset the global aborted items list
                ECRdp.CSALECOMMANDS = "" ' reset the global commands to add to the bon for datprint
            End If

            ' Each pass builds the export line, resolves the tax level and sends the item. Only
            ' after a successful send is the row marked 'F', added to the running total and
            ' written to the file.
            For i = 0 To k - 1

                ln = Nothing
                ln &= TblSync.Rows(i).Item("msto_cod").ToString & ";" 'codul articolului
                ln &= TblSync.Rows(i).Item("pret_a").ToString & ";"
                ln &= TblSync.Rows(i).Item("tva").ToString & ";"
                ln &= TblSync.Rows(i).Item("p_tva").ToString & ";"
                ' Only the last row carries the '~' that ends the item section; when the loop
                ' stops early, a lone '~' line is written instead.
                If i = k - 1 Then
                    ln &= TblSync.Rows(i).Item("cantitate").ToString & ";" & TblSync.Rows(i).Item("p_discount").ToString & "~" 'cantitate & descuent
                Else
                    ln &= TblSync.Rows(i).Item("cantitate").ToString & ";" & TblSync.Rows(i).Item("p_discount").ToString 'cantitate & descuent
                End If

                Dim boxretstr As String = CType(TblSync.Rows(i).Item("descriere"), String)

                Dim ecr_unitcod As Integer = ECR.GET_ECR_UNITCOD(False, TblSync.Rows(i).Item("um")) ' cod unitate for ecr
                Dim qty As Integer
                Dim acblvl As String
                ' Defaults to 1, which the direct register path keeps when no TblTva row matches
                ' the item's VAT percentage.
                Dim acblvl_ind As Integer = 1
                Dim rez As Integer = 0
                Dim ecrqty As String
                Dim qtyv As Double
                Dim i_sekv As Integer  'used by sekv structure
                Dim d_sekv As Integer 'other for sekv
                Dim indexecrrescmd As String

                new_txt_bon = "" ' reset new_txt_bon
                ' Snapshots of both buffers, restored if building this item's command throws, so a
                ' half-added item never stays in them.
                acblvl = CType(ECRdp.CSALECOMMANDS, String)
                indexecrrescmd = CType(ECRdp.ABORCODES, String)
                If Bdatprint Then

                    ' gettaxlevel returns -1 when no tax level matches; rez = -1 then sends the
                    ' item to the partial-receipt path below.
                    acblvl_ind = ECRdp.gettaxlevel(TblSync.Rows(i).Item("p_tva"))
                    'aici se va private spre iuri pentru a nu permite vanzarea decat in cazul in care ca articolul cu codul de tva dat pe etichet nu exita in magazin 
                    If acblvl_ind = -1 Then
                        MsgBox("NU EXISTA NIVELUL CORESPUNZATOR PENTRU  ARTICOLUL! " & boxretstr)
                        rez = -1
                    Else
                        rez = 0
                    End If
                Else

                    ' Linear search of TblTva for the first row whose ptva equals the item's
                    ' p_tva; that row's cod is the register tax level.
                    d_sekv = TblTva.Rows.Count
                    For i_sekv = 0 To d_sekv - 1
                        If (TblTva.Rows(i_sekv).Item("ptva") = TblSync.Rows(i).Item("p_tva")) Then
                            acblvl_ind = TblTva.Rows(i_sekv).Item("cod")
                            Exit For
                        End If
                    Next
                End If


                ' Items whose price times quantity is zero or negative are not sent to the
                ' register, yet below they are still marked 'F', added to the total and written to
                ' the file.
                If TblSync.Rows(i).Item("pret_a") * TblSync.Rows(i).Item("cantitate") > 0 Then

                    ' If the article value is positive-> sale the product to the ecr


                    If Bdatprint Then
                        'comanda de vanzare
                        qtyv = TblSync.Rows(i).Item("cantitate")
                        ' Rounds the quantity to NDECROTCANT decimals; with 3 decimals, 2.0504
                        ' becomes 2.05.
                        qtyv = Math.Round(qtyv * (10 ^ ECRdp.NDECROTCANT), 0) / (10 ^ ECRdp.NDECROTCANT)
                        Try
                            If rez = 0 Then
                                Dim Celenol As Integer
                                Dim Celdinfata As String
                                Dim Celdinspate As String
                                Dim Cantfrac As Integer

                                ' The quantity text is built by hand as whole part, dot and a
                                ' fraction padded to NDECROTCANT digits. With 3 decimals, 2.05
                                ' gives 2 and 50, padded to '050', so ecrqty is '2.050'.
                                Celenol = Math.Truncate(qtyv)
                                Celdinfata = Celenol.ToString.Trim

                                Cantfrac = ((10 ^ ECRdp.NDECROTCANT) * (qtyv - Math.Truncate(qtyv)))

                                Celdinspate = Cantfrac.ToString.Trim.PadLeft(ECRdp.NDECROTCANT, "0")
                                ecrqty = Celdinfata & "." & Celdinspate

                                'transformarea in structura necesara
                                new_txt_bon = "S," + ECRdp.ECRNUMBER.ToString.Trim + ",______,_,__;"
                                new_txt_bon &= boxretstr.PadRight(22).Substring(0, 22) & ";" & CInt(TblSync.Rows(i).Item("pret_a") * 10 ^ ECRdp.ROTUNJIRE).ToString & ";"
                                new_txt_bon &= ecrqty & ";" 'cantitatea
                                new_txt_bon &= "1;1;" & acblvl_ind.ToString.Trim & ";0;0;"
                                ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + new_txt_bon + vbCr + vbLf
                                ' ABORCODES gets this row's index on its own line, in step with
                                ' the command just added, so a failed print can be traced back to
                                ' TblSync rows.
                                ECRdp.ABORCODES = ECRdp.ABORCODES + i.ToString.Trim + vbCr + vbLf
                            End If
                        Catch ex As Exception
                            rez = -1
                            ECRdp.ABORCODES = indexecrrescmd
                            ECRdp.CSALECOMMANDS = acblvl
                        End Try

                    Else
                        ' Direct sale on the register. The unit code from GET_ECR_UNITCOD is
                        ' passed one lower, and any nonzero return is treated as failure.
                        rez = ECR.SALE(boxretstr, ecr_unitcod - 1, acblvl_ind, TblSync.Rows(i).Item("pret_a"), TblSync.Rows(i).Item("cantitate"))
                    End If

                Else
                    rez = 0 ' skip this product
                End If



                ' On failure, rows from i to the end are marked 'T' for a new receipt. The cashier
                ' then picks a payment method, and the part already sent is closed with the
                ' current total.
                If rez <> 0 Then '

                    nZTotal = DataCL.pnImpTotal

                    Dim i_rest As Integer
                    For i_rest = i To k - 1
                        TblSync.Rows(i_rest).Item("imprimat") = "T" ' setarea celorlalte produse ca asezate pe alt bon
                    Next
                    MsgBox(" Verificati continutul bonului si tipariti diferenta pe un bon nou !!! ", MsgBoxStyle.Exclamation, " ATENTIE !!! Bonul a fost inchis/tiparit partial !")
                    ' Ends the item section, since the last line written did not carry '~'.
                    myTextWriter.WriteLine("~")
                    AlegAchitForm.ShowDialog()
                    If Bdatprint Then
                        new_txt_bon = "T," + ECRdp.ECRNUMBER.ToString.Trim + ",______,_,__;"
                        new_txt_bon &= transform_modplata_datprint(AlegAchitForm.modalitateAleasa) & ";"
                        new_txt_bon &= CInt(DataCL.pnImpTotal * 10 ^ ECRdp.ROTUNJIRE).ToString & ";;;;" 'cashvalue
                        ECRdp.CSALECOMMANDS = ECRdp.CSALECOMMANDS + new_txt_bon + vbCr + vbLf
                        ' The payment is stored in ABORCODES as a negative code: '1', '2' and '3'
                        ' become -1, -2 and -3. The -1 recovery below reads these as cash, check
                        ' and card.
                        ECRdp.ABORCODES = ECRdp.ABORCODES + (-CInt(AlegAchitForm.modalitateAleasa)).ToString.Trim + vbCr + vbLf
                        addcont = True

                    Else
                        ' The register closes the printed part with the chosen payment.
                        Select Case AlegAchitForm.modalitateAleasa
                            Case "2" : ECR.PAYCHECK(DataCL.pnImpTotal, "0")
                            Case "3" : ECR.PAYCARD(DataCL.pnImpTotal, "0")
                            Case Else : ECR.PAYCASH(DataCL.pnImpTotal)
                        End Select
                    End If
                    ' Payment line: the chosen method and the total, each followed by ';'.
                    myTextWriter.WriteLine(AlegAchitForm.modalitateAleasa.ToString & ";" & DataCL.pnImpTotal.ToString & ";")
                    ' With datprint the total is kept until the receipt is printed, for the daily report.
                    If Not Bdatprint Then DataCL.pnImpTotal = 0

                    ' With datprint the buffered commands are still to be sent, so the lock is kept
                    ' until the end.
                    Try
                        If Not Bdatprint Then ECR.ExitCriticalSection()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                        myTextWriter.Close()
                        Return False
                    End Try
                    If Bdatprint = False Then
                        myTextWriter.Flush()
                        myTextWriter.Close()
                        Return True
                    End If
                    ' With datprint the loop ends here and the buffered commands are printed
                    ' below; addcont keeps Pay from adding a second total.
                    Exit For
                End If
                TblSync.Rows(i).Item("imprimat") = "F" ' seteaza articolul ca fiind tiparit pe bon
                DataCL.IncEcrTotal(TblSync.Rows(i).Item("pret_a"), TblSync.Rows(i).Item("cantitate"), TblSync.Rows(i).Item("p_tva"))
                myTextWriter.WriteLine(ln)
            Next


            If addcont = False Then
                ' Closes the receipt with the caller's card, check and cash amounts, writing to
                ' the same file.
                Pay(payCARD, payCHECK, payCASH, myTextWriter, True)
            End If

            If Bdatprint Then
                ' A negative result means the print failed. The export file is deleted and both
                ' totals are reset before the kind of error is handled.
                sternea = ECRdp.IMPRIMABON() ' terminarea propriu zisa a bonului
                If sternea < 0 Then
                    myTextWriter.Flush()
                    myTextWriter.Close()
                    File.Delete(My.Settings.export_path.Trim & filename)
                    nZTotal = 0
                    DataCL.pnImpTotal = 0 ' reset the ECR total

                    Select Case sternea
                        ' -2: the error text is shown and every row is marked 'T', so no item
                        ' counts as printed.
                        Case -2
                            MsgBox(ECRdp.CERRORMESSAGE)
                            For i = 0 To k - 1
                                TblSync.Rows(i).Item("imprimat") = "T" ' setarea celorlalte produse ca asezate pe alt bon
                            Next

                            Exit Select
                        ' -1: each row index still listed in ABORCODES is marked 'T', and the file
                        ' is recreated with only the rows still 'F'. Negative codes in the list
                        ' are payment codes, not rows.
                        Case -1

                            Dim bSchimba_in_notatoare As Boolean = False
                            Dim bToate_Notatoare As Boolean = False
                            Dim indexxx As Integer
                            Dim nr_coduri As Integer
                            Dim i_cod As Integer

                            myTextWriter = CreateBonFile(filename)

                            myTextWriter.WriteLine(txt_date)

                            ' Codes are split on CR and LF with empty entries dropped, so each
                            ' CRLF pair yields one code.
                            Dim stringArray As String() = CType(ECRdp.ABORCODES, String).Split(New String() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)

                            nr_coduri = stringArray.Length
                            For i_cod = 0 To nr_coduri - 1

                                ' indexxx keeps the last code after the loop, and the message
                                ' choice below relies on that.
                                indexxx = Val(stringArray(i_cod))
                                If indexxx >= 0 Then ' daca codul vine pozitiv, nu sunt produse notatoare
                                    TblSync.Rows(indexxx).Item("imprimat") = "T" ' setarea celorlalte produse ca asezate pe alt bon
                                    bSchimba_in_notatoare = True
                                Else
                                    bToate_Notatoare = True
                                End If

                            Next

                            ' Ends as the highest row index still 'F', which gets the closing '~';
                            ' it stays -1 when no row remains.
                            Dim index_init_notatoare As Integer = -1

                            For i = 0 To k - 1
                                If TblSync.Rows(i).Item("imprimat") = "F" Then
                                    index_init_notatoare = i
                                End If
                            Next

                            For i = 0 To k - 1
                                ln = Nothing
                                If TblSync.Rows(i).Item("imprimat") = "F" Then
                                    ln &= TblSync.Rows(i).Item("msto_cod").ToString & ";" 'codul articolului
                                    ln &= TblSync.Rows(i).Item("pret_a").ToString & ";"
                                    ln &= TblSync.Rows(i).Item("tva").ToString & ";"
                                    ln &= TblSync.Rows(i).Item("p_tva").ToString & ";"
                                    ln &= TblSync.Rows(i).Item("cantitate").ToString & ";" & TblSync.Rows(i).Item("p_discount").ToString 'cantitate & descuent

                                    If i = index_init_notatoare Then
                                        ln &= "~" 'end bon
                                    End If
                                    DataCL.IncEcrTotal(TblSync.Rows(i).Item("pret_a"), TblSync.Rows(i).Item("cantitate"), TblSync.Rows(i).Item("p_tva"))
                                    myTextWriter.WriteLine(ln)
                                End If
                            Next
                            ' The total is rebuilt from the remaining rows and rounded, then used
                            ' as the cash amount.
                            DataCL.RotEcrTotal()
                            payCASH = DataCL.pnImpTotal

                            ' With nothing left to pay, the new file is deleted too and the method
                            ' returns True.
                            If payCASH <= 0 Then
                                myTextWriter.Flush()
                                myTextWriter.Close()

                                File.Delete(My.Settings.export_path.Trim & filename)
                                Return True
                            Else
                                Pay(0, 0, payCASH, myTextWriter, False)
                            End If

                            ' Only payment codes and no row indices means the items were dealt
                            ' with but the receipt was not closed. The cashier is told to close it
                            ' manually with the matching method.
                            If bSchimba_in_notatoare = False And bToate_Notatoare = True Then
                                Select Case indexxx
                                    Case -1
                                        MsgBox(" ATENTIE !!! Bonul nu a fost inchis.Inchideti manual ca numerar!", MsgBoxStyle.Exclamation, "Eroare inchidere numerar !")
                                    Case -2
                                        MsgBox(" ATENTIE !!! Bonul nu a fost inchis.Inchideti manual ca cec!", MsgBoxStyle.Exclamation, "Eroare inchidere cu cec !")
                                    Case -3
                                        MsgBox(" ATENTIE !!! Bonul nu a fost inchis.Inchideti manual ca card!", MsgBoxStyle.Exclamation, "Eroare inchidere cu card!")
                                End Select

                            Else
                                ' Otherwise a single cash close command for the recomputed total
                                ' is sent on its own, with ABORCODES holding only the cash code.
                                ECRdp.ABORCODES = "-1" & vbCr + vbLf

                                new_txt_bon = "T," + ECRdp.ECRNUMBER.ToString.Trim + ",______,_,__;"
                                new_txt_bon &= transform_modplata_datprint("1") & ";" 'inchidere la cash
                                new_txt_bon &= CInt(DataCL.pnImpTotal * 10 ^ ECRdp.ROTUNJIRE).ToString & ";;;;" 'cashvalue
                                ECRdp.CSALECOMMANDS = new_txt_bon + vbCr + vbLf

                                sternea = ECRdp.IMPRIMABON()
                                If sternea < 0 Then
                                    MsgBox(" ATENTIE !!! Bonul nu a fost inchis.Inchideti manual ca numerar!", MsgBoxStyle.Exclamation, "Eroare la imprimare bon !")
                                End If

                            End If

                            nZTotal = DataCL.pnImpTotal
                            DataCL.pnImpTotal = 0 ' reset the ECR total

                            myTextWriter.Flush()
                            myTextWriter.Close()

                            Exit Select
                    End Select

                Else
                    ' Successful print: the printed total moves to nZTotal and the running total
                    ' is cleared.
                    nZTotal = DataCL.pnImpTotal
                    DataCL.pnImpTotal = 0 ' reset the ECR total

                    myTextWriter.Flush()
                    myTextWriter.Close()

                End If

            Else
                ' The direct register path hands over the total in the same way.
                nZTotal = DataCL.pnImpTotal
                DataCL.pnImpTotal = 0 ' reset the ECR total

                myTextWriter.Flush()
                myTextWriter.Close()

            End If

        Catch ex As Exception
            ' The lock is released with its own errors ignored, so the exception that is rethrown
            ' is the one from the main block.
            Try
                ECR.ExitCriticalSection()
            Catch ex3 As Exception
            End Try
            myTextWriter.Close()
            Throw ex
        End Try

        ' On the normal end the lock is released here; if this fails, the error is shown and the
        ' method returns False although the receipt was finished.
        Try
            ECR.ExitCriticalSection()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function

    Private Sub AnulareBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AnulareBtn.MouseDown
        ' Highlights the button while it is pressed.
        AnulareBtn.BackColor = Color.Gold
    End Sub

    Private Sub PictureBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DeleteBtn.MouseDown, ModifCant.MouseDown, Logout.MouseDown
        ' The sender is cast to PictureBox, so every control listed in Handles must be one; any
        ' other type makes the cast throw.
        CType(sender, PictureBox).BackColor = Color.Gold
    End Sub

    Private Sub AnulareBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnulareBtn.Click
        ' Resets the scale button text to zero weight before cancelling the receipt, passing False
        ' to AnulareBon.
        SetBtnScale("0.000kg")
        AnulareBon(False)
    End Sub

End Class
