''' <summary>
''' Its constructor runs MyBase.New before InitializeComponent, so base setup finishes first.
''' </summary>
Public Class SCalculatorForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
