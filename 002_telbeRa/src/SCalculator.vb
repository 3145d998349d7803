' On-screen keypad control that builds a typed entry in stringNumar from digit, decimal-separator
' and backspace buttons, and shows it in SLabel1. In numeric mode each edit goes through
' SLabel1.setTextNumber, which returns the parsed value stored in numarPeCalculator; in any other
' mode the raw text is shown. Before every edit the label font is rebuilt at 12 or 24 points from
' the current text length, and the replaced font is disposed. setareTip picks the mode, while
' reset and updSLabel load a value from outside and repaint.
Partial Public Class SCalculator
    Public calculatorText As Boolean = True
    Public calculatorNumeric As Boolean = False
    Public calculatorGramaj As Boolean = False
    Public numarPeCalculator As Double = 0
    Public stringNumar As String = ""
    ''' <summary>
    ''' Font object currently given to SLabel1; each edit creates a new one and disposes the
    ''' previous one.
    ''' </summary>
    Public briviniaFont As Font

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Accepts only combinations with exactly one flag set; anything else, such as (True, True,
    ''' False), is ignored and the current mode stays.
    ''' </summary>
    Public Sub setareTip(ByVal isText As Boolean, ByVal isNumeric As Boolean, ByVal isGramaj As Boolean)
        If (isText And Not isNumeric And Not isGramaj) Or (Not isText And isNumeric And Not isGramaj) Or (Not isText And Not isNumeric And isGramaj) Then
            calculatorText = isText
            calculatorNumeric = isNumeric
            calculatorGramaj = isGramaj
        End If
    End Sub

    Private Sub SButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton1.Click
        buttonClick(1, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton2.Click
        buttonClick(2, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton3.Click
        buttonClick(3, numarPeCalculator, stringNumar)
    End Sub

    ''' <summary>
    ''' Digit values are not in button-number order: SButton4 and SButton6 give 6 and 4, SButton7
    ''' and SButton9 give 9 and 7.
    ''' </summary>
    Private Sub SButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton6.Click
        buttonClick(4, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton5.Click
        buttonClick(5, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton4.Click
        buttonClick(6, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton9.Click
        buttonClick(7, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton8.Click
        buttonClick(8, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton7.Click
        buttonClick(9, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton12.Click
        buttonClick(0, numarPeCalculator, stringNumar)
    End Sub

    Private Sub SButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton11.Click
        Dim newChar As Char = ""
        ' The separator comes from the current culture, so the entry matches what setTextNumber
        ' and Double.ToString produce.
        newChar = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        ' At most one separator is allowed in the entry; a second press does nothing.
        If stringNumar.IndexOf(newChar) = -1 Then
            Dim fontVechi As Font = briviniaFont
            ' The length test uses the label text from before this edit, so more than 12
            ' characters switches to the smaller font.
            If SLabel1.Text.Length > 12 Then
                briviniaFont = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold, GraphicsUnit.Point)
            Else
                briviniaFont = New Font(FontFamily.GenericSansSerif, 24, FontStyle.Bold, GraphicsUnit.Point)
            End If
            SLabel1.Font = briviniaFont
            ' The old font is disposed only after the label holds the new one, so the label never
            ' refers to a disposed font.
            If fontVechi IsNot Nothing AndAlso fontVechi IsNot SLabel1.Font Then fontVechi.Dispose()
            stringNumar &= newChar.ToString
            If calculatorNumeric = True Then
                numarPeCalculator = SLabel1.setTextNumber(stringNumar)
                ' When the formatted value has lost the separator, it is added back so typing can
                ' continue; for example "5." parses to 5 and the entry is set back to "5.".
                If numarPeCalculator.ToString.IndexOf(newChar.ToString) = -1 Then
                    stringNumar = numarPeCalculator.ToString & newChar.ToString
                Else
                    ' A zero value keeps the typed text, so an entry like "0." is not replaced.
                    If numarPeCalculator <> 0 Then
                        stringNumar = numarPeCalculator.ToString
                    End If
                End If
            Else
                SLabel1.Text = stringNumar
            End If
        End If
    End Sub

    Private Sub SButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton10.Click
        If stringNumar.Length > 0 Then
            Dim fontVechi As Font = briviniaFont
            If SLabel1.Text.Length > 12 Then
                briviniaFont = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold, GraphicsUnit.Point)
            Else
                briviniaFont = New Font(FontFamily.GenericSansSerif, 24, FontStyle.Bold, GraphicsUnit.Point)
            End If
            SLabel1.Font = briviniaFont
            If fontVechi IsNot Nothing AndAlso fontVechi IsNot SLabel1.Font Then fontVechi.Dispose()
            ' Removes the last character; removing the only character leaves an empty entry.
            stringNumar = stringNumar.Substring(0, stringNumar.Length - 1)
            If calculatorNumeric = True Then
                numarPeCalculator = SLabel1.setTextNumber(stringNumar)
                ' The entry is replaced by the label's text only for a nonzero value with a
                ' fractional part; whole values and zero keep the typed text, such as "3.".
                If numarPeCalculator <> 0 And (Math.Round(numarPeCalculator, MidpointRounding.ToEven) <> numarPeCalculator) Then
                    stringNumar = SLabel1.Text
                End If
            Else
                SLabel1.Text = stringNumar
            End If
        End If
    End Sub

    Public Sub SButton13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SButton10.Click

    End Sub

    ''' <summary>
    ''' Appends one digit to the entry and returns it; an entry of exactly "0" is replaced rather
    ''' than extended, so "0" plus 5 gives "5", while "12" plus 5 gives "125".
    ''' </summary>
    Public Function buttonClick(ByVal numar As Integer, ByVal numarNumar As Double, ByVal numarText As String)
        Dim fontVechi As Font = briviniaFont
        If SLabel1.Text.Length > 12 Then
            briviniaFont = New Font(FontFamily.GenericSansSerif, 12, FontStyle.Bold, GraphicsUnit.Point)
        Else
            briviniaFont = New Font(FontFamily.GenericSansSerif, 24, FontStyle.Bold, GraphicsUnit.Point)
        End If
        SLabel1.Font = briviniaFont
        If fontVechi IsNot Nothing AndAlso fontVechi IsNot SLabel1.Font Then fontVechi.Dispose()
        If stringNumar <> "0" Then
            stringNumar &= numar.ToString
        Else
            stringNumar = numar.ToString
        End If
        If calculatorNumeric = True Then
            numarPeCalculator = SLabel1.setTextNumber(stringNumar)
            ' A fractional entry is rebuilt from the label, which keeps a typed trailing zero
            ' ("5.10") and drops a digit past the culture's decimals; setTextNumber skips the
            ' thousands separators the label holds.
            If numarPeCalculator <> 0 And (Math.Round(numarPeCalculator, MidpointRounding.ToEven) <> numarPeCalculator) Then
                stringNumar = SLabel1.Text
            End If
        Else
            SLabel1.Text = stringNumar
        End If
        Return stringNumar
    End Function

    ''' <summary>
    ''' Sets both the enabled state and the visibility of the separator button, for example to hide
    ''' it for whole-number input.
    ''' </summary>
    Public Sub isDotButtonEnabled(ByVal isEnabled As Boolean, ByVal isVisible As Boolean)
        SButton11.Enabled = isEnabled
        SButton11.Visible = isVisible
    End Sub

    Public Sub isOKButtonEnabled(ByVal isEnabled As Boolean, ByVal isVisible As Boolean)
        SButton13.Enabled = isEnabled
        SButton13.Visible = isVisible
    End Sub

    ''' <summary>
    ''' The entry is set to "0" so that the next digit replaces it instead of being appended.
    ''' </summary>
    Public Sub reset()
        numarPeCalculator = 0
        stringNumar = "0"
        SLabel1.setTextNumber(stringNumar)
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The entry is rebuilt from the parsed value, not from SText, so later edits continue from the
    ''' value's current-culture ToString form.
    ''' </summary>
    Public Sub updSLabel(ByVal SText As String)
        numarPeCalculator = SLabel1.setTextNumber(SText)
        stringNumar = numarPeCalculator.ToString
        Me.Refresh()
    End Sub
End Class
