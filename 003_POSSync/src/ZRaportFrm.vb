' Shows the Z report for one cashier on this register, builds a fixed-width text version of it,
' and on save clears that cashier's rows from the shared table. Everything reads the same shared
' state: Service.TblZrap, Service.SelectedCasier and My.Settings.cas_cod. DesignGrid binds the
' table, fills the four total labels and colours the rows. genraport then copies those labels into
' raport.txt, which the preview box loads. Saving through the dialog's FileOk writes the preview,
' deletes the matching rows and round-trips the table through zrap.csv beside the executable.
Imports System.IO
Imports System.Drawing.Printing
Public Class ZRaportFrm

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every activation, so the totals and colours are rebuilt whenever the form regains
    ''' focus, and any open preview loses its buttons.
    ''' </summary>
    Private Sub ZRaportFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.AnulareBTN.Enabled = False
        Me.SalvareBTN.Enabled = False
        Me.ImprimareBTN.Enabled = False
        Call DesignGrid()
    End Sub

    ''' <summary>
    ''' Adds "valoare" over rows matching both cashier and register codes; an empty table gives "0".
    ''' Val reads text up to the first invalid character with "." as the decimal separator, so
    ''' "12.5" adds 12.5 and "12,5" adds 12.
    ''' </summary>
    Private Function sumtotal(ByVal lcCasier As String, ByVal lcCasa As String) As String
        Dim total As Double
        Dim i As Integer
        Dim TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count

        For i = 0 To (TblRowCount - 1)
            If Service.TblZrap.Rows(i)("casi_cod") = lcCasier And Service.TblZrap.Rows(i)("cas_cod") = lcCasa Then
                total += Val(Service.TblZrap.Rows(i)("valoare"))
            End If
        Next

        Return total.ToString
    End Function

    ''' <summary>
    ''' Same filter as sumtotal, summing the "incasat_cec" column instead.
    ''' </summary>
    Private Function sumcec(ByVal lcCasier As String, ByVal lcCasa As String) As String
        Dim total As Double
        Dim i As Integer
        Dim TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count

        For i = 0 To (TblRowCount - 1)
            If Service.TblZrap.Rows(i)("casi_cod") = lcCasier And Service.TblZrap.Rows(i)("cas_cod") = lcCasa Then
                total += Val(Service.TblZrap.Rows(i)("incasat_cec"))
            End If
        Next

        Return total.ToString
    End Function

    ''' <summary>
    ''' Same filter as sumtotal, summing the "incasat_card" column.
    ''' </summary>
    Private Function sumcard(ByVal lcCasier As String, ByVal lcCasa As String) As String
        Dim total As Double
        Dim i As Integer
        Dim TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count

        For i = 0 To (TblRowCount - 1)
            If Service.TblZrap.Rows(i)("casi_cod") = lcCasier And Service.TblZrap.Rows(i)("cas_cod") = lcCasa Then
                total += Val(Service.TblZrap.Rows(i)("incasat_card"))
            End If
        Next

        Return total.ToString
    End Function

    ''' <summary>
    ''' Same filter as sumtotal, summing the "incasat_cash" column.
    ''' </summary>
    Private Function sumnumerar(ByVal lcCasier As String, ByVal lcCasa As String) As String
        Dim total As Double
        Dim i As Integer
        Dim TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count

        For i = 0 To (TblRowCount - 1)
            If Service.TblZrap.Rows(i)("casi_cod") = lcCasier And Service.TblZrap.Rows(i)("cas_cod") = lcCasa Then
                total += Val(Service.TblZrap.Rows(i)("incasat_cash"))
            End If
        Next

        Return total.ToString
    End Function

    Private Sub Inchide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inchide.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Colouring follows each row's cell value rather than its position, so the orange rows stay
    ''' correct after sorting. The loop assumes the grid has as many rows as TblZrap.
    ''' </summary>
    Private Sub linecolor(ByVal lcCasier As String, ByVal lcCasa As String)
        Dim i As Integer
        Dim TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count

        For i = 0 To (TblRowCount - 1)
            DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
            If DataGridView1.Rows(i).Cells("casi_cod").Value = Service.SelectedCasier Then
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.Orange
            End If
        Next
    End Sub

    ''' <summary>
    ''' The three buttons stay disabled until a report has been generated.
    ''' </summary>
    Private Sub ZRaportFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.AnulareBTN.Enabled = False
        Me.SalvareBTN.Enabled = False
        Me.ImprimareBTN.Enabled = False


    End Sub

    ''' <summary>
    ''' Clicks, header sorts and focus all rebind the grid and reapply headers, totals and row
    ''' colours.
    ''' </summary>
    Private Sub DataGridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        Call DesignGrid()
    End Sub

    Private Sub DataGridView1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        Call DesignGrid()
    End Sub

    Private Sub DataGridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.GotFocus
        Call DesignGrid()
    End Sub

    ''' <summary>
    ''' Columns are set by index, so TblZrap must keep this order and have at least ten columns, or
    ''' indexing throws. Columns 0 and 2, the codes, are hidden.
    ''' </summary>
    Private Sub DesignGrid()
        DataGridView1.AllowUserToOrderColumns = False
        DataGridView1.DataSource = Service.TblZrap


        DataGridView1.Columns(0).HeaderText = "Cod casier"
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).HeaderText = "Nume casier"
        DataGridView1.Columns(2).HeaderText = "Cod casa"
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).HeaderText = "Numar bon"
        DataGridView1.Columns(4).HeaderText = "Total"
        DataGridView1.Columns(5).HeaderText = "CEC"
        DataGridView1.Columns(6).HeaderText = "CARD"
        DataGridView1.Columns(7).HeaderText = "CASH"
        DataGridView1.Columns(8).HeaderText = "Data"
        DataGridView1.Columns(9).HeaderText = "Ora"

        ' genraport copies these label texts word for word, so this method must run before a
        ' report is generated.
        Me.Total.Text = " Vanzare totala : " + sumtotal(Service.SelectedCasier, My.Settings.cas_cod)
        Me.CEC.Text = " Incasare cu CEC : " + sumcec(Service.SelectedCasier, My.Settings.cas_cod)
        Me.CARD.Text = " Incasare cu CARD : " + sumcard(Service.SelectedCasier, My.Settings.cas_cod)
        Me.CASH.Text = " Incasare NUMERAR : " + sumnumerar(Service.SelectedCasier, My.Settings.cas_cod)
        Me.Casier.Text = " Casier : " + Service.SelectedCasierName
        Call linecolor(Service.SelectedCasier, My.Settings.cas_cod)
        DataGridView1.Refresh()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' "raport.txt" is a relative path, so it resolves against the current working directory.
        Call genraport("raport.txt", Service.SelectedCasier, My.Settings.cas_cod)

        Me.AnulareBTN.Enabled = True
        ' Printing stays disabled even after a report is generated; only save and cancel are
        ' offered.
        Me.ImprimareBTN.Enabled = False
        Me.SalvareBTN.Enabled = True

        Me.Ztxt.LoadFile("raport.txt", RichTextBoxStreamType.PlainText)
        Me.Ztxt.ReadOnly = True
        Me.Ztxt.Refresh()

        Me.Ztxt.Visible = True
    End Sub

    ''' <summary>
    ''' Parameters are untyped, so they arrive as Object and are compared with late binding. The old
    ''' file is deleted and AppendText then creates a fresh one.
    ''' </summary>
    Private Sub genraport(ByVal lcfilename, ByVal lccasier, ByVal lccasa)
        Dim linie As String
        Dim i, TblRowCount As Integer
        Dim minteresul, nulel As String
        File.Delete(lcfilename)
        Dim objwriter As StreamWriter = File.AppendText(lcfilename)

        ' Twenty spaces make every field padded with them at least 20 characters long, so
        ' Substring(0, 10) never throws. Each column is exactly ten wide: "CEC" gets seven
        ' trailing spaces, and "123456789012" is cut to "1234567890".
        minteresul = "                    "
        TblRowCount = Service.TblZrap.Rows.Count

        objwriter.WriteLine(" Nume Casier : " + Service.SelectedCasierName + " - Raport vanzari prin casa ... ")
        objwriter.WriteLine("=======================================================================")

        linie = ("Nr.Bon" + minteresul).Substring(0, 10) + _
            ("Total" + minteresul).Substring(0, 10) + _
            ("CEC" + minteresul).Substring(0, 10) + _
            ("CARD" + minteresul).Substring(0, 10) + _
            ("CASH" + minteresul).Substring(0, 10)

        objwriter.WriteLine(linie)
        objwriter.WriteLine("=======================================================================")

        For i = 0 To (TblRowCount - 1)
            ' Uses the same filter as the sum functions, so the listed rows add up to the totals
            ' printed below them.
            If Service.TblZrap.Rows(i)("casi_cod") = lccasier And Service.TblZrap.Rows(i)("cas_cod") = lccasa Then
                linie = (Service.TblZrap.Rows(i)("nr_bon").ToString + minteresul).Substring(0, 10)
                linie += (Service.TblZrap.Rows(i)("valoare").ToString + minteresul).Substring(0, 10)
                linie += (Service.TblZrap.Rows(i)("incasat_cec").ToString + minteresul).Substring(0, 10)
                linie += (Service.TblZrap.Rows(i)("incasat_card").ToString + minteresul).Substring(0, 10)
                linie += (Service.TblZrap.Rows(i)("incasat_cash").ToString + minteresul).Substring(0, 10)
                objwriter.WriteLine(linie)
            End If
        Next
        objwriter.WriteLine("=======================================================================")
        ' If the labels were never filled, these lines carry whatever text they held.
        objwriter.WriteLine(Me.Total.Text)
        objwriter.WriteLine(Me.CEC.Text)
        objwriter.WriteLine(Me.CARD.Text)
        objwriter.WriteLine(Me.CASH.Text)
        objwriter.WriteLine("=======================================================================")
        objwriter.WriteLine("                                  BriviNia POS 1.0 - Data : " + Date.Now.ToShortDateString)
        ' Closing releases the file so that LoadFile can open it right afterwards.
        objwriter.Flush()
        objwriter.Close()
    End Sub

    ''' <summary>
    ''' Hides the preview and returns the buttons to their initial state.
    ''' </summary>
    Private Sub AnulareBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnulareBTN.Click
        Me.Ztxt.Visible = False
        Me.AnulareBTN.Enabled = False
        Me.SalvareBTN.Enabled = False
        Me.ImprimareBTN.Enabled = False
    End Sub

    Private Sub SalvareBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalvareBTN.Click
        Dim filename As String
        ' The default name joins the cashier code, the register code and the date as yyyyMMdd. For
        ' example, cashier "12" and register "3" give "123" followed by eight date digits.
        filename = Service.SelectedCasier + My.Settings.cas_cod + Date.Now.ToString("yyyyMMdd")
        SaveFileDialog1.FileName = filename
        SaveFileDialog1.InitialDirectory = My.Settings.export_path
        ' The actual saving happens in the FileOk handler. Whether or not the user confirms, the
        ' preview is hidden afterwards.
        SaveFileDialog1.ShowDialog()
        Me.Ztxt.Visible = False
        Me.AnulareBTN.Enabled = False
        Me.SalvareBTN.Enabled = False
        Me.ImprimareBTN.Enabled = False
    End Sub

    Private Sub ImprimareBTN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImprimareBTN.Click
        Dim filename As String
        filename = Service.SelectedCasier + My.Settings.cas_cod + Date.Now.ToString("yyyyMMdd")
        SaveFileDialog1.FileName = filename
        SaveFileDialog1.InitialDirectory = My.Settings.export_path
        ' Confirming this dialog runs FileOk, which clears the cashier's rows before the print
        ' dialog appears.
        SaveFileDialog1.ShowDialog()
        PrintDialog1.ShowDialog()
        PrintDocument1.DocumentName = filename
        PrintDocument1.Print()
        Me.Ztxt.Visible = False
        Me.AnulareBTN.Enabled = False
        Me.SalvareBTN.Enabled = False
        Me.ImprimareBTN.Enabled = False
    End Sub

    ''' <summary>
    ''' FileOk fires only when the user confirms a file name. If SaveFile throws, the message is
    ''' shown and clear is skipped, but the CSV round-trip below still runs.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Dim name As String
        Dim i As Integer

        Try
            Ztxt.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
            Call clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        name = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
        name = name.Substring(6)
        ' The table is written to zrap.csv with ";" as the separator. Service.TblZrap is then
        ' replaced by the table read back from that file.
        Service.DataCL.TABLE_TO_CSV(Service.TblZrap, name + "\zrap.csv", ";")
        Service.TblZrap = Service.DataCL.CSV_TO_TABLE(name + "\zrap.csv", ";")
    End Sub

    ''' <summary>
    ''' Walks the table with a manual index. After a deletion, i stays put and the count drops by
    ''' one, so the row that moves into position i is checked next. For example, with three rows
    ''' matching at 0 and 1, removing row 0 shifts the old row 1 to index 0, which is tested again.
    ''' The shift happens only when Delete removes the row from the collection, as it does for newly
    ''' added rows.
    ''' </summary>
    Private Sub clear()
        Dim i, TblRowCount As Integer

        TblRowCount = Service.TblZrap.Rows.Count


        i = 0
        While i <= (TblRowCount - 1)
            If Service.TblZrap.Rows(i)("casi_cod") = Service.SelectedCasier And Service.TblZrap.Rows(i)("cas_cod") = My.Settings.cas_cod Then
                Service.TblZrap.Rows(i).Delete()
                i = i
                TblRowCount = TblRowCount - 1
            Else
                i = i + 1
            End If
        End While

    End Sub

End Class
