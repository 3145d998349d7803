' Stand-in for drvdispl, the customer display driver that CustomerDisplay calls. LISTARE shows two
' lines on the display named by its third argument (the setting disppath): it overwrites the text
' file of that name plus ".txt" with the two lines. A plain name is taken in the folder of this
' assembly (Stubs.dll, beside POSSync.exe); a name that holds a full path keeps its own folder.

Namespace drvdispl

    Public Class drvdispl

        Public Sub LISTARE(ByVal cLine1 As String, ByVal cLine2 As String, ByVal cDisplay As String)
            File.WriteAllLines(Path.Combine(Path.GetDirectoryName(Me.GetType().Assembly.Location), cDisplay & ".txt"), New String() {cLine1, cLine2})
        End Sub

    End Class

End Namespace
