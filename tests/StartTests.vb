Imports NUnit.Framework
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Windows.Forms
Imports POSSync

' The start, login, sync and send of POSSync with its server (the agent server stand-in, run here
' on a free loopback port over a copy of its tables), the settings window and the service window,
' each run as the tray menu, the timers, the TCP commands and the buttons run them. The tests go in
' their order: each takes the program as the one before left it, as a user would.
<NonParallelizable, Order(1)>
Public Class StartTests

    ''' <summary>
    ''' The program reads this same default settings instance, so assigning to S here changes what
    ''' the program sees at once.
    ''' </summary>
    Private ReadOnly S As Global.POSSync.My.MySettings = Global.POSSync.My.MySettings.Default
    ''' <summary>
    ''' Four folders up from the folder of the test binaries; the server script and its tables are
    ''' found under it.
    ''' </summary>
    Private ReadOnly Repo As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../.."))
    ''' <summary>
    ''' Each setting's value as it was before these tests changed it; StopServer puts them all back.
    ''' </summary>
    Private ReadOnly Kept As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Field initializers run before OneTimeSetUp, so this holds every user.config and its text
    ''' from before anything here saved settings.
    ''' </summary>
    Private ReadOnly Configs As Dictionary(Of String, String) = UserConfigs()
    ''' <summary>
    ''' Folder of the server's own copy of the tables; the server is also given it for what it
    ''' receives, read later under "received".
    ''' </summary>
    Private data As String
    Private port As Integer
    Private server As Process

    <OneTimeSetUp> Public Sub StartServer()
        ' Kept must be filled before the assignments at the end of this method overwrite the
        ' values.
        For Each v As System.Configuration.SettingsPropertyValue In S.PropertyValues
            Kept(v.Name) = v.PropertyValue
        Next
        data = Path.Combine(Setup.Folder, "server")
        Directory.CreateDirectory(data & "/tables")
        ' Copies are taken so that SetPrice edits never touch the tables under the repository.
        For Each f As String In Directory.GetFiles(Repo & "/stubs/agent_server/tables")
            File.Copy(f, data & "/tables/" & Path.GetFileName(f))
        Next
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        ' Port 0 asks the system for any free loopback port; its number is read and the listener
        ' stopped, so the server can bind that port.
        free.Start() : port = CType(free.LocalEndpoint, IPEndPoint).Port : free.Stop()
        RunServer()
        ' Points the program at the local server, so every sync and send in these tests goes to
        ' it.
        S.WSDL = "http://127.0.0.1:" & port & "/agentapi/AgentApi.WSDL"
        ' The values the later tests rely on; SendPostsEachReceipt sets depOnline True only around
        ' its worker run, and SettingsLinePrinting puts bImpType back to False.
        S.Online = True : S.depOnline = False : S.fiscal = False : S.tcexist = False : S.bImpType = False
        ' 5050 is the port that the teardown and later tests check with Listens to see whether the
        ' ECR listener still runs.
        S.bECRServer = True : S.nECRServerPort = "5050" : S.cas_cod = "2" : S.unit_cod = "19" : S.refresh = "1"
    End Sub

    <OneTimeTearDown> Public Sub StopServer()
        ' Tests stop and restart the server, so it may already have ended; it is killed only when
        ' still running.
        If Not server.HasExited Then server.Kill()
        ' The listener is stopped only if one of that type still answers on 5050, since the
        ' closing tests already stop it.
        If TypeOf Service.ECR Is ECRRPCServer AndAlso Listens(5050) Then DirectCast(Service.ECR, ECRRPCServer).StopServer()
        ' Save wrote the settings of this test run: the files are put back as they were, and the
        ' program's My.Application, which the start used, does not save them again at the end.
        For Each f As String In UserConfigs().Keys
            ' A file that existed at the start gets its first text back; one that appeared during
            ' the run is deleted.
            If Configs.ContainsKey(f) Then File.WriteAllText(f, Configs(f)) Else File.Delete(f)
        Next
        For Each name As String In Kept.Keys
            S(name) = Kept(name)
        Next
        ' Without this, the program's application object would write the settings again at exit,
        ' undoing the restored files.
        Global.POSSync.My.MyProject.Application.SaveMySettingsOnExit = False
    End Sub

    Private Sub RunServer()
        ' The script path and data folder are quoted, so paths with spaces reach python3 as single
        ' arguments; the port is the one found free above.
        server = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}/stubs/agent_server/agent_server.py"" {1} ""{2}""", Repo, port, data)) With {.UseShellExecute = False})
        ' Returns only once the server accepts connections, within Wait's 20-second limit;
        ' otherwise the test fails here.
        Wait(Function() Listens(port))
    End Sub

    Private Sub StopAgent()
        server.Kill()
        ' Waiting for the exit makes sure the port is closed before the next step expects the
        ' server to be unreachable.
        server.WaitForExit()
    End Sub

    ''' <summary>
    ''' Looks exactly two folder levels under LocalApplicationData for user.config; files at other
    ''' depths are not found, and a missing folder gives an empty dictionary.
    ''' </summary>
    Private Shared Function UserConfigs() As Dictionary(Of String, String)
        Dim found As New Dictionary(Of String, String)
        Dim share As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If Directory.Exists(share) Then
            For Each d As String In Directory.GetDirectories(share)
                For Each d2 As String In Directory.GetDirectories(d)
                    For Each f As String In Directory.GetFiles(d2, "user.config")
                        found(f) = File.ReadAllText(f)
                    Next
                Next
            Next
        End If
        Return found
    End Function

    Private Shared Function Listens(ByVal p As Integer) As Boolean
        Try
            ' A refused connection throws SocketException, giving False; on success the client is
            ' disposed at once, so the probe leaves no open connection.
            Using c As New TcpClient("127.0.0.1", p)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    ' Lets the program work (its workers hand their work to this thread) until done.
    Private Shared Sub Wait(ByVal done As Func(Of Boolean))
        ' Each pass pumps this thread's messages, so BeginInvoke calls and worker completion
        ' handlers can run; it gives up after 20 seconds.
        Dim limit As Date = Now.AddSeconds(20)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' done is asked once more, so a timeout fails the test instead of letting it go on with
        ' unfinished work.
        Assert.IsTrue(done())
    End Sub

    ' The price of product 101 in the server's tables, and in a data set of the program.
    Private Sub SetPrice(ByVal price As String)
        Dim f As String = data & "/tables/crmstoc.csv"
        ' Only the line of product 101 changes: its sixth field (index 5) is replaced. For
        ' example, "101;a;b;c;d;3.50" becomes "101;a;b;c;d;3.75" with price "3.75". Other lines
        ' are written back unchanged.
        File.WriteAllLines(f, File.ReadAllLines(f).Select(Function(l) If(l.StartsWith("101;"), String.Join(";", l.Split(";"c).Select(Function(v, n) If(n = 5, price, v))), l)))
    End Sub

    Private Shared Function Price(ByVal ds As DataSet) As Double
        ' Table 2 of the data set holds the products; the first row with code 101 is read, and Val
        ' parses "3.75" as 3.75 whatever the culture. With no such row, indexing (0) throws.
        Return Val(ds.Tables(2).Select("msto_cod = '101'")(0)("pret_a"))
    End Function

    ' One TCP command to the till (port 13000) and its answer.
    Private Shared Function Ask(ByVal c As TcpClient, ByVal cmd As String) As String
        Dim b(99) As Byte
        ' ASCII uses one byte per character, so cmd.Length is also the byte count.
        c.GetStream.Write(System.Text.Encoding.ASCII.GetBytes(cmd), 0, cmd.Length)
        ' A single Read into 100 bytes: the answer must arrive in one piece and fit the buffer, as
        ' "OK" and "BUSY" do.
        Return System.Text.Encoding.ASCII.GetString(b, 0, c.GetStream.Read(b, 0, b.Length))
    End Function

    ' The start as MyApplication runs it before the service window loads.
    Private Shared Function Start() As List(Of String)
        Dim app As Global.POSSync.My.MyApplication = Global.POSSync.My.MyProject.Application
        ' The private startup handler is called by reflection with a null sender and null event
        ' arguments, inside Dialogs.Answer, so the texts of the message boxes it shows come back
        ' as the result.
        Return Dialogs.Answer(Sub() app.GetType.GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, {Nothing, Nothing}))
    End Function

    ' A PIN typed on the login keypad, then ENTER. The sales screen that opens is activated, as a
    ' window manager does, its cashier read, and closed (a logout); then thenTyped, when given, is
    ' typed on a keyboard at the same PIN window, then Enter; then the login is closed too.
    Private Shared Function Login(ByVal pin As String, ByRef cashier As String, Optional ByVal thenTyped As String = Nothing) As List(Of String)
        ' typed marks that the PIN was already entered in the PIN window now open, so later timer
        ' ticks do not enter it again.
        Dim typed As Boolean = False
        ' keyboard is set for the second round only: the PIN then goes into PinBox followed by
        ' Enter, instead of keypad clicks.
        Dim keyboard As Boolean = False
        ' name stays Nothing until a sales screen opens; once set, the next PIN window seen is
        ' just closed.
        Dim name As String = Nothing
        Dim said As List(Of String) = Dialogs.Answer(Sub() Service.LoginFRM.ShowDialog(),
            Sub(f)
                If f Is Service.POSFRM Then
                    ' OnActivated is raised by hand, as when the window gets focus, before the
                    ' cashier label is read.
                    f.GetType.GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                    name = Service.POSFRM.lblUtilizator.Text
                    f.Close()
                    If thenTyped IsNot Nothing Then
                        ' The second round starts over: the new PIN, keyboard entry, and typed and
                        ' name cleared, so the PIN window still open is answered again.
                        pin = thenTyped : thenTyped = Nothing : keyboard = True : typed = False : name = Nothing
                    End If
                ElseIf name IsNot Nothing Then
                    f.Close()
                ElseIf Not typed Then
                    typed = True
                    ' The typing is posted to the form, so the Tick handler returns first; a sales
                    ' screen that the typing opens is then found by a later tick.
                    f.BeginInvoke(Sub()
                                      If keyboard Then
                                          Service.LoginFRM.PinBox.Text = pin
                                          ' ChrW(13) is the Enter key; OnKeyPress is raised on
                                          ' PinBox as a keystroke would raise it.
                                          GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Service.LoginFRM.PinBox, {New KeyPressEventArgs(ChrW(13))})
                                          ' After Enter, name is still Nothing only when no sales
                                          ' screen opened, so the PIN window is closed here to end
                                          ' the round.
                                          If name Is Nothing Then f.Close()
                                          Return
                                      End If
                                      For Each c As Char In pin
                                          ' Each digit clicks the keypad button named "_" plus
                                          ' that digit; for example, "2222" clicks _2 four times.
                                          CType(f.Controls.Find("_" & c, True)(0), Button).PerformClick()
                                      Next
                                      Service.LoginFRM.LoginOK.PerformClick()
                                  End Sub)
                End If
            End Sub)
        ' Nothing when no sales screen ever opened, as with a refused PIN.
        cashier = name
        Return said
    End Function

    ' The settings window, from the tray menu or opened alone; work runs in it as one of its own
    ' messages (so that the dialogs it opens can be answered by onOther), then it is closed; an
    ' exception of the work is thrown here.
    Private Shared Function InSettings(ByVal work As Action, Optional ByVal onOther As Action(Of Form) = Nothing, Optional ByVal viaMenu As Boolean = True) As List(Of String)
        Dim started As Boolean = False
        Dim failed As Exception = Nothing
        ' The window is taken once, before it opens, and the test compares every modal form
        ' against it.
        Dim window As Setari = Service.SetariFRM
        Dim said As List(Of String) = Dialogs.Answer(Sub()
                                  ' viaMenu runs the tray menu item; otherwise the window is shown
                                  ' on its own with ShowDialog.
                                  If viaMenu Then Service.ServFRM.SetariMenu.PerformClick() Else window.ShowDialog()
                              End Sub,
            Sub(f)
                If f IsNot window Then
                    If onOther IsNot Nothing Then onOther(f)
                ElseIf Not started Then
                    started = True
                    f.BeginInvoke(Sub()
                                      Try
                                          work()
                                      Catch ex As Exception
                                          ' The exception is kept, not left inside the window's
                                          ' loop, and thrown after the loop ends, so the test sees
                                          ' it as its own failure.
                                          failed = ex
                                      End Try
                                      ' The work may end the program and dispose the window
                                      ' itself; Close is called only on a window that still
                                      ' exists.
                                      If Not window.IsDisposed Then window.Close()
                                  End Sub)
                End If
            End Sub)
        If failed IsNot Nothing Then Throw failed
        Return said
    End Function

    ' Mono's file and folder dialogs: the path typed as the file name (when given), then a button.
    Private Shared Sub Choose(ByVal f As Form, ByVal path As String, ByVal button As String)
        Dim all As List(Of Control) = AllControls(f)
        ' The first combo box with DropDown style is the editable one that takes typed text; First
        ' throws if a dialog has none.
        If path IsNot Nothing Then all.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        ' The button text must match exactly, for example "Open", "OK" or "Cancel".
        all.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each k As Control In c.Controls
            all.Add(k)
            ' Depth first: each control comes before its children, so controls nested at any depth
            ' are searched.
            all.AddRange(AllControls(k))
        Next
        Return all
    End Function

    ' Save, update and Iesire end the program: Application.Exit closed and disposed its open forms
    ' and left the quit message for a main loop, which is taken here.
    Private Shared Sub Restart()
        ' The tests reach the windows through Service's fields, so these must point at new,
        ' undisposed windows before the next test.
        Service.ServFRM = New serviceform
        Service.SetariFRM = New Setari
        Application.DoEvents()
    End Sub

    <Test, Order(1)> Public Sub StartTakesTheServersTablesAndAsksForThePin()
        ' The import folder is emptied first, so the checks below prove that the start fetched
        ' every one of these files again.
        For Each f As String In Directory.GetFiles(S.import_path)
            File.Delete(f)
        Next
        Assert.IsEmpty(Start())
        For Each t As String In {"global.sgf", "crmstocbarcod.csv", "crmstocata.csv", "crmstoc.csv", "crclienti.csv", "crCasier.csv", "crfidelcard.csv"}
            FileAssert.Exists(S.import_path & "/" & t)
        Next
        ' 3.5 is product 101's price in the copied tables, since no SetPrice has run yet.
        Assert.AreEqual(3.5, Price(Service.DSGlobal))
        Assert.IsTrue(Service.POS_OK)
        Dim asked As Form = Nothing
        Dialogs.Answer(Sub() Service.ServFRM.Show(),
            Sub(f)
                ' Showing the service window opens the PIN window as a modal dialog; it is
                ' recorded, then closed unanswered.
                asked = f
                f.Close()
            End Sub)
        Assert.AreSame(Service.LoginFRM, asked)
        Assert.IsTrue(Service.ServFRM.MyICON.Visible)
    End Sub

    <Test, Order(2)> Public Sub StartWithTheServerDownKeepsTheLastTables()
        StopAgent()
        DirectCast(Service.ECR, ECRRPCServer).StopServer()
        Dim said As List(Of String) = Start()
        ' The server is started again before the checks, so a failed check does not leave the
        ' later tests without it.
        RunServer()
        Assert.AreEqual(1, said.Count)
        StringAssert.StartsWith("Operatia de sincronizare a esuat.", said(0))
        ' One message about the failed sync, yet the price is still 3.5: the tables from the first
        ' start are used.
        Assert.AreEqual(3.5, Price(Service.DSGlobal))
        Assert.IsTrue(Service.POS_OK)
    End Sub

    <Test, Order(3)> Public Sub LoginOpensTheSalesScreenOnlyForACashierOfThisUnit()
        Dim cashier As String = Nothing
        ' PIN 2222 logs in "DAN MARIN"; the next call then types 1111 on the keyboard at the same
        ' PIN window and gets "ANA POPA".
        Assert.IsEmpty(Login("2222", cashier))
        Assert.AreEqual("DAN MARIN", cashier)
        Assert.IsEmpty(Login("2222", cashier, "1111"))
        Assert.AreEqual("ANA POPA", cashier)
        Assert.AreEqual({"Cod PIN incorect !!! "}, Login("9999", cashier).ToArray)
        Assert.IsNull(cashier)
        ' 3333 gives the not-allowed message first and then the wrong-PIN one; cashier stays null,
        ' since no sales screen opened.
        Assert.AreEqual({"Logarea in sistem nu este permis pentru acest utilizator ...", "Cod PIN incorect !!! "}, Login("3333", cashier).ToArray)
        Assert.IsNull(cashier)
    End Sub

    <Test, Order(4)> Public Sub SyncBringsTheServersPricesFromTheMenuTheTimerAndTcp()
        Dim w As serviceform = Service.ServFRM
        SetPrice("3.75")
        ' The menu sync returns with no message, and its price is in place as soon as the click
        ' returns.
        Assert.IsEmpty(Dialogs.Answer(Sub() w.SincronizareMenu.PerformClick()))
        Assert.AreEqual(3.75, Price(Service.DSGlobal))
        SetPrice("4.00")
        ' The timer's path is run directly through the worker; Wait pumps messages until it
        ' finishes.
        w.SyncWorker.RunWorkerAsync()
        Wait(Function() Not w.SyncWorker.IsBusy)
        Assert.AreEqual(4.0, Price(Service.DSGlobal))
        SetPrice("4.25")
        Using c As New TcpClient("127.0.0.1", 13000)
            ' The first SYNC is answered OK; the sync it starts cannot finish while this thread
            ' blocks in Ask.
            Assert.AreEqual("OK", Ask(c, "SYNC"))
            ' The sync waits for this thread, which waits for the answer.
            Assert.AreEqual("BUSY", Ask(c, "SYNC"))
        End Using
        ' Only now are messages pumped, so the sync started over TCP finishes and brings 4.25.
        Wait(Function() Not w.SyncWorker.IsBusy)
        Assert.AreEqual(4.25, Price(Service.DSGlobal))
        Assert.AreEqual(" Stare :  CONECTAT LA SERVER ", Service.POSFRM.Stare.Text)
    End Sub

    <Test, Order(5)> Public Sub SendPostsEachReceiptAndFilesTheConfirmedOnes()
        Dim w As serviceform = Service.ServFRM
        ' Month and day have no zero padding, so each may be a single digit in the folder name.
        Dim dated As String = S.export_path & "/" & Now.Year & "." & Now.Month & "." & Now.Day
        File.WriteAllText(S.export_path & "/a.bon", "1;bon a")
        ' An empty receipt file: the last check shows that its empty text is never among what the
        ' server received.
        File.WriteAllText(S.export_path & "/gol.bon", "")
        Assert.IsEmpty(Dialogs.Answer(Sub() w.BonDepunere.PerformClick()))
        File.WriteAllText(S.export_path & "/b.bon", "2;bon b")
        ' depOnline is True only for this one worker run and is set back to False right after.
        S.depOnline = True
        w.SendWorker.RunWorkerAsync()
        Wait(Function() Not w.SendWorker.IsBusy)
        S.depOnline = False
        File.WriteAllText(S.export_path & "/c.bon", "3;bon c")
        Using c As New TcpClient("127.0.0.1", 13000)
            Assert.AreEqual("OK", Ask(c, "SEND"))
        End Using
        ' The wait also needs c.bon filed, since the OK answer can come before the send has run.
        Wait(Function() Not w.SendWorker.IsBusy AndAlso File.Exists(dated & "/c.bon"))
        ' No .bon file is left in the export folder, the empty one included.
        Assert.IsEmpty(Directory.GetFiles(S.export_path, "*.bon"))
        Assert.AreEqual("2;bon b", File.ReadAllText(dated & "/b.bon"))
        FileAssert.Exists(dated & "/a.bon")
        ' Another test run may have left more receipts, so the check is for a subset of what the
        ' server wrote under "received".
        Dim received As String() = Directory.GetFiles(data & "/received").Select(Function(f) File.ReadAllText(f)).ToArray
        CollectionAssert.IsSubsetOf({"1;bon a", "2;bon b", "3;bon c"}, received)
        CollectionAssert.DoesNotContain(received, "")
    End Sub

    <Test, Order(6)> Public Sub SettingsImportFromTheServerOrElseFromAFile()
        ' The current import file, which holds 4.25 from the last sync, is kept as the file to
        ' import once the server is down.
        File.Copy(S.import_path & "/global.sgf", Setup.Folder & "/copie.sgf", True)
        SetPrice("5.00")
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.ImportareDateDeLaServerToolStripMenuItem.PerformClick()))
        ' The server import puts 5.0 in the temporary data set.
        Assert.AreEqual(5.0, Price(Service.DSGlobalTemp))
        StopAgent()
        Dim said As List(Of String) = InSettings(Sub() Service.SetariFRM.ImportareDateDeLaServerToolStripMenuItem.PerformClick(),
                                                 Sub(f) Choose(f, Setup.Folder & "/copie.sgf", "Open"))
        RunServer()
        Assert.AreEqual(2, said.Count)
        StringAssert.StartsWith("Operatia de sincronizare a esuat.", said(0))
        StringAssert.StartsWith(" Transferul fisierului de date a esuat !! ", said(1))
        ' Two messages, and 4.25 again: the price in the copied file, not the server's 5.0.
        Assert.AreEqual(4.25, Price(Service.DSGlobalTemp))
    End Sub

    <Test, Order(7)> Public Sub SettingsExportTheReceiptsToAChosenFolder()
        Dim stick As String = Directory.CreateDirectory(Setup.Folder & "/stick").FullName
        File.WriteAllText(S.export_path & "/x.bon", "9;bon x")
        ' The folder dialog starts at the chosen folder, so answering "OK" without typing picks
        ' it.
        Service.SetariFRM.dlgFolder.SelectedPath = stick
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.ExportareDatePentruServerToolStripMenuItem.PerformClick(), Sub(f) Choose(f, Nothing, "OK")))
        Assert.AreEqual("9;bon x", File.ReadAllText(stick & "/x.bon"))
        ' Exporting copies: the receipt also stays in the export folder.
        FileAssert.Exists(S.export_path & "/x.bon")
        ' Again, over the copy there; then cancelled, which copies nothing.
        File.WriteAllText(S.export_path & "/x.bon", "9;bon y")
        Service.SetariFRM.dlgFolder.SelectedPath = stick
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.ExportareDatePentruServerToolStripMenuItem.PerformClick(), Sub(f) Choose(f, Nothing, "OK")))
        Assert.AreEqual("9;bon y", File.ReadAllText(stick & "/x.bon"))
        File.WriteAllText(S.export_path & "/x.bon", "9;bon z")
        Service.SetariFRM.dlgFolder.SelectedPath = stick
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.ExportareDatePentruServerToolStripMenuItem.PerformClick(), Sub(f) Choose(f, Nothing, "Cancel")))
        ' After "Cancel" the copy still reads "9;bon y", not "9;bon z".
        Assert.AreEqual("9;bon y", File.ReadAllText(stick & "/x.bon"))
    End Sub

    <Test, Order(8)> Public Sub SettingsAutoInitLoadsTheServersTablesAgain()
        SetPrice("5.50")
        ' POS_OK is cleared first, so the check below shows that the auto init sets it again.
        Service.POS_OK = False
        ' The folder dialog it opens is cancelled, yet the tables are loaded from the server: 5.5
        ' below.
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.btnAutoInit.PerformClick(), Sub(f) Choose(f, Nothing, "Cancel")))
        Assert.AreEqual(5.5, Price(Service.DSGlobalTemp))
        Assert.IsTrue(Service.POS_OK)
        Assert.IsTrue(Service.ServFRM.MyICON.Visible)
    End Sub

    <Test, Order(9)> Public Sub SettingsOpenTheDispenserSettings()
        Dim product As String = Nothing
        Assert.IsEmpty(InSettings(Sub() Service.SetariFRM.Button1.PerformClick(),
            Sub(f)
                ' The dispenser settings window opens as a modal form; its first product field
                ' reads "01".
                product = Service.STcForm.PRGPROD1.Text
                f.Close()
            End Sub))
        Assert.AreEqual("01", product)
    End Sub

    <Test, Order(10)> Public Sub SettingsLinePrintingNeedsTheServerMode()
        Dim seen As New List(Of Boolean)
        InSettings(Sub()
                       Dim f As Setari = Service.SetariFRM
                       f.ImpLinie.Checked = True
                       f.chkServer.Checked = False
                       ' Unchecking chkServer cleared ImpLinie and enabled txtServerECR: the first
                       ' two values, False and True.
                       seen.AddRange({f.ImpLinie.Checked, f.txtServerECR.Enabled})
                       f.ImpLinie.Checked = True
                       ' Checking ImpLinie again checked chkServer and disabled txtServerECR: True
                       ' and False, so the full list reads False, True, True, False.
                       seen.AddRange({f.chkServer.Checked, f.txtServerECR.Enabled})
                   End Sub)
        Assert.AreEqual({False, True, True, False}, seen)
        Assert.IsTrue(S.bImpType And S.bECRServer)
        ' bImpType goes back to its starting False for the tests after this one.
        S.bImpType = False
    End Sub

    <Test, Order(11)> Public Sub SettingsUpdateStartsTheUpdaterWithTheVersion()
        ' From "/" the updater is not found; the message names the path it looked for.
        Assert.AreEqual({"Fisierul /UpdateDownloader.exe nu poate fi gasit!"}, InSettings(Sub() Service.SetariFRM.btnActualizare.PerformClick()).ToArray)
        Dim here As String = TestContext.CurrentContext.TestDirectory
        ' The old log is deleted, so the wait below sees only what this run writes.
        File.Delete(here & "/UpdateDownloader.log")
        ' The test directory is made the working directory so that the updater can be found there.
        Directory.SetCurrentDirectory(here)
        Try
            InSettings(Sub() Service.SetariFRM.btnActualizare.PerformClick(), viaMenu:=False)
        Finally
            Directory.SetCurrentDirectory("/")
        End Try
        ' Starting the updater ended the program, which disposed the settings window.
        Assert.IsTrue(Service.SetariFRM.IsDisposed)
        Restart()
        ' The log must end with two spaces, the program's version and a line feed: the updater got
        ' that version.
        Wait(Function() File.Exists(here & "/UpdateDownloader.log") AndAlso File.ReadAllText(here & "/UpdateDownloader.log").EndsWith("  " & Service.getVersion() & vbLf))
    End Sub

    <Test, Order(12)> Public Sub ServiceWindowShowsTheTablesAndIesireEndsTheProgram()
        Dim w As serviceform = Service.ServFRM
        ' Showing the window opens the PIN window, which is closed unanswered.
        Dialogs.Answer(Sub() w.Show(), Sub(f) f.Close())
        Dim shown As New List(Of Object)
        ' ToolStripButton7 is not clicked; the grid's data source is recorded after each of these
        ' seven clicks.
        For Each b As ToolStripButton In {w.ToolStripButton1, w.ToolStripButton2, w.ToolStripButton3, w.ToolStripButton4, w.ToolStripButton5, w.ToolStripButton6, w.ToolStripButton8}
            b.PerformClick()
            shown.Add(w.grDSTables.DataSource)
        Next
        Dim t As DataTableCollection = Service.DSGlobalTemp.Tables
        ' The expected order: Service.TblZrap, tables 1 to 4 of the temporary data set, then
        ' Service.TblSync and Service.TblBon.
        Assert.AreEqual({Service.TblZrap, t(1), t(2), t(3), t(4), Service.TblSync, Service.TblBon}, shown)
        Assert.IsTrue(Listens(5050))
        Assert.IsEmpty(Dialogs.Answer(Sub() w.IesireMenu.PerformClick()))
        Assert.IsTrue(w.IsDisposed)
        Assert.IsFalse(w.MyICON.Visible)
        ' The listener on 5050 was running before Iesire and is closed after it.
        Assert.IsFalse(Listens(5050))
        Restart()
    End Sub

    <Test, Order(13)> Public Sub SettingsSaveKeepsTheEditsAndClosesTheProgram()
        ' Iesire closed the last listener, so a new one is started for Save to stop.
        Service.ECR = New ECRRPCServer
        DirectCast(Service.ECR, ECRRPCServer).StartServer()
        Dialogs.Answer(Sub() Service.ServFRM.Show(), Sub(f) f.Close())
        Dim said As List(Of String) = InSettings(Sub()
                                                     Service.SetariFRM.TboxNrLinii.Text = "48"
                                                     Service.SetariFRM.btnSalvare.PerformClick()
                                                 End Sub, viaMenu:=False)
        Assert.AreEqual({" Aplicatia va fi inchis pentru aplicarea modificarilor ! "}, said.ToArray)
        Assert.IsTrue(Service.SetariFRM.IsDisposed)
        Assert.IsFalse(Listens(5050))
        ' 49 is set only in memory; Reload reads the saved file back, so 48 proves that Save wrote
        ' it.
        S.NrLinii = "49"
        S.Reload()
        Assert.AreEqual("48", S.NrLinii)
        Restart()
    End Sub

    ' Iesire from the sales screen, inside the PIN window that the start opens: both windows close,
    ' their loops end and the start goes on to the main loop.
    <Test, Order(14)> Public Sub IesireFromTheSalesScreenEndsEveryLoop()
        Dim w As serviceform = Service.ServFRM
        ' stage: 0 waits for the PIN window, 1 means the PIN was sent, 2 means Iesire was clicked
        ' from the sales screen, -1 means the watchdog fired.
        Dim stage As Integer = 0
        ' A loop left waiting would never return: after 5 s the PIN window's loop is handed a hidden
        ' window in its place, and a quit.
        Dim watch As New Timer With {.Interval = 5000}
        AddHandler watch.Tick, Sub()
                                   watch.Stop()
                                   stage = -1
                                   Dim hidden As New Form
                                   ' Reading Handle creates the hidden window's handle before the
                                   ' PIN window's loop is given it.
                                   Dim created As IntPtr = hidden.Handle
                                   ' The PIN window's private loop context gets the hidden window
                                   ' as its main form, so Application.Exit can end that loop too.
                                   CType(GetType(Form).GetField("context", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Service.LoginFRM), ApplicationContext).MainForm = hidden
                                   Application.Exit()
                               End Sub
        Service.ECR = New ECRRPCServer
        DirectCast(Service.ECR, ECRRPCServer).StartServer()
        Dialogs.Answer(Sub() w.Show(),
            Sub(f)
                ' Only the first PIN window is answered: 1111 on the keypad, then LoginOK.
                If f Is Service.LoginFRM And stage = 0 Then
                    stage = 1
                    f.BeginInvoke(Sub()
                                      For n As Integer = 1 To 4
                                          Service.LoginFRM._1.PerformClick()
                                      Next
                                      Service.LoginFRM.LoginOK.PerformClick()
                                  End Sub)
                ElseIf f Is Service.POSFRM And stage = 1 Then
                    stage = 2
                    f.BeginInvoke(Sub()
                                      ' The watchdog starts just before Iesire; only a loop that
                                      ' does not return lets it fire.
                                      watch.Start()
                                      w.IesireMenu.PerformClick()
                                  End Sub)
                End If
            End Sub)
        watch.Dispose()
        ' Stage 2, not -1: the loops ended without the watchdog.
        Assert.AreEqual(2, stage)
        Assert.IsFalse(Service.POSFRM.Visible Or Service.LoginFRM.Visible)
        Assert.IsTrue(w.IsDisposed)
        Assert.IsFalse(Listens(5050))
        ' The PIN window that Iesire closed is replaced, so the next test can open one again.
        Service.LoginFRM = New Login
        Restart()
    End Sub

End Class
