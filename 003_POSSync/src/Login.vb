' Handles cashier sign-in for the point-of-sale screen. An on-screen keypad builds the PIN digit
' by digit in the shared Service.Pintest buffer while PIN and PinBox show one asterisk per digit;
' a PIN can also be typed into PinBox and submitted with Enter. LoginOK_Click runs logg, which
' picks the PIN source and calls login to match it against table 4 of DSGlobal and the configured
' unit code. A match records the cashier and opens POSFRM modally. A failure re-enables ServFRM
' menus and closes this form. Both outcomes clear the buffer and both displays.
Imports System.Data.SqlClient
Public Class Login

    ''' <summary>
    ''' Re-enables three ServFRM menu items before closing. FormClosing restores only SetariMenu and
    ''' BonDepunere, so LansareMenu comes back only here and after a failed login.
    ''' </summary>
    Private Sub Logout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logout.Click
        ServFRM.LansareMenu.Enabled = True
        ServFRM.SetariMenu.Enabled = True
        ServFRM.BonDepunere.Enabled = True
        Me.Close()
    End Sub

    Private Sub Login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ServFRM.SetariMenu.Enabled = True
        ServFRM.BonDepunere.Enabled = True
    End Sub

    ''' <summary>
    ''' Each digit handler appends its digit to the shared buffer and one asterisk to the display,
    ''' so the real digits never appear on screen. For example, pressing 4, 7, 1 leaves Pintest as
    ''' "471" and PIN as "***". Enabling LoginOK marks that the buffer, not PinBox, holds the PIN.
    ''' </summary>
    Private Sub _1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _1.Click
        Service.Pintest = Pintest + "1"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _2.Click
        Service.Pintest = Pintest + "2"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _3.Click
        Service.Pintest = Pintest + "3"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _4.Click
        Service.Pintest = Pintest + "4"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _5.Click
        Service.Pintest = Pintest + "5"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _6.Click
        Service.Pintest = Pintest + "6"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _7.Click
        Service.Pintest = Pintest + "7"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _8.Click
        Service.Pintest = Pintest + "8"
        Me.PIN.Text = Me.PIN.Text + "*"

        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _9.Click
        Service.Pintest = Pintest + "9"
        Me.PIN.Text = Me.PIN.Text + "*"

        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    Private Sub _0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _0.Click
        Service.Pintest = Pintest + "0"
        Me.PIN.Text = Me.PIN.Text + "*"
        Me.PinBox.Text = Me.PIN.Text
        Me.LoginOK.Enabled = True
        Me.PinBox.Focus()
    End Sub

    ''' <summary>
    ''' Clear disables LoginOK again, so a later Enter in PinBox reads what is typed there instead
    ''' of the emptied buffer.
    ''' </summary>
    Private Sub _C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _C.Click

        Me.PIN.Text = ""
        Service.Pintest = ""
        Me.PinBox.Text = ""
        Me.LoginOK.Enabled = False
        Me.PinBox.Focus()
    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lookup in login reads DSGlobal, so it is assigned from DSGlobalTemp before any PIN
        ' is checked.
        DSGlobal = DSGlobalTemp
        Service.Pintest = ""
        Me.PIN.Text = "" ' Text = Afisaj PIN
        Me.LoginOK.Enabled = False ' Activare Buton LOGIN
        Me.PinBox.Focus()

    End Sub


    ' Verifica daca utilizatorul cu codul PIN specificat are drept de autentificare in sistem

    Private Sub LoginOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginOK.Click

        ' logg returns False on a wrong PIN, a unit mismatch or an exception. In those cases the
        ' ServFRM menus come back and the form closes, so a retry needs the form opened again.
        If Not logg() Then
            ServFRM.LansareMenu.Enabled = True
            ServFRM.SetariMenu.Enabled = True
            ServFRM.BonDepunere.Enabled = True
            Service.Pintest = ""
            Me.PinBox.Text = "" ' Anulare text pin'
            Me.PIN.Text = ""    ' Reset cod PIN pe afisaj
            Me.Close()
        Else
            Service.Pintest = ""
            Me.PinBox.Text = "" ' Anulare text pin'
            Me.PIN.Text = ""    ' Reset cod PIN pe afisaj
            Me.LoginOK.Enabled = False
            ' Shown modally, so this handler waits here until POSFRM closes. LoginOK stays
            ' disabled and LastCasier keeps the name of the cashier who just signed in.
            POSFRM.ShowDialog()
        End If

    End Sub

    Private Function logg() As Boolean

        ' While the button is disabled (no keypad digit since load, clear or login), the PIN is read
        ' from the PinBox text instead of the keypad buffer.
        If Not Me.LoginOK.Enabled Then Service.Pintest = PinBox.Text

        Try
            ' Pintest is the same shared value filled by the keypad handlers or by the PinBox
            ' fallback above.
            If login(Pintest) Then
                Me.LastCasier.Text = SelectedCasierName ' nume casiera ultimii utilizata
                Return True
            Else
                Service.Pintest = ""
                Me.PinBox.Text = "" ' Anulare text pin'
                Me.PIN.Text = ""    ' Reset cod PIN pe afisaj
                Return False
            End If

        Catch see As Exception
            ' Any exception from the lookup, such as a missing table 4 or column, is shown and
            ' treated as a failed login.
            MsgBox(see.Message, MsgBoxStyle.Critical)
            Service.Pintest = ""    ' Reset cod PIN in variabila globala pintes
            Me.PinBox.Text = "" ' Anulare text pin'
            Me.PIN.Text = ""    ' Reset cod PIN pe afisaj
            Return False
        End Try

    End Function

    Private Function login(ByVal pin As String) As Boolean
        Dim i, NumarinRows As Integer
        Dim Logat As Boolean = False

        ' Table 4 of DSGlobal is read as the cashier list, with PAROLA, unit_cod, pers_name and
        ' casi_cod columns.
        NumarinRows = DSGlobal.Tables(4).Rows.Count

        ' Rows are scanned in order, and the loop stops at the first row whose PAROLA equals the
        ' PIN. If two rows share a PIN, only the first is considered, even when its unit differs.
        For i = 0 To NumarinRows - 1
            If DSGlobal.Tables(4).Rows(i).Item("PAROLA") = pin Then
                ' The PIN alone is not enough: the row's unit_cod must equal the unit set in
                ' My.Settings, or the cashier is refused here.
                If My.Settings.unit_cod = DSGlobal.Tables(4).Rows(i).Item("unit_cod").ToString Then
                    Logat = True
                    SelectedCasierName = DSGlobal.Tables(4).Rows(i).Item("pers_name")
                    SelectedCasier = DSGlobal.Tables(4).Rows(i).Item("casi_cod")

                Else
                    MsgBox("Logarea in sistem nu este permis pentru acest utilizator ...", MsgBoxStyle.Critical)
                    Logat = False
                End If

                Exit For
            End If

            ' Reached only for rows whose PAROLA does not match, so Logat stays False until a
            ' matching row sets it.
            Logat = False
        Next

        ' After a unit mismatch Logat is False, so the incorrect-PIN message follows the refusal
        ' message.
        If Not Logat Then
            MsgBox("Cod PIN incorect !!! ", MsgBoxStyle.Exclamation)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ' A PIN typed on a keyboard ends with Enter, which ENTER's fallback in logg reads.
    Private Sub PinBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PinBox.KeyPress
        ' Typing in PinBox never enables LoginOK, so this Enter path is how a keyboard PIN gets
        ' submitted.
        If e.KeyChar = Chr(Keys.Enter) Then LoginOK_Click(sender, e)
    End Sub

    Private Sub PinBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinBox.TextChanged

    End Sub
End Class
