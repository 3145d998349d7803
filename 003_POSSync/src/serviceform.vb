Imports DS788
Imports System.IO
Imports System.Web.Services.Protocols
Imports System.Net.mail
Imports System.Net


Public Class serviceform


#Region "Start/Stop menu"
    Private Sub IesireMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IesireMenu.Click

        ' Both timers are stopped and disposed before any window closes, so no further tick can
        ' start a sync or send worker against forms that are being torn down.
        SyncTimer.Stop()
        SendTimer.Stop()
        SyncTimer.Dispose()
        SendTimer.Dispose()

        MyICON.Visible = False
        ' The RPC server is stopped only when ECR is an ECRRPCServer; for any other ECR type, or
        ' Nothing, nothing is stopped here.
        If TypeOf (ECR) Is ECRRPCServer Then
            If Not IsNothing(ECR) Then
                CType(ECR, ECRRPCServer).StopServer()
            End If

        End If
        ' Under Mono, Application.Exit disposes the windows open modally (PIN window, sales screen)
        ' inside their loops, and its one quit ends one loop: they are closed first, and one more quit
        ' is posted for each of their loops.
        Dim modal() As Form = Application.OpenForms.Cast(Of Form).Where(Function(w) w.Modal).ToArray
        ' With the PIN window and the sales screen both open modally, two forms are closed here,
        ' and after the first quit two more are posted, one for each nested loop.
        For Each f As Form In modal : f.Close() : Next
        Application.Exit()
        For Each f As Form In modal : Application.Exit() : Next
    End Sub


#End Region

#Region "Setari parametrii"

    ''' <summary>
    ''' The four tray menu items stay disabled while the settings dialog runs, so launch, deposit
    ''' and manual sync cannot start in the meantime; they are enabled again only if the main form
    ''' is still alive afterwards.
    ''' </summary>
    Private Sub SetariMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetariMenu.Click
        LansareMenu.Enabled = False
        SetariMenu.Enabled = False
        BonDepunere.Enabled = False
        SincronizareMenu.Enabled = False
        SetariFRM.ShowDialog()
        ' Save and update close every form from inside the dialog; Mono then posts the main loop's quit
        ' to the closed main form, where it is lost, so it is posted again without one (icon hidden as
        ' Iesire does).
        If ServFRM.IsDisposed Then MyICON.Visible = False : My.Application.ApplicationContext.MainForm = Nothing : Application.Exit() : Return
        ServFRM.MyICON.Visible = True
        ServFRM.Show()
        LansareMenu.Enabled = True
        SetariMenu.Enabled = True
        BonDepunere.Enabled = True
        SincronizareMenu.Enabled = True
    End Sub

#End Region

#Region "Ceas timer SYNC"

    ''' <summary>
    ''' The tick is skipped while the previous run is still busy, because RunWorkerAsync on a busy
    ''' BackgroundWorker throws InvalidOperationException. The interval is set in Load from the
    ''' refresh setting.
    ''' </summary>
    Private Sub SyncTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncTimer.Tick

        If SyncWorker.IsBusy Then
            Return
        End If
        SyncWorker.RunWorkerAsync()

    End Sub
#End Region

#Region "Report menu 2006 Feb"

    Private Sub LansareMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LansareMenu.Click

        ' Launch needs POS_OK; otherwise a message is shown and no menu is disabled. On the POS_OK
        ' path this method does not enable the menus again after the login dialog returns.
        If POS_OK Then

            LansareMenu.Enabled = False
            SetariMenu.Enabled = False
            BonDepunere.Enabled = False
            LoginFRM.ShowDialog()
        Else
            MsgBox(" Aparatul de marcat Fiscal neinitializat .... ", MsgBoxStyle.Information, "Initializare ... ")
            Return

        End If

    End Sub
#End Region


#Region "Syncronizare tabele"

    Private Sub SyncWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SyncWorker.DoWork
        ' Under Mono the icons and the sales screen answer only on the thread that made them.
        If Me.InvokeRequired Then Me.Invoke(New System.ComponentModel.DoWorkEventHandler(AddressOf SyncWorker_DoWork), sender, e) : Return

        ' The server is contacted only when Online is set or a SYNC command forced the run. The
        ' flag is cleared first, so one forced request gives one run.
        If My.Settings.Online Or bForceSyncThreadWork Then
            bForceSyncThreadWork = False
            POSFRM.Stare.Text = " Stare : " & verificare()
            POSFRM.Refresh()
        Else
            POSFRM.Stare.Text = " Stare :  DECONECTAT "
            POSFRM.Refresh()
        End If


    End Sub

    Private Sub MyICON_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyICON.Click

        POSSyncMenu.Show()

    End Sub

    Private Sub ShowServFRMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowServFRMToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' SyncIcon is shown while the server is contacted. A failure in SETSINCF or GlobalTransfer
    ''' returns DECONECTAT. A failure while building the dataset only shows a message and still
    ''' returns CONECTAT. DSGlobal is replaced only when BuildDataSet returns True, so on failure
    ''' the previous data stays in use.
    ''' </summary>
    Private Function verificare() As String

        SyncIcon.Visible = True
        'Efectuam legatura cu serverul si prelevam seturile de date
        Try

            ' Val reads the leading number, so "12abc" gives 12, and an empty or non-numeric code
            ' gives 0.
            SYS.SETSINCF(CInt(Val(My.Settings.cas_cod)))

            DataCL.GlobalTransfer(My.Settings.import_path.Trim, My.Settings.import_path.Trim)

            Try

                If DataCL.BuildDataSet(My.Settings.import_path.Trim, DSGlobalTemp) Then
                    DSGlobal = DSGlobalTemp
                End If

            Catch ex As Exception
                MsgBox(" Crearea fisierelor de date a esuat !! " & ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, " Eroare la creare fisiere ... ")

            End Try

            SyncIcon.Visible = False
            Return " CONECTAT LA SERVER "

        Catch ex As Exception
            SyncIcon.Visible = False
            Return " DECONECTAT "
        End Try
    End Function


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' The toolbar buttons bind the grid to one table each for inspection. The DSGlobalTemp
        ' buttons need that dataset to be built and to hold at least as many tables as the index
        ' they show.
        grDSTables.DataSource = TblZrap
        grDSTables.Refresh()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        grDSTables.DataSource = DSGlobalTemp.Tables(1)
        grDSTables.Refresh()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        grDSTables.DataSource = DSGlobalTemp.Tables(2)
        grDSTables.Refresh()

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        grDSTables.DataSource = DSGlobalTemp.Tables(3)
        grDSTables.Refresh()

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

        grDSTables.DataSource = DSGlobalTemp.Tables(4)
        grDSTables.Refresh()

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

        grDSTables.DataSource = TblSync
        grDSTables.Refresh()

    End Sub

    Private Sub SincronizareMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizareMenu.Click

        ' A manual sync runs even when Online is off. It assigns DSGlobalTemp to DSGlobal whether
        ' or not the build succeeded, unlike the timed path.
        POSFRM.Stare.Text = " Stare : " & verificare()
        DSGlobal = DSGlobalTemp
        POSFRM.Refresh()

    End Sub

    Private Sub serviceform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SyncIcon.Visible = False

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

        grDSTables.DataSource = TblBon
        grDSTables.Refresh()

    End Sub


#End Region

#Region "Send bonuri"

    Private Sub SendTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendTimer.Tick
        ' This is the same busy guard as the sync tick, for the same reason.
        If SendWorker.IsBusy Then
            Return
        End If

        SendWorker.RunWorkerAsync()
    End Sub

    Private Sub SendWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SendWorker.DoWork
        If Me.InvokeRequired Then Me.Invoke(New System.ComponentModel.DoWorkEventHandler(AddressOf SendWorker_DoWork), sender, e) : Return

        ' Receipts are sent only when depOnline is set or a SEND command forced the run. The
        ' forced flag is cleared so it applies once.
        If My.Settings.depOnline Or bForceSendThreadWork Then
            bForceSendThreadWork = False
            Dim bStat As Boolean = SendBon()
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' Each *.bon file is submitted with DepunereBonCSV. Only when ConfirmareBord accepts the
    ''' result is the file moved into a per-day folder; a rejected or failed file stays in place and
    ''' is tried again on the next run. When the method returns, its value is True.
    ''' </summary>
    Private Function SendBon() As Boolean
        SendIcon.Visible = True

        'Comunicatii cu serviciul din server ... vezi service Sincro
        Dim BonSentOK As Integer
        Dim BonToSend As String
        Dim cnt As Integer = 0

        Dim BonFiles() As String = Nothing

        ' The folder name is year.month.day with no zero padding, so single-digit months and days
        ' stay one digit.
        BonToSend = My.Settings.export_path & "\" & Now.Year.ToString & "." & Now.Month.ToString & "." & Now.Day.ToString

        If Not Directory.Exists(BonToSend) Then
            Directory.CreateDirectory(BonToSend)
        End If

        ' GetFiles searches only the top level, so files already moved into the dated subfolders
        ' are not picked up again.
        BonFiles = Directory.GetFiles(My.Settings.export_path, "*.bon")
        cnt = BonFiles.GetLength(0)

        For i As Integer = 0 To cnt - 1

            Try
                Dim sr As New StreamReader(BonFiles(i))
                Dim BonStr As String = sr.ReadToEnd()
                sr.Close()

                'Dezactivam scrierea fisierelor bon goale
                If BonStr.Length = 0 Then
                    ' An empty file is deleted without being submitted.
                    File.Delete(BonFiles(i))
                    SendIcon.Visible = False
                    Continue For
                End If

                'Daca nenula 
                BonSentOK = SYS.DepunereBonCSV(BonStr)
                If SYS.ConfirmareBord(BonSentOK) Then

                    ' The folder name is recomputed from the clock, so a run that crosses midnight
                    ' moves files into the new day's folder.
                    While Not (Directory.Exists(BonToSend))
                        BonToSend = My.Settings.export_path & "\" & Now.Year.ToString & "." & Now.Month.ToString & "." & Now.Day.ToString
                        Directory.CreateDirectory(BonToSend)
                    End While

                    If Directory.Exists(BonToSend) Then
                        Dim BonFileName As String = Path.GetFileName(BonFiles(i))
                        ' On a name clash the file is renamed to day_hour_minute_second.bon, for
                        ' example 7_14_5_9.bon. If that name also exists, the loop recomputes it
                        ' until the clock reaches a second whose name is free.
                        While File.Exists(BonToSend & "\" & BonFileName)
                            Dim newFileName As String = Now.Day.ToString & "_" & Now.Hour.ToString & "_" & Now.Minute.ToString & "_" & Now.Second.ToString & ".bon"
                            BonFileName = newFileName

                        End While

                        oLog.WriteLog(BonToSend & "\" & BonFileName)
                        File.Move(BonFiles(i), BonToSend & "\" & BonFileName)
                    End If

                End If

            Catch ex As SoapException
                ' Errors are logged and the file is left in export_path, so the next run submits
                ' it again.
                oLog.WriteLog("SendBon", ex)

                SendIcon.Visible = False
            Catch ex As Exception
                oLog.WriteLog("SendBon", ex)

            End Try
        Next
        SendIcon.Visible = False
        Return True

    End Function
#End Region


    Private Sub serviceform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iTmp As Integer

        ' Int truncates the refresh minutes, so 2.7 gives 2 and an interval of 120000 ms. Zero or
        ' a negative value becomes 1 minute. SendTimer keeps whatever interval it already has.
        iTmp = CInt(Int(My.Settings.refresh))

        If iTmp <= 0 Then iTmp = 1
        Me.SyncTimer.Interval = iTmp * 60 * 1000

        SyncTimer.Start()
        SendTimer.Start()

        If POS_OK Then


            LansareMenu.Enabled = False
            SetariMenu.Enabled = False
            BonDepunere.Enabled = False

            ' The TCP command listener is started only when POS_OK is set, and before the modal
            ' login dialog blocks this method.
            ServerWorker.RunWorkerAsync()

            LoginFRM.ShowDialog()
            ' Iesire from the PIN window closed this window while it loads: Mono would then show it
            ' minimized, which needs its handle.
            If IsDisposed Then WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub BonDepunere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonDepunere.Click

        ' A manual deposit runs on the UI thread and ignores depOnline.
        Dim bStat As Boolean = SendBon()
    End Sub

    Private Sub RapoarteMenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RapoarteMenuitem.Click

        MsgBox("Functia nu este permis temporar !")

    End Sub

    ''' <summary>
    ''' The listener uses port 13000 on the host's first IPv4 address and serves one client at a
    ''' time. Each read is taken as one whole command: SYNC or SEND starts its worker with the force
    ''' flag set and replies OK, or replies BUSY if that worker is running. Anything else gets -ERR.
    ''' </summary>
    Private Sub ServerWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles ServerWorker.DoWork

        Dim tcpClnt As New Net.Sockets.TcpClient
        Dim networkStream As Net.Sockets.NetworkStream
        Dim iVal As Integer

        Try

            Dim iTmp As Integer = 13000

            Dim hostEntry As System.Net.IPHostEntry
            hostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())
            Dim addrList() As System.Net.IPAddress = hostEntry.AddressList

            'Aceasta trebuie setat in fucnite de setarile locale
            Dim ipAd As System.Net.IPAddress = If(Array.Find(addrList, Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork), addrList(0))
            Dim tcpListener As New Net.Sockets.TcpListener(ipAd, iTmp)
            tcpListener.Start()

            ' A read returns whatever has arrived, so "sync" matches after ToUpper, but "SYNC"
            ' followed by a line break does not and gets -ERR.
            Dim bytes(1024) As Byte
            Dim Str As String = Nothing
            Do


                tcpClnt = tcpListener.AcceptTcpClient()
                Str = Nothing

                networkStream = tcpClnt.GetStream()
                ' A client that stays silent for 10 seconds causes an IOException below. The
                ' connection is then closed and the next client can be accepted.
                networkStream.ReadTimeout = 10000

                Try
                    iVal = networkStream.Read(bytes, 0, bytes.Length)

                    While iVal <> 0

                        Str = System.Text.Encoding.ASCII.GetString(bytes, 0, iVal)
                        Str = Str.ToUpper

                        Dim Cmd() As Byte = System.Text.Encoding.ASCII.GetBytes("-ERR")

                        If Str = "SYNC" Then
                            If SyncWorker.IsBusy Then

                                Cmd = System.Text.Encoding.ASCII.GetBytes("BUSY")

                            Else
                                ' The flag is set before the worker starts, so DoWork syncs even
                                ' when Online is off.
                                bForceSyncThreadWork = True

                                SyncWorker.RunWorkerAsync()
                                Cmd = System.Text.Encoding.ASCII.GetBytes("OK")

                            End If
                        End If

                        If Str = "SEND" Then
                            If SendWorker.IsBusy Then

                                Cmd = System.Text.Encoding.ASCII.GetBytes("BUSY")

                            Else
                                bForceSendThreadWork = True

                                SendWorker.RunWorkerAsync()
                                Cmd = System.Text.Encoding.ASCII.GetBytes("OK")

                            End If
                        End If

                        networkStream.Write(Cmd, 0, Cmd.Length)
                        ' The connection stays open for further commands until the client sends
                        ' zero bytes or disconnects.
                        If tcpClnt.Connected Then
                            iVal = networkStream.Read(bytes, 0, bytes.Length)
                        Else
                            iVal = 0
                        End If

                    End While

                    tcpClnt.Close()
                Catch ex As IO.IOException

                    tcpClnt.Close()
                Catch ex As InvalidOperationException
                    ' The timer started the worker after IsBusy was read.
                    tcpClnt.Close()
                End Try

            Loop

        Catch ex As System.Net.Sockets.SocketException

            ' A SocketException, such as the port being unavailable when the listener starts, ends
            ' the listener for good, because this method does not restart it.
            If tcpClnt.Connected Then
                tcpClnt.Close()
            End If

        End Try


    End Sub

    Private Sub MyICON_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyICON.MouseDoubleClick

    End Sub
End Class
