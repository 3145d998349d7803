Imports NUnit.Framework
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports POSSync

' The sales screen (Service.POSFRM) as a cashier uses it: each test opens it on a catalogue that
' the sync would leave in import_path, sells, and reads what the program wrote: the .bon file in
' export_path, TblBon and TblZrap, the register's receipts (ecr_receipts.txt), the datprint
' printer's receipts (datprint_receipts.txt) and the customer display (salesdisplay.txt), all
' beside the program.
<NonParallelizable>
Public Class SalesTests

    ''' <summary>
    ''' The program's own settings object; SetUp sets again each setting the tests change, so one
    ''' test's values do not carry into the next.
    ''' </summary>
    Private ReadOnly S As Global.POSSync.My.MySettings = Global.POSSync.My.MySettings.Default
    Private ReadOnly Exe As String = "/" & Service.ProgramFolder()
    Private F As POSForm
    ''' <summary>
    ''' Lengths of the two receipt files at SetUp; the tests read only what was appended after them,
    ''' with Substring.
    ''' </summary>
    Private ecrBefore, dpBefore As Integer

    <SetUp> Public Sub OpenSalesScreen()
        ' root 1 > CARBURANTI, MAGAZIN, RAFT 01..12; MAGAZIN > APA, CAFEA, BRANZA, BAUTURI (> SUC 01..12), VIN
        Dim cata As New List(Of String) From {"cod;parent_cod;nod;msto_cod;descriere;ptva", "1;0;1;0;TOATE;0", "2;1;1;0;CARBURANTI;0", "3;1;1;0;MAGAZIN;0"}
        ' Columns: product code, MSTO_ID, barcode, name, unit, retail price, VAT as a fraction;
        ' BRANZA VACI is sold by weight through the prefix 29 set below.
        Dim stoc As New List(Of String) From {"msto_cod;MSTO_ID;barcode;descriere;masu_id;pret_a;ptva",
            "101;101;5941234000013;APA MINERALA 2L;BUC;3.50;0.19", "102;102;5941234000020;CAFEA 100G;BUC;9.90;0.19",
            "104;104;29000010000000;BRANZA VACI;KG;24.50;0.09", "105;105;5941234000099;VIN IMPORT;BUC;20.00;0.24"}
        ' Twelve RAFT categories (codes 11..22) under the root give it 14 categories, more than
        ' the twelve buttons b1..b12, so paging can be tested.
        For n As Integer = 1 To 12
            cata.Add((10 + n) & ";1;1;0;RAFT " & n.ToString("00") & ";0")
        Next
        cata.AddRange({"21;3;0;101;APA MINERALA 2L;0.19", "22;3;0;102;CAFEA 100G;0.19", "23;3;0;104;BRANZA VACI;0.09", "5;3;1;0;BAUTURI;0", "24;3;0;105;VIN IMPORT;0.24"})
        For n As Integer = 1 To 12
            ' Twelve SUC products (codes 201..212) under BAUTURI (code 5), priced 4.00 to 15.00 as
            ' 3 + n, fill all twelve product buttons.
            cata.Add((30 + n) & ";5;0;" & (200 + n) & ";SUC " & n.ToString("00") & ";0.19")
            stoc.Add((200 + n) & ";" & (200 + n) & ";;SUC " & n.ToString("00") & ";BUC;" & (3 + n) & ".00;0.19")
        Next
        File.WriteAllLines(S.import_path & "/crmstocata.csv", cata)
        File.WriteAllLines(S.import_path & "/crmstoc.csv", stoc)
        ' A second barcode for product 101, so APA MINERALA 2L can be scanned by either code.
        File.WriteAllLines(S.import_path & "/crmstocbarcod.csv", {"barcode;msto_cod", "5941234000044;101"})
        ' Client 1001 has a discount of 10 and card 1; client 1002 has no discount and no card.
        File.WriteAllLines(S.import_path & "/crclienti.csv", {"clie_cod;CLIEFCOD;clie_name;discont;card_cod", "1;1001;SC ALFA TRANS SRL;10;1", "2;1002;POPESCU ION;0;0"})
        File.WriteAllLines(S.import_path & "/crCasier.csv", {"casi_cod;pers_name;PAROLA;unit_cod", "1;ANA POPA;1111;19", "2;DAN MARIN;2222;19"})
        File.WriteAllLines(S.import_path & "/crfidelcard.csv", {"card_cod;card_id;card_hnaem", "1;9001;SC ALFA TRANS SRL"})
        ' NrLinii caps the lines of a receipt, prefix marks the barcodes of weighed products, and
        ' bImpType False closes on the register in one go rather than line by line.
        S.tcexist = False : S.fiscal = False : S.bImpType = False : S.NrLinii = "49" : S.prefix = "29"
        ' The scale on COM1 is read from COM1.txt beside the program; the receipt files are named
        ' after cas_cod 2, as 2_<number>.bon.
        S.bCantarDigital = True : S.cPORTCANTAR = "COM1" : S.cas_cod = "2" : S.unit_cod = "19"
        Service.DataCL.BuildDataSet(S.import_path, Service.DSGlobalTemp)
        Service.DSGlobal = Service.DSGlobalTemp
        Service.TblSync = Service.DataCL.CSV_TO_TABLE(Exe & "/sync.csv", ";")
        Service.TblBon = Service.DataCL.CSV_TO_TABLE(Exe & "/bon.csv", ";")
        Service.TblZrap = Service.DataCL.CSV_TO_TABLE(Exe & "/zrap.csv", ";")
        ' Emptied so that each test's daily-report rows start at row 0.
        Service.TblZrap.Rows.Clear()
        Service.TblTva = Service.DataCL.CSV_TO_TABLE(Exe & "/tva.csv", ";")
        Service.tblTMasa = Service.DataCL.CSV_TO_TABLE(Exe & "/tmasa.csv", ";")
        Service.ECR = New sgECR(True)
        Service.Bdatprint = False
        Service.ModPretA = False
        Service.SelectedCasier = "1" : Service.SelectedCasierName = "ANA POPA"
        Service.SelectedClientCod = "-1" : Service.SelectedFidelCard = "-1" : Service.Credit = False : Service.Discount = True
        ' The display stub writes the two lines it is given to salesdisplay.txt, which Display
        ' reads.
        Service.oCustomerDisplay.SetPrinterName("salesdisplay")
        ' Without COM1.txt the scale reads 0 until a test writes a weight.
        File.Delete(Exe & "/COM1.txt")
        ecrBefore = Printed("ecr_receipts.txt").Length
        dpBefore = Printed("datprint_receipts.txt").Length
        F = Service.POSFRM
        F.btnScale.Visible = S.bCantarDigital
        Service.GetCode = ""
        F.Show()
        ' Runs the screen's activation handling, as when the cashier's window gets focus.
        Raise(F, "OnActivated", EventArgs.Empty)
    End Sub

    ' Hides the sales screen and lets go of its window, as closing it after the login does: a
    ' later modal form would otherwise disable it.
    <TearDown> Public Sub HideSalesScreen()
        Service.TblSync.Rows.Clear()
        F.Hide()
        ' DestroyHandle is protected on Control, so it is reached by reflection; the next Show
        ' makes a new handle.
        GetType(Control).GetMethod("DestroyHandle", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, Nothing)
    End Sub

    ' Raises an event of a control the way the control itself does (OnClick, OnKeyPress, ...).
    Private Shared Sub Raise(ByVal c As Object, ByVal name As String, ByVal e As EventArgs)
        ' The method is looked up by the exact type of e (KeyPressEventArgs for OnKeyPress); with
        ' no such overload GetMethod gives Nothing and the call throws.
        c.GetType.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    ' A code typed or scanned into the entry box, then Enter.
    Private Function Scan(ByVal code As String) As List(Of String)
        ' Dialogs.Answer gives the messages the action raised, which the tests compare, as "
        ' Produs inexistent !!!".
        Return Dialogs.Answer(Sub()
                                  F.tboxBAR.Text = code
                                  ' ChrW(13) is Enter, as a scanner sends after the code.
                                  Raise(F.tboxBAR, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                              End Sub)
    End Function

    ' A value typed on the keypad, then ENTER.
    Private Function Keypad(ByVal value As String) As List(Of String)
        Return Dialogs.Answer(Sub()
                                  F.tboxBAR.Text = value
                                  ' _ENTER is the on-screen keypad's button, unlike the Enter key
                                  ' raised in Scan.
                                  F._ENTER.PerformClick()
                              End Sub)
    End Function

    ' Clicks a button (or picture), typing the answers into the INPUT dialogs it opens.
    Private Function Click(ByVal c As Control, ParamArray answers() As String) As List(Of String)
        ' One answer is taken per INPUT dialog, in order; a dialog beyond the answers empties the
        ' queue and Dequeue throws, and any other form type fails the cast to INPUT.
        Dim q As New Queue(Of String)(answers)
        Return Dialogs.Answer(Sub()
                                  ' Buttons click through PerformClick; pictures and other
                                  ' controls through their OnClick.
                                  If TypeOf c Is Button Then CType(c, Button).PerformClick() Else Raise(c, "OnClick", EventArgs.Empty)
                              End Sub,
                              Sub(frm)
                                  Dim inp As INPUT = frm
                                  inp.NewCantitate.Text = q.Dequeue()
                                  inp.OK.PerformClick()
                              End Sub)
    End Function

    Private Sub SelectLine(ByVal n As Integer)
        F.ActComanda.Items(n).Selected = True
    End Sub

    Private Function Lines() As String()
        ' One string per line of TblSync, for example "APA MINERALA 2L 1.0000 x 3.50".
        Return (From r As DataRow In Service.TblSync.Rows Select CStr(r("descriere")) & " " & CStr(r("cantitate")) & " x " & CStr(r("pret_a"))).ToArray
    End Function

    Private Function Display() As String()
        ' Trailing spaces are dropped, so comparisons see only the text.
        Return (From l In File.ReadAllLines(Exe & "/salesdisplay.txt") Select l.TrimEnd).ToArray
    End Function

    Private Function Printed(ByVal name As String) As String
        ' A file not yet written counts as empty, so the lengths kept at SetUp start at 0.
        Return If(File.Exists(Exe & "/" & name), File.ReadAllText(Exe & "/" & name), "")
    End Function

    ' Closes the receipt; returns the lines of its .bon file.
    Private Function Close(Optional ByVal onForm As Action(Of Form) = Nothing) As String()
        ' The receipt number must grow by exactly one on close; with uNrBon "41" the test expects
        ' "42" and the file 2_42.bon in export_path.
        Dim nr As Integer = Val(S.uNrBon) + 1
        Dialogs.Answer(Sub() F.btnInchidere.PerformClick(), onForm)
        Assert.AreEqual(nr.ToString, S.uNrBon)
        Return File.ReadAllLines(S.export_path & "/2_" & nr & ".bon")
    End Function

    <Test> Public Sub SellsByBarcode()
        Assert.IsEmpty(Scan("5941234000013"))
        ' The display shows the name, then quantity, unit, price and value without spaces.
        Assert.AreEqual({"APA MINERALA 2L", "1 BUCx3.5=3.5"}, Display())
        ' A weighed product: prefix 29, article 00001, 01.250 kg.
        Scan("2900001012508")
        Assert.AreEqual({"APA MINERALA 2L 1.0000 x 3.50", "BRANZA VACI 1.2500 x 24.50"}, Lines())
        ' 1.25 × 24.50 = 30.625, taken as 30.63, and 3.50 + 30.63 = 34.13.
        Assert.AreEqual("34.13", F.lblBonTotal.Text)
        Assert.AreEqual({" Produs inexistent !!!"}, Scan("123"))
        ' With a cap of two lines, the third scan is refused and the receipt keeps its two lines.
        S.NrLinii = "2"
        Assert.AreEqual({" Limita maxima depasita, inchideti bonul ! "}, Scan("5941234000044"))
        Assert.AreEqual(2, Service.TblSync.Rows.Count)
    End Sub

    <Test> Public Sub SellsFromTheButtons()
        ' The root's categories fill b1..b12 in catalogue order, so b12 shows RAFT 10 and RAFT 11
        ' and 12 wait for paging.
        Assert.AreEqual({"CARBURANTI", "MAGAZIN", "RAFT 10"}, {F.b1.Text, F.b2.Text, F.b12.Text})
        Click(F.b2)
        ' MAGAZIN's children in catalogue order, products and the category BAUTURI mixed; the
        ' sixth button is empty.
        Assert.AreEqual({"APA MINERALA 2L", "CAFEA 100G", "BRANZA VACI", "BAUTURI", "VIN IMPORT", ""}, {F.sb1.Text, F.sb2.Text, F.sb3.Text, F.sb4.Text, F.sb5.Text, F.sb6.Text})
        Click(F.sb4)
        Assert.AreEqual({"SUC 01", "SUC 12"}, {F.sb1.Text, F.sb12.Text})
        Click(F.PCRight)
        ' Paging right moves four items: SUC 05..SUC 12 fill sb1..sb8 and sb12 is empty.
        Assert.AreEqual({"SUC 05", ""}, {F.sb1.Text, F.sb12.Text})
        Click(F.PCLeft)
        Assert.AreEqual("SUC 01", F.sb1.Text)
        Click(F.BackBtn)
        Assert.AreEqual("BAUTURI", F.sb4.Text)
        Click(F.BackBtn)
        Assert.AreEqual({"CARBURANTI", "RAFT 10"}, {F.sb1.Text, F.sb12.Text})
        Click(F.CRight)
        ' The categories also move by four: RAFT 03..RAFT 12 fill b1..b10 and b11 is empty.
        Assert.AreEqual({"RAFT 03", "RAFT 12", ""}, {F.b1.Text, F.b10.Text, F.b11.Text})
        Click(F.CLeft)
        Assert.AreEqual("CARBURANTI", F.b1.Text)
        Click(F.b2)
        ' Paging after a barcode lookup counts the rows shown: MAGAZIN's 5 products, 14 categories.
        Scan("5941234000013")
        Click(F.PCRight)
        Scan("123")
        Click(F.CRight)
        ' Five products fit the twelve buttons, so they do not move; the 14 categories do, to RAFT
        ' 03.
        Assert.AreEqual({"APA MINERALA 2L", "RAFT 03"}, {F.sb1.Text, F.b1.Text})
        Click(F.CLeft)
        Service.TblSync.Rows.Clear()
        ' The quantity dialog, the scale's weight, then a manual retail price (modpreta).
        Click(F.sb1, "3")
        ' Enter in the quantity dialog reads the entry as OK does: a card reader's frame, a zero.
        Dialogs.Answer(Sub() F.sb1.PerformClick(), Sub(frm)
                                                       Dim inp As INPUT = frm
                                                       inp.NewCantitate.Text = "%0?"
                                                       Raise(inp.NewCantitate, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                                                   End Sub)
        ' The scale stub reads this file: 0.750 kg.
        File.WriteAllText(Exe & "/COM1.txt", "0.750")
        Click(F.btnScale)
        Assert.AreEqual("0.750kg", F.btnScale.Text)
        Click(F.sb3)
        ' Selling BRANZA VACI takes the weight as its quantity (0.7500) and resets the scale to
        ' zero.
        Assert.AreEqual("0.000kg", F.btnScale.Text)
        Service.ModPretA = True
        ' With ModPretA on, the picture sets the manual price for the next sale; after that sale
        ' the checkbox is cleared again.
        Click(F.PictureBox1)
        Assert.IsTrue(F.CHBIntPretA.Checked)
        ' Two answers: the quantity 2, then the retail price 8.5 in place of 9.90.
        Click(F.sb2, "2", "8.5")
        Assert.IsFalse(F.CHBIntPretA.Checked)
        ' The second APA line, quantity 1.0000, is the one made by the card-reader entry in the
        ' quantity dialog.
        Assert.AreEqual({"APA MINERALA 2L 3.0000 x 3.50", "APA MINERALA 2L 1.0000 x 3.50", "BRANZA VACI 0.7500 x 24.50", "CAFEA 100G 2.0000 x 8.50"}, Lines())
        ' A category listed before its parent: BACK goes up one level only.
        Dim r As DataRow = Service.DSGlobal.Tables(1).NewRow
        r.ItemArray = {"6", "5", "1", "0", "SIROP", "0"}
        ' Row 1 puts SIROP (code 6, parent 5) ahead of the SUC rows; with pnparent 6 inside SIROP,
        ' BACK must show BAUTURI's children, SIROP first.
        Service.DSGlobal.Tables(1).Rows.InsertAt(r, 1)
        Service.pnparent = 6
        Click(F.BackBtn)
        Assert.AreEqual("SIROP", F.sb1.Text)
    End Sub

    <Test> Public Sub ChangesDeletesAndCancels()
        Scan("5941234000013")
        Scan("5941234000020")
        SelectLine(0)
        Click(F.ModifCant)
        ' ModifCant waits for the new quantity on the keypad.
        Assert.IsTrue(F._ENTER.Enabled)
        Keypad("4")
        Assert.AreEqual({"MODIFICAT:", "4 - APA MINERALA 2L"}, Display())
        SelectLine(1)
        Click(F.DeleteBtn)
        Assert.AreEqual({"STERS:", "1 - CAFEA 100G"}, Display())
        ' A quantity changed on the keypad is kept as typed, "4", not with four decimals.
        Assert.AreEqual({"APA MINERALA 2L 4 x 3.50"}, Lines())
        Click(F.AnulareBtn)
        Assert.AreEqual(0, Service.TblSync.Rows.Count)
        Assert.AreEqual("0", F.lblBonTotal.Text)
        ' After cancelling, the display shows the cancel message and the program's name line.
        Assert.AreEqual({"BON ANULAT!", "BRIVINIA POS 1.0"}, Display())
    End Sub

    <Test> Public Sub TakesPaymentsAndClosesNonFiscal()
        Scan("5941234000013")
        Scan("5941234000020")
        Click(F._CASH)
        Keypad("10")
        Click(F._CARD)
        Keypad("2")
        Click(F._CEC)
        Keypad("1")
        ' Paid 10 + 2 + 1 = 13 against 3.50 + 9.90 = 13.40, so 0.4 is still due.
        Assert.AreEqual({"10", "2", "1", "13", "0.4"}, {F.lblIncasatCash.Text, F.lblIncasatCard.Text, F.lblIncasatCEC.Text, F.lblTotalIncasat.Text, F.lblRest.Text})
        ' Two vouchers of 5: their sum becomes the voucher amount.
        Dialogs.Answer(Sub() F._BVF.PerformClick(), Sub(frm)
                                                        Dim t As FormTicheteMasa = frm
                                                        t.SCalculator1.buttonClick(2, 0, "")
                                                        t.SButton1.PerformClick()
                                                        ' Back in focus, auto-fill on a voucher of 10 finds 3.40 still due: none added.
                                                        Raise(t, "OnActivated", EventArgs.Empty)
                                                        t.SCheckBox1.Checked = True
                                                        t.SButton2.PerformClick()
                                                        t.SButton21.PerformClick()
                                                    End Sub)
        ' The vouchers replace the CEC amount: 10 + 2 + 10 = 22, and 13.4 − 22 = −8.6 is change.
        Assert.AreEqual({"10", "22", "-8.6"}, {F.lblIncasatCEC.Text, F.lblTotalIncasat.Text, F.lblRest.Text})
        Dim bon() As String = Close()
        ' The header starts with the receipt number and the date as d/M/yy.
        StringAssert.StartsWith(S.uNrBon & ";" & Format(Now, "dd'/'M'/'yy") & " ", bon(0))
        StringAssert.EndsWith(";-1;" & S.uNrBon & ";2;1;0;19;0;-1|", bon(0))
        ' Each product line gives code, price, VAT, VAT rate and quantity, the last one ending in
        ' ~; the payments follow: 2 card, 10 CEC, 10 cash. The VAT 0.56 is 3.50 × 19 / 119 =
        ' 0.5588 and 1.58 is 9.90 × 19 / 119 = 1.5807.
        Assert.AreEqual({"101;3.50;0.56;19;1.0000;0", "102;9.90;1.58;19;1.0000;0~", "3;2;", "2;10;", "1;10;"}, bon.Skip(1).ToArray)
        Dim row As DataRow = Service.TblBon.Rows(Service.TblBon.Rows.Count - 1)
        ' imprima 0: the non-fiscal receipt went to no register.
        Assert.AreEqual({"2_" & S.uNrBon & ".bon", "0"}, {row("file_name"), row("imprima")})
        Dim z As DataRow = Service.TblZrap.Rows(0)
        ' The report row keeps the cashier, the total and what each payment brought.
        Assert.AreEqual({"1", "13.4", "10", "2", "10"}, {z("casi_cod"), z("valoare"), z("incasat_cec"), z("incasat_card"), z("incasat_cash")})
        Assert.AreEqual({"TOTAL: 13.4", "MULTUMIM!"}, Display())
        Assert.AreEqual(0, Service.TblSync.Rows.Count)
    End Sub

    <Test> Public Sub FindsClientsAndCards()
        Scan("5941234000013")
        ' A card table past 32767 rows.
        For n As Integer = 1 To 32768
            ' More card rows than Short.MaxValue, so a search that counts rows in a Short would
            ' overflow.
            Service.DSGlobal.Tables(Service.DSGlobal.Tables.Count - 1).Rows.Add("x" & n, "0", "")
        Next
        ' A client with discount by the scanner's Enter; its card comes with it.
        Click(F._ClientFidel)
        ' Gold while the screen waits for a client code, LimeGreen once one is found.
        Assert.AreEqual(Drawing.Color.Gold, F._ClientFidel.BackColor)
        Scan("1001")
        Assert.AreEqual(Drawing.Color.LimeGreen, F._ClientFidel.BackColor)
        Assert.AreEqual({"1", "1", "Client: SC ALFA TRANS SRL", "Card:SC ALFA TRANS SRL"}, {Service.SelectedClientCod, Service.SelectedFidelCard, F.lblClientName.Text, F.lblFidelCard.Text})
        ' The client's discount of 10 takes 3.50 down to 3.15.
        Assert.AreEqual({"APA MINERALA 2L 1.0000 x 3.15"}, Lines())
        Click(F._ClientFidel)
        Assert.AreEqual({" Client inexistent !!!"}, Keypad("999"))
        ' A credit client by the keypad's ENTER, then a loyalty card.
        Click(F._DecontareCredit)
        Keypad("1002")
        Assert.IsTrue(Service.Credit)
        Assert.AreEqual("2", Service.SelectedClientCod)
        Click(F._CardFidelitate)
        Assert.AreEqual({" Card fidelitate inexistent !!!"}, Keypad("9002"))
        Click(F._CardFidelitate)
        F.tboxBAR.Text = "%9001?"
        ' An entry in the card reader's %...? frame is masked with *.
        Assert.AreEqual("*"c, F.tboxBAR.PasswordChar)
        Scan(F.tboxBAR.Text)
        Assert.AreEqual("1", Service.SelectedFidelCard)
        ' On credit the whole total is taken as card.
        Dim bon() As String = Close()
        ' Against a plain sale, the client code 2 replaces −1, a flag turns to 1 for credit and
        ' the card 1 replaces the last −1.
        StringAssert.EndsWith(";2;" & S.uNrBon & ";2;1;1;19;0;1|", bon(0))
        Assert.AreEqual("3;3.15;", bon(2))
    End Sub

    <Test> Public Sub ClosesOnTheRegister()
        S.fiscal = True
        ' GetPOSSet reads the settings again, so the fiscal switch takes effect.
        Service.DataCL.GetPOSSet()
        Scan("5941234000013")
        Scan("5941234000020")
        Dim bon() As String = Close()
        ' The field before the last −1 is 1 on a fiscal close, where the non-fiscal close writes
        ' 0.
        StringAssert.EndsWith(";2;1;0;19;1;-1|", bon(0))
        ' With no payment entered, the whole total 13.4 is taken as cash (1), and the register
        ' prints it as NUMERAR.
        Assert.AreEqual({"101;3.50;0.56;19;1.0000;0", "102;9.90;1.58;19;1.0000;0~", "1;13.4;"}, bon.Skip(1).ToArray)
        Assert.AreEqual("1", Service.TblBon.Rows(Service.TblBon.Rows.Count - 1)("imprima"))
        ' CR is removed because the register appends lines with Environment.NewLine; quantities
        ' have the register's three decimals, and rate 19 is tax level 1.
        StringAssert.Contains("APA MINERALA 2L  1.000 BUC x 3.50 = 3.50  TVA 1" & vbLf & "CAFEA 100G  1.000 BUC x 9.90 = 9.90  TVA 1" & vbLf & "NUMERAR  13.40" & vbLf & "TOTAL  13.40", Printed("ecr_receipts.txt").Substring(ecrBefore).Replace(vbCr, ""))
        Assert.AreEqual({"TOTAL: 13.4", "MULTUMIM!"}, Display())
        ' Line by line: each line goes to the register as it is sold, a delete is a storno.
        S.bImpType = True
        Service.DataCL.GetPOSSet()
        ecrBefore = Printed("ecr_receipts.txt").Length
        Scan("5941234000013")
        Scan("5941234000020")
        SelectLine(0)
        Click(F.DeleteBtn)
        Click(F._CARD)
        Keypad("20")
        bon = Close()
        ' The deleted line leaves the .bon file; the card pays 20.
        Assert.AreEqual({"102;9.90;1.58;19;1.0000;0~", "3;20;"}, bon.Skip(1).ToArray)
        ' The deleted line goes out as a storno of a negative value; 20 − 9.90 leaves REST 10.10.
        StringAssert.Contains("STORNO linia 1" & vbLf & "APA MINERALA 2L  1.000 BUC x 3.50 = -3.50  TVA 1" & vbLf & "CARD  20.00" & vbLf & "TOTAL  9.90" & vbLf & "REST  10.10", Printed("ecr_receipts.txt").Substring(ecrBefore).Replace(vbCr, ""))
        Assert.AreEqual("9.9", Service.TblZrap.Rows(1)("valoare"))
        ' A card over the total, then a cheque the register refuses (its receipt closed on the
        ' card): the sale closes once, as the register printed it.
        Scan("5941234000020")
        Click(F._CARD)
        Keypad("50")
        Click(F._CEC)
        Keypad("10")
        bon = Close()
        ' The card of 50 covers 9.90, so the register closes its receipt on it; the cheque then
        ' finds no receipt open and is recorded as 0.
        Assert.AreEqual({"102;9.90;1.58;19;1.0000;0~", "3;50;", "2;0;"}, bon.Skip(1).ToArray)
        Assert.IsEmpty(Lines())
        ' One report row per closed sale: the refused cheque adds none.
        Assert.AreEqual(3, Service.TblZrap.Rows.Count)
        ' A line the register refuses (VAT 24, tax level 5 of a register with 4): the receipt is
        ' closed with the lines before it, paid as chosen; the line stays for a new receipt.
        S.bImpType = False
        Service.DataCL.GetPOSSet()
        ' A fifth tax level for rate 24; the register stub accepts levels 1 to MAXTAX (4) only.
        Service.TblTva.Rows.Add("5", "24")
        ecrBefore = Printed("ecr_receipts.txt").Length
        Scan("5941234000013")
        Scan("5941234000099")
        ' The form that asks how to pay the lines already on the register gets card.
        bon = Close(Sub(frm) CType(frm, AlegAchitForm).btnCard.PerformClick())
        ' The refused line leaves only its ~ in the file, and the 3.5 of the other line is paid by
        ' card.
        Assert.AreEqual({"101;3.50;0.56;19;1.0000;0", "~", "3;3.5;"}, bon.Skip(1).ToArray)
        StringAssert.Contains("APA MINERALA 2L  1.000 BUC x 3.50 = 3.50  TVA 1" & vbLf & "CARD  3.50" & vbLf & "TOTAL  3.50", Printed("ecr_receipts.txt").Substring(ecrBefore).Replace(vbCr, ""))
        Assert.AreEqual({"VIN IMPORT 1.0000 x 20.00"}, Lines())
        Assert.AreEqual("3.5", Service.TblZrap.Rows(3)("valoare"))
    End Sub

    <Test> Public Sub ClosesOnDatprint()
        S.fiscal = True
        Service.Bdatprint = True
        Service.DataCL.GetPOSSet()
        Scan("5941234000013")
        Scan("2900001012508")
        Click(F._CEC)
        Keypad("5")
        Dim bon() As String = Close()
        ' The cheque pays 5 and cash the rest: 34.13 − 5 = 29.13; the cheese's VAT 2.53 is 30.63 ×
        ' 9 / 109 = 2.529.
        Assert.AreEqual({"101;3.50;0.56;19;1.0000;0", "104;24.50;2.53;9;1.2500;0~", "2;5;", "1;29.13;"}, bon.Skip(1).ToArray)
        ' After the file's BON header, two sale commands (name padded to 22, price in hundredths,
        ' quantity with three decimals, rate 19 as level 1 and 9 as level 2), then two payment
        ' commands: 500 by cheque, 2913 in cash.
        Assert.AreEqual({"S,1,______,_,__;" & "APA MINERALA 2L".PadRight(22) & ";350;1.000;1;1;1;0;0;", "S,1,______,_,__;" & "BRANZA VACI".PadRight(22) & ";2450;1.250;1;1;2;0;0;",
                         "T,1,______,_,__;1;500;;;;", "T,1,______,_,__;0;2913;;;;"}, Printed("datprint_receipts.txt").Substring(dpBefore).Replace(vbCr, "").Split(vbLf).Skip(1).Take(4).ToArray)
        Assert.AreEqual({"TOTAL: 34.13", "MULTUMIM!"}, Display())
        ' The printer has no level for VAT 24: the lines before it are printed and paid as chosen.
        dpBefore = Printed("datprint_receipts.txt").Length
        Scan("5941234000013")
        ' The printer has levels only for 19, 9, 5 and 0, so rate 24 gets −1.
        Scan("5941234000099")
        bon = Close(Sub(frm) CType(frm, AlegAchitForm).btnCEC.PerformClick())
        Assert.AreEqual({"101;3.50;0.56;19;1.0000;0", "~", "2;3.5;"}, bon.Skip(1).ToArray)
        ' The cheque chosen on the form pays the 3.50 of the printed line.
        StringAssert.Contains("APA MINERALA 2L".PadRight(22) & ";350;1.000;1;1;1;0;0;" & vbLf & "T,1,______,_,__;1;350;;;;", Printed("datprint_receipts.txt").Substring(dpBefore).Replace(vbCr, ""))
        Assert.AreEqual("3.5", Service.TblZrap.Rows(1)("valoare"))
        Assert.AreEqual({"VIN IMPORT 1.0000 x 20.00"}, Lines())
        ' Put back for the rest of this class, as ECR is the path the other tests expect.
        Service.Bdatprint = False
    End Sub

    <Test> Public Sub MakesTheDailyReport()
        Scan("5941234000013")
        Click(F._CASH)
        Keypad("5")
        ' ANA POPA: APA for 3.50, with 5 in cash; DAN MARIN then sells CAFEA, and ANA sells APA
        ' again for 3.5 by card.
        Close()
        Service.SelectedCasier = "2" : Service.SelectedCasierName = "DAN MARIN"
        Scan("5941234000020")
        Close()
        Service.SelectedCasier = "1" : Service.SelectedCasierName = "ANA POPA"
        Scan("5941234000013")
        Click(F._CARD)
        Keypad("3.5")
        Close()
        Dim labels() As String = Nothing, report As String = Nothing
        Dim stage As Integer = 0
        ' The forms open one after another; stage makes each step run once, and BeginInvoke acts
        ' only after the form has finished opening.
        Dialogs.Answer(Sub() Raise(F.impZRAP, "OnClick", EventArgs.Empty),
                       Sub(frm)
                           Dim z As ZRaportFrm = TryCast(frm, ZRaportFrm)
                           If z IsNot Nothing And stage = 0 Then
                               stage = 1
                               z.BeginInvoke(Sub()
                                                 Raise(z, "OnActivated", EventArgs.Empty)
                                                 labels = {z.Total.Text, z.CEC.Text, z.CARD.Text, z.CASH.Text, z.Casier.Text}
                                                 z.ToolStripButton1.PerformClick()
                                                 report = z.Ztxt.Text
                                                 z.SalvareBTN.PerformClick()
                                             End Sub)
                           ElseIf z Is Nothing And stage = 1 Then
                               ' The save dialog, on the name the report proposes.
                               stage = 2
                               frm.BeginInvoke(Sub() CType(frm.AcceptButton, Button).PerformClick())
                           ElseIf z IsNot Nothing And stage = 2 And Not z.Ztxt.Visible Then
                               stage = 3
                               z.BeginInvoke(Sub() z.Inchide.PerformClick())
                           End If
                       End Sub)
        ' ANA's report only: 3.50 + 3.50 = 7, card 3.5, cash 5 as tendered; DAN's sale is left
        ' out.
        Assert.AreEqual({" Vanzare totala : 7", " Incasare cu CEC : 0", " Incasare cu CARD : 3.5", " Incasare NUMERAR : 5", " Casier : ANA POPA"}, labels)
        ' A report line: the last receipt number and its amounts, each column padded to 10
        ' characters.
        StringAssert.Contains(S.uNrBon.PadRight(10) & "3.5".PadRight(10) & "0".PadRight(10) & "3.5".PadRight(10) & "0", report)
        ' The saved report's name starts with 12, then year, month and day without leading zeros.
        Dim saved() As String = Directory.GetFiles(S.export_path, "12" & Now.Year & Now.Month & Now.Day & "*")
        StringAssert.StartsWith(" Nume Casier : ANA POPA", File.ReadAllText(saved.Single))
        ' The report takes ANA's rows out of TblZrap; DAN's row stays and zrap.csv holds the
        ' header plus that row.
        Assert.AreEqual({"2"}, (From r As DataRow In Service.TblZrap.Rows Select CStr(r("casi_cod"))).ToArray)
        Assert.AreEqual(2, File.ReadAllLines(Exe & "/zrap.csv").Length)
    End Sub

    <Test> Public Sub LogsOutToThePinLogin()
        ' The sales screen is modal, as the login opens it; Logout closes the open receipt and
        ' the display greets the next customer.
        F.Hide()
        ' Makes sure the scan and Logout are queued only once, on the first activation of the
        ' modal screen.
        Dim shown As Boolean = False
        Dialogs.Answer(Sub() F.ShowDialog(), Sub(frm)
                                                 If frm Is F And Not shown Then
                                                     shown = True
                                                     F.BeginInvoke(Sub()
                                                                       Scan("5941234000013")
                                                                       Raise(F.Logout, "OnClick", EventArgs.Empty)
                                                                   End Sub)
                                                 End If
                                             End Sub)
        Assert.IsFalse(F.Visible)
        Assert.AreEqual(0, Service.TblSync.Rows.Count)
        ' Logout closed the open receipt, so its .bon file exists under the current number.
        Assert.IsTrue(File.Exists(S.export_path & "/2_" & S.uNrBon & ".bon"))
        Assert.AreEqual({"SC BRIVINIA SOFTWARE SRL", "BRIVINIA POS 1.0"}, Display())
        ' From the PIN login (1111) to the sales screen and, on Logout, back to the login.
        Dim stage As Integer = 0
        Dim login As Login = Service.LoginFRM
        ' Cleared, so the name on the screen can only come from the login.
        Service.SelectedCasierName = ""
        Dialogs.Answer(Sub() login.ShowDialog(),
                       Sub(frm)
                           If frm Is login And stage = 0 Then
                               stage = 1
                               login.BeginInvoke(Sub()
                                                     ' Four presses of 1 enter PIN 1111, ANA POPA's
                                                     ' password in crCasier.
                                                     For n As Integer = 1 To 4
                                                         login._1.PerformClick()
                                                     Next
                                                     login.LoginOK.PerformClick()
                                                 End Sub)
                           ElseIf frm Is F And stage = 1 Then
                               stage = 2
                               F.BeginInvoke(Sub()
                                                 Raise(F, "OnActivated", EventArgs.Empty)
                                                 Raise(F.Logout, "OnClick", EventArgs.Empty)
                                             End Sub)
                           ElseIf frm Is login And stage = 2 And Not F.Visible Then
                               stage = 3
                               login.BeginInvoke(Sub() Raise(login.Logout, "OnClick", EventArgs.Empty))
                           End If
                       End Sub)
        ' All three stages ran: login, sales screen and Logout back to the login.
        Assert.AreEqual(3, stage)
        Assert.AreEqual("ANA POPA", F.lblUtilizator.Text)
    End Sub

End Class
