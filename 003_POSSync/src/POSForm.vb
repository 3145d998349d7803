Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Color

Imports System.Security
Imports System.Security.Cryptography
Imports Microsoft.Win32

Imports System.Xml.XPath

Imports DS788
Imports System.Web.Services
Imports System.Threading
Imports System.Threading.Thread
Imports System.Web.HttpUtility
Imports System.Web
Imports System.Web.Services.Description

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents sb11 As System.Windows.Forms.Button
    Friend WithEvents sb9 As System.Windows.Forms.Button
    Friend WithEvents sb8 As System.Windows.Forms.Button
    Friend WithEvents sb6 As System.Windows.Forms.Button
    Friend WithEvents sb7 As System.Windows.Forms.Button
    Friend WithEvents sb5 As System.Windows.Forms.Button
    Friend WithEvents PCRight As System.Windows.Forms.PictureBox
    Friend WithEvents PCLeft As System.Windows.Forms.PictureBox
    Friend WithEvents BackBtn As System.Windows.Forms.PictureBox
    Friend WithEvents CRight As System.Windows.Forms.PictureBox
    Friend WithEvents CLeft As System.Windows.Forms.PictureBox
    Friend WithEvents lblUtilizator As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCasCod As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRest As System.Windows.Forms.Label
    Friend WithEvents AnulareBtn As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents impZRAP As System.Windows.Forms.PictureBox
    Friend WithEvents _BVF As System.Windows.Forms.Button
    Friend WithEvents CHBIntPretA As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_IntrPretA As System.Windows.Forms.Label
    Friend WithEvents ST1 As System.Windows.Forms.Button
    Friend WithEvents ST10 As System.Windows.Forms.Button
    Friend WithEvents ST9 As System.Windows.Forms.Button
    Friend WithEvents ST8 As System.Windows.Forms.Button
    Friend WithEvents ST7 As System.Windows.Forms.Button
    Friend WithEvents ST6 As System.Windows.Forms.Button
    Friend WithEvents ST5 As System.Windows.Forms.Button
    Friend WithEvents ST4 As System.Windows.Forms.Button
    Friend WithEvents ST3 As System.Windows.Forms.Button
    Friend WithEvents ST2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread. Its handler can touch controls
    ''' directly, but it blocks the screen while it runs.
    ''' </summary>
    Friend WithEvents TimerTCONT As System.Windows.Forms.Timer
    Friend WithEvents btnScale As System.Windows.Forms.Button
    Friend WithEvents tresponse As System.Windows.Forms.Timer
    Friend WithEvents _CardFidelitate As System.Windows.Forms.Button
    Friend WithEvents lblFidelCard As System.Windows.Forms.Label
    Dim nZTotal As Double

    Dim randOBJ As Random

    ' The product buttons sb1..sb12 (filled at Load) and, per button, what the catalogue row
    ' behind it is: pnod 1 for a category (pbuttonstag its cod), else a product
    ' (pbuttonsTagMsto_Cod its msto_cod).
    Dim Pbuttons() As System.Windows.Forms.Button
    Dim pnod(11) As Integer
    Dim pbuttonstag(11) As Integer
    Dim pbuttonsTagMsto_Cod(11) As String

    ''' <summary>
    ''' When disposing is False, the call comes from the finalizer, so managed objects such as
    ''' components must not be touched.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no non-visual component, so the
        ' check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing components releases only the non-visual parts registered with it.
            ' Child controls are disposed through the base Form.
            components.Dispose()
        End If
        ' This runs whatever the value of disposing, so the base form always gets to release
        ' its window handle and controls.
        MyBase.Dispose(disposing)
    End Sub

    Private Sub POSForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Pbuttons = New Button() {sb1, sb2, sb3, sb4, sb5, sb6, sb7, sb8, sb9, sb10, sb11, sb12}
        ' The catalogue buttons are black: their captions are written in white.
        For Each btn As Button In New Button() {b1, b2, b3, b4, b5, b6, b7, b8, b9, b10, b11, b12, sb1, sb2, sb3, sb4, sb5, sb6, sb7, sb8, sb9, sb10, sb11, sb12}
            btn.ForeColor = Color.White
        Next
        If My.Settings.bCantarDigital Then oCantarDigital = New DS788.DS788(My.Settings.cPORTCANTAR)
        ' Both rows start at the catalogue's root, its first row.
        Try
            BuildButtons(DSGlobal.Tables(1).Rows(0).Item("cod"))
            buildPbuttons(DSGlobal.Tables(1).Rows(0).Item("cod"))
        Catch ex As Exception
            oLog.WriteLog("POSForm_Load", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The rows of the catalogue (Tables(1)) whose parent is cod, only the categories (nod = 1)
    ''' when bCategorii. maxsor is set to their count, which the paging arrows read.
    ''' </summary>
    Private Function CatalogRows(ByVal cod As Integer, ByVal bCategorii As Boolean) As System.Collections.Generic.List(Of DataRow)
        Dim rows As New System.Collections.Generic.List(Of DataRow)
        For Each row As DataRow In DSGlobal.Tables(1).Rows
            If Val(row("parent_cod")) = cod And Val(row("cod")) <> cod And (Not bCategorii Or Val(row("nod")) = 1) Then rows.Add(row)
        Next
        maxsor = rows.Count
        Return rows
    End Function

    ''' <summary>
    ''' Shows on b1..b12 the categories under cod from the offset ofset; each button keeps its
    ''' category's cod in Tag. An unused button gets an empty caption.
    ''' </summary>
    Private Sub BuildButtons(ByVal cod As Integer)
        Dim bb() As Button = {b1, b2, b3, b4, b5, b6, b7, b8, b9, b10, b11, b12}
        Dim rows As System.Collections.Generic.List(Of DataRow) = CatalogRows(cod, True)
        nparent = cod
        For n As Integer = 0 To 11
            If ofset + n < rows.Count Then
                bb(n).Text = rows(ofset + n)("descriere").ToString
                bb(n).Tag = rows(ofset + n)("cod")
            Else
                bb(n).Text = ""
                bb(n).Tag = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows on sb1..sb12 the rows under cod, categories and products, from the offset ppofset.
    ''' </summary>
    Private Sub buildPbuttons(ByVal cod As Integer)
        Dim rows As System.Collections.Generic.List(Of DataRow) = CatalogRows(cod, False)
        pnparent = cod
        For n As Integer = 0 To 11
            pnod(n) = 0
            If ppofset + n < rows.Count Then
                Pbuttons(n).Text = rows(ppofset + n)("descriere").ToString
                If Val(rows(ppofset + n)("nod")) = 1 Then
                    pnod(n) = 1
                    pbuttonstag(n) = Val(rows(ppofset + n)("cod"))
                Else
                    pbuttonsTagMsto_Cod(n) = rows(ppofset + n)("msto_cod").ToString
                End If
            Else
                Pbuttons(n).Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' The on-screen keypad works only while a typed value is awaited.
    ''' </summary>
    Private Sub ActivateCalc(ByVal bActiv As Boolean)
        For Each btn As Button In New Button() {_0, _1, _2, _3, _4, _5, _6, _7, _8, _9, _PONT, _C, _ENTER}
            btn.Enabled = bActiv
        Next
    End Sub

    Public Sub SetBtnScale(ByVal cText As String)
        btnScale.Text = cText
    End Sub

    ''' <summary>
    ''' Cancels the open receipt. With line-by-line printing the register's receipt is voided
    ''' while it holds lines, or when bBonZeroDeschis says it was left open with none (the last
    ''' line was just reversed); ModCant passes False because it sells the line again at once.
    ''' </summary>
    Private Sub AnulareBon(ByVal bBonZeroDeschis As Boolean)
        If My.Settings.fiscal And My.Settings.bImpType And (TblSync.Rows.Count > 0 Or bBonZeroDeschis) Then
            Dim rez As Integer = ECR.RECEIPTVOID()
            If rez <> 0 Then
                ' The receipt stays, so the lines and the register stay in step.
                MsgBox(ECR.GETERRORMESSAGE(rez))
                Exit Sub
            End If
        End If
        ' TCONTSTERGE frees the pump of a fuel line and reads the row, so it runs first.
        For n As Integer = 0 To TblSync.Rows.Count - 1
            DataCL.TCONTSTERGE(n)
        Next
        TblSync.Rows.Clear()
        DataCL.pnImpTotal = 0
        Discount = True
        varDiscount = 0
        Credit = False
        SelectedClientCod = "-1"
        SelectedFidelCard = "-1"
        lblClientName.Text = "Client: Persoana Fizica"
        lblFidelCard.Text = "Card:"
        ' ListRefresh leaves the totals as they were when no line is left.
        lblBonTotal.Text = "0"
        lblIncasatCash.Text = "0"
        lblIncasatCard.Text = "0"
        lblIncasatCEC.Text = "0"
        lblTotalIncasat.Text = "0"
        lblRest.Text = "0"
        ListRefresh()
        oCustomerDisplay.DisplayReceiptVoid()
        tboxBAR.Focus()
    End Sub

    ''' <summary>
    ''' A new (overwritten) receipt file in the export folder.
    ''' </summary>
    Private Function CreateBonFile(ByVal cFileName As String) As System.IO.StreamWriter
        Return New System.IO.StreamWriter(My.Settings.export_path & "\" & cFileName)
    End Function

    ''' <summary>
    ''' One daily-report row per closed receipt, saved at once to zrap.csv in the program's
    ''' folder, as ZRaportFrm saves it.
    ''' </summary>
    Private Sub AddToZraport(ByVal cCasiCod As String, ByVal cCasCod As String, ByVal cNrBon As String, ByVal cValoare As String, _
                             ByVal cCec As String, ByVal cCard As String, ByVal cCash As String)
        Dim row As DataRow = TblZrap.NewRow
        row("casi_cod") = cCasiCod
        row("pers_name") = SelectedCasierName
        row("cas_cod") = cCasCod
        row("nr_bon") = cNrBon
        row("valoare") = cValoare
        row("incasat_cec") = cCec
        row("incasat_card") = cCard
        row("incasat_cash") = cCash
        row("data") = Format(Now, "dd'/'M'/'yy")
        row("ora") = Date.Now.ToLongTimeString
        TblZrap.Rows.Add(row)
        DataCL.TABLE_TO_CSV(TblZrap, ProgramFolder() & "\zrap.csv", ";")
    End Sub

    ''' <summary>
    ''' The pump buttons; pump n+1 ("01".."10") is ST(n+1).
    ''' </summary>
    Private Function PumpButtons() As Button()
        Return New Button() {ST1, ST2, ST3, ST4, ST5, ST6, ST7, ST8, ST9, ST10}
    End Function

    Private Sub ST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1.Click, ST2.Click, ST3.Click, ST4.Click, ST5.Click, ST6.Click, ST7.Click, ST8.Click, ST9.Click, ST10.Click
        Dim btn As Button = sender
        DataCL.PutPmpInList(btn, (Array.IndexOf(PumpButtons(), sender) + 1).ToString("00"))
        ListRefresh()
        tboxBAR.Focus()
    End Sub

    Private Sub TimerTCONT_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTCONT.Tick
        Dim st() As Button = PumpButtons()
        For n As Integer = 0 To st.Length - 1
            DataCL.ScanPmp(st(n), (n + 1).ToString("00"))
        Next
    End Sub

    Private Sub impZRAP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles impZRAP.Click
        ZRaportFrm.ShowDialog()
        tboxBAR.Focus()
    End Sub

    Private Sub btnScale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScale.Click
        ' "1.250kg": PBSelect and locateprodus take the quantity from this caption.
        Try
            SetBtnScale(oCantarDigital.ReadWeight().ToString("0.000", System.Globalization.CultureInfo.InvariantCulture) & "kg")
        Catch ex As Exception
            oLog.WriteLog("btnScale_Click", ex)
        End Try
        tboxBAR.Focus()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Only with the modpreta marker: switches the retail price prompt for the next product.
        If ModPretA Then
            CHBIntPretA.Checked = Not CHBIntPretA.Checked
            CHBIntPretA.Visible = True
            lbl_IntrPretA.Visible = True
        End If
        tboxBAR.Focus()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' A sync now, as the service's TCP command SYNC asks for it.
        If Not ServFRM.SyncWorker.IsBusy Then
            bForceSyncThreadWork = True
            ServFRM.SyncWorker.RunWorkerAsync()
        End If
        tresponse.Start()
        tboxBAR.Focus()
    End Sub

    Private Sub tresponse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tresponse.Tick
        tresponse.Stop()
        Stare.Text = "Stare : "
    End Sub

End Class
