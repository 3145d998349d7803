''' <summary>
''' Button subclass drawn flat with a 2-pixel border, a lavender background that turns coral while
''' pressed, and centred bold generic sans-serif text at 26 points by default. The setTextOneLine
''' and setTextTwoLine overloads each build a new bold font at the requested point size, store it in
''' briviniaFont, apply it, and set the caption. The color overloads also set ForeColor.
''' </summary>
Public Class SButton
    Inherits System.Windows.Forms.Button
    Public briviniaFont As Font
    Sub New()
        ' Size is fixed at 57 by 58 pixels when the button is created, before any text is set.
        Width = 57
        Height = 58
        Me.FlatStyle = Windows.Forms.FlatStyle.Flat
        Me.FlatAppearance.BorderSize = 2
        Me.BackColor = Color.Lavender
        Me.FlatAppearance.MouseDownBackColor = Color.Coral
        ' Kept in briviniaFont so callers can read the font last applied.
        briviniaFont = New Font(FontFamily.GenericSansSerif, 26, FontStyle.Bold, GraphicsUnit.Point)
        Me.Font = briviniaFont
        Me.TextAlign = ContentAlignment.MiddleCenter

    End Sub
    Public Function setTextOneLine(ByVal deTiparit As String, ByVal fontSize As Integer)

        ' Every call replaces briviniaFont with a fresh Font, so its size is always the fontSize
        ' given here, in points.
        briviniaFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Bold, GraphicsUnit.Point)
        Me.Font = briviniaFont
        Me.Text = deTiparit
        ' The result is always True, returned as Object because the function has no As clause.
        Return True

    End Function

    Public Function setTextOneLine(ByVal deTiparit As String, ByVal sColor As Color, ByVal fontSize As Integer)

        briviniaFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Bold, GraphicsUnit.Point)
        Me.Font = briviniaFont
        Me.Text = deTiparit
        Me.ForeColor = sColor
        Return True

    End Function

    Public Function setTextTwoLine(ByVal lineOne As String, ByVal lineTwo As String, _
        ByVal fontSize As Integer)

        briviniaFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Bold, GraphicsUnit.Point)
        Me.Font = briviniaFont
        ' The two lines are joined by Chr(13), a lone carriage return, so "7" and "8" become "7" &
        ' vbCr & "8".
        Me.Text = lineOne & Chr(13) & lineTwo
        Return True

    End Function

    Public Function setTextTwoLine(ByVal lineOne As String, ByVal lineTwo As String, _
        ByVal sColor As Color, ByVal fontSize As Integer)

        briviniaFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Bold, GraphicsUnit.Point)
        Me.Font = briviniaFont
        Me.Text = lineOne & Chr(13) & lineTwo
        Me.ForeColor = sColor
        Return True

    End Function

End Class
