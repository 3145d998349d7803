<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetTcForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetTcForm))
        Me.BTNSETPROD = New System.Windows.Forms.Button()
        Me.PRGPROD6 = New System.Windows.Forms.TextBox()
        Me.PRGPROD5 = New System.Windows.Forms.TextBox()
        Me.PRGPROD4 = New System.Windows.Forms.TextBox()
        Me.PRGPROD3 = New System.Windows.Forms.TextBox()
        Me.PRGPROD2 = New System.Windows.Forms.TextBox()
        Me.PRGPROD1 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BTNSETPRET = New System.Windows.Forms.Button()
        Me.pret9 = New System.Windows.Forms.TextBox()
        Me.pret8 = New System.Windows.Forms.TextBox()
        Me.pret7 = New System.Windows.Forms.TextBox()
        Me.pret6 = New System.Windows.Forms.TextBox()
        Me.pret5 = New System.Windows.Forms.TextBox()
        Me.pret4 = New System.Windows.Forms.TextBox()
        Me.pret3 = New System.Windows.Forms.TextBox()
        Me.pret2 = New System.Windows.Forms.TextBox()
        Me.pret1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pret10 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Nudpump = New System.Windows.Forms.NumericUpDown()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PR10 = New System.Windows.Forms.TextBox()
        Me.PR8 = New System.Windows.Forms.TextBox()
        Me.PR7 = New System.Windows.Forms.TextBox()
        Me.PR6 = New System.Windows.Forms.TextBox()
        Me.PR5 = New System.Windows.Forms.TextBox()
        Me.PR9 = New System.Windows.Forms.TextBox()
        Me.PR2 = New System.Windows.Forms.TextBox()
        Me.PR3 = New System.Windows.Forms.TextBox()
        Me.PR4 = New System.Windows.Forms.TextBox()
        Me.PR1 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Chksimulate = New System.Windows.Forms.CheckBox()
        Me.ChkTcexist = New System.Windows.Forms.CheckBox()
        CType(Me.Nudpump, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BTNSETPROD
        '
        Me.BTNSETPROD.Location = New System.Drawing.Point(342, 290)
        Me.BTNSETPROD.Name = "BTNSETPROD"
        Me.BTNSETPROD.Size = New System.Drawing.Size(270, 23)
        Me.BTNSETPROD.TabIndex = 89
        Me.BTNSETPROD.Text = "Salvare asociere produse/pistol"
        Me.BTNSETPROD.UseVisualStyleBackColor = True
        '
        'PRGPROD6
        '
        Me.PRGPROD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD6.Location = New System.Drawing.Point(491, 265)
        Me.PRGPROD6.Name = "PRGPROD6"
        Me.PRGPROD6.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD6.TabIndex = 88
        Me.PRGPROD6.Text = "06"
        '
        'PRGPROD5
        '
        Me.PRGPROD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD5.Location = New System.Drawing.Point(371, 265)
        Me.PRGPROD5.Name = "PRGPROD5"
        Me.PRGPROD5.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD5.TabIndex = 87
        Me.PRGPROD5.Text = "05"
        '
        'PRGPROD4
        '
        Me.PRGPROD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD4.Location = New System.Drawing.Point(285, 265)
        Me.PRGPROD4.Name = "PRGPROD4"
        Me.PRGPROD4.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD4.TabIndex = 86
        Me.PRGPROD4.Text = "04"
        '
        'PRGPROD3
        '
        Me.PRGPROD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD3.Location = New System.Drawing.Point(196, 265)
        Me.PRGPROD3.Name = "PRGPROD3"
        Me.PRGPROD3.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD3.TabIndex = 85
        Me.PRGPROD3.Text = "03"
        '
        'PRGPROD2
        '
        Me.PRGPROD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD2.Location = New System.Drawing.Point(107, 265)
        Me.PRGPROD2.Name = "PRGPROD2"
        Me.PRGPROD2.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD2.TabIndex = 84
        Me.PRGPROD2.Text = "02"
        '
        'PRGPROD1
        '
        Me.PRGPROD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PRGPROD1.Location = New System.Drawing.Point(16, 265)
        Me.PRGPROD1.Name = "PRGPROD1"
        Me.PRGPROD1.Size = New System.Drawing.Size(25, 20)
        Me.PRGPROD1.TabIndex = 83
        Me.PRGPROD1.Text = "01"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(524, 265)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "/pistol 6"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(402, 265)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 81
        Me.Label13.Text = "/pistol 5"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(312, 265)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "/pistol 4"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(223, 265)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "/pistol 3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(133, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 78
        Me.Label10.Text = "/pistol 2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "/pistol 1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 236)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(207, 20)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Produse/pistol pe pompa"
        '
        'BTNSETPRET
        '
        Me.BTNSETPRET.Location = New System.Drawing.Point(342, 61)
        Me.BTNSETPRET.Name = "BTNSETPRET"
        Me.BTNSETPRET.Size = New System.Drawing.Size(236, 23)
        Me.BTNSETPRET.TabIndex = 74
        Me.BTNSETPRET.Text = "Comunicare preturi pe statii"
        Me.BTNSETPRET.UseVisualStyleBackColor = True
        Me.BTNSETPRET.Visible = False
        '
        'pret9
        '
        Me.pret9.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret9.Location = New System.Drawing.Point(476, 91)
        Me.pret9.Name = "pret9"
        Me.pret9.Size = New System.Drawing.Size(47, 30)
        Me.pret9.TabIndex = 73
        Me.pret9.Tag = 1
        Me.pret9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret8
        '
        Me.pret8.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret8.Location = New System.Drawing.Point(418, 91)
        Me.pret8.Name = "pret8"
        Me.pret8.Size = New System.Drawing.Size(47, 30)
        Me.pret8.TabIndex = 72
        Me.pret8.Tag = 1
        Me.pret8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret7
        '
        Me.pret7.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret7.Location = New System.Drawing.Point(361, 91)
        Me.pret7.Name = "pret7"
        Me.pret7.Size = New System.Drawing.Size(47, 30)
        Me.pret7.TabIndex = 71
        Me.pret7.Tag = 1
        Me.pret7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret6
        '
        Me.pret6.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret6.Location = New System.Drawing.Point(305, 91)
        Me.pret6.Name = "pret6"
        Me.pret6.Size = New System.Drawing.Size(47, 30)
        Me.pret6.TabIndex = 70
        Me.pret6.Tag = 1
        Me.pret6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret5
        '
        Me.pret5.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret5.Location = New System.Drawing.Point(248, 91)
        Me.pret5.Name = "pret5"
        Me.pret5.Size = New System.Drawing.Size(47, 30)
        Me.pret5.TabIndex = 69
        Me.pret5.Tag = 1
        Me.pret5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret4
        '
        Me.pret4.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret4.Location = New System.Drawing.Point(190, 90)
        Me.pret4.Name = "pret4"
        Me.pret4.Size = New System.Drawing.Size(47, 30)
        Me.pret4.TabIndex = 68
        Me.pret4.Tag = 1
        Me.pret4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret3
        '
        Me.pret3.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret3.Location = New System.Drawing.Point(129, 90)
        Me.pret3.Name = "pret3"
        Me.pret3.Size = New System.Drawing.Size(48, 30)
        Me.pret3.TabIndex = 67
        Me.pret3.Tag = 1
        Me.pret3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret2
        '
        Me.pret2.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret2.Location = New System.Drawing.Point(72, 90)
        Me.pret2.Name = "pret2"
        Me.pret2.Size = New System.Drawing.Size(46, 30)
        Me.pret2.TabIndex = 66
        Me.pret2.Tag = 1
        Me.pret2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pret1
        '
        Me.pret1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret1.Location = New System.Drawing.Point(8, 90)
        Me.pret1.Name = "pret1"
        Me.pret1.Size = New System.Drawing.Size(55, 30)
        Me.pret1.TabIndex = 65
        Me.pret1.Tag = ""
        Me.pret1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(234, 20)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "PRETURI/PRODUS(01...10)"
        '
        'pret10
        '
        Me.pret10.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "Dpret10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pret10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pret10.Location = New System.Drawing.Point(531, 90)
        Me.pret10.Name = "pret10"
        Me.pret10.Size = New System.Drawing.Size(47, 30)
        Me.pret10.TabIndex = 90
        Me.pret10.Tag = 1
        Me.pret10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(281, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Port comunicare"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(298, 20)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "IDENTIFICATORI/PRODUS(01...10)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 289)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(304, 13)
        Me.Label9.TabIndex = 116
        Me.Label9.Text = "Se inscrie numarul de ordine al produsului (01,...10)!"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 186)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(555, 13)
        Me.Label15.TabIndex = 117
        Me.Label15.Text = "Se inscrie idul produsului din BACK OFFICE(Brivinia) de exemplu MOT(pt. motorina) ," &
    "BP95,BP98!"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(14, 215)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 119
        Me.Label17.Text = "Setari pompe"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(115, 217)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 10)
        Me.GroupBox1.TabIndex = 120
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(458, 17)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 13)
        Me.Label18.TabIndex = 121
        Me.Label18.Text = "Id casa"
        '
        'Nudpump
        '
        Me.Nudpump.Location = New System.Drawing.Point(246, 237)
        Me.Nudpump.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nudpump.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nudpump.Name = "Nudpump"
        Me.Nudpump.Size = New System.Drawing.Size(47, 20)
        Me.Nudpump.TabIndex = 123
        Me.Nudpump.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CashrId", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(511, 11)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(23, 20)
        Me.TextBox2.TabIndex = 122
        Me.TextBox2.Text = My.MySettings.Default.CashrId
        '
        'PR10
        '
        Me.PR10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p10id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR10.Location = New System.Drawing.Point(532, 160)
        Me.PR10.Name = "PR10"
        Me.PR10.Size = New System.Drawing.Size(46, 20)
        Me.PR10.TabIndex = 115
        Me.PR10.Text = My.MySettings.Default.p10id
        '
        'PR8
        '
        Me.PR8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p8id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR8.Location = New System.Drawing.Point(421, 160)
        Me.PR8.Name = "PR8"
        Me.PR8.Size = New System.Drawing.Size(46, 20)
        Me.PR8.TabIndex = 114
        Me.PR8.Text = My.MySettings.Default.p8id
        '
        'PR7
        '
        Me.PR7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p7id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR7.Location = New System.Drawing.Point(363, 160)
        Me.PR7.Name = "PR7"
        Me.PR7.Size = New System.Drawing.Size(46, 20)
        Me.PR7.TabIndex = 113
        Me.PR7.Text = My.MySettings.Default.p7id
        '
        'PR6
        '
        Me.PR6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p6id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR6.Location = New System.Drawing.Point(307, 160)
        Me.PR6.Name = "PR6"
        Me.PR6.Size = New System.Drawing.Size(46, 20)
        Me.PR6.TabIndex = 112
        Me.PR6.Text = My.MySettings.Default.p6id
        '
        'PR5
        '
        Me.PR5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p5id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR5.Location = New System.Drawing.Point(247, 160)
        Me.PR5.Name = "PR5"
        Me.PR5.Size = New System.Drawing.Size(46, 20)
        Me.PR5.TabIndex = 111
        Me.PR5.Text = My.MySettings.Default.p5id
        '
        'PR9
        '
        Me.PR9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p9id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR9.Location = New System.Drawing.Point(480, 160)
        Me.PR9.Name = "PR9"
        Me.PR9.Size = New System.Drawing.Size(46, 20)
        Me.PR9.TabIndex = 110
        Me.PR9.Text = My.MySettings.Default.p9id
        '
        'PR2
        '
        Me.PR2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p2id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR2.Location = New System.Drawing.Point(73, 160)
        Me.PR2.Name = "PR2"
        Me.PR2.Size = New System.Drawing.Size(46, 20)
        Me.PR2.TabIndex = 109
        Me.PR2.Text = My.MySettings.Default.p2id
        '
        'PR3
        '
        Me.PR3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p3id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR3.Location = New System.Drawing.Point(132, 160)
        Me.PR3.Name = "PR3"
        Me.PR3.Size = New System.Drawing.Size(46, 20)
        Me.PR3.TabIndex = 108
        Me.PR3.Text = My.MySettings.Default.p3id
        '
        'PR4
        '
        Me.PR4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p4id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR4.Location = New System.Drawing.Point(191, 160)
        Me.PR4.Name = "PR4"
        Me.PR4.Size = New System.Drawing.Size(46, 20)
        Me.PR4.TabIndex = 107
        Me.PR4.Text = My.MySettings.Default.p4id
        '
        'PR1
        '
        Me.PR1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "p1id", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PR1.Location = New System.Drawing.Point(10, 160)
        Me.PR1.Name = "PR1"
        Me.PR1.Size = New System.Drawing.Size(46, 20)
        Me.PR1.TabIndex = 106
        Me.PR1.Text = My.MySettings.Default.p1id
        '
        'TextBox1
        '
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "tcport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox1.Location = New System.Drawing.Point(388, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(61, 20)
        Me.TextBox1.TabIndex = 93
        Me.TextBox1.Tag = "COM2"
        Me.TextBox1.Text = My.MySettings.Default.tcport
        '
        'Chksimulate
        '
        Me.Chksimulate.AutoSize = True
        Me.Chksimulate.Checked = My.MySettings.Default.simulare
        Me.Chksimulate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chksimulate.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "simulare", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Chksimulate.Location = New System.Drawing.Point(194, 12)
        Me.Chksimulate.Name = "Chksimulate"
        Me.Chksimulate.Size = New System.Drawing.Size(74, 17)
        Me.Chksimulate.TabIndex = 92
        Me.Chksimulate.Text = "Simulare"
        Me.Chksimulate.UseVisualStyleBackColor = True
        '
        'ChkTcexist
        '
        Me.ChkTcexist.AutoSize = True
        Me.ChkTcexist.Checked = My.MySettings.Default.tcexist
        Me.ChkTcexist.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTcexist.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "tcexist", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ChkTcexist.Location = New System.Drawing.Point(27, 12)
        Me.ChkTcexist.Name = "ChkTcexist"
        Me.ChkTcexist.Size = New System.Drawing.Size(117, 17)
        Me.ChkTcexist.TabIndex = 91
        Me.ChkTcexist.Text = "Exista controller"
        Me.ChkTcexist.UseVisualStyleBackColor = True
        '
        'SetTcForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 391)
        Me.Controls.Add(Me.Nudpump)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PR10)
        Me.Controls.Add(Me.PR8)
        Me.Controls.Add(Me.PR7)
        Me.Controls.Add(Me.PR6)
        Me.Controls.Add(Me.PR5)
        Me.Controls.Add(Me.PR9)
        Me.Controls.Add(Me.PR2)
        Me.Controls.Add(Me.PR3)
        Me.Controls.Add(Me.PR4)
        Me.Controls.Add(Me.PR1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Chksimulate)
        Me.Controls.Add(Me.ChkTcexist)
        Me.Controls.Add(Me.pret10)
        Me.Controls.Add(Me.BTNSETPROD)
        Me.Controls.Add(Me.PRGPROD6)
        Me.Controls.Add(Me.PRGPROD5)
        Me.Controls.Add(Me.PRGPROD4)
        Me.Controls.Add(Me.PRGPROD3)
        Me.Controls.Add(Me.PRGPROD2)
        Me.Controls.Add(Me.PRGPROD1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BTNSETPRET)
        Me.Controls.Add(Me.pret9)
        Me.Controls.Add(Me.pret8)
        Me.Controls.Add(Me.pret7)
        Me.Controls.Add(Me.pret6)
        Me.Controls.Add(Me.pret5)
        Me.Controls.Add(Me.pret4)
        Me.Controls.Add(Me.pret3)
        Me.Controls.Add(Me.pret2)
        Me.Controls.Add(Me.pret1)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetTcForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setare legatura cu pompe"
        CType(Me.Nudpump, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTNSETPROD As System.Windows.Forms.Button
    Friend WithEvents PRGPROD6 As System.Windows.Forms.TextBox
    Friend WithEvents PRGPROD5 As System.Windows.Forms.TextBox
    Friend WithEvents PRGPROD4 As System.Windows.Forms.TextBox
    Friend WithEvents PRGPROD3 As System.Windows.Forms.TextBox
    Friend WithEvents PRGPROD2 As System.Windows.Forms.TextBox
    Friend WithEvents PRGPROD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BTNSETPRET As System.Windows.Forms.Button
    Friend WithEvents pret9 As System.Windows.Forms.TextBox
    Friend WithEvents pret8 As System.Windows.Forms.TextBox
    Friend WithEvents pret7 As System.Windows.Forms.TextBox
    Friend WithEvents pret6 As System.Windows.Forms.TextBox
    Friend WithEvents pret5 As System.Windows.Forms.TextBox
    Friend WithEvents pret4 As System.Windows.Forms.TextBox
    Friend WithEvents pret3 As System.Windows.Forms.TextBox
    Friend WithEvents pret2 As System.Windows.Forms.TextBox
    Friend WithEvents pret1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pret10 As System.Windows.Forms.TextBox
    Friend WithEvents ChkTcexist As System.Windows.Forms.CheckBox
    Friend WithEvents Chksimulate As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PR1 As System.Windows.Forms.TextBox
    Friend WithEvents PR4 As System.Windows.Forms.TextBox
    Friend WithEvents PR3 As System.Windows.Forms.TextBox
    Friend WithEvents PR2 As System.Windows.Forms.TextBox
    Friend WithEvents PR9 As System.Windows.Forms.TextBox
    Friend WithEvents PR5 As System.Windows.Forms.TextBox
    Friend WithEvents PR6 As System.Windows.Forms.TextBox
    Friend WithEvents PR7 As System.Windows.Forms.TextBox
    Friend WithEvents PR8 As System.Windows.Forms.TextBox
    Friend WithEvents PR10 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Nudpump As System.Windows.Forms.NumericUpDown
End Class
