' Edits the products assigned to each pump and ten unit prices, and hands both to the shared
' controller object TCONT. Product codes typed for the pump selected in Nudpump go into that
' pump's DTPOMPE row and to the matching simulator entry, and then the whole table is rewritten to
' Dispenser.cfg beside the executable. Prices round-trip through My.Settings: Shown fills the
' boxes, FormClosed stores them back, and BTNSETPRET encodes them into one string for TSETPRICE.
' The controller is built lazily in three handlers, each guarded by the shared TCCREATED flag so
' that a later handler reuses the existing one.
Imports System.IO
Imports System.Math
Imports System.Reflection

Public Class SetTcForm
    ''' <summary>
    ''' Set by Shown to True only when a controller exists and the simulare setting is on; it is not
    ''' read in this form.
    ''' </summary>
    Public CANSIMALIM As Boolean = False
    Private Sub BTNSETPROD_Click(ByVal sender As System.Object,
    ByVal e As System.EventArgs) Handles BTNSETPROD.Click
        Dim SETPROD As Short
        Dim WORF As String
        ' Nudpump shows a 1-based pump number while DTPOMPE rows are 0-based, so pump 3 maps to
        ' row 2. DTPOMPE needs a row for every value the control allows, or Rows() throws.
        Dim NUMPMP As Integer = Convert.ToInt32(Nudpump.Value) - 1
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID1") = PRGPROD1.Text.Trim
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID2") = PRGPROD2.Text.Trim
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID3") = PRGPROD3.Text.Trim
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID4") = PRGPROD4.Text.Trim
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID5") = PRGPROD5.Text.Trim
        DTPOMPE.Rows(NUMPMP).Item("PRODPISID6") = PRGPROD6.Text.Trim
        ' The DTPOMPE row is updated above even when no controller exists, so the cfg file still
        ' records the edit.
        If My.Settings.tcexist = True And TCCREATED = True Then
            ' Row index NUMPMP doubles as the simulator index, the same pairing used in
            ' ChkTcexist_Validated.
            SETPROD = TCONT.TCONTSIM.AOSIM(NUMPMP).SETPROD(PRGPROD1.Text.Trim, PRGPROD2.Text.Trim,
                                                      PRGPROD3.Text.Trim, PRGPROD4.Text.Trim,
                                                      PRGPROD5.Text.Trim, PRGPROD6.Text.Trim)
            ' Only a return of 1 produces a warning; every other code passes silently.
            Select Case SETPROD
                Case 1
                    WORF = "Lungime produs #2"
                    MessageBox.Show(WORF, "Comunicare produse")
            End Select
        End If

        Dim appPath As String
        ' CodeBase is a file URI; after GetDirectoryName it still carries a six-character scheme
        ' prefix, which Substring(6) strips to leave a local folder path.
        appPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly.GetName.CodeBase)
        appPath = appPath.Substring(6)
        My.Settings.Save()
        oConfigSettings.SaveSettings()
        ' The file is removed and rewritten from the full table, so every pump's row is saved, not
        ' only the edited one.
        File.Delete(appPath + "\Dispenser.cfg")
        DataCL.TABLE_TO_CSV(DTPOMPE, appPath + "\Dispenser.cfg", ";")

    End Sub 'sub setprod


    Private Sub SetTcForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.Dpret1 = Convert.ToDouble(pret1.Text) : My.Settings.Dpret2 = Convert.ToDouble(pret2.Text)
        My.Settings.Dpret3 = Convert.ToDouble(pret3.Text) : My.Settings.Dpret4 = Convert.ToDouble(pret4.Text)
        My.Settings.Dpret5 = Convert.ToDouble(pret5.Text) : My.Settings.Dpret6 = Convert.ToDouble(pret6.Text)
        My.Settings.Dpret7 = Convert.ToDouble(pret7.Text) : My.Settings.Dpret8 = Convert.ToDouble(pret8.Text)
        My.Settings.Dpret9 = Convert.ToDouble(pret9.Text) : My.Settings.Dpret10 = Convert.ToDouble(pret10.Text)
        ' The controller is created here too, so it exists before DataCL.TCONTSETPRET runs even if
        ' the form never created it.
        If TCCREATED = False And My.Settings.tcexist = True Then
            TCONT = New Tcont.Tfunc(My.Settings.versiune, My.Settings.tcport.Trim, My.Settings.simulare)
            TCCREATED = True
        End If
        DataCL.TCONTSETPRET()
    End Sub

    Private Sub SetTcForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub SetTcForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' This mirrors FormClosed: the ten stored prices are shown as text, and closing parses
        ' them back.
        pret1.Text = My.Settings.Dpret1.ToString : pret2.Text = My.Settings.Dpret2.ToString
        pret3.Text = My.Settings.Dpret3.ToString : pret4.Text = My.Settings.Dpret4.ToString
        pret5.Text = My.Settings.Dpret5.ToString : pret6.Text = My.Settings.Dpret6.ToString
        pret7.Text = My.Settings.Dpret7.ToString : pret8.Text = My.Settings.Dpret8.ToString
        pret9.Text = My.Settings.Dpret9.ToString : pret10.Text = My.Settings.Dpret10.ToString
        If TCCREATED = False And My.Settings.tcexist = True Then
            TCONT = New Tcont.Tfunc(My.Settings.versiune, My.Settings.tcport.Trim, My.Settings.simulare)
            TCCREATED = True
        End If
        If TCCREATED = True And My.Settings.simulare = True Then
            CANSIMALIM = True
        Else
            CANSIMALIM = False
        End If

    End Sub

    Private Sub BTNSETPRET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSETPRET.Click
        Dim STRVAL As String
        ' This declares indexes 0 to 10; only 0 to 9 are filled and sent.
        Dim pret(10) As Short
        Dim DIGOT As Short
        Dim STRLENOT(), AUXR() As Short
        Dim ZEC(), STRPRIN(), ZFRAC() As String
        Dim ZECD() As Double
        Dim ICE, ACE As Short

        ' Without a controller there is nothing to send, so the click is ignored without a
        ' message.
        If TCCREATED = False Then
            Exit Sub
        End If

        ' Version 1 sends each price times 1000, truncated (after rounding off the binary error of
        ' the product), as a 4-wide field; 4.599 becomes 4599.
        ' The Short holds at most 32767, so prices must stay below 32.768.
        If TCONT.tverzio = 1 Then
            pret(0) = Truncate(Round(Convert.ToDouble(pret1.Text.Trim) * 1000, 6))
            pret(1) = Truncate(Round(Convert.ToDouble(pret2.Text.Trim) * 1000, 6))
            pret(2) = Truncate(Round(Convert.ToDouble(pret3.Text.Trim) * 1000, 6))
            pret(3) = Truncate(Round(Convert.ToDouble(pret4.Text.Trim) * 1000, 6))
            pret(4) = Truncate(Round(Convert.ToDouble(pret5.Text.Trim) * 1000, 6))
            pret(5) = Truncate(Round(Convert.ToDouble(pret6.Text.Trim) * 1000, 6))
            pret(6) = Truncate(Round(Convert.ToDouble(pret7.Text.Trim) * 1000, 6))
            pret(7) = Truncate(Round(Convert.ToDouble(pret8.Text.Trim) * 1000, 6))
            pret(8) = Truncate(Round(Convert.ToDouble(pret9.Text.Trim) * 1000, 6))
            pret(9) = Truncate(Round(Convert.ToDouble(pret10.Text.Trim) * 1000, 6))
            ' Ten fields are concatenated in box order, pret1 first, giving one string for a
            ' single TSETPRICE call.
            STRVAL = TCONT.CONVINTNR(pret(0), 4)
            For DIGOT = 2 To 10
                STRVAL += TCONT.CONVINTNR(pret(DIGOT - 1), 4)
            Next DIGOT

        Else
            ' This branch builds each price as a length digit, the integer digits, then enough
            ' fractional digits to make four digits in all.
            ReDim STRLENOT(9), AUXR(9)
            ReDim STRPRIN(9), ZEC(9), ZECD(9)
            ' Truncate yields a whole Double, which is narrowed to Short; an integer part above
            ' 32767 throws here.
            pret(0) = Truncate(Convert.ToDouble(pret1.Text.Trim))
            pret(1) = Truncate(Convert.ToDouble(pret2.Text.Trim))
            pret(2) = Truncate(Convert.ToDouble(pret3.Text.Trim))
            pret(3) = Truncate(Convert.ToDouble(pret4.Text.Trim))
            pret(4) = Truncate(Convert.ToDouble(pret5.Text.Trim))
            pret(5) = Truncate(Convert.ToDouble(pret6.Text.Trim))
            pret(6) = Truncate(Convert.ToDouble(pret7.Text.Trim))
            pret(7) = Truncate(Convert.ToDouble(pret8.Text.Trim))
            pret(8) = Truncate(Convert.ToDouble(pret9.Text.Trim))
            pret(9) = Truncate(Convert.ToDouble(pret10.Text.Trim))
            ' This holds the fractional part, which carries binary error; 12.35 - 12 gives about
            ' 0.3499999999999996.
            ZECD(0) = Convert.ToDouble(pret1.Text.Trim) - pret(0)
            ZECD(1) = Convert.ToDouble(pret2.Text.Trim) - pret(1)
            ZECD(2) = Convert.ToDouble(pret3.Text.Trim) - pret(2)
            ZECD(3) = Convert.ToDouble(pret4.Text.Trim) - pret(3)
            ZECD(4) = Convert.ToDouble(pret5.Text.Trim) - pret(4)
            ZECD(5) = Convert.ToDouble(pret6.Text.Trim) - pret(5)
            ZECD(6) = Convert.ToDouble(pret7.Text.Trim) - pret(6)
            ZECD(7) = Convert.ToDouble(pret8.Text.Trim) - pret(7)
            ZECD(8) = Convert.ToDouble(pret9.Text.Trim) - pret(8)
            ZECD(9) = Convert.ToDouble(pret10.Text.Trim) - pret(9)
            For ACE = 0 To 9
                ' A zero integer part gets length 0 and no digits, so all four digits go to the
                ' fraction: 0.5 gives length 0, AUXR 4, 5000, field "05000".
                If pret(ACE) = 0 Then
                    STRLENOT(ACE) = 0
                    STRPRIN(ACE) = ""
                Else
                    STRLENOT(ACE) = pret(ACE).ToString.Trim.Length
                    STRPRIN(ACE) = pret(ACE).ToString.Trim
                End If
                ' This is the fraction width; for 12.35 the length is 2, so AUXR is 2.
                AUXR(ACE) = 4 - STRLENOT(ACE)
                ' The fraction is scaled by 10^AUXR, rounded to 6 places to absorb the binary
                ' error, then truncated. For 12.35: 34.99999999999996 rounds to 35, giving field
                ' "2" & "12" & "35" = "21235", and 4.599 gives "14599".
                ZEC(ACE) = TCONT.CONVINTNR(Truncate(Round(ZECD(ACE) * (10 ^ AUXR(ACE)), 6)), AUXR(ACE))
            Next ACE
            ' Chars(0) takes only the first character of the length, so each field starts with one
            ' digit.
            STRVAL = STRLENOT(0).ToString.Trim().Chars(0) & STRPRIN(0) & ZEC(0)
            For ICE = 2 To 10
                STRVAL += STRLENOT(ICE - 1).ToString.Trim().Chars(0) & STRPRIN(ICE - 1) & ZEC(ICE - 1)
            Next ICE

        End If

        ' The encoded string from either branch goes out in one call.
        TCONT.TSETPRICE("1", STRVAL)


    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Clicking the selector reloads the six product boxes from that pump's row, discarding unsaved
    ''' edits in them; Validated below does the same once focus leaves.
    ''' </summary>
    Private Sub Nudpump_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nudpump.Click
        Dim NUMPMP As Integer = Convert.ToInt32(Nudpump.Value) - 1
        PRGPROD1.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID1").ToString
        PRGPROD2.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID2").ToString
        PRGPROD3.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID3").ToString
        PRGPROD4.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID4").ToString
        PRGPROD5.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID5").ToString
        PRGPROD6.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID6").ToString
        Me.Refresh()
    End Sub

    Private Sub Nudpump_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nudpump.Validated
        Dim NUMPMP As Integer = Convert.ToInt32(Nudpump.Value) - 1
        PRGPROD1.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID1").ToString
        PRGPROD2.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID2").ToString
        PRGPROD3.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID3").ToString
        PRGPROD4.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID4").ToString
        PRGPROD5.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID5").ToString
        PRGPROD6.Text = DTPOMPE.Rows(NUMPMP).Item("PRODPISID6").ToString
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Ticking the box creates the controller on first use, reloads DTPOMPE from Dispenser.cfg and
    ''' pushes every pump's products, then rebuilds the import dataset; unticking does nothing.
    ''' </summary>
    Private Sub ChkTcexist_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkTcexist.Validated
        Dim I As Integer
        Dim WORF As String
        Dim SETPROD, ACE As Short
        Dim appPath As String
        If ChkTcexist.Checked = True Then
            If TCCREATED = False Then
                TCONT = New Tcont.Tfunc(My.Settings.versiune, My.Settings.tcport.Trim, My.Settings.simulare)
                TCCREATED = True
                appPath = Path.GetDirectoryName(Assembly.GetExecutingAssembly.GetName.CodeBase)
                appPath = appPath.Substring(6)
                DataCL.InitPOMPE(appPath + "\Dispenser.cfg")


                For I = 0 To DTPOMPE.Rows.Count - 1
                    SETPROD = TCONT.TCONTSIM.AOSIM(I).SETPROD(DTPOMPE.Rows(I).Item("PRODPISID1").ToString.Trim,
                                                   DTPOMPE.Rows(I).Item("PRODPISID2").ToString.Trim,
                                                   DTPOMPE.Rows(I).Item("PRODPISID3").ToString.Trim,
                                                   DTPOMPE.Rows(I).Item("PRODPISID4").ToString.Trim,
                                                   DTPOMPE.Rows(I).Item("PRODPISID5").ToString.Trim,
                                                   DTPOMPE.Rows(I).Item("PRODPISID6").ToString.Trim)
                    Select Case SETPROD
                        Case 1
                            WORF = "Lungime produs #2 LA TRIMITERE PE POMPA:"
                            ' The message names the pump 1-based, the same number Nudpump shows.
                            ACE = I + 1
                            WORF += ACE.ToString
                            MessageBox.Show(WORF, "Comunicare produse")
                    End Select
                Next I
            End If
            ' The dataset is built into DSGlobalTemp and swapped into DSGlobal only on success, so
            ' a failed import keeps the previous data. It runs on every validation while the box
            ' is ticked, not only when the controller is first created.
            If DataCL.BuildDataSet(My.Settings.import_path.Trim, DSGlobalTemp) = True Then
                DSGlobal = DSGlobalTemp
            End If
        End If
    End Sub

    Private Sub Nudpump_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nudpump.ValueChanged
    End Sub

End Class
