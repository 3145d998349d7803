Imports NUnit.Framework
Imports Tcont

Public Class TcontTests

    ' Dispenser 01 of a simulated controller (version 2) with products 01 and 02 on nozzles 1 and 2,
    ' priced 12.50 and 10.00, after nozzle 1 filled 10 units and stopped.
    Private Function FilledTfunc() As Tfunc
        Dim t As New Tfunc(2, "COM1", True)
        t.TCONTSIM.AOSIM(0).SETPROD("01", "02", "00", "00", "00", "00")
        Assert.AreEqual("ACK", t.TSETPRICE("1", "21250" & "21000" & StrDup(40, "0"c)))
        Assert.AreEqual(0, t.TCONTSIM.AOSIM(0).TANKOLAS(1, 10))
        t.TCONTSIM.AOSIM(0).STOPTANK()
        Return t
    End Function

    <Test> Public Sub StageShowsTheFill()
        Dim t = FilledTfunc()
        Assert.AreEqual("ACK", t.TGetStage("1", "01"))
        Assert.AreEqual("D"c, t.ZV.Allapotkod)
        Assert.AreEqual("01", t.ZV.Termekkod)
        Assert.AreEqual(10.0, t.ZV.Mennyiseg, 0.0001)
        ' The amount is quantity times nozzle 1's price: 10 × 12.50 = 125.
        Assert.AreEqual(125.0, t.ZV.Osszeg, 0.0001)
        Assert.AreEqual("1"c, t.ZV.Pisztoly)
    End Sub

    <Test> Public Sub ReserveAndPayReturnToB()
        Dim t = FilledTfunc()
        Assert.AreEqual("ACK", t.TReserve("1", "01"))
        Assert.AreEqual("ACK", t.Tpay("1", "01"))
        t.TGetStage("1", "01")
        ' After reserve and then pay, the stage code goes back from D to B.
        Assert.AreEqual("B"c, t.ZV.Allapotkod)
    End Sub

    <Test> Public Sub FreeByAnotherCashierIsRefused()
        Dim t = FilledTfunc()
        t.TReserve("1", "01")
        ' The first argument names the cashier, so cashier 2 may not free a fill that cashier 1
        ' reserved.
        Assert.AreEqual("NAK", t.Tfree("2", "01"))
    End Sub

    <Test> Public Sub FillRules()
        Dim o As New OSIM(2, "01")
        o.SETPROD("01", "02", "00", "00", "00", "00")
        Assert.AreEqual(1, o.TANKOLAS(1, 5))   ' no price yet
        o.ACCEPTCOMMAND("C1" & "21250" & "21000" & StrDup(40, "0"c))
        ' With prices set, a 151-unit fill is accepted, and its size is what makes the last call
        ' in this test return 4.
        Assert.AreEqual(0, o.TANKOLAS(1, 151))
        Assert.AreEqual(5, o.TANKOLAS(2, 1))   ' nozzle 1 is filling
        Assert.AreEqual(4, o.TANKOLAS(1, 1))   ' already past 150
    End Sub

    <TestCase(1, "1250", 10.5, "001050", "001312")>
    <TestCase(2, "21250", 10.5, "2105000", "3131250")>
    <TestCase(1, "1000", 0.29, "000029", "000029")>
    Public Sub FillEncoding(ver As Short, price As String, qty As Double, cant As String, totpay As String)
        Dim o As New OSIM(ver, "01")
        o.SETPROD("01", "00", "00", "00", "00", "00")
        ' Pads the setup frame to ten price fields of the price's width: 4 × 10 = 40 digits in
        ' version 1, and 5 × 10 = 50 in version 2.
        o.ACCEPTCOMMAND("C1" & price & StrDup(9 * price.Length, "0"c))
        Assert.AreEqual(0, o.TANKOLAS(1, qty))
        Assert.AreEqual(cant, o.CANT)
        Assert.AreEqual(totpay, o.TOTPAY)
    End Sub

    ' A setup frame needs ten prices: 42 chars in version 1, 52 in version 2.
    <TestCase(1, 39)>
    <TestCase(2, 45)>
    Public Sub ShortSetupFrameIsRefused(ver As Short, digits As Integer)
        Dim o As New OSIM(ver, "01")
        ' Both counts fall short of the 40 or 50 digits that ten prices need, so the frame is
        ' refused and OUTPUT holds the negative reply.
        Assert.AreEqual("NAK", o.ACCEPTCOMMAND("C1" & StrDup(digits, "1"c)))
        Assert.AreEqual("N1C0", o.OUTPUT)
    End Sub

    <Test> Public Sub CONVINTNRPads()
        Dim t As New Tfunc(2, "COM1", True)
        ' Pads with leading zeros to the given width. A width equal to the digit count leaves the
        ' number as it is, and width 0 yields an empty string.
        Assert.AreEqual("000125", t.CONVINTNR(125, 6))
        Assert.AreEqual("125", t.CONVINTNR(125, 3))
        Assert.AreEqual("", t.CONVINTNR(125, 0))
    End Sub

End Class
