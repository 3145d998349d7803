' Stand-in for DS788, the digital scale on the serial port of the setting cPORTCANTAR. It is created
' with the port name; ReadWeight returns the weight in kg written (e.g. "1.250") in the text file
' named after the port plus ".txt" (COM1 -> COM1.txt) in the folder of this assembly (Stubs.dll,
' beside POSSync.exe), or 0 when there is no such file (nothing on the scale).

Namespace DS788

    Public Class DS788

        Private cPort As String

        Public Sub New(ByVal cPort As String)
            Me.cPort = cPort
        End Sub

        Public Function ReadWeight() As Double
            Dim cFile As String = Path.Combine(Path.GetDirectoryName(Me.GetType().Assembly.Location), cPort & ".txt")
            If Not File.Exists(cFile) Then Return 0
            Return Val(File.ReadAllText(cFile))
        End Function

    End Class

End Namespace
