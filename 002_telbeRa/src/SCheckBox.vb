''' <summary>
''' Checkbox drawn as a flat, fixed 57 by 58 square toggle button with a lavender background that
''' turns coral while pressed, showing centered text in a 26-point bold sans-serif font.
''' </summary>
Public Class SCheckBox
    Inherits System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Holds the same font instance assigned to Font in the constructor.
    ''' </summary>
    Public briviniaFont As System.Drawing.Font

    Public Sub New()
        MyBase.New()
        MyBase.Appearance = Windows.Forms.Appearance.Button
        MyBase.AutoSize = False
        MyBase.Width = 57
        MyBase.Height = 58
        MyBase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        MyBase.FlatAppearance.BorderSize = 2
        MyBase.BackColor = Color.Lavender
        MyBase.FlatAppearance.MouseDownBackColor = Color.Coral
        Me.briviniaFont = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 26, FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        MyBase.Font = briviniaFont
        MyBase.TextAlign = ContentAlignment.MiddleCenter

    End Sub

End Class
