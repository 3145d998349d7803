Imports NUnit.Framework
Imports POSSync

' A client till (bECRServer off) prints through the register of a server till over XML-RPC.
<NonParallelizable>
Public Class TwoTillsTests

    ' With the server till down, the client's start (GetPOSSet: CONFIGURE over RPC) fails with the
    ' register's message, so the till does not open its sales screen.
    <Test> Public Sub ClientStartsWithTheServerDown()
        Dim s = Global.POSSync.My.MySettings.Default
        Dim fiscal As Boolean = s.fiscal
        s.fiscal = True
        Service.ECR = New sgECR("http://127.0.0.1:1/")
        Dim ok As Boolean = True
        Dim said As List(Of String) = Dialogs.Answer(Sub() ok = Service.DataCL.GetPOSSet())
        s.fiscal = fiscal
        Assert.IsFalse(ok)
        Assert.AreEqual({" Eroare ECR.CONFIGURE :  Cod : -1"}, said)
    End Sub

End Class
