' Appends timestamped messages to syspos.log in the user's temp folder. Both WriteLog overloads
' open, write, flush and close the file on every call, and share the same size-based reset.
Imports System.IO
Imports DS788
Imports System.Security.Principal
Imports System.Data.SqlClient

#Region "CLASA LOG"
Public Class Log
    Private cTempDir As String = My.Computer.FileSystem.SpecialDirectories.Temp
    Private cLogPath As String = cTempDir & "\" & cLogFileName

    Const cLogFileName As String = "syspos.log"
    ''' <summary>
    ''' 104857600 bytes is 100 MiB.
    ''' </summary>
    Const nMaxLogFileSize As Int32 = 104857600

    Public Sub WriteLog(ByVal cBriviNiaMessage As String, ByVal ex As Exception)
        Dim swLog As StreamWriter

        If Not File.Exists(cLogPath) Then
            swLog = File.CreateText(cLogPath)
        Else
            ' Past the cap the whole log is deleted, and AppendText then starts a new empty file.
            If My.Computer.FileSystem.GetFileInfo(cLogPath).Length > nMaxLogFileSize Then
                File.Delete(cLogPath)
            End If

            swLog = File.AppendText(cLogPath)
        End If

        ' ToShortTimeString gives only the time of day, so lines from different days cannot be
        ' told apart.
        swLog.WriteLine(DateTime.Now.ToShortTimeString & " SMessage=" & cBriviNiaMessage & " Message= " & ex.Message)
        swLog.Flush()
        swLog.Close()
    End Sub

    Public Sub WriteLog(ByVal cBriviNiaMessage As String)
        Dim swLog As StreamWriter

        If Not File.Exists(cLogPath) Then
            swLog = File.CreateText(cLogPath)
        Else
            If My.Computer.FileSystem.GetFileInfo(cLogPath).Length > nMaxLogFileSize Then
                File.Delete(cLogPath)
            End If

            swLog = File.AppendText(cLogPath)
        End If

        swLog.WriteLine(DateTime.Now.ToShortTimeString & " SMessage=" & cBriviNiaMessage)
        swLog.Flush()
        swLog.Close()
    End Sub
End Class
#End Region
