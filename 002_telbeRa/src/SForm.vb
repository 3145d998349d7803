''' <summary>
''' Borderless-style base form with no title-bar buttons, icon or taskbar entry, opened centered on
''' screen.
''' </summary>
Public Class SForm
    Inherits System.Windows.Forms.Form
    
    Public Sub New()
        MinimizeBox = False
        MaximizeBox = False
        ShowIcon = False
        ShowInTaskbar = False
        ControlBox = False
        BackColor = Color.SlateGray
        StartPosition = FormStartPosition.CenterScreen

    End Sub

End Class
