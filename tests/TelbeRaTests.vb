Imports System.Windows.Forms
Imports NUnit.Framework
Imports telbeRa

''' <summary>
''' Pins en-US so the expected text uses comma grouping and a period as the decimal mark.
''' </summary>
<SetCulture("en-US")>
Public Class TelbeRaTests

    <Test> Public Sub SetTextNumberGroups()
        Dim l As New SLabel()
        ' setTextNumber returns the parsed value and writes its grouped form into Text.
        Assert.AreEqual(1234567.0, l.setTextNumber("1234567"))
        Assert.AreEqual("1,234,567", l.Text)
        Assert.AreEqual(-12345.6, l.setTextNumber("-12345.6"))
        Assert.AreEqual("-12,345.6", l.Text)
        ' A digit past the culture's two decimals is dropped before grouping.
        Assert.AreEqual(12345.67, l.setTextNumber("12345.678"))
        Assert.AreEqual("12,345.67", l.Text)
    End Sub

    <Test> Public Sub CalculatorKeys()
        Dim f As New Form()
        Dim c As New SCalculator()
        f.Controls.Add(c)
        f.Show()
        c.setareTip(False, True, False)
        ' Types 1234.5; going by the result, SButton6 enters 4 and SButton11 the decimal point.
        For Each k In {"SButton1", "SButton2", "SButton3", "SButton6", "SButton11", "SButton5"}
            CType(c.Controls(k), Button).PerformClick()
        Next
        Assert.AreEqual("1,234.5", c.Controls("SLabel1").Text)
        Assert.AreEqual(1234.5, c.numarPeCalculator)
        ' Two presses of SButton10 remove the last two characters, the 5 and the point, leaving
        ' 1,234.
        CType(c.Controls("SButton10"), Button).PerformClick()
        CType(c.Controls("SButton10"), Button).PerformClick()
        Assert.AreEqual("1,234", c.Controls("SLabel1").Text)
        ' A typed trailing zero stays: the 5 past the two decimals is dropped, not put in its place.
        For Each k In {"SButton11", "SButton1", "SButton12", "SButton5"}
            CType(c.Controls(k), Button).PerformClick()
        Next
        Assert.AreEqual("1,234.10", c.Controls("SLabel1").Text)
        ' The value reads 1234.1 even though the label keeps the typed zero.
        Assert.AreEqual(1234.1, c.numarPeCalculator)
        f.Close()
    End Sub

    <Test> Public Sub KeypadOpensWithKeys()
        Dim f As New SCalculatorForm()
        f.Show()
        ' Showing the keypad form builds thirteen buttons and one label.
        Assert.AreEqual(13, f.Controls.OfType(Of SButton).Count())
        Assert.AreEqual(1, f.Controls.OfType(Of SLabel).Count())
        f.Close()
    End Sub

End Class
