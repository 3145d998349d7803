Imports NUnit.Framework
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' The program finds its own folder relative to "/", so it runs with "/" as its working directory.
' Every test starts from the same settings: import and export folders of its own.
<SetUpFixture>
Public Class Setup

    Public Shared Folder As String

    <OneTimeSetUp> Public Sub StartInRoot()
        Directory.SetCurrentDirectory("/")
        Folder = Path.Combine(Path.GetTempPath(), "possync-tests-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Folder & "/import")
        Directory.CreateDirectory(Folder & "/export")
        Dim s = Global.POSSync.My.MySettings.Default
        s.import_path = Folder & "/import"
        s.export_path = Folder & "/export"
    End Sub

    <OneTimeTearDown> Public Sub RemoveFolder()
        Directory.Delete(Folder, True)
    End Sub

End Class

' Answers the dialogs that the program opens while an action runs: each message box is closed and
' its text kept; any other modal form is handed to onForm, which answers it.
Public Class Dialogs

    Public Shared Function Answer(ByVal action As Action, Optional ByVal onForm As Action(Of Form) = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                   If Not f.Modal Then Continue For
                                   Dim text As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                   If text IsNot Nothing Then
                                       said.Add(text.GetValue(f))
                                       f.Close()
                                   ElseIf onForm IsNot Nothing Then
                                       onForm(f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return said
    End Function

End Class
