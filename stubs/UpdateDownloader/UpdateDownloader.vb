' Stand-in for UpdateDownloader.exe, the updater that the settings window's update button starts
' with the program's version as its argument. It appends the date and that version as one line to
' UpdateDownloader.log beside itself, and exits.

Module UpdateDownloader

    Sub Main(ByVal args() As String)
        File.AppendAllText(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "UpdateDownloader.log"), _
                           Now.ToString("dd.MM.yyyy HH:mm:ss") & "  " & String.Join(" ", args) & Environment.NewLine)
    End Sub

End Module
