Imports NUnit.Framework
Imports System.IO
Imports POSSync

''' <summary>
''' Tests here share Service's static state (Service.ECR, Service.TblSync), so NUnit must not run
''' them at the same time as other tests.
''' </summary>
<NonParallelizable>
Public Class DataClassTests

    Private dir As String

    ''' <summary>
    ''' Each test gets a new folder under the temp path, named by a GUID without hyphens, so no test
    ''' sees the files of another; TearDown deletes it with everything in it.
    ''' </summary>
    <SetUp> Public Sub CreateFolder()
        dir = Path.Combine(Path.GetTempPath(), "possync-tests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
    End Sub

    <TearDown> Public Sub RemoveFolder()
        Directory.Delete(dir, True)
    End Sub

    <Test> Public Sub CsvRoundTrip()
        Dim t As New DataTable
        t.Columns.Add("cod") : t.Columns.Add("descriere")
        t.Rows.Add("1", "APA") : t.Rows.Add("2", "PAINE ALBA")
        Service.DataCL.TABLE_TO_CSV(t, dir & "/t.csv", ";")
        Dim back As DataTable = Service.DataCL.CSV_TO_TABLE(dir & "/t.csv", ";")
        Assert.AreEqual({"cod", "descriere"}, (From c As DataColumn In back.Columns Select c.ColumnName).ToArray)
        Assert.AreEqual("PAINE ALBA", back.Rows(1)("descriere"))
        ' A file that does not exist gives Nothing, not an empty table.
        Assert.IsNull(Service.DataCL.CSV_TO_TABLE(dir & "/missing.csv", ";"))
    End Sub

    ' A number of the server's stream: four bytes, big-endian, the value plus 2^31.
    Private Shared Function Int4(ByVal n As Long) As String
        ' Adding 2^31 moves the signed range into 0..2^32-1: for n = 1, v = 2147483649, and the
        ' four characters are 128, 0, 0, 1.
        Dim v As Long = n + 2147483648L
        Return Chr((v >> 24) And 255) & Chr((v >> 16) And 255) & Chr((v >> 8) And 255) & Chr(v And 255)
    End Function

    ' One table "name" with the fields cod (I), den (C) and pret (N, two decimals) and one row.
    Private Shared Function Stream(ByVal name As String) As String
        Dim head As String = Int4(1) & name & "@" & Int4(3) & Int4(1)
        Dim body As String = "I" & Chr(0) & "C" & Chr(0) & "N2 " & Chr(0) & "cod" & Chr(0) & "den" & Chr(0) & "pret" & Chr(0) &
            Int4(7) & Chr(5) & "PAINE" & Chr(0) & Int4(1250)
        ' The length written after the head counts the head and its own four characters: for
        ' "crmstoc" the head is 4 + 7 + 1 + 4 + 4 = 20, so 24 is written.
        Return head & Int4(head.Length + 4) & body
    End Function

    ''' <summary>
    ''' Under ro-RO the decimal separator is a comma, yet the expected CSV holds 12.5, so the amount
    ''' 1250 of the two-decimal field must be written with a point whatever the culture.
    ''' </summary>
    <Test, SetCulture("ro-RO")> Public Sub BuildCsvDecodesTheServerStream()
        Service.DataCL.BuildCSV(Stream("crmstoc"), dir & "\")
        Assert.AreEqual({"cod;den;pret", "7;PAINE;12.5"}, File.ReadAllLines(dir & "/crmstoc.csv"))
        ' A table name holding ../ must be refused with InvalidDataException, and no CSV may
        ' appear in the parent of the test folder.
        Assert.Throws(Of InvalidDataException)(Sub() Service.DataCL.BuildCSV(Stream("../evil"), dir & "\"))
        Assert.IsFalse(File.Exists(Path.Combine(Path.GetDirectoryName(dir), "evil.csv")))
    End Sub

    <Test> Public Sub CalcLineValsRoundsByTheRegister()
        Service.ECR = New sgECR(True)
        ' 0.5 x 4.25 = 2.125: half away from zero below NDECROT05 2, to even from it on.
        Service.ECR.NDECROT05 = 0
        Dim v As LineVals = Service.DataCL.CalcLineVals("4.25", "19", "0.5")
        Assert.AreEqual(2.13, v.lnTotal, 0.0000001)
        ' 0.34 is 2.13 × 19 / 119 = 0.3401 rounded: the VAT is taken out of a price that already
        ' holds it.
        Assert.AreEqual(0.34, v.lnTVA, 0.0000001)
        Service.ECR.NDECROT05 = 2
        v = Service.DataCL.CalcLineVals("4.25", "19", "0.5")
        Assert.AreEqual(2.12, v.lnTotal, 0.0000001)
        Assert.AreEqual(4.25, v.lnPretA)
        Assert.AreEqual(0.5, v.lnCantitate)
    End Sub

    <Test> Public Sub PutInListAddsTheLineWithItsVat()
        Service.ECR = New sgECR(True)
        ' The table takes its columns from sync.csv beside the program; PutInList adds its rows
        ' here.
        Service.TblSync = Service.DataCL.CSV_TO_TABLE(Service.ProgramFolder() & "\sync.csv", ";")
        Assert.IsTrue(Service.DataCL.PutInList("101", "3.50", "19", "2", "APA MINERALA 2L", "BUC", False))
        Dim row As DataRow = Service.TblSync.Rows(0)
        ' 3.50 × 2 = 7.00, and 7.00 × 19 / 119 = 1.1176 gives 1.12; the quantity is kept with four
        ' decimals.
        Assert.AreEqual("1.12", row("tva"))
        Assert.AreEqual("2.0000", row("cantitate"))
        Assert.AreEqual("F", row("imprimat"))
        Assert.AreEqual("1", row("index"))
    End Sub

End Class

<NonParallelizable>
Public Class EcrRpcTests

    <Test> Public Sub SaleReachesTheServersRegister()
        Dim server As New ECRRPCServer
        server.StartServer()
        Try
            ' The client reaches the server by HTTP on the loopback address, at the port of the
            ' setting nECRServerPort.
            Dim client As New sgECR("http://127.0.0.1:" & Global.POSSync.My.MySettings.Default.nECRServerPort & "/")
            Dim receipts As String = Service.ProgramFolder() & "/ecr_receipts.txt"
            ' Only text appended after this length is searched, so receipts of earlier runs in the
            ' same file do not count.
            Dim before As Integer = If(System.IO.File.Exists(receipts), System.IO.File.ReadAllText(receipts).Length, 0)
            Assert.AreEqual(0, client.SALE("PAINE RPC", 0, 1, 2.5, 2))
            ' 2.5 × 2 = 5.00 on tax level 1, so a cash payment of 5 covers the total and the
            ' register closes the receipt into ecr_receipts.txt.
            Assert.AreEqual(0, client.PAYCASH(5))
            StringAssert.Contains("PAINE RPC", System.IO.File.ReadAllText(receipts).Substring(before))
            Dim d As Date
            Assert.AreEqual(0, client.GET_ECR_DATETIME(True, d))
            Assert.AreEqual(Date.Today, d.Date)
            ' A setting read, written and read again.
            Assert.AreEqual(2, client.NDECPOSNUMDISP)
            client.NDECPOSNUMDISP = 3
            Assert.AreEqual(3, client.NDECPOSNUMDISP)
        Finally
            ' The server is stopped even when an assertion fails, so its port is free for later
            ' tests.
            server.StopServer()
        End Try
    End Sub

End Class
