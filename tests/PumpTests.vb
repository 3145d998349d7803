Imports NUnit.Framework
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports POSSync

' The fuel pumps: the dispenser settings window, the pump buttons of the sales screen and the sale of a
' fill. The controller runs in its own simulation (settings tcexist and simulare, version 1); the
' customer's part at the pump is TANKOLAS then STOPTANK on the simulated dispenser.
<NonParallelizable>
Public Class PumpTests

    Private dir As String
    Private cfg As String
    Private files As New Dictionary(Of String, String)
    Private keep(5) As Object

    <OneTimeSetUp> Public Sub Catalogue()
        Dim s = Global.POSSync.My.MySettings.Default
        keep = {s.import_path, s.tcexist, s.simulare, s.fiscal, DSGlobal, DSGlobalTemp}
        dir = Path.Combine(Setup.Folder, "pumps")
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "/crmstocbarcod.csv", "barcode;msto_cod" & vbCrLf)
        File.WriteAllText(dir & "/crmstocata.csv", "cod;parent_cod;nod;msto_cod;descriere;ptva" & vbCrLf & "1;0;1;0;TOATE;0" & vbCrLf)
        File.WriteAllText(dir & "/crmstoc.csv", "msto_cod;MSTO_ID;barcode;descriere;masu_id;pret_a;ptva" & vbCrLf &
                          "1;01;;BENZINA 95;L;5.49;0.19" & vbCrLf & "2;02;;MOTORINA;L;5.29;0.19" & vbCrLf)
        File.WriteAllText(dir & "/crclienti.csv", "clie_cod;CLIEFCOD;clie_name;discont;card_cod" & vbCrLf)
        File.WriteAllText(dir & "/crCasier.csv", "casi_cod;pers_name;PAROLA;unit_cod" & vbCrLf)
        File.WriteAllText(dir & "/crfidelcard.csv", "card_cod;card_id;card_hnaem" & vbCrLf)
        ' Dispenser.cfg and the till's tables beside the program are put back after each test.
        cfg = "/" & ProgramFolder() & "/Dispenser.cfg"
        For Each f As String In Directory.GetFiles("/" & ProgramFolder())
            If f.EndsWith(".csv") Or f.EndsWith(".cfg") Then files(f) = File.ReadAllText(f)
        Next
    End Sub

    <OneTimeTearDown> Public Sub PutBack()
        Dim s = Global.POSSync.My.MySettings.Default
        s.import_path = keep(0) : s.tcexist = keep(1) : s.simulare = keep(2) : s.fiscal = keep(3)
        DSGlobal = keep(4) : DSGlobalTemp = keep(5)
    End Sub

    ' A till with the controller on, as the start leaves it, and an empty receipt.
    <SetUp> Public Sub Till()
        Dim s = Global.POSSync.My.MySettings.Default
        s.import_path = dir : s.tcexist = True : s.simulare = True : s.versiune = 1 : s.fiscal = False
        s.Dpret1 = 5.49 : s.Dpret2 = 5.29 : s.Dpret3 = 3.42
        ECR = New sgECR(True)
        Assert.IsTrue(DataCL.BuildDataSet(dir, DSGlobalTemp))
        DSGlobal = DSGlobalTemp
        TblSync = DataCL.CSV_TO_TABLE(ProgramFolder() & "\sync.csv", ";")
        TblBon = DataCL.CSV_TO_TABLE(ProgramFolder() & "\bon.csv", ";")
        TblZrap = DataCL.CSV_TO_TABLE(ProgramFolder() & "\zrap.csv", ";")
        TblTva = DataCL.CSV_TO_TABLE(ProgramFolder() & "\tva.csv", ";")
        Service.TCONT = New Tcont.Tfunc(CShort(s.versiune), s.tcport.Trim, s.simulare)
        TCCREATED = True
        DataCL.InitPOMPE(ProgramFolder() & "\Dispenser.cfg")
        DataCL.TCONTSETPRET()
        POSFRM.Show()
    End Sub

    <TearDown> Public Sub Off()
        POSFRM.Hide()
        POSFRM.TimerTCONT.Stop()
        TblSync.Rows.Clear()
        TCCREATED = False
        Service.TCONT = Nothing
        For Each f In files
            File.WriteAllText(f.Key, f.Value)
        Next
    End Sub

    ' Raises a control's event as the user's action does (OnClick, OnValidated; a timer's OnTick).
    Private Shared Sub Raise(ByVal c As Object, ByVal onEvent As String)
        c.GetType.GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(c, {EventArgs.Empty})
    End Sub

    ' The customer fills on pump 1 (10 L on the nozzle given) and hangs the nozzle up.
    Private Shared Function Fill(ByVal nozzle As Short) As Tcont.OSIM
        Dim o As Tcont.OSIM = Service.TCONT.TCONTSIM.AOSIM(0)
        Assert.AreEqual(0, o.TANKOLAS(nozzle, 10))
        o.STOPTANK()
        Return o
    End Function

    <Test> Public Sub DispenserWindowSetsNozzlesAndPrices()
        Dim s = Global.POSSync.My.MySettings.Default
        TCCREATED = False : Service.TCONT = Nothing : s.tcexist = False
        Dim done As Boolean
        Dim loaded(), sentPret As String
        Dim said = Dialogs.Answer(Sub() STcForm.ShowDialog(),
            Sub(f)
                If done Then Return
                done = True
                STcForm.ChkTcexist.Checked = True
                Raise(STcForm.ChkTcexist, "OnValidated")
                loaded = Service.TCONT.TCONTSIM.AOSIM(0).PISTPROD.Clone
                STcForm.Nudpump.Value = 2
                Raise(STcForm.Nudpump, "OnValidated")
                STcForm.PRGPROD3.Text = "04"
                STcForm.BTNSETPROD.PerformClick()
                STcForm.pret1.Text = "4.99"
                STcForm.pret3.Text = "1.001"
                Raise(STcForm.BTNSETPRET, "OnClick")
                sentPret = Service.TCONT.TCONTSIM.AOSIM(0).PISTPRET(0) & " " & Service.TCONT.TCONTSIM.AOSIM(0).PISTPRET(2)
                STcForm.pret2.Text = "5.09"
                STcForm.Close()
            End Sub)
        Assert.IsEmpty(said)
        ' The checkbox turned the setting on, made a simulating controller and loaded Dispenser.cfg.
        Assert.IsTrue(s.tcexist And TCCREATED And Service.TCONT.simulate)
        Assert.AreEqual({"01", "02", "03", "00", "00", "00"}, loaded)
        ' Pump 2's nozzle 3 now sells product 04, in the file and on the dispenser.
        Assert.AreEqual("01;02;04;00;00;00", File.ReadAllLines(cfg)(2))
        Assert.AreEqual("04", Service.TCONT.TCONTSIM.AOSIM(1).PISTPROD(2))
        ' Prices go out as thousandths: with the button, and all of them on close.
        Assert.AreEqual("4990 1001", sentPret)
        Assert.AreEqual(5.09, s.Dpret2)
        Assert.AreEqual({"5090", "1001"}, {Service.TCONT.TCONTSIM.AOSIM(0).PISTPRET(1), Service.TCONT.TCONTSIM.AOSIM(0).PISTPRET(2)})
    End Sub

    <Test> Public Sub PumpButtonsShowTheDispensersOnEachTick()
        Service.TCONT.TCONTSIM.AOSIM(0).TANKOLAS(1, 10)
        POSFRM.ST3.BackColor = Drawing.Color.Azure
        Raise(POSFRM.TimerTCONT, "OnTick")
        ' Pump 1 is filling (10 L at 5.49), pump 2 is idle; only pumps 01 and 02 are scanned, so
        ' idle pump 3 is not painted.
        Assert.AreEqual({Drawing.Color.Yellow, Drawing.Color.Blue, Drawing.Color.Azure},
                        {POSFRM.ST1.BackColor, POSFRM.ST2.BackColor, POSFRM.ST3.BackColor})
        Assert.AreEqual({"54.9", "0"}, {POSFRM.ST1.Text, POSFRM.ST2.Text})
        Assert.IsFalse(POSFRM.ST1.Enabled)
        Service.TCONT.TCONTSIM.AOSIM(0).STOPTANK()
        Raise(POSFRM.TimerTCONT, "OnTick")
        Assert.AreEqual(Drawing.Color.Red, POSFRM.ST1.BackColor)
        Assert.IsTrue(POSFRM.ST1.Enabled)
    End Sub

    <Test> Public Sub FuelLineIsPaidWithTheReceipt()
        Dim o = Fill(1)
        Raise(POSFRM.TimerTCONT, "OnTick")
        Assert.AreEqual("54.9", POSFRM.ST1.Text)
        POSFRM.ST1.PerformClick()
        Dim r As DataRow = TblSync.Rows(0)
        Assert.AreEqual({"1", "BENZINA 95", "L", "10.0000", "5.49", "01"},
                        {r("msto_cod"), r("descriere"), r("um"), r("cantitate"), r("pret_a"), r("Pmp")})
        Assert.AreEqual("E", o.STAGE)
        Assert.IsFalse(POSFRM.ST1.Enabled)
        POSFRM.btnInchidere.PerformClick()
        Assert.AreEqual(0, TblSync.Rows.Count)
        Assert.AreEqual("B", o.STAGE)
        Assert.AreEqual(Drawing.Color.Blue, POSFRM.ST1.BackColor)
        ' A payment the controller keeps refusing (the pump was freed meanwhile) ends the close.
        Fill(1)
        Raise(POSFRM.TimerTCONT, "OnTick")
        POSFRM.ST1.PerformClick()
        Service.TCONT.Tfree(Global.POSSync.My.MySettings.Default.CashrId, "01")
        POSFRM.btnInchidere.PerformClick()
        Assert.AreEqual(0, TblSync.Rows.Count)
        Assert.AreEqual(Drawing.Color.Green, POSFRM.ST1.BackColor)
        Assert.IsTrue(POSFRM.TimerTCONT.Enabled)
    End Sub

    <Test> Public Sub APumpReservedByAnotherTillIsLeftAlone()
        Fill(1)
        Raise(POSFRM.TimerTCONT, "OnTick")
        Service.TCONT.TReserve("9", "01")
        POSFRM.ST1.PerformClick()
        Assert.AreEqual(0, TblSync.Rows.Count)
        Assert.IsTrue(POSFRM.TimerTCONT.Enabled)
    End Sub

    <Test> Public Sub DeletingTheFuelLineFreesThePump()
        Dim o = Fill(1)
        Raise(POSFRM.TimerTCONT, "OnTick")
        POSFRM.ST1.PerformClick()
        POSFRM.ActComanda.Items(0).Selected = True
        Raise(POSFRM.DeleteBtn, "OnClick")
        Assert.AreEqual(0, TblSync.Rows.Count)
        Assert.AreEqual("D", o.STAGE)
        Raise(POSFRM.TimerTCONT, "OnTick")
        Assert.AreEqual(Drawing.Color.Red, POSFRM.ST1.BackColor)
        Assert.IsTrue(POSFRM.ST1.Enabled)
    End Sub

    <Test> Public Sub NozzleProductMissingFromTheCatalogueFreesThePump()
        ' Nozzle 3 sells product 03, whose MSTO_ID the catalogue lacks.
        Dim o = Fill(3)
        Raise(POSFRM.TimerTCONT, "OnTick")
        Dim said = Dialogs.Answer(Sub() POSFRM.ST1.PerformClick())
        Assert.AreEqual({"Produs asociat la pistol nr: 3 INEXISTENT SETATI PRODUSUL CORECT!"}, said)
        Assert.AreEqual(0, TblSync.Rows.Count)
        Assert.AreEqual("D", o.STAGE)
        Assert.IsTrue(POSFRM.ST1.Enabled)
    End Sub

End Class
