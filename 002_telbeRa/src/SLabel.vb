''' <summary>
''' Fixed-size white display label whose setTextNumber takes a typed digit string, regroups its
''' thousands for the current culture, shows the result and returns its numeric value. The group
''' separator is taken as a comma when the culture's currency decimal separator is a period,
''' otherwise as a period.
''' </summary>
Public Class SLabel
    Inherits System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        MyBase.AutoSize = False
        MyBase.Width = 232
        MyBase.Height = 44
        MyBase.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 24, FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        MyBase.TextAlign = ContentAlignment.BottomRight
        MyBase.BackColor = Color.White
        MyBase.Text = ""
        MyBase.BorderStyle = BorderStyle.Fixed3D
    End Sub

    
    ''' <summary>
    ''' Returns 0 for an empty string or a lone decimal separator, otherwise the value parsed after
    ''' group separators are removed.
    ''' </summary>
    Public Function setTextNumber(ByVal sText As String)
        Dim NumberFormatInfo As System.Globalization.NumberFormatInfo = System.Globalization.NumberFormatInfo.CurrentInfo
        Dim numberOfDecimals As Integer = 0
        Dim numberBeforeTheDecimal As Integer = 0
        Dim decimalSeparator As Char = NumberFormatInfo.CurrencyDecimalSeparator

        Dim separadorMiles As Char
        ' Existing group separators are stripped first so regrouping always starts from bare
        ' digits.
        If decimalSeparator.ToString = "." Then
            sText = sText.Replace(",", "")
            separadorMiles = ","
        Else
            sText = sText.Replace(".", "")
            separadorMiles = "."
        End If
        Dim Number As Double

        If sText.Contains(decimalSeparator) Then
            numberOfDecimals = NumberFormatInfo.NumberDecimalDigits()
            numberBeforeTheDecimal = Convert.ToInt32(Math.Truncate(Number))
            Dim numberOfDecDigits As Integer = sText.Substring(sText.IndexOf(decimalSeparator) + 1).Length
            If sText <> decimalSeparator.ToString() Then
                Number = Convert.ToDouble(sText)
            End If
            ' With more decimals than the culture allows, only the last character is dropped, e.g.
            ' 3.456 with two allowed digits becomes 3.45, and the method returns early with that
            ' value.
            If numberOfDecDigits > numberOfDecimals Then
                sText = sText.Substring(0, sText.Length - 1)
                numberOfDecDigits -= 1
                Number = Convert.ToDouble(sText)
                If sText.Length - (sText.IndexOf("-") + 1) - numberOfDecDigits > 4 Then
                    Dim i As Integer
                    ' Insertion starts four characters left of the decimal separator and steps
                    ' left by three, stopping past any leading minus; with a period decimal,
                    ' 12345.6 gets a comma after index 1, giving 12,345.6.
                    For i = sText.Length - 4 - (numberOfDecDigits + 1) To sText.IndexOf("-") + 1 Step -3
                        sText = sText.Substring(0, i + 1) + separadorMiles + sText.Substring(i + 1)
                    Next

                End If
                Me.Text = sText
                Return Number
            Else
                If sText.Length - (sText.IndexOf("-") + 1) - numberOfDecDigits > 4 Then
                    Dim i As Integer
                    For i = sText.Length - 4 - (numberOfDecDigits + 1) To sText.IndexOf("-") + 1 Step -3
                        sText = sText.Substring(0, i + 1) + separadorMiles + sText.Substring(i + 1)
                    Next
                End If
            End If
        Else
            If sText.Length - (sText.IndexOf("-") + 1) > 3 Then
                Dim i As Integer
                ' Without decimals, 1234 starts at index 0 and becomes 1,234, while -1234 starts
                ' after the minus and becomes -1,234.
                For i = sText.Length - numberOfDecimals - 4 To sText.IndexOf("-") + 1 Step -3
                    sText = sText.Substring(0, i + 1) + separadorMiles + sText.Substring(i + 1)
                Next

            End If
        End If
        Me.Text = sText

        If sText.Length = 0 Or sText = decimalSeparator.ToString() Then
            Number = 0
        Else
            sText = sText.Replace(separadorMiles.ToString(), "")
            Number = Convert.ToDouble(sText)
        End If
        Return Number
    End Function
End Class
