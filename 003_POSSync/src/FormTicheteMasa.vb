' Lets the user build up an amount from up to 20 value buttons, each tied to one row of tblTMasa,
' and shows the running sum and what is left of totalPeBon. Load captions the buttons from the
' table, disables those without a nonzero value, and seeds valoareCantitate with each row's value
' and a zero count. Every value-button click goes through buttonClick, which calls
' calcValoareCantitate to set that row's count, redraw the button and recompute sumaValorilor over
' all rows. sumaValorilor is the state every step reads and rewrites, so the order Load, then
' clicks, matters for the remainder.
Imports telbeRa

Public Class FormTicheteMasa

    ''' <summary>
    ''' Per table row: column 0 holds the row's value, column 1 how many of it are counted. Only 1x1
    ''' until Load resizes it to the table.
    ''' </summary>
    Public valoareCantitate(,) As Double = New Double(0, 0) {}
    ''' <summary>
    ''' Number (1 to 20) of the last value button pressed; 0 means none since the form was last
    ''' activated.
    ''' </summary>
    Public butonApasat As Integer = 0
    ''' <summary>
    ''' Captured from the current culture when the form is created; its NumberDecimalDigits sets how
    ''' sums and remainders are rounded.
    ''' </summary>
    Public regionalSettings As System.Globalization.NumberFormatInfo = System.Globalization.NumberFormatInfo.CurrentInfo


    Private Sub FormTicheteMasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SCalculator1.setareTip(False, True, False)
        SCalculator1.isDotButtonEnabled(False, True)
        SCalculator1.isOKButtonEnabled(False, True)

        Dim i As Int32
        Dim aux As String = ""
        ' Cleared here so the checkbox path in calcValoareCantitate first measures the remainder
        ' against the full totalPeBon.
        sumaValorilor = 0

        ' The upper bound is inclusive, so there are Rows.Count+1 rows of 3 columns, for example 5
        ' table rows give indexes 0 to 5. An empty table still gets one row, and every button is
        ' then disabled below.
        ReDim valoareCantitate(0 To tblTMasa.Rows.Count, 2)

        ' Always runs over the 20 buttons, not the rows. Rows past the 20th get no button and no
        ' stored value, so their entries stay 0 and add nothing to the sum.
        For i = 1 To 20
            ' The control is later found by this Name through Me.Controls, which needs each
            ' SButtonN to be a direct child of the form.
            aux = "SButton" & (i.ToString)
            If i <= tblTMasa.Rows.Count Then
                ' The first caption is the cell's plain ToString; calcValoareCantitate replaces it
                ' with the padded, two-decimal format on the first click.
                Select Case i - 1
                    Case 0
                        SButton1.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 1
                        SButton2.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 2
                        SButton3.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 3
                        SButton4.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 4
                        SButton5.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 5
                        SButton6.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 6
                        SButton7.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 7
                        SButton8.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 8
                        SButton9.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 9
                        SButton10.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 10
                        SButton11.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 11
                        SButton12.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 12
                        SButton13.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 13
                        SButton14.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 14
                        SButton15.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 15
                        SButton16.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 16
                        SButton17.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 17
                        SButton18.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 18
                        SButton19.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                    Case 19
                        SButton20.setTextOneLine(tblTMasa.Rows(i - 1).Item(0).ToString, Color.Red, 12)
                End Select
                ' The cell is an Object, so this comparison is late-bound. Only rows with a
                ' nonzero value keep an enabled button, which keeps the division in
                ' calcValoareCantitate off a zero value.
                If tblTMasa.Rows(i - 1).Item(0) <> 0 Then
                    Me.Controls(aux).BackColor = Color.SkyBlue
                    valoareCantitate(i - 1, 0) = tblTMasa.Rows(i - 1).Item(0)
                    valoareCantitate(i - 1, 1) = 0
                Else
                    Me.Controls(aux).Enabled = False
                End If
            Else
                ' Disabling buttons that have no row means a click never passes a buttonNr above
                ' Rows.Count, so indexing valoareCantitate stays in range.
                Me.Controls(aux).Enabled = False
            End If
        Next


    End Sub

    Private Sub SButton21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SButton21.Click
        ' The calculator's own SButton13_Click handler runs first, while this form is still open,
        ' and only then is the form closed.
        SCalculator1.SButton13_Click(sender, e)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handler shared by all 20 value buttons. SLabel1 shows the new sum and SLabel2 what is left
    ''' of totalPeBon.
    ''' </summary>
    Sub buttonClick(ByVal buttonNr As Integer)
        butonApasat = buttonNr
        sumaValorilor = calcValoareCantitate(butonApasat)
        SLabel1.setTextNumber(sumaValorilor)
        ' Rounded to the culture's decimal digits with banker's rounding, for example totalPeBon
        ' 50 and sum 45.6 with 2 digits give 4.4; the result goes negative once the sum passes
        ' totalPeBon.
        SLabel2.setTextNumber(System.Math.Round((totalPeBon - sumaValorilor), regionalSettings.NumberDecimalDigits, MidpointRounding.ToEven))
        ' Reset only after calcValoareCantitate has read numarPeCalculator; resetting earlier
        ' would drop the number the user entered.
        SCalculator1.reset()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Sets one row's count, redraws its button and returns the new sum of value times count over
    ''' all rows. It has no As clause, so the sum comes back as Object and is converted where
    ''' buttonClick assigns it.
    ''' </summary>
    Function calcValoareCantitate(ByVal buttonNr As Integer)
        Dim aux As String = ""
        Dim i As Integer
        Dim rest As String

        ' With SCheckBox1 ticked the count grows by as many whole units as fit into what remains;
        ' otherwise the calculator's number replaces it.
        If SCheckBox1.Checked = True Then
            ' Uses sumaValorilor from before this call, so this row's existing count is already
            ' subtracted. Example: totalPeBon 47.30, sum 20, value 9.50 give 27.30, and
            ' Floor(27.30 / 9.50) = 2 is added to the count.
            Dim aux2 As Double = System.Math.Round((totalPeBon - sumaValorilor), 2)
            ' When nothing remains or the sum already passes totalPeBon, the count is left as it
            ' was.
            If aux2 > 0 Then
                Dim cantitate As Double = Math.Floor(aux2 / valoareCantitate(buttonNr - 1, 0))
                valoareCantitate(buttonNr - 1, 1) += cantitate
                SCalculator1.updSLabel(valoareCantitate(buttonNr - 1, 1))
            End If
            ' The checkbox acts once; the next click falls back to the calculator number unless it
            ' is ticked again.
            SCheckBox1.Checked = False
        Else
            ' The number overwrites the count rather than adding to it, so entering 0 clears the
            ' row.
            valoareCantitate(buttonNr - 1, 1) = SCalculator1.numarPeCalculator
        End If

        aux = ""
        aux = "SButton" & (buttonNr.ToString)

        ' Builds a format with as many integer zeros as the rounded value has characters. Example:
        ' 9.5 rounds (to even) to 10, two characters, 10^2 = 100, "100" minus its first digit is
        ' "00", so the format is "00.00" and 9.5 shows as "09.50"; a value of 7 gives "0.00" and
        ' "7.00".
        Dim baza As Double = 10
        Dim zero As Double = System.Math.Round(valoareCantitate(buttonNr - 1, 0), 0, MidpointRounding.ToEven)
        Dim output As Double = Math.Pow(baza, zero.ToString.Length)
        rest = output.ToString.Substring(1) + ".00"

        ' Same mapping from index to button as in Load. A nonzero count shows the formatted value
        ' on top and the count under it; a zero count shows the value alone.
        Select Case buttonNr - 1
            Case 0
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton1.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton1.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 1
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton2.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton2.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 2
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton3.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton3.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 3
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton4.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton4.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 4
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton5.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton5.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 5
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton6.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton6.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 6
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton7.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton7.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 7
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton8.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton8.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 8
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton9.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton9.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 9
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton10.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton10.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 10
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton11.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton11.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 11
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton12.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton12.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 12
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton13.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton13.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 13
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton14.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton14.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 14
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton15.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton15.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 15
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton16.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton16.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 16
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton17.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton17.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 17
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton18.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton18.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 18
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton19.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton19.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
            Case 19
                If valoareCantitate(buttonNr - 1, 1) <> 0 Then
                    SButton20.setTextTwoLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), valoareCantitate(buttonNr - 1, 1).ToString(), Color.Red, 12)
                Else
                    SButton20.setTextOneLine(valoareCantitate(buttonNr - 1, 0).ToString(rest), Color.Red, 12)
                End If
        End Select

        ' Aqua marks a row that has a count, and SkyBlue returns it to the colour Load gave it.
        If valoareCantitate(buttonNr - 1, 1) <> 0 Then
            Me.Controls(aux).BackColor = Color.Aqua
        Else
            Me.Controls(aux).BackColor = Color.SkyBlue
        End If

        i = 0
        sumaValorilor = 0

        ' Each product is rounded before it is added. Example: 9.50 x 2 = 19 and 12.30 x 3 = 36.90
        ' give 55.90. Rows past the 20th and zero-value rows add 0.
        For i = 1 To tblTMasa.Rows.Count
            sumaValorilor = sumaValorilor + System.Math.Round((valoareCantitate(i - 1, 0) * valoareCantitate(i - 1, 1)), regionalSettings.NumberDecimalDigits, MidpointRounding.ToEven)
        Next
        Return sumaValorilor
    End Function

    Private Sub SButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton1.Click
        buttonClick(1)
    End Sub

    Private Sub SButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton2.Click
        buttonClick(2)
    End Sub

    Private Sub SButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton3.Click
        buttonClick(3)
    End Sub

    Private Sub SButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton4.Click
        buttonClick(4)
    End Sub

    Private Sub SButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton5.Click
        buttonClick(5)
    End Sub

    Private Sub SButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton6.Click
        buttonClick(6)
    End Sub

    Private Sub SButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton7.Click
        buttonClick(7)
    End Sub

    Private Sub SButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton8.Click
        buttonClick(8)
    End Sub

    Private Sub SButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton9.Click
        buttonClick(9)
    End Sub

    Private Sub SButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton10.Click
        buttonClick(10)
    End Sub

    Private Sub SButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton11.Click
        buttonClick(11)
    End Sub

    Private Sub SButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton12.Click
        buttonClick(12)
    End Sub

    Private Sub SButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton13.Click
        buttonClick(13)
    End Sub

    Private Sub SButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton14.Click
        buttonClick(14)
    End Sub

    Private Sub SButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton15.Click
        buttonClick(15)
    End Sub

    Private Sub SButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton16.Click
        buttonClick(16)
    End Sub

    Private Sub SButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton17.Click
        buttonClick(17)
    End Sub

    Private Sub SButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton18.Click
        buttonClick(18)
    End Sub

    Private Sub SButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton19.Click
        buttonClick(19)
    End Sub

    Private Sub SButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton20.Click
        buttonClick(20)
    End Sub

    ''' <summary>
    ''' Runs each time the form becomes the active window, including right after the first Load, so
    ''' the labels always start empty.
    ''' </summary>
    Private Sub FormTicheteMasa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Only the shown totals are cleared here. The counts in valoareCantitate and their sum in
        ' sumaValorilor are kept, and the next button press recomputes the sum from them.
        butonApasat = 0
        SLabel1.Text = ""
        SLabel2.Text = ""
        SCalculator1.reset()
    End Sub

    ''' <summary>
    ''' Unticking when the calculator gains focus means a number typed there is taken as the count
    ''' by the next button press, not as the checkbox fill.
    ''' </summary>
    Private Sub SCalculator1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SCalculator1.Enter
        SCheckBox1.Checked = False
    End Sub

    Private Sub SLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SLabel1.Click
    End Sub
End Class
