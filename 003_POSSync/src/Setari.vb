' Settings form for the POS sync program: it picks import/export folders, a printer and a COM
' port, pulls data from the server, exports receipt files, initializes the fiscal device, saves
' settings and starts the updater. It works mostly through shared objects it does not own: the
' main form ServFRM, the helper DataCL, My.Settings, oConfigSettings and ECR. Import runs in a set
' order: copy the files into the import folder, then build DSGlobalTemp from that folder. Every
' way of closing this form goes through FormClosing, which shows ServFRM again.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Drawing.Printing
Public Class Setari


    ''' <summary>
    ''' Gives the main form's settings and deposit menu items back before closing; the close then
    ''' shows ServFRM through FormClosing.
    ''' </summary>
    Private Sub btnSalvSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ServFRM.SetariMenu.Enabled = True
        ServFRM.BonDepunere.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same as the save button above; nothing is written to settings here.
    ''' </summary>
    Private Sub btnExitNoSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ServFRM.SetariMenu.Enabled = True
        ServFRM.BonDepunere.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The import box text is read by the import menu handler as the folder to transfer into and
    ''' build from.
    ''' </summary>
    Private Sub btnBrowseIMPDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseIMPDir.Click
        ' aici vom apela formularul de browsing prin care vom 
        ' selecta locatia unde se gasesc stocate datele ...
        If Me.dlgBrowse.ShowDialog() = DialogResult.OK Then
            ' daca selectia se reduce la CANCEL nu vom afisa num_cale
            Me.tboxImportPath.Text = dlgBrowse.SelectedPath
        End If

    End Sub
    ''' <summary>
    ''' The export menu handler reads My.Settings.export_path directly, not this box.
    ''' </summary>
    Private Sub btnBrowseExpDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseEXPDir.Click
        ' aici vom apela formularul de browsing prin care vom 
        ' selecta locatia unde se gasesc stocate datele ...
        If Me.dlgBrowse.ShowDialog() = DialogResult.OK Then
            ' daca selectia se reduce la CANCEL nu vom afisa num_cale
            Me.tboxExportPath.Text = dlgBrowse.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' The sync icon stays visible for the transfer and the dataset build, and is hidden only once
    ''' both have run.
    ''' </summary>
    Private Sub ImportareDateDeLaServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportareDateDeLaServerToolStripMenuItem.Click
        ' aici va trebui apelata transferarea fisierului 
        ' de date de la server ... 
        ServFRM.SyncIcon.Visible = True

        Try
            ' The trimmed cas_cod setting is passed along with the import folder.
            DataCL.GlobalTransfer(tboxImportPath.Text.Trim, My.Settings.cas_cod.Trim)
            ' aici am realizat copierea tuturor fisierelor in aceeasi locatie ...
            ' daca aceasta este posibila ...
        Catch ex As Exception
            ' If the automatic transfer fails, the user is shown the error and then asked to pick
            ' the data file by hand.
            MsgBox(" Transferul fisierului de date a esuat !! " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Eroare la transferare date ... ")
            ' aici se trece la selectare manuala de fisier ... copiere 
            ' care se face prin deschiderea FDialog 
            dlgOpenFile.ShowDialog()
            Try
                ' Any failure of the manual copy is ignored, including a cancelled dialog.
                DataCL.FileTransfer(dlgOpenFile.FileName, tboxImportPath.Text.Trim)
            Catch exo As Exception
            End Try
        End Try

        ' This runs even when both transfers failed, so it builds from whatever is already in the
        ' import folder.
        Try
            ' aici apelam generarea starilor sistem
            If DataCL.BuildDataSet(tboxImportPath.Text.Trim, DSGlobalTemp) Then
            End If
        Catch exxx As Exception
            MsgBox(" Crearea fisierelor de date a esuat !! " & exxx.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, " Eroare la creare fisiere ... ")
        End Try
        ServFRM.SyncIcon.Visible = False
    End Sub

    ''' <summary>
    ''' Copies every *.bon file from the configured export folder into a folder the user picks,
    ''' overwriting files of the same name.
    ''' </summary>
    Private Sub ExportareDatePentruServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportareDatePentruServerToolStripMenuItem.Click
        Dim myPath As String
        Dim totalFiles As Integer = 0
        Dim myFile() As String = Nothing
        Dim i As Integer = 0
        Dim myNewFileTarget As String
        totalFiles = 0

        If dlgFolder.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        myPath = dlgFolder.SelectedPath
        ' aici difera importul fata de export
        myFile = System.IO.Directory.GetFiles(My.Settings.export_path, "*.bon")
        ' totalFiles is 0 here, so this is the length of dimension 0, the number of files found.
        totalFiles = myFile.GetLength(totalFiles)
        ' copiam in mod fortat toate fisierele
        For i = 0 To totalFiles - 1
            ' Cuts the export folder prefix from each path, e.g. export_path "C:\exp\" trims to
            ' "C:\exp" (6 chars), so "C:\exp\a.bon" gives "\a.bon".
            myNewFileTarget = myFile(i).Substring(My.Settings.export_path.Trim.TrimEnd("\"c).Length, myFile(i).Length - My.Settings.export_path.Trim.TrimEnd("\"c).Length)
            ' Drops the first character and puts back a backslash, so the result always starts
            ' with "\" before it is appended to the chosen folder.
            myNewFileTarget = "\" & myNewFileTarget.Substring(1, myNewFileTarget.Length - 1)
            ' A copy already in the target folder is overwritten.
            System.IO.File.Copy(myFile(i), myPath & myNewFileTarget, True)
        Next

        Dim path As String
        ' CodeBase is a file URI, so the directory comes back as "file:\..." and the six-character
        ' prefix is cut off next.
        path = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)
        path = path.Substring(6)

        ' Makes the program folder the starting folder the next time the dialog opens.
        dlgFolder.SelectedPath = path

    End Sub

    Private Sub btnAutoInit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAutoInit.Click

        Dim mypath As String

        dlgOpenFile.ShowDialog()
        Try
            ' An exception from InitPOS only clears GlobalDebug; the steps below still run.
            DataCL.InitPOS()
        Catch exinit As Exception : GlobalDebug = "" : End Try
        ServFRM.MyICON.Visible = True

        ' Same prefix stripping as in the export handler, so the CSV logs are read from the
        ' program folder.
        mypath = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)
        mypath = mypath.Substring(6)

        ' activam logul sync-uri

        TblSync = DataCL.CSV_TO_TABLE(mypath & "\sync.csv", ";")

        ' activam logul bonuri
        TblBon = DataCL.CSV_TO_TABLE(mypath & "\bon.csv", ";")

        ' ServFRM is shown whether or not the device settings load; only POS_OK records the
        ' outcome.
        If DataCL.GetPOSSet() Then
            POS_OK = True
            ServFRM.Show()
        Else
            POS_OK = False
            MsgBox("Initializarea Aparatului de Marcat Fiscal a esuat ...")
            ServFRM.Show()
        End If

    End Sub

    Private Sub btnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvare.Click
        ' salveaza setarile in config file
        My.Settings.Save()
        ' Both stores are saved before the application quits, so the changes take effect on the
        ' next start.
        oConfigSettings.SaveSettings()
        MsgBox(" Aplicatia va fi inchis pentru aplicarea modificarilor ! ", MsgBoxStyle.Information)
        ' The RPC server is stopped only when ECR is that server type.
        If TypeOf ECR Is ECRRPCServer Then
            If Not IsNothing(ECR) Then DirectCast(ECR, ECRRPCServer).StopServer()
        End If
        Application.Exit()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Skipped once ServFRM is disposed, e.g. when Application.Exit is already tearing forms down.
    ''' </summary>
    Private Sub Setari_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not ServFRM.IsDisposed Then ServFRM.Show()
    End Sub

    Private Sub Setari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myDoc As PrintDocument = New PrintDocument()
        Dim myDefaultPrinter As String = myDoc.PrinterSettings.PrinterName

        ' "none" is always the first entry, so no printer can be chosen.
        PrintersCombo.Items.Add("none")
        For Each sPrinter As String In PrinterSettings.InstalledPrinters
            PrintersCombo.Items.Add(sPrinter)
        Next
        ' If the saved name is not in the list the selection stays empty; a match raises
        ' SelectedIndexChanged, which writes the same value back.
        PrintersCombo.SelectedItem = My.Settings.disppath

        'Actualizare versiune
        txtVersiune.Text = getVersion()
        For i As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            cbbCOMPorts.Items.Add(My.Computer.Ports.SerialPortNames(i))
        Next
        cbbCOMPorts.SelectedItem = My.Settings.cPORTCANTAR

        ' The server address box is enabled only when this POS is not in ECR server mode.
        txtServerECR.Enabled = Not My.Settings.bECRServer

    End Sub

    Private Sub PrintersCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintersCombo.SelectedIndexChanged
        ' Changed in memory at once; it is written to disk only by the save button.
        My.Settings.disppath = PrintersCombo.SelectedItem.ToString
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        STcForm.ShowDialog()
    End Sub

    Private Sub chkServer_CheckedChanged(sender As Object, e As EventArgs) Handles chkServer.CheckedChanged
        ' Together with ImpLinie's handler this keeps the rule that ImpLinie is checked only while
        ' chkServer is checked.
        txtServerECR.Enabled = Not chkServer.Checked
        If Not chkServer.Checked Then
            ImpLinie.Checked = False
            chkServer.Checked = False
        End If
    End Sub

    Private Sub ImpLinie_CheckedChanged(sender As Object, e As EventArgs) Handles ImpLinie.CheckedChanged
        If (ImpLinie.Checked) Then
            ' Checking ImpLinie turns chkServer on, whose handler then disables the server address
            ' box.
            chkServer.Checked = True
            ImpLinie.Checked = True
        End If
    End Sub

    Private Sub btnActualizare_Click(sender As Object, e As EventArgs) Handles btnActualizare.Click
        Try
            ' The downloader is looked up in the current working directory, which need not be the
            ' program folder.
            Dim updateDownloaderPath As String = IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "UpdateDownloader.exe")
            If (IO.File.Exists(updateDownloaderPath)) Then
                ' do nothing
            Else
                MsgBox("Fisierul " & updateDownloaderPath & " nu poate fi gasit!")
                Return
            End If

            Dim curentVersion As String = getVersion()
            If String.IsNullOrEmpty(curentVersion) Then
                MsgBox("Eroare in determinarea versiunii programului!")
                Return
            End If
            Dim updaterInfo As New ProcessStartInfo
            updaterInfo.FileName = updateDownloaderPath
            ' The current version is the only argument the downloader receives.
            updaterInfo.Arguments = curentVersion

            System.Diagnostics.Process.Start(updaterInfo)
            ' The program quits right after starting the downloader and does not wait for it.
            Application.Exit()
        Catch ex As Exception
            MsgBox("Eroare in executarea actualizarii!")
        End Try
    End Sub

End Class
