<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setari
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setari))
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnBrowseIMPDir = New System.Windows.Forms.Button
        Me.btnBrowseEXPDir = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ServerSetting = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.barStatus = New System.Windows.Forms.StatusStrip
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton
        Me.ImportareDateDeLaServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportareDatePentruServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Server = New System.Windows.Forms.ToolStripProgressBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.dlgBrowse = New System.Windows.Forms.FolderBrowserDialog
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me.btnSalvare = New System.Windows.Forms.Button
        Me.btnAutoInit = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnActualizare = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtVersiune = New System.Windows.Forms.TextBox
        Me.chkServer = New System.Windows.Forms.CheckBox
        Me.txtServerECR = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PrintersCombo = New System.Windows.Forms.ComboBox
        Me.TboxPortSpeed = New System.Windows.Forms.TextBox
        Me.TboxNrLinii = New System.Windows.Forms.TextBox
        Me.uBON = New System.Windows.Forms.TextBox
        Me.FiscalBox = New System.Windows.Forms.CheckBox
        Me.ImpLinie = New System.Windows.Forms.CheckBox
        Me.TboxECRType = New System.Windows.Forms.TextBox
        Me.TboxPortNumber = New System.Windows.Forms.TextBox
        Me.DepunereOnline = New System.Windows.Forms.CheckBox
        Me.chkOnline = New System.Windows.Forms.CheckBox
        Me.tboxInetrval = New System.Windows.Forms.TextBox
        Me.tboxServerPath = New System.Windows.Forms.TextBox
        Me.tboxCodCasa = New System.Windows.Forms.TextBox
        Me.tboxLocBord = New System.Windows.Forms.TextBox
        Me.tboxSubunitate = New System.Windows.Forms.TextBox
        Me.tboxImportPath = New System.Windows.Forms.TextBox
        Me.tboxExportPath = New System.Windows.Forms.TextBox
        Me.tboxPrefix = New System.Windows.Forms.TextBox
        Me.TBBar3S = New System.Windows.Forms.TextBox
        Me.TBBar3I = New System.Windows.Forms.TextBox
        Me.TBBar2S = New System.Windows.Forms.TextBox
        Me.TBBar2I = New System.Windows.Forms.TextBox
        Me.TBBar1S = New System.Windows.Forms.TextBox
        Me.TBBar1I = New System.Windows.Forms.TextBox
        Me.chkCantarSimulat = New System.Windows.Forms.CheckBox
        Me.cbbCOMPorts = New System.Windows.Forms.ComboBox
        Me.chkCantarDigital = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ServerSetting.SuspendLayout()
        Me.barStatus.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(56, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "COD Casa :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(111, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "COD Local Borderou :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(182, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Director Local pentru IMPORT :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(180, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(159, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Director Local pentru EXPORT :"
        '
        'btnBrowseIMPDir
        '
        Me.btnBrowseIMPDir.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBrowseIMPDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseIMPDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBrowseIMPDir.Location = New System.Drawing.Point(607, 30)
        Me.btnBrowseIMPDir.Name = "btnBrowseIMPDir"
        Me.btnBrowseIMPDir.Size = New System.Drawing.Size(49, 20)
        Me.btnBrowseIMPDir.TabIndex = 23
        Me.btnBrowseIMPDir.Text = "..."
        Me.btnBrowseIMPDir.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowseIMPDir.UseVisualStyleBackColor = False
        '
        'btnBrowseEXPDir
        '
        Me.btnBrowseEXPDir.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnBrowseEXPDir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseEXPDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBrowseEXPDir.Location = New System.Drawing.Point(607, 56)
        Me.btnBrowseEXPDir.Name = "btnBrowseEXPDir"
        Me.btnBrowseEXPDir.Size = New System.Drawing.Size(49, 20)
        Me.btnBrowseEXPDir.TabIndex = 24
        Me.btnBrowseEXPDir.Text = "..."
        Me.btnBrowseEXPDir.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBrowseEXPDir.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(29, 82)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "COD Subunitate :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.tboxPrefix)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.TBBar3S)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.TBBar3I)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.TBBar2S)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.TBBar2I)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.TBBar1S)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TBBar1I)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox1.Location = New System.Drawing.Point(12, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(661, 99)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Setări căntar cu coduri de bare"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label19.Location = New System.Drawing.Point(8, 73)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(142, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "Prefix ptr. produse cantarite :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label16.Location = New System.Drawing.Point(452, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(162, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Sfârşit Cantitate, partea decimal :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Location = New System.Drawing.Point(445, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(169, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Inceput Cantitate, partea decimal :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(212, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(154, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Sfârşit Cantitate, partea întreg :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(205, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(161, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Inceput Cantitate, partea întreg :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(51, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Sfârşit COD :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(44, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Inceput COD :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.tboxCodCasa)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.tboxLocBord)
        Me.GroupBox2.Controls.Add(Me.tboxSubunitate)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btnBrowseEXPDir)
        Me.GroupBox2.Controls.Add(Me.btnBrowseIMPDir)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.tboxImportPath)
        Me.GroupBox2.Controls.Add(Me.tboxExportPath)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(661, 112)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setări globale de funcţionare"
        '
        'ServerSetting
        '
        Me.ServerSetting.Controls.Add(Me.Button1)
        Me.ServerSetting.Controls.Add(Me.Label18)
        Me.ServerSetting.Controls.Add(Me.DepunereOnline)
        Me.ServerSetting.Controls.Add(Me.chkOnline)
        Me.ServerSetting.Controls.Add(Me.Label8)
        Me.ServerSetting.Controls.Add(Me.tboxInetrval)
        Me.ServerSetting.Controls.Add(Me.tboxServerPath)
        Me.ServerSetting.ForeColor = System.Drawing.Color.Yellow
        Me.ServerSetting.Location = New System.Drawing.Point(12, 235)
        Me.ServerSetting.Name = "ServerSetting"
        Me.ServerSetting.Size = New System.Drawing.Size(661, 86)
        Me.ServerSetting.TabIndex = 33
        Me.ServerSetting.TabStop = False
        Me.ServerSetting.Text = "Setări de comunicare"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(345, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Legatura benzinarie"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label18.Location = New System.Drawing.Point(153, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Adresa Server :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Enabled = False
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(56, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Interval (minut) :"
        '
        'barStatus
        '
        Me.barStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.ToolStripStatusLabel1, Me.Server})
        Me.barStatus.Location = New System.Drawing.Point(0, 592)
        Me.barStatus.Name = "barStatus"
        Me.barStatus.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.barStatus.Size = New System.Drawing.Size(688, 22)
        Me.barStatus.TabIndex = 35
        Me.barStatus.Text = "StatusStrip1"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportareDateDeLaServerToolStripMenuItem, Me.ToolStripSeparator1, Me.ExportareDatePentruServerToolStripMenuItem})
        Me.ToolStripSplitButton2.Image = My.Resources.Resources.ref_16
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton2.Text = "ToolStripSplitButton2"
        '
        'ImportareDateDeLaServerToolStripMenuItem
        '
        Me.ImportareDateDeLaServerToolStripMenuItem.Image = My.Resources.Resources.impt_16
        Me.ImportareDateDeLaServerToolStripMenuItem.Name = "ImportareDateDeLaServerToolStripMenuItem"
        Me.ImportareDateDeLaServerToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.ImportareDateDeLaServerToolStripMenuItem.Text = "Importare date de la Server"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(225, 6)
        '
        'ExportareDatePentruServerToolStripMenuItem
        '
        Me.ExportareDatePentruServerToolStripMenuItem.Image = My.Resources.Resources.exp_16
        Me.ExportareDatePentruServerToolStripMenuItem.Name = "ExportareDatePentruServerToolStripMenuItem"
        Me.ExportareDatePentruServerToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.ExportareDatePentruServerToolStripMenuItem.Text = "Exportare date pentru Server"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'Server
        '
        Me.Server.BackColor = System.Drawing.Color.AliceBlue
        Me.Server.ForeColor = System.Drawing.Color.SteelBlue
        Me.Server.Name = "Server"
        Me.Server.Size = New System.Drawing.Size(620, 16)
        Me.Server.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.chkServer)
        Me.GroupBox3.Controls.Add(Me.txtServerECR)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.PrintersCombo)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TboxPortSpeed)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TboxNrLinii)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.uBON)
        Me.GroupBox3.Controls.Add(Me.FiscalBox)
        Me.GroupBox3.Controls.Add(Me.ImpLinie)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TboxECRType)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TboxPortNumber)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox3.Location = New System.Drawing.Point(12, 327)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(661, 136)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Setări aparat de marcat fiscal"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label23.Location = New System.Drawing.Point(355, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Adresa Server ECR :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Enabled = False
        Me.Label22.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label22.Location = New System.Drawing.Point(136, 106)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 13)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Numarul portului  Server ECR:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label20.Location = New System.Drawing.Point(18, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(115, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Viteza de comunicare :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(380, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Nr. Linii maxime"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(215, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 13)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Ultimul BON creat :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(250, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Tip Aparat :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(44, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Numarul portului :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(14, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Cale de acces afisaj client :"
        '
        'dlgBrowse
        '
        Me.dlgBrowse.Description = "Selectaţi directorul dorit şi apăsaţi butonul OK..."
        Me.dlgBrowse.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.dlgBrowse.ShowNewFolderButton = False
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.CheckFileExists = False
        Me.dlgOpenFile.CheckPathExists = False
        Me.dlgOpenFile.Filter = "Config files (*.cfg)|*.cfg|BriviNia Format files (*.sgf)|*.sgf|All files (*.*)|*.*"
        Me.dlgOpenFile.Title = "Selectaţi fisierul dorit ..."
        '
        'dlgSaveFile
        '
        Me.dlgSaveFile.DefaultExt = "ini"
        Me.dlgSaveFile.Filter = "(*.ini)|*.ini|All files (*.*)|*.*"
        Me.dlgSaveFile.Title = "Introduceţi numele fişierului ..."
        '
        'btnSalvare
        '
        Me.btnSalvare.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnSalvare.Image = My.Resources.Resources.savas_16
        Me.btnSalvare.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalvare.Location = New System.Drawing.Point(353, 563)
        Me.btnSalvare.Name = "btnSalvare"
        Me.btnSalvare.Size = New System.Drawing.Size(159, 23)
        Me.btnSalvare.TabIndex = 39
        Me.btnSalvare.Text = "Salvare setari"
        Me.btnSalvare.UseVisualStyleBackColor = False
        '
        'btnAutoInit
        '
        Me.btnAutoInit.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnAutoInit.Image = My.Resources.Resources.confg_161
        Me.btnAutoInit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoInit.Location = New System.Drawing.Point(188, 563)
        Me.btnAutoInit.Name = "btnAutoInit"
        Me.btnAutoInit.Size = New System.Drawing.Size(159, 23)
        Me.btnAutoInit.TabIndex = 34
        Me.btnAutoInit.Text = "Iniţializare manuala"
        Me.btnAutoInit.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkCantarSimulat)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.cbbCOMPorts)
        Me.GroupBox4.Controls.Add(Me.chkCantarDigital)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox4.Location = New System.Drawing.Point(12, 469)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(661, 42)
        Me.GroupBox4.TabIndex = 55
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Setări căntar digital conectat"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(295, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 13)
        Me.Label21.TabIndex = 57
        Me.Label21.Text = "Port cantar"
        '
        'btnActualizare
        '
        Me.btnActualizare.Location = New System.Drawing.Point(358, 16)
        Me.btnActualizare.Name = "btnActualizare"
        Me.btnActualizare.Size = New System.Drawing.Size(100, 23)
        Me.btnActualizare.TabIndex = 56
        Me.btnActualizare.Text = "Actualizare"
        Me.btnActualizare.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtVersiune)
        Me.GroupBox5.Controls.Add(Me.btnActualizare)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Yellow
        Me.GroupBox5.Location = New System.Drawing.Point(12, 513)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(661, 44)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Actualizare program"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label24.Location = New System.Drawing.Point(18, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 13)
        Me.Label24.TabIndex = 53
        Me.Label24.Text = "Versiune"
        '
        'txtVersiune
        '
        Me.txtVersiune.BackColor = System.Drawing.Color.White
        Me.txtVersiune.Enabled = False
        Me.txtVersiune.Location = New System.Drawing.Point(130, 18)
        Me.txtVersiune.Name = "txtVersiune"
        Me.txtVersiune.Size = New System.Drawing.Size(133, 20)
        Me.txtVersiune.TabIndex = 52
        '
        'chkServer
        '
        Me.chkServer.AutoSize = True
        Me.chkServer.Checked = My.MySettings.Default.bECRServer
        Me.chkServer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkServer.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "bECRServer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkServer.ForeColor = System.Drawing.Color.White
        Me.chkServer.Location = New System.Drawing.Point(17, 105)
        Me.chkServer.Name = "chkServer"
        Me.chkServer.Size = New System.Drawing.Size(106, 17)
        Me.chkServer.TabIndex = 51
        Me.chkServer.Text = "Mod Server ECR"
        Me.chkServer.UseVisualStyleBackColor = True
        '
        'txtServerECR
        '
        Me.txtServerECR.BackColor = System.Drawing.Color.White
        Me.txtServerECR.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cECRServerAddress", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtServerECR.Enabled = False
        Me.txtServerECR.Location = New System.Drawing.Point(467, 103)
        Me.txtServerECR.Name = "txtServerECR"
        Me.txtServerECR.Size = New System.Drawing.Size(197, 20)
        Me.txtServerECR.TabIndex = 41
        Me.txtServerECR.Text = My.MySettings.Default.cECRServerAddress
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Enabled", My.MySettings.Default, "bECRServer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "nECRServerPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Enabled = My.MySettings.Default.bECRServer
        Me.TextBox1.Location = New System.Drawing.Point(290, 103)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(44, 20)
        Me.TextBox1.TabIndex = 49
        Me.TextBox1.Text = My.MySettings.Default.nECRServerPort
        '
        'PrintersCombo
        '
        Me.PrintersCombo.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "disppath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrintersCombo.FormattingEnabled = True
        Me.PrintersCombo.Location = New System.Drawing.Point(160, 75)
        Me.PrintersCombo.Name = "PrintersCombo"
        Me.PrintersCombo.Size = New System.Drawing.Size(350, 21)
        Me.PrintersCombo.TabIndex = 48
        Me.PrintersCombo.Text = My.MySettings.Default.disppath
        '
        'TboxPortSpeed
        '
        Me.TboxPortSpeed.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "npspeed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TboxPortSpeed.Location = New System.Drawing.Point(139, 15)
        Me.TboxPortSpeed.Name = "TboxPortSpeed"
        Me.TboxPortSpeed.Size = New System.Drawing.Size(94, 20)
        Me.TboxPortSpeed.TabIndex = 45
        Me.TboxPortSpeed.Text = My.MySettings.Default.npspeed
        '
        'TboxNrLinii
        '
        Me.TboxNrLinii.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NrLinii", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TboxNrLinii.Location = New System.Drawing.Point(466, 15)
        Me.TboxNrLinii.Name = "TboxNrLinii"
        Me.TboxNrLinii.Size = New System.Drawing.Size(44, 20)
        Me.TboxNrLinii.TabIndex = 43
        Me.TboxNrLinii.Text = My.MySettings.Default.NrLinii
        '
        'uBON
        '
        Me.uBON.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "uNrBon", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.uBON.Location = New System.Drawing.Point(318, 45)
        Me.uBON.Name = "uBON"
        Me.uBON.Size = New System.Drawing.Size(44, 20)
        Me.uBON.TabIndex = 41
        Me.uBON.Text = My.MySettings.Default.uNrBon
        '
        'FiscalBox
        '
        Me.FiscalBox.AutoSize = True
        Me.FiscalBox.Checked = My.MySettings.Default.fiscal
        Me.FiscalBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FiscalBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "fiscal", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FiscalBox.ForeColor = System.Drawing.Color.White
        Me.FiscalBox.Location = New System.Drawing.Point(383, 47)
        Me.FiscalBox.Name = "FiscalBox"
        Me.FiscalBox.Size = New System.Drawing.Size(77, 17)
        Me.FiscalBox.TabIndex = 40
        Me.FiscalBox.Text = "Mod Fiscal"
        Me.FiscalBox.UseVisualStyleBackColor = True
        '
        'ImpLinie
        '
        Me.ImpLinie.AutoSize = True
        Me.ImpLinie.Checked = My.MySettings.Default.bImpType
        Me.ImpLinie.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "bImpType", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ImpLinie.ForeColor = System.Drawing.Color.White
        Me.ImpLinie.Location = New System.Drawing.Point(466, 47)
        Me.ImpLinie.Name = "ImpLinie"
        Me.ImpLinie.Size = New System.Drawing.Size(146, 17)
        Me.ImpLinie.TabIndex = 39
        Me.ImpLinie.Text = "Imprima Bon Fiscal pe linii"
        Me.ImpLinie.UseVisualStyleBackColor = True
        '
        'TboxECRType
        '
        Me.TboxECRType.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "npostype", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TboxECRType.Location = New System.Drawing.Point(318, 15)
        Me.TboxECRType.Name = "TboxECRType"
        Me.TboxECRType.Size = New System.Drawing.Size(44, 20)
        Me.TboxECRType.TabIndex = 37
        Me.TboxECRType.Text = My.MySettings.Default.npostype
        '
        'TboxPortNumber
        '
        Me.TboxPortNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "npnumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TboxPortNumber.Location = New System.Drawing.Point(139, 45)
        Me.TboxPortNumber.Name = "TboxPortNumber"
        Me.TboxPortNumber.Size = New System.Drawing.Size(44, 20)
        Me.TboxPortNumber.TabIndex = 35
        Me.TboxPortNumber.Text = My.MySettings.Default.npnumber
        '
        'DepunereOnline
        '
        Me.DepunereOnline.AutoSize = True
        Me.DepunereOnline.Checked = My.MySettings.Default.depOnline
        Me.DepunereOnline.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "depOnline", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DepunereOnline.ForeColor = System.Drawing.Color.White
        Me.DepunereOnline.Location = New System.Drawing.Point(229, 52)
        Me.DepunereOnline.Name = "DepunereOnline"
        Me.DepunereOnline.Size = New System.Drawing.Size(106, 17)
        Me.DepunereOnline.TabIndex = 38
        Me.DepunereOnline.Text = "Depunere Online"
        Me.DepunereOnline.UseVisualStyleBackColor = True
        '
        'chkOnline
        '
        Me.chkOnline.AutoSize = True
        Me.chkOnline.Checked = My.MySettings.Default.Online
        Me.chkOnline.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOnline.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Online", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkOnline.ForeColor = System.Drawing.Color.White
        Me.chkOnline.Location = New System.Drawing.Point(21, 19)
        Me.chkOnline.Name = "chkOnline"
        Me.chkOnline.Size = New System.Drawing.Size(122, 17)
        Me.chkOnline.TabIndex = 37
        Me.chkOnline.Text = "Comunicare online ?"
        Me.chkOnline.UseVisualStyleBackColor = True
        '
        'tboxInetrval
        '
        Me.tboxInetrval.BackColor = System.Drawing.Color.Moccasin
        Me.tboxInetrval.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "refresh", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxInetrval.Location = New System.Drawing.Point(149, 48)
        Me.tboxInetrval.Name = "tboxInetrval"
        Me.tboxInetrval.Size = New System.Drawing.Size(34, 20)
        Me.tboxInetrval.TabIndex = 32
        Me.tboxInetrval.Text = My.MySettings.Default.refresh
        '
        'tboxServerPath
        '
        Me.tboxServerPath.BackColor = System.Drawing.Color.Moccasin
        Me.tboxServerPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "WSDL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxServerPath.Location = New System.Drawing.Point(241, 17)
        Me.tboxServerPath.Name = "tboxServerPath"
        Me.tboxServerPath.Size = New System.Drawing.Size(414, 20)
        Me.tboxServerPath.TabIndex = 34
        Me.tboxServerPath.Text = My.MySettings.Default.WSDL
        '
        'tboxCodCasa
        '
        Me.tboxCodCasa.BackColor = System.Drawing.Color.Moccasin
        Me.tboxCodCasa.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cas_cod", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCodCasa.Location = New System.Drawing.Point(125, 23)
        Me.tboxCodCasa.Name = "tboxCodCasa"
        Me.tboxCodCasa.Size = New System.Drawing.Size(46, 20)
        Me.tboxCodCasa.TabIndex = 13
        Me.tboxCodCasa.Text = My.MySettings.Default.cas_cod
        '
        'tboxLocBord
        '
        Me.tboxLocBord.BackColor = System.Drawing.Color.Moccasin
        Me.tboxLocBord.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "INBORD_COD", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxLocBord.Location = New System.Drawing.Point(125, 49)
        Me.tboxLocBord.Name = "tboxLocBord"
        Me.tboxLocBord.Size = New System.Drawing.Size(46, 20)
        Me.tboxLocBord.TabIndex = 15
        Me.tboxLocBord.Text = My.MySettings.Default.INBORD_COD
        '
        'tboxSubunitate
        '
        Me.tboxSubunitate.BackColor = System.Drawing.Color.Moccasin
        Me.tboxSubunitate.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "unit_cod", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxSubunitate.Location = New System.Drawing.Point(125, 75)
        Me.tboxSubunitate.Name = "tboxSubunitate"
        Me.tboxSubunitate.Size = New System.Drawing.Size(46, 20)
        Me.tboxSubunitate.TabIndex = 28
        Me.tboxSubunitate.Text = My.MySettings.Default.unit_cod
        '
        'tboxImportPath
        '
        Me.tboxImportPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "import_path", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxImportPath.Location = New System.Drawing.Point(345, 30)
        Me.tboxImportPath.Name = "tboxImportPath"
        Me.tboxImportPath.Size = New System.Drawing.Size(256, 20)
        Me.tboxImportPath.TabIndex = 19
        Me.tboxImportPath.Text = My.MySettings.Default.import_path
        '
        'tboxExportPath
        '
        Me.tboxExportPath.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "export_path", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxExportPath.Location = New System.Drawing.Point(345, 56)
        Me.tboxExportPath.Name = "tboxExportPath"
        Me.tboxExportPath.Size = New System.Drawing.Size(256, 20)
        Me.tboxExportPath.TabIndex = 21
        Me.tboxExportPath.Text = My.MySettings.Default.export_path
        '
        'tboxPrefix
        '
        Me.tboxPrefix.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "prefix", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxPrefix.Location = New System.Drawing.Point(160, 70)
        Me.tboxPrefix.Name = "tboxPrefix"
        Me.tboxPrefix.Size = New System.Drawing.Size(34, 20)
        Me.tboxPrefix.TabIndex = 43
        Me.tboxPrefix.Text = My.MySettings.Default.prefix
        '
        'TBBar3S
        '
        Me.TBBar3S.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cantl2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar3S.Location = New System.Drawing.Point(622, 41)
        Me.TBBar3S.Name = "TBBar3S"
        Me.TBBar3S.Size = New System.Drawing.Size(34, 20)
        Me.TBBar3S.TabIndex = 41
        Me.TBBar3S.Text = My.MySettings.Default.cantl2
        '
        'TBBar3I
        '
        Me.TBBar3I.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cants2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar3I.Location = New System.Drawing.Point(622, 18)
        Me.TBBar3I.Name = "TBBar3I"
        Me.TBBar3I.Size = New System.Drawing.Size(34, 20)
        Me.TBBar3I.TabIndex = 39
        Me.TBBar3I.Text = My.MySettings.Default.cants2
        '
        'TBBar2S
        '
        Me.TBBar2S.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cantl1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar2S.Location = New System.Drawing.Point(372, 42)
        Me.TBBar2S.Name = "TBBar2S"
        Me.TBBar2S.Size = New System.Drawing.Size(34, 20)
        Me.TBBar2S.TabIndex = 37
        Me.TBBar2S.Text = My.MySettings.Default.cantl1
        '
        'TBBar2I
        '
        Me.TBBar2I.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cants1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar2I.Location = New System.Drawing.Point(372, 18)
        Me.TBBar2I.Name = "TBBar2I"
        Me.TBBar2I.Size = New System.Drawing.Size(34, 20)
        Me.TBBar2I.TabIndex = 35
        Me.TBBar2I.Text = My.MySettings.Default.cants1
        '
        'TBBar1S
        '
        Me.TBBar1S.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "barcodl", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar1S.Location = New System.Drawing.Point(125, 41)
        Me.TBBar1S.Name = "TBBar1S"
        Me.TBBar1S.Size = New System.Drawing.Size(34, 20)
        Me.TBBar1S.TabIndex = 33
        Me.TBBar1S.Text = My.MySettings.Default.barcodl
        '
        'TBBar1I
        '
        Me.TBBar1I.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "barcods", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBBar1I.Location = New System.Drawing.Point(125, 19)
        Me.TBBar1I.Name = "TBBar1I"
        Me.TBBar1I.Size = New System.Drawing.Size(34, 20)
        Me.TBBar1I.TabIndex = 31
        Me.TBBar1I.Text = My.MySettings.Default.barcods
        '
        'chkCantarSimulat
        '
        Me.chkCantarSimulat.AutoSize = True
        Me.chkCantarSimulat.Checked = My.MySettings.Default.bSimulareCantar
        Me.chkCantarSimulat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCantarSimulat.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "bSimulareCantar", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkCantarSimulat.ForeColor = System.Drawing.Color.White
        Me.chkCantarSimulat.Location = New System.Drawing.Point(437, 17)
        Me.chkCantarSimulat.Name = "chkCantarSimulat"
        Me.chkCantarSimulat.Size = New System.Drawing.Size(92, 17)
        Me.chkCantarSimulat.TabIndex = 58
        Me.chkCantarSimulat.Text = "Cantar simulat"
        Me.chkCantarSimulat.UseVisualStyleBackColor = True
        '
        'cbbCOMPorts
        '
        Me.cbbCOMPorts.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cPORTCANTAR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cbbCOMPorts.FormattingEnabled = True
        Me.cbbCOMPorts.Location = New System.Drawing.Point(364, 17)
        Me.cbbCOMPorts.Name = "cbbCOMPorts"
        Me.cbbCOMPorts.Size = New System.Drawing.Size(58, 21)
        Me.cbbCOMPorts.TabIndex = 56
        Me.cbbCOMPorts.Text = My.MySettings.Default.cPORTCANTAR
        '
        'chkCantarDigital
        '
        Me.chkCantarDigital.AutoSize = True
        Me.chkCantarDigital.Checked = My.MySettings.Default.bCantarDigital
        Me.chkCantarDigital.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCantarDigital.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "bCantarDigital", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.chkCantarDigital.ForeColor = System.Drawing.Color.White
        Me.chkCantarDigital.Location = New System.Drawing.Point(131, 17)
        Me.chkCantarDigital.Name = "chkCantarDigital"
        Me.chkCantarDigital.Size = New System.Drawing.Size(132, 17)
        Me.chkCantarDigital.TabIndex = 55
        Me.chkCantarDigital.Text = "Cantar digital conectat"
        Me.chkCantarDigital.UseVisualStyleBackColor = True
        '
        'Setari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(688, 614)
        Me.Controls.Add(Me.btnSalvare)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.barStatus)
        Me.Controls.Add(Me.btnAutoInit)
        Me.Controls.Add(Me.ServerSetting)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Setari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BriviNia POSSync 1.0  -  Setări interfaţă POS"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ServerSetting.ResumeLayout(False)
        Me.ServerSetting.PerformLayout()
        Me.barStatus.ResumeLayout(False)
        Me.barStatus.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tboxCodCasa As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tboxLocBord As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tboxImportPath As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tboxExportPath As System.Windows.Forms.TextBox
    Friend WithEvents dlgBrowse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnBrowseIMPDir As System.Windows.Forms.Button
    Friend WithEvents btnBrowseEXPDir As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tboxSubunitate As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TBBar2S As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TBBar2I As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBBar1S As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBBar1I As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TBBar3S As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TBBar3I As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ServerSetting As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tboxInetrval As System.Windows.Forms.TextBox
    Friend WithEvents tboxServerPath As System.Windows.Forms.TextBox
    Friend WithEvents btnAutoInit As System.Windows.Forms.Button
    Friend WithEvents barStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents Server As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImportareDateDeLaServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportareDatePentruServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkOnline As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TboxPortNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TboxECRType As System.Windows.Forms.TextBox
    Friend WithEvents ImpLinie As System.Windows.Forms.CheckBox
    Friend WithEvents FiscalBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents uBON As System.Windows.Forms.TextBox
    Friend WithEvents DepunereOnline As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TboxNrLinii As System.Windows.Forms.TextBox
    Friend WithEvents btnSalvare As System.Windows.Forms.Button
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tboxPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TboxPortSpeed As System.Windows.Forms.TextBox
    Friend WithEvents PrintersCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCantarSimulat As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cbbCOMPorts As System.Windows.Forms.ComboBox
    Friend WithEvents chkCantarDigital As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkServer As System.Windows.Forms.CheckBox
    Friend WithEvents txtServerECR As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnActualizare As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtVersiune As System.Windows.Forms.TextBox
End Class
