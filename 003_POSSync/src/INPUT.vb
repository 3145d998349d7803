' Numeric keypad dialog that collects a quantity as text in NewCantitate and leaves the result in
' newCant when it closes. Digit, dot and clear buttons edit the text box. OK or Enter turns the
' text into the final newCant and closes the form. A "%" in the text turns on masking, and OK
' turns it off again.
#Region "COD ARTICOL"
Partial Public Class INPUT

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each digit button appends to newCant and the text box alike, then refocuses the box so
    ''' keyboard typing continues. OK reads the text box, not newCant.
    ''' </summary>
    Private Sub _1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _1.Click
        newCant = newCant & "1"
        NewCantitate.Text = NewCantitate.Text & "1"
        NewCantitate.Focus()
    End Sub

    Private Sub _2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _2.Click
        newCant = newCant & "2"
        NewCantitate.Text = NewCantitate.Text & "2"
        NewCantitate.Focus()
    End Sub

    Private Sub _3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _3.Click
        newCant = newCant & "3"
        NewCantitate.Text = NewCantitate.Text & "3"
        NewCantitate.Focus()
    End Sub

    Private Sub _4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _4.Click
        newCant = newCant & "4"
        NewCantitate.Text = NewCantitate.Text & "4"
        NewCantitate.Focus()
    End Sub

    Private Sub _5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _5.Click
        newCant = newCant & "5"
        NewCantitate.Text = NewCantitate.Text & "5"
        NewCantitate.Focus()
    End Sub

    Private Sub _6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _6.Click
        newCant = newCant & "6"
        NewCantitate.Text = NewCantitate.Text & "6"
        NewCantitate.Focus()
    End Sub

    Private Sub _7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _7.Click
        newCant = newCant & "7"
        NewCantitate.Text = NewCantitate.Text & "7"
        NewCantitate.Focus()
    End Sub

    Private Sub _8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _8.Click
        newCant = newCant & "8"
        NewCantitate.Text = NewCantitate.Text & "8"
        NewCantitate.Focus()
    End Sub

    Private Sub _9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _9.Click
        newCant = newCant & "9"
        NewCantitate.Text = NewCantitate.Text & "9"
        NewCantitate.Focus()
    End Sub

    Private Sub _0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _0.Click
        newCant = newCant & "0"
        NewCantitate.Text = NewCantitate.Text & "0"
        NewCantitate.Focus()
    End Sub

    ''' <summary>
    ''' The final value is always taken from the box text, so edits made directly in the box count
    ''' too.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        newCant = NewCantitate.Text
        ' MinValue as PasswordChar switches masking off again.
        NewCantitate.PasswordChar = System.Char.MinValue
        newCant = newCant.Replace("%", "")
        newCant = newCant.Replace("?", "")
        ' Val reads the leading number, so "%" becomes "" and then "1", "abc" also gives "1", and
        ' "2.5" stays "2.5"; a quantity of zero is never returned.
        If Val(newCant) = 0 Then
            newCant = "1"
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the buffer and the display together so they stay in step.
    ''' </summary>
    Private Sub _C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _C.Click
        newCant = ""
        NewCantitate.Text = ""
        NewCantitate.Focus()
    End Sub

    ''' <summary>
    ''' Enter reads the entry as OK does.
    ''' </summary>
    Private Sub NewCantitate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NewCantitate.KeyPress
        ' Enter goes through OK_Click, so it also closes the form.
        If e.KeyChar = Chr(Keys.Enter) Then
            OK_Click(sender, e)
        End If
        NewCantitate.Focus()
    End Sub

    Private Sub INPUT_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NewCantitate.Focus()
    End Sub

    ''' <summary>
    ''' Starts each showing with an empty entry.
    ''' </summary>
    Private Sub INPUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        newCant = ""
        NewCantitate.Text = ""
        NewCantitate.Focus()
    End Sub

    ''' <summary>
    ''' Allows at most one decimal point: if the text already has a dot, nothing is appended.
    ''' </summary>
    Private Sub _pont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _pont.Click

        Dim i As Integer
        Dim flag As Boolean = False
        Try
            For i = 0 To Len(NewCantitate.Text)

                If NewCantitate.Text.Chars(i).ToString = "." Then
                    flag = True
                End If

            Next
        Catch ex As Exception

        End Try

        If flag = True Then
            Exit Sub
        End If

        NewCantitate.Text = NewCantitate.Text & "."
    End Sub

    ''' <summary>
    ''' Masking stays on for the rest of the entry, even if the "%" is later deleted; only OK resets
    ''' it.
    ''' </summary>
    Private Sub NewCantitate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCantitate.TextChanged
        If NewCantitate.Text.Contains("%") Then
            NewCantitate.PasswordChar = "*"
        End If
    End Sub
End Class
#End Region
