Imports NUnit.Framework

' The program finds its own folder relative to "/", so it runs with "/" as its working directory.
<SetUpFixture>
Public Class Setup
    <OneTimeSetUp> Public Sub StartInRoot()
        System.IO.Directory.SetCurrentDirectory("/")
    End Sub
End Class
