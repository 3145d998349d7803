' Handles the payment and customer-entry buttons of the sales form, and logout and activation.
' Each mode button checks that the receipt has rows where needed, stores a mode in OnENTEROK,
' turns on the calculator, turns off the other buttons and highlights itself. The next ENTER reads
' tboxBAR and acts by that mode. A mode button has to be clicked before ENTER does anything beyond
' resetting. GetCode, OnENTEROK, SelectedClientCod, SelectedFidelCard, Credit and Discount are
' shared between these handlers.
Imports System.Threading
Imports Tcont.TCAUTH

Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

#Region "Controls"

    Private WithEvents oCantarDigital As DS788.DS788

    ''' <summary>
    ''' Clears the scale display and stops TimerTCONT only if it exists, then runs GlobalInchidere
    ''' and shows the welcome text on the customer display before the form closes.
    ''' </summary>
    Private Sub Logout_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles Logout.Click
        Me.SetBtnScale("0.000kg")
        If TCCREATED Then TimerTCONT.Stop()
        GlobalInchidere()
        Service.oCustomerDisplay.DisplayWelcome()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation, but only the block guarded by an empty GetCode sets up barcode
    ''' mode, and it sets GetCode to "MSTOC" itself, so later activations only refresh the labels.
    ''' </summary>
    Private Sub POSForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.lblUtilizator.Text = SelectedCasierName
        Me.lblCasCod.Text = My.Settings.cas_cod
        ' When fiscal matches neither branch, PictureBox2 keeps its previous color.
        If My.Settings.fiscal = 0 Then
            Me.PictureBox2.BackColor = Color.Red
        ElseIf My.Settings.fiscal = True Then
            Me.PictureBox2.BackColor = Color.AliceBlue
        End If
        If String.IsNullOrEmpty(Service.GetCode) Then
            Service.GetCode = "MSTOC"
            ButtonsOFFON("ON")
            Service.ServFRM.SetariMenu.Enabled = False
            ActivateCalc(False)
            If TCCREATED Then TimerTCONT.Start()
            tboxBAR.Focus()
        End If
    End Sub

    Private Sub _CEC_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles _CEC.Click
        ' With an empty receipt there is nothing to pay, so no mode is set and focus simply goes
        ' back to the barcode box.
        If TblSync.Rows.Count = 0 Then
            tboxBAR.Focus()
            Exit Sub
        End If
        OnENTEROK = "GETCEC"
        ActivateCalc(True)
        ButtonsOFFON("OFF")
        Me._CEC.BackColor = Color.Gold
        Me._CARD.BackColor = Color.SkyBlue
        Me._CASH.BackColor = Color.SkyBlue
        Me._DecontareCredit.BackColor = Color.LimeGreen
        Me._ClientFidel.BackColor = Color.LimeGreen
    End Sub

    Private Sub _CASH_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles _CASH.Click, _CARD.Click
        ' As _CEC_Click, for the cash or the card amount.
        If TblSync.Rows.Count = 0 Then
            tboxBAR.Focus()
            Exit Sub
        End If
        ' A click on _CARD arrives here too and selects GETCARD instead of GETSUMA.
        If sender Is _CASH Then OnENTEROK = "GETSUMA" Else OnENTEROK = "GETCARD"
        ActivateCalc(True)
        ButtonsOFFON("OFF")
        Me._CEC.BackColor = Color.SkyBlue
        Me._CARD.BackColor = Color.SkyBlue
        Me._CASH.BackColor = Color.SkyBlue
        ' All three payment buttons are reset first, so only the clicked one ends up gold.
        CType(sender, Button).BackColor = Color.Gold
        Me._DecontareCredit.BackColor = Color.LimeGreen
        Me._ClientFidel.BackColor = Color.LimeGreen
    End Sub

    Private Sub _ClientFidel_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles _ClientFidel.Click, _DecontareCredit.Click, _CardFidelitate.Click
        ' The next ENTER, or the scanner's Enter in tboxBAR, reads a client with discount, a
        ' credit client or a loyalty card; both answers turn the button back.
        If sender Is _ClientFidel Then
            OnENTEROK = "CLIENT"
        ElseIf sender Is _DecontareCredit Then
            OnENTEROK = "CREDIT"
        Else
            OnENTEROK = "FIDELITATE"
        End If
        ' Unlike the payment buttons, these also set GetCode to the mode; ENTER sets it back to
        ' "MSTOC".
        GetCode = OnENTEROK
        ActivateCalc(True)
        ButtonsOFFON("OFF")
        CType(sender, Button).BackColor = Color.Gold
        tboxBAR.Focus()
    End Sub

    Private Sub _BVF_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles _BVF.Click
        ' Fixed-value vouchers: their sum becomes the voucher (CEC) amount.
        If TblSync.Rows.Count = 0 Then
            tboxBAR.Focus()
            Exit Sub
        End If
        Dim frm As New FormTicheteMasa
        frm.ShowDialog()
        frm.Dispose()
        ' sumaValorilor is read after the modal dialog closes. It replaces any voucher amount
        ' typed before, rounded to two decimals.
        lblIncasatCEC.Text = Math.Round(sumaValorilor, 2).ToString
        ListRefresh()
        tboxBAR.Focus()
    End Sub

    Private Sub _ENTER_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles _ENTER.Click
        Dim strPara As String
        Dim tmpIndex As System.Windows.Forms.ListView.SelectedIndexCollection
        Dim tmpSteic As String
        Dim strClient As String, strFidelCard As String, strFidelClient As String

        ' _CardFidelitate is not reset here; its color is restored in the FIDELITATE case.
        ActivateCalc(False)
        Me._CEC.BackColor = Color.SkyBlue
        Me._CARD.BackColor = Color.SkyBlue
        Me._CASH.BackColor = Color.SkyBlue
        Me._DecontareCredit.BackColor = Color.LimeGreen
        Me._ClientFidel.BackColor = Color.LimeGreen
        strPara = tboxBAR.Text
        ' The box is cleared and unmasked before the value is used, so it is empty whatever the
        ' mode.
        tboxBAR.Text = ""
        tboxBAR.PasswordChar = ""
        ' The characters % and ? are removed before any number is parsed or any code is looked up.
        strPara = strPara.Replace("%", "")
        strPara = strPara.Replace("?", "")
        Select Case OnENTEROK
            Case "GETSUMA"
                ' Val reads only the leading number, with a period as the decimal point. For
                ' example, "12.5abc" gives 12.5, and "abc" gives 0, which sets the amount to "0".
                lblIncasatCash.Text = Math.Round(Val(strPara), 2).ToString
                GetCode = "MSTOC"
            Case "GETCARD"
                Me.lblIncasatCard.Text = Math.Round(Val(strPara), 2).ToString
                GetCode = "MSTOC"
            Case "GETCEC"
                lblIncasatCEC.Text = Math.Round(Val(strPara), 2).ToString
                GetCode = "MSTOC"

            Case "MODCANT" 'modif cantitate
                ' Only the first selected row is changed. The text of its fifth column identifies
                ' the item, and empty input means a quantity of 1.
                tmpIndex = ActComanda.SelectedIndices
                If tmpIndex.Count <> 0 Then
                    tmpSteic = ActComanda.Items(tmpIndex(0)).SubItems(4).Text
                    ModCant(tmpSteic, IIf(strPara <> "", strPara, "1"))
                End If
                GetCode = "MSTOC"
            Case "CREDIT"
                strClient = locateclient(strPara.Trim)
                ' locateclient returns "-1" when no client matches; the message is shown and no
                ' selection changes.
                If strClient = "-1" Then
                    MsgBox(" Client inexistent !!!", MsgBoxStyle.Exclamation)
                Else
                    SelectedClientCod = strClient
                    Credit = True
                    ' A loyalty card is filled in only if none is selected yet. A lookup result of
                    ' "-1" or "0" counts as no card.
                    If SelectedFidelCard = "-1" Then
                        strFidelClient = LocateFidelCardFromCLient(strClient)
                        If Not (strFidelClient = "-1" Or strFidelClient = "0") Then SelectedFidelCard = strFidelClient
                    End If
                End If
                Me._DecontareCredit.BackColor = Color.LimeGreen
                ButtonsOFFON("ON")
                OnENTEROK = ""
                GetCode = "MSTOC"
            Case "CLIENT"
                strClient = locateclient(strPara.Trim)
                If strClient = "-1" Then
                    MsgBox(" Client inexistent !!!", MsgBoxStyle.Exclamation)
                Else
                    ' The discount is applied only when Discount was set beforehand, and the flag
                    ' is cleared, so one entry applies it once.
                    If Discount Then
                        SelectedClientCod = strClient
                        DataCL.AplicaDiscount(strClient)
                        ListRefresh()
                        Discount = False
                    End If
                    If SelectedFidelCard = "-1" Then
                        strFidelClient = LocateFidelCardFromCLient(strClient)
                        If Not (strFidelClient = "-1" Or strFidelClient = "0") Then SelectedFidelCard = strFidelClient
                    End If
                End If
                Me._ClientFidel.BackColor = Color.LimeGreen
                OnENTEROK = ""
                GetCode = "MSTOC"
            Case "FIDELITATE"
                strFidelCard = LocateFidelCard(strPara.Trim)
                ' A result of "-1" or "0" counts as no card found.
                If (strFidelCard = "-1" Or strFidelCard = "0") Then
                    MsgBox(" Card fidelitate inexistent !!!", MsgBoxStyle.Exclamation)
                Else
                    ' The card's client is taken only if no client is selected yet. The card
                    ' itself always replaces any earlier one.
                    If SelectedClientCod = "-1" Then
                        strFidelClient = LocateClientFromFidelCard(strFidelCard)
                        If Not strFidelClient = "-1" Then
                            SelectedClientCod = strFidelClient
                        End If
                    End If
                    SelectedFidelCard = strFidelCard
                End If
                Me._CardFidelitate.BackColor = Color.LimeGreen
                tboxBAR.PasswordChar = ""
                OnENTEROK = ""
                GetCode = "MSTOC"
        End Select
        ' These resets repeat what each case does, so every path, including an empty or unknown
        ' mode, ends in barcode mode with the buttons on and the list refreshed.
        OnENTEROK = "" 'resets indicator to codebar operation
        GetCode = "MSTOC"
        ButtonsOFFON("ON")
        Call ListRefresh()
        tboxBAR.Focus()
    End Sub

#End Region

End Class
