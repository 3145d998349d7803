''' <summary>
''' Asks how the part of a receipt that the register printed is paid (POSForm.CreateBonFiscal,
''' when the register refuses a line): modalitateAleasa is "1" cash, "2" voucher (CEC) or
''' "3" card.
''' </summary>
Public Class AlegAchitForm
    Inherits System.Windows.Forms.Form

    Public modalitateAleasa As String = "1"

    Friend WithEvents btnNumerar As New Button
    Friend WithEvents btnCEC As New Button
    Friend WithEvents btnCard As New Button

    Public Sub New()
        Me.Text = "Modalitate de plata"
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ControlBox = False
        Me.ClientSize = New Size(340, 90)
        AddButton(btnNumerar, "NUMERAR", "1", 10)
        AddButton(btnCEC, "CEC", "2", 120)
        AddButton(btnCard, "CARD", "3", 230)
    End Sub

    Private Sub AddButton(ByVal btn As Button, ByVal cText As String, ByVal cModalitate As String, ByVal nLeft As Integer)
        btn.Text = cText
        btn.Tag = cModalitate
        btn.SetBounds(nLeft, 15, 100, 60)
        Me.Controls.Add(btn)
    End Sub

    Private Sub Alege_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNumerar.Click, btnCEC.Click, btnCard.Click
        modalitateAleasa = CType(sender, Button).Tag
        Me.Close()
    End Sub

End Class
