''' <summary>
''' Numeric keypad form with a display label, digit, point, C and OK keys.
''' </summary>
Public Class Class1

    Public Sub New()
        MyBase.New()
    End Sub

End Class
