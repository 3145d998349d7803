Partial Class POSForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnScale = New System.Windows.Forms.Button
        Me.AnulareBtn = New System.Windows.Forms.PictureBox
        Me.lblCasCod = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblUtilizator = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.DeleteBtn = New System.Windows.Forms.PictureBox
        Me.ModifCant = New System.Windows.Forms.PictureBox
        Me.Logout = New System.Windows.Forms.PictureBox
        Me.lblBonTotal = New System.Windows.Forms.Label
        Me.Stare = New System.Windows.Forms.Label
        Me._1 = New System.Windows.Forms.Button
        Me._2 = New System.Windows.Forms.Button
        Me._3 = New System.Windows.Forms.Button
        Me._6 = New System.Windows.Forms.Button
        Me._5 = New System.Windows.Forms.Button
        Me._4 = New System.Windows.Forms.Button
        Me._9 = New System.Windows.Forms.Button
        Me._8 = New System.Windows.Forms.Button
        Me._7 = New System.Windows.Forms.Button
        Me._C = New System.Windows.Forms.Button
        Me._PONT = New System.Windows.Forms.Button
        Me._0 = New System.Windows.Forms.Button
        Me._ENTER = New System.Windows.Forms.Button
        Me.ActComanda = New System.Windows.Forms.ListView
        Me.tboxBAR = New System.Windows.Forms.TextBox
        Me._CARD = New System.Windows.Forms.Button
        Me._CEC = New System.Windows.Forms.Button
        Me.lblIncasatCash = New System.Windows.Forms.Label
        Me.lblIncasatCard = New System.Windows.Forms.Label
        Me.lblTotalIncasat = New System.Windows.Forms.Label
        Me._CASH = New System.Windows.Forms.Button
        Me.btnInchidere = New System.Windows.Forms.Button
        Me.lblIncasatCEC = New System.Windows.Forms.Label
        Me._DecontareCredit = New System.Windows.Forms.Button
        Me._ClientFidel = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ST10 = New System.Windows.Forms.Button
        Me.ST9 = New System.Windows.Forms.Button
        Me.ST8 = New System.Windows.Forms.Button
        Me.ST7 = New System.Windows.Forms.Button
        Me.ST6 = New System.Windows.Forms.Button
        Me.ST5 = New System.Windows.Forms.Button
        Me.ST4 = New System.Windows.Forms.Button
        Me.ST3 = New System.Windows.Forms.Button
        Me.ST2 = New System.Windows.Forms.Button
        Me.ST1 = New System.Windows.Forms.Button
        Me.lbl_IntrPretA = New System.Windows.Forms.Label
        Me.CHBIntPretA = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.CRight = New System.Windows.Forms.PictureBox
        Me.CLeft = New System.Windows.Forms.PictureBox
        Me.b12 = New System.Windows.Forms.Button
        Me.b11 = New System.Windows.Forms.Button
        Me.b10 = New System.Windows.Forms.Button
        Me.b9 = New System.Windows.Forms.Button
        Me.b8 = New System.Windows.Forms.Button
        Me.b7 = New System.Windows.Forms.Button
        Me.b6 = New System.Windows.Forms.Button
        Me.b5 = New System.Windows.Forms.Button
        Me.b4 = New System.Windows.Forms.Button
        Me.b3 = New System.Windows.Forms.Button
        Me.b2 = New System.Windows.Forms.Button
        Me.b1 = New System.Windows.Forms.Button
        Me.impZRAP = New System.Windows.Forms.PictureBox
        Me.PCRight = New System.Windows.Forms.PictureBox
        Me.sb12 = New System.Windows.Forms.Button
        Me.sb10 = New System.Windows.Forms.Button
        Me.PCLeft = New System.Windows.Forms.PictureBox
        Me.sb11 = New System.Windows.Forms.Button
        Me.BackBtn = New System.Windows.Forms.PictureBox
        Me.sb9 = New System.Windows.Forms.Button
        Me.sb8 = New System.Windows.Forms.Button
        Me.sb6 = New System.Windows.Forms.Button
        Me.sb7 = New System.Windows.Forms.Button
        Me.sb5 = New System.Windows.Forms.Button
        Me.sb4 = New System.Windows.Forms.Button
        Me.sb2 = New System.Windows.Forms.Button
        Me.sb3 = New System.Windows.Forms.Button
        Me.sb1 = New System.Windows.Forms.Button
        Me.lblRest = New System.Windows.Forms.Label
        Me.lblClientName = New System.Windows.Forms.Label
        Me._BVF = New System.Windows.Forms.Button
        Me.TimerTCONT = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.tresponse = New System.Windows.Forms.Timer(Me.components)
        Me._CardFidelitate = New System.Windows.Forms.Button
        Me.lblFidelCard = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.AnulareBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModifCant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.impZRAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.Controls.Add(Me.btnScale)
        Me.Panel1.Controls.Add(Me.AnulareBtn)
        Me.Panel1.Controls.Add(Me.lblCasCod)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblUtilizator)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.DeleteBtn)
        Me.Panel1.Controls.Add(Me.ModifCant)
        Me.Panel1.Controls.Add(Me.Logout)
        Me.Panel1.Controls.Add(Me.lblBonTotal)
        Me.Panel1.Controls.Add(Me.Stare)
        Me.Panel1.Location = New System.Drawing.Point(12, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 55)
        Me.Panel1.TabIndex = 0
        '
        'btnScale
        '
        Me.btnScale.BackColor = System.Drawing.Color.Yellow
        Me.btnScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScale.Location = New System.Drawing.Point(320, 4)
        Me.btnScale.Name = "btnScale"
        Me.btnScale.Size = New System.Drawing.Size(68, 48)
        Me.btnScale.TabIndex = 24
        Me.btnScale.Text = "0.000kg"
        Me.btnScale.UseVisualStyleBackColor = False
        '
        'AnulareBtn
        '
        Me.AnulareBtn.BackColor = System.Drawing.Color.AliceBlue
        Me.AnulareBtn.Image = My.Resources.Resources.trash_32
        Me.AnulareBtn.Location = New System.Drawing.Point(529, 4)
        Me.AnulareBtn.Name = "AnulareBtn"
        Me.AnulareBtn.Size = New System.Drawing.Size(46, 47)
        Me.AnulareBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.AnulareBtn.TabIndex = 23
        Me.AnulareBtn.TabStop = False
        '
        'lblCasCod
        '
        Me.lblCasCod.AutoSize = True
        Me.lblCasCod.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCasCod.ForeColor = System.Drawing.Color.Red
        Me.lblCasCod.Location = New System.Drawing.Point(284, 9)
        Me.lblCasCod.Name = "lblCasCod"
        Me.lblCasCod.Size = New System.Drawing.Size(14, 13)
        Me.lblCasCod.TabIndex = 22
        Me.lblCasCod.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(224, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Nr. CASA :"
        '
        'lblUtilizator
        '
        Me.lblUtilizator.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtilizator.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblUtilizator.Location = New System.Drawing.Point(119, 30)
        Me.lblUtilizator.Margin = New System.Windows.Forms.Padding(3)
        Me.lblUtilizator.Name = "lblUtilizator"
        Me.lblUtilizator.Size = New System.Drawing.Size(183, 16)
        Me.lblUtilizator.TabIndex = 20
        Me.lblUtilizator.Text = "NUME"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(55, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Utilizator :"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.ntwrk_32
        Me.PictureBox2.Location = New System.Drawing.Point(3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(46, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'DeleteBtn
        '
        Me.DeleteBtn.BackColor = System.Drawing.Color.AliceBlue
        Me.DeleteBtn.Image = My.Resources.Resources.del_32
        Me.DeleteBtn.Location = New System.Drawing.Point(593, 3)
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(46, 47)
        Me.DeleteBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.DeleteBtn.TabIndex = 10
        Me.DeleteBtn.TabStop = False
        '
        'ModifCant
        '
        Me.ModifCant.Image = My.Resources.Resources.calc_32
        Me.ModifCant.Location = New System.Drawing.Point(657, 3)
        Me.ModifCant.Name = "ModifCant"
        Me.ModifCant.Size = New System.Drawing.Size(46, 47)
        Me.ModifCant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.ModifCant.TabIndex = 9
        Me.ModifCant.TabStop = False
        '
        'Logout
        '
        Me.Logout.Image = My.Resources.Resources.lock_32
        Me.Logout.Location = New System.Drawing.Point(721, 4)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(46, 47)
        Me.Logout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logout.TabIndex = 0
        Me.Logout.TabStop = False
        '
        'lblBonTotal
        '
        Me.lblBonTotal.BackColor = System.Drawing.Color.CadetBlue
        Me.lblBonTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBonTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonTotal.ForeColor = System.Drawing.Color.Yellow
        Me.lblBonTotal.Location = New System.Drawing.Point(394, 4)
        Me.lblBonTotal.Name = "lblBonTotal"
        Me.lblBonTotal.Size = New System.Drawing.Size(118, 48)
        Me.lblBonTotal.TabIndex = 17
        Me.lblBonTotal.Text = "0"
        Me.lblBonTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Stare
        '
        Me.Stare.AutoSize = True
        Me.Stare.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stare.ForeColor = System.Drawing.Color.Red
        Me.Stare.Location = New System.Drawing.Point(55, 9)
        Me.Stare.Name = "Stare"
        Me.Stare.Size = New System.Drawing.Size(41, 13)
        Me.Stare.TabIndex = 2
        Me.Stare.Text = "Stare : "
        '
        '_1
        '
        Me._1.BackColor = System.Drawing.Color.Lavender
        Me._1.FlatAppearance.BorderSize = 2
        Me._1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._1.ForeColor = System.Drawing.Color.Black
        Me._1.Location = New System.Drawing.Point(530, 346)
        Me._1.Name = "_1"
        Me._1.Size = New System.Drawing.Size(57, 59)
        Me._1.TabIndex = 1
        Me._1.Text = "1"
        Me._1.UseVisualStyleBackColor = False
        '
        '_2
        '
        Me._2.BackColor = System.Drawing.Color.Lavender
        Me._2.FlatAppearance.BorderSize = 2
        Me._2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._2.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._2.ForeColor = System.Drawing.Color.Black
        Me._2.Location = New System.Drawing.Point(593, 346)
        Me._2.Name = "_2"
        Me._2.Size = New System.Drawing.Size(57, 59)
        Me._2.TabIndex = 2
        Me._2.Text = "2"
        Me._2.UseVisualStyleBackColor = False
        '
        '_3
        '
        Me._3.BackColor = System.Drawing.Color.Lavender
        Me._3.FlatAppearance.BorderSize = 2
        Me._3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._3.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._3.ForeColor = System.Drawing.Color.Black
        Me._3.Location = New System.Drawing.Point(656, 346)
        Me._3.Name = "_3"
        Me._3.Size = New System.Drawing.Size(57, 59)
        Me._3.TabIndex = 3
        Me._3.Text = "3"
        Me._3.UseVisualStyleBackColor = False
        '
        '_6
        '
        Me._6.BackColor = System.Drawing.Color.Lavender
        Me._6.FlatAppearance.BorderSize = 2
        Me._6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._6.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._6.ForeColor = System.Drawing.Color.Black
        Me._6.Location = New System.Drawing.Point(593, 411)
        Me._6.Name = "_6"
        Me._6.Size = New System.Drawing.Size(57, 58)
        Me._6.TabIndex = 6
        Me._6.Text = "6"
        Me._6.UseVisualStyleBackColor = False
        '
        '_5
        '
        Me._5.BackColor = System.Drawing.Color.Lavender
        Me._5.FlatAppearance.BorderSize = 2
        Me._5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._5.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._5.ForeColor = System.Drawing.Color.Black
        Me._5.Location = New System.Drawing.Point(530, 411)
        Me._5.Name = "_5"
        Me._5.Size = New System.Drawing.Size(57, 58)
        Me._5.TabIndex = 5
        Me._5.Text = "5"
        Me._5.UseVisualStyleBackColor = False
        '
        '_4
        '
        Me._4.BackColor = System.Drawing.Color.Lavender
        Me._4.FlatAppearance.BorderSize = 2
        Me._4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._4.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._4.ForeColor = System.Drawing.Color.Black
        Me._4.Location = New System.Drawing.Point(719, 347)
        Me._4.Name = "_4"
        Me._4.Size = New System.Drawing.Size(58, 58)
        Me._4.TabIndex = 4
        Me._4.Text = "4"
        Me._4.UseVisualStyleBackColor = False
        '
        '_9
        '
        Me._9.BackColor = System.Drawing.Color.Lavender
        Me._9.FlatAppearance.BorderSize = 2
        Me._9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._9.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._9.ForeColor = System.Drawing.Color.Black
        Me._9.Location = New System.Drawing.Point(530, 475)
        Me._9.Name = "_9"
        Me._9.Size = New System.Drawing.Size(57, 57)
        Me._9.TabIndex = 9
        Me._9.Text = "9"
        Me._9.UseVisualStyleBackColor = False
        '
        '_8
        '
        Me._8.BackColor = System.Drawing.Color.Lavender
        Me._8.FlatAppearance.BorderSize = 2
        Me._8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._8.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._8.ForeColor = System.Drawing.Color.Black
        Me._8.Location = New System.Drawing.Point(719, 411)
        Me._8.Name = "_8"
        Me._8.Size = New System.Drawing.Size(58, 58)
        Me._8.TabIndex = 8
        Me._8.Text = "8"
        Me._8.UseVisualStyleBackColor = False
        '
        '_7
        '
        Me._7.BackColor = System.Drawing.Color.Lavender
        Me._7.FlatAppearance.BorderSize = 2
        Me._7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._7.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._7.ForeColor = System.Drawing.Color.Black
        Me._7.Location = New System.Drawing.Point(656, 411)
        Me._7.Name = "_7"
        Me._7.Size = New System.Drawing.Size(57, 58)
        Me._7.TabIndex = 7
        Me._7.Text = "7"
        Me._7.UseVisualStyleBackColor = False
        '
        '_C
        '
        Me._C.BackColor = System.Drawing.Color.Lavender
        Me._C.FlatAppearance.BorderSize = 2
        Me._C.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._C.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._C.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._C.ForeColor = System.Drawing.Color.Black
        Me._C.Location = New System.Drawing.Point(719, 475)
        Me._C.Name = "_C"
        Me._C.Size = New System.Drawing.Size(58, 57)
        Me._C.TabIndex = 12
        Me._C.Text = "C"
        Me._C.UseVisualStyleBackColor = False
        '
        '_PONT
        '
        Me._PONT.BackColor = System.Drawing.Color.Lavender
        Me._PONT.FlatAppearance.BorderSize = 2
        Me._PONT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._PONT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._PONT.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._PONT.ForeColor = System.Drawing.Color.Black
        Me._PONT.Location = New System.Drawing.Point(656, 475)
        Me._PONT.Name = "_PONT"
        Me._PONT.Size = New System.Drawing.Size(57, 57)
        Me._PONT.TabIndex = 11
        Me._PONT.Text = "."
        Me._PONT.UseVisualStyleBackColor = False
        '
        '_0
        '
        Me._0.BackColor = System.Drawing.Color.Lavender
        Me._0.FlatAppearance.BorderSize = 2
        Me._0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._0.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._0.ForeColor = System.Drawing.Color.Black
        Me._0.Location = New System.Drawing.Point(593, 475)
        Me._0.Name = "_0"
        Me._0.Size = New System.Drawing.Size(57, 57)
        Me._0.TabIndex = 10
        Me._0.Text = "0"
        Me._0.UseVisualStyleBackColor = False
        '
        '_ENTER
        '
        Me._ENTER.BackColor = System.Drawing.Color.Lavender
        Me._ENTER.FlatAppearance.BorderSize = 2
        Me._ENTER.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._ENTER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._ENTER.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ENTER.ForeColor = System.Drawing.Color.Black
        Me._ENTER.Location = New System.Drawing.Point(530, 538)
        Me._ENTER.Name = "_ENTER"
        Me._ENTER.Size = New System.Drawing.Size(248, 55)
        Me._ENTER.TabIndex = 13
        Me._ENTER.Text = "ENTER"
        Me._ENTER.UseVisualStyleBackColor = False
        '
        'ActComanda
        '
        Me.ActComanda.AutoArrange = False
        Me.ActComanda.BackColor = System.Drawing.Color.Gold
        Me.ActComanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActComanda.FullRowSelect = True
        Me.ActComanda.GridLines = True
        Me.ActComanda.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ActComanda.Location = New System.Drawing.Point(522, 85)
        Me.ActComanda.MultiSelect = False
        Me.ActComanda.Name = "ActComanda"
        Me.ActComanda.Size = New System.Drawing.Size(261, 255)
        Me.ActComanda.TabIndex = 14
        Me.ActComanda.UseCompatibleStateImageBehavior = False
        Me.ActComanda.View = System.Windows.Forms.View.Details
        '
        'tboxBAR
        '
        Me.tboxBAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxBAR.Location = New System.Drawing.Point(12, 62)
        Me.tboxBAR.Name = "tboxBAR"
        Me.tboxBAR.Size = New System.Drawing.Size(395, 38)
        Me.tboxBAR.TabIndex = 15
        '
        '_CARD
        '
        Me._CARD.BackColor = System.Drawing.Color.SkyBlue
        Me._CARD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CARD.Location = New System.Drawing.Point(413, 317)
        Me._CARD.Name = "_CARD"
        Me._CARD.Size = New System.Drawing.Size(104, 46)
        Me._CARD.TabIndex = 10
        Me._CARD.Text = "CARD"
        Me._CARD.UseVisualStyleBackColor = False
        '
        '_CEC
        '
        Me._CEC.BackColor = System.Drawing.Color.SkyBlue
        Me._CEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CEC.Location = New System.Drawing.Point(413, 191)
        Me._CEC.Name = "_CEC"
        Me._CEC.Size = New System.Drawing.Size(104, 46)
        Me._CEC.TabIndex = 11
        Me._CEC.Text = "CEC"
        Me._CEC.UseVisualStyleBackColor = False
        '
        'lblIncasatCash
        '
        Me.lblIncasatCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncasatCash.ForeColor = System.Drawing.Color.Gold
        Me.lblIncasatCash.Location = New System.Drawing.Point(413, 367)
        Me.lblIncasatCash.Name = "lblIncasatCash"
        Me.lblIncasatCash.Size = New System.Drawing.Size(104, 24)
        Me.lblIncasatCash.TabIndex = 18
        Me.lblIncasatCash.Text = "0"
        Me.lblIncasatCash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIncasatCard
        '
        Me.lblIncasatCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncasatCard.ForeColor = System.Drawing.Color.Gold
        Me.lblIncasatCard.Location = New System.Drawing.Point(413, 288)
        Me.lblIncasatCard.Name = "lblIncasatCard"
        Me.lblIncasatCard.Size = New System.Drawing.Size(104, 24)
        Me.lblIncasatCard.TabIndex = 19
        Me.lblIncasatCard.Text = "0"
        Me.lblIncasatCard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIncasat
        '
        Me.lblTotalIncasat.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIncasat.ForeColor = System.Drawing.Color.Lime
        Me.lblTotalIncasat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalIncasat.Location = New System.Drawing.Point(413, 444)
        Me.lblTotalIncasat.Name = "lblTotalIncasat"
        Me.lblTotalIncasat.Size = New System.Drawing.Size(104, 24)
        Me.lblTotalIncasat.TabIndex = 24
        Me.lblTotalIncasat.Text = "0"
        Me.lblTotalIncasat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_CASH
        '
        Me._CASH.BackColor = System.Drawing.Color.SkyBlue
        Me._CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CASH.Location = New System.Drawing.Point(413, 394)
        Me._CASH.Name = "_CASH"
        Me._CASH.Size = New System.Drawing.Size(104, 47)
        Me._CASH.TabIndex = 27
        Me._CASH.Text = "ÎNCASAT"
        Me._CASH.UseVisualStyleBackColor = False
        '
        'btnInchidere
        '
        Me.btnInchidere.BackColor = System.Drawing.Color.SteelBlue
        Me.btnInchidere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInchidere.Location = New System.Drawing.Point(413, 501)
        Me.btnInchidere.Name = "btnInchidere"
        Me.btnInchidere.Size = New System.Drawing.Size(104, 92)
        Me.btnInchidere.TabIndex = 28
        Me.btnInchidere.Text = "ÎNCHIDERE BON"
        Me.btnInchidere.UseVisualStyleBackColor = False
        '
        'lblIncasatCEC
        '
        Me.lblIncasatCEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncasatCEC.ForeColor = System.Drawing.Color.Gold
        Me.lblIncasatCEC.Location = New System.Drawing.Point(413, 164)
        Me.lblIncasatCEC.Name = "lblIncasatCEC"
        Me.lblIncasatCEC.Size = New System.Drawing.Size(104, 24)
        Me.lblIncasatCEC.TabIndex = 29
        Me.lblIncasatCEC.Text = "0"
        Me.lblIncasatCEC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_DecontareCredit
        '
        Me._DecontareCredit.BackColor = System.Drawing.Color.LimeGreen
        Me._DecontareCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._DecontareCredit.Location = New System.Drawing.Point(413, 62)
        Me._DecontareCredit.Name = "_DecontareCredit"
        Me._DecontareCredit.Size = New System.Drawing.Size(104, 47)
        Me._DecontareCredit.TabIndex = 30
        Me._DecontareCredit.Text = "Decontare ptr. Client"
        Me._DecontareCredit.UseVisualStyleBackColor = False
        '
        '_ClientFidel
        '
        Me._ClientFidel.BackColor = System.Drawing.Color.LimeGreen
        Me._ClientFidel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ClientFidel.Location = New System.Drawing.Point(413, 115)
        Me._ClientFidel.Name = "_ClientFidel"
        Me._ClientFidel.Size = New System.Drawing.Size(104, 24)
        Me._ClientFidel.TabIndex = 29
        Me._ClientFidel.Text = "Discount"
        Me._ClientFidel.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 106)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.SteelBlue
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ST1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lbl_IntrPretA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CHBIntPretA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CRight)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CLeft)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.b1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.SplitContainer1.Panel2.Controls.Add(Me.impZRAP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PCRight)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PCLeft)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BackBtn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.sb1)
        Me.SplitContainer1.Size = New System.Drawing.Size(395, 487)
        Me.SplitContainer1.SplitterDistance = 241
        Me.SplitContainer1.TabIndex = 31
        '
        'ST10
        '
        Me.ST10.BackColor = System.Drawing.Color.Azure
        Me.ST10.Enabled = False
        Me.ST10.Location = New System.Drawing.Point(323, 41)
        Me.ST10.Name = "ST10"
        Me.ST10.Size = New System.Drawing.Size(71, 29)
        Me.ST10.TabIndex = 45
        Me.ST10.Text = "0"
        Me.ST10.UseVisualStyleBackColor = False
        '
        'ST9
        '
        Me.ST9.BackColor = System.Drawing.Color.Azure
        Me.ST9.Enabled = False
        Me.ST9.Location = New System.Drawing.Point(244, 41)
        Me.ST9.Name = "ST9"
        Me.ST9.Size = New System.Drawing.Size(71, 29)
        Me.ST9.TabIndex = 44
        Me.ST9.Text = "0"
        Me.ST9.UseVisualStyleBackColor = False
        '
        'ST8
        '
        Me.ST8.BackColor = System.Drawing.Color.Azure
        Me.ST8.Enabled = False
        Me.ST8.Location = New System.Drawing.Point(164, 41)
        Me.ST8.Name = "ST8"
        Me.ST8.Size = New System.Drawing.Size(71, 29)
        Me.ST8.TabIndex = 43
        Me.ST8.Text = "0"
        Me.ST8.UseVisualStyleBackColor = False
        '
        'ST7
        '
        Me.ST7.BackColor = System.Drawing.Color.Azure
        Me.ST7.Enabled = False
        Me.ST7.Location = New System.Drawing.Point(84, 41)
        Me.ST7.Name = "ST7"
        Me.ST7.Size = New System.Drawing.Size(71, 29)
        Me.ST7.TabIndex = 42
        Me.ST7.Text = "0"
        Me.ST7.UseVisualStyleBackColor = False
        '
        'ST6
        '
        Me.ST6.BackColor = System.Drawing.Color.Azure
        Me.ST6.Enabled = False
        Me.ST6.Location = New System.Drawing.Point(3, 41)
        Me.ST6.Name = "ST6"
        Me.ST6.Size = New System.Drawing.Size(71, 29)
        Me.ST6.TabIndex = 41
        Me.ST6.Text = "0"
        Me.ST6.UseVisualStyleBackColor = False
        '
        'ST5
        '
        Me.ST5.BackColor = System.Drawing.Color.Azure
        Me.ST5.Enabled = False
        Me.ST5.Location = New System.Drawing.Point(323, 4)
        Me.ST5.Name = "ST5"
        Me.ST5.Size = New System.Drawing.Size(71, 29)
        Me.ST5.TabIndex = 40
        Me.ST5.Text = "0"
        Me.ST5.UseVisualStyleBackColor = False
        '
        'ST4
        '
        Me.ST4.BackColor = System.Drawing.Color.Azure
        Me.ST4.Enabled = False
        Me.ST4.Location = New System.Drawing.Point(244, 4)
        Me.ST4.Name = "ST4"
        Me.ST4.Size = New System.Drawing.Size(71, 29)
        Me.ST4.TabIndex = 39
        Me.ST4.Text = "0"
        Me.ST4.UseVisualStyleBackColor = False
        '
        'ST3
        '
        Me.ST3.BackColor = System.Drawing.Color.Azure
        Me.ST3.Enabled = False
        Me.ST3.Location = New System.Drawing.Point(164, 4)
        Me.ST3.Name = "ST3"
        Me.ST3.Size = New System.Drawing.Size(71, 29)
        Me.ST3.TabIndex = 38
        Me.ST3.Text = "0"
        Me.ST3.UseVisualStyleBackColor = False
        '
        'ST2
        '
        Me.ST2.BackColor = System.Drawing.Color.Azure
        Me.ST2.Enabled = False
        Me.ST2.Location = New System.Drawing.Point(84, 4)
        Me.ST2.Name = "ST2"
        Me.ST2.Size = New System.Drawing.Size(71, 29)
        Me.ST2.TabIndex = 37
        Me.ST2.Text = "0"
        Me.ST2.UseVisualStyleBackColor = False
        '
        'ST1
        '
        Me.ST1.BackColor = System.Drawing.Color.Azure
        Me.ST1.Enabled = False
        Me.ST1.Location = New System.Drawing.Point(3, 4)
        Me.ST1.Name = "ST1"
        Me.ST1.Size = New System.Drawing.Size(71, 29)
        Me.ST1.TabIndex = 36
        Me.ST1.Tag = ""
        Me.ST1.Text = "0"
        Me.ST1.UseVisualStyleBackColor = False
        '
        'lbl_IntrPretA
        '
        Me.lbl_IntrPretA.Location = New System.Drawing.Point(12, 138)
        Me.lbl_IntrPretA.Name = "lbl_IntrPretA"
        Me.lbl_IntrPretA.Size = New System.Drawing.Size(49, 29)
        Me.lbl_IntrPretA.TabIndex = 35
        Me.lbl_IntrPretA.Text = "Pret amanunt"
        Me.lbl_IntrPretA.Visible = False
        '
        'CHBIntPretA
        '
        Me.CHBIntPretA.AutoSize = True
        Me.CHBIntPretA.Location = New System.Drawing.Point(25, 168)
        Me.CHBIntPretA.Name = "CHBIntPretA"
        Me.CHBIntPretA.Size = New System.Drawing.Size(15, 14)
        Me.CHBIntPretA.TabIndex = 35
        Me.CHBIntPretA.UseVisualStyleBackColor = True
        Me.CHBIntPretA.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.notep_32
        Me.PictureBox1.Location = New System.Drawing.Point(15, 188)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'CRight
        '
        Me.CRight.Image = My.Resources.Resources.forwd_32
        Me.CRight.Location = New System.Drawing.Point(15, 107)
        Me.CRight.Name = "CRight"
        Me.CRight.Size = New System.Drawing.Size(46, 28)
        Me.CRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.CRight.TabIndex = 22
        Me.CRight.TabStop = False
        '
        'CLeft
        '
        Me.CLeft.Image = My.Resources.Resources.back_32
        Me.CLeft.Location = New System.Drawing.Point(15, 75)
        Me.CLeft.Name = "CLeft"
        Me.CLeft.Size = New System.Drawing.Size(46, 26)
        Me.CLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.CLeft.TabIndex = 21
        Me.CLeft.TabStop = False
        '
        'b12
        '
        Me.b12.BackColor = System.Drawing.SystemColors.ControlText
        Me.b12.FlatAppearance.BorderSize = 2
        Me.b12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b12.Location = New System.Drawing.Point(287, 202)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(104, 39)
        Me.b12.TabIndex = 11
        Me.b12.UseVisualStyleBackColor = False
        '
        'b11
        '
        Me.b11.BackColor = System.Drawing.SystemColors.ControlText
        Me.b11.FlatAppearance.BorderSize = 2
        Me.b11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b11.Location = New System.Drawing.Point(287, 158)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(104, 41)
        Me.b11.TabIndex = 10
        Me.b11.UseVisualStyleBackColor = False
        '
        'b10
        '
        Me.b10.BackColor = System.Drawing.SystemColors.ControlText
        Me.b10.FlatAppearance.BorderSize = 2
        Me.b10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b10.Location = New System.Drawing.Point(287, 116)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(104, 39)
        Me.b10.TabIndex = 9
        Me.b10.UseVisualStyleBackColor = False
        '
        'b9
        '
        Me.b9.BackColor = System.Drawing.SystemColors.ControlText
        Me.b9.FlatAppearance.BorderSize = 2
        Me.b9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b9.Location = New System.Drawing.Point(287, 74)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(104, 39)
        Me.b9.TabIndex = 8
        Me.b9.UseVisualStyleBackColor = False
        '
        'b8
        '
        Me.b8.BackColor = System.Drawing.SystemColors.ControlText
        Me.b8.FlatAppearance.BorderSize = 2
        Me.b8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b8.Location = New System.Drawing.Point(177, 202)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(104, 39)
        Me.b8.TabIndex = 7
        Me.b8.UseVisualStyleBackColor = False
        '
        'b7
        '
        Me.b7.BackColor = System.Drawing.SystemColors.ControlText
        Me.b7.FlatAppearance.BorderSize = 2
        Me.b7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b7.Location = New System.Drawing.Point(177, 158)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(104, 41)
        Me.b7.TabIndex = 6
        Me.b7.UseVisualStyleBackColor = False
        '
        'b6
        '
        Me.b6.BackColor = System.Drawing.SystemColors.ControlText
        Me.b6.FlatAppearance.BorderSize = 2
        Me.b6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b6.Location = New System.Drawing.Point(177, 116)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(104, 39)
        Me.b6.TabIndex = 5
        Me.b6.UseVisualStyleBackColor = False
        '
        'b5
        '
        Me.b5.BackColor = System.Drawing.SystemColors.ControlText
        Me.b5.FlatAppearance.BorderSize = 2
        Me.b5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b5.Location = New System.Drawing.Point(177, 74)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(104, 39)
        Me.b5.TabIndex = 4
        Me.b5.UseVisualStyleBackColor = False
        '
        'b4
        '
        Me.b4.BackColor = System.Drawing.SystemColors.ControlText
        Me.b4.FlatAppearance.BorderSize = 2
        Me.b4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b4.Location = New System.Drawing.Point(67, 202)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(104, 39)
        Me.b4.TabIndex = 3
        Me.b4.UseVisualStyleBackColor = False
        '
        'b3
        '
        Me.b3.BackColor = System.Drawing.SystemColors.ControlText
        Me.b3.FlatAppearance.BorderSize = 2
        Me.b3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b3.Location = New System.Drawing.Point(67, 158)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(104, 41)
        Me.b3.TabIndex = 2
        Me.b3.UseVisualStyleBackColor = False
        '
        'b2
        '
        Me.b2.BackColor = System.Drawing.SystemColors.ControlText
        Me.b2.FlatAppearance.BorderSize = 2
        Me.b2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b2.Location = New System.Drawing.Point(67, 116)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(104, 39)
        Me.b2.TabIndex = 1
        Me.b2.UseVisualStyleBackColor = False
        '
        'b1
        '
        Me.b1.BackColor = System.Drawing.SystemColors.ControlText
        Me.b1.FlatAppearance.BorderSize = 2
        Me.b1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b1.Location = New System.Drawing.Point(67, 74)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(104, 39)
        Me.b1.TabIndex = 0
        Me.b1.UseVisualStyleBackColor = False
        '
        'impZRAP
        '
        Me.impZRAP.Image = My.Resources.Resources.print_321
        Me.impZRAP.Location = New System.Drawing.Point(15, 187)
        Me.impZRAP.Name = "impZRAP"
        Me.impZRAP.Size = New System.Drawing.Size(46, 47)
        Me.impZRAP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.impZRAP.TabIndex = 20
        Me.impZRAP.TabStop = False
        '
        'PCRight
        '
        Me.PCRight.Image = My.Resources.Resources.forwd_32
        Me.PCRight.Location = New System.Drawing.Point(15, 132)
        Me.PCRight.Name = "PCRight"
        Me.PCRight.Size = New System.Drawing.Size(46, 47)
        Me.PCRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PCRight.TabIndex = 19
        Me.PCRight.TabStop = False
        '
        'sb12
        '
        Me.sb12.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb12.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb12.FlatAppearance.BorderSize = 2
        Me.sb12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb12.Location = New System.Drawing.Point(287, 185)
        Me.sb12.Name = "sb12"
        Me.sb12.Size = New System.Drawing.Size(104, 54)
        Me.sb12.TabIndex = 15
        Me.sb12.UseVisualStyleBackColor = False
        '
        'sb10
        '
        Me.sb10.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb10.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb10.FlatAppearance.BorderSize = 2
        Me.sb10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb10.Location = New System.Drawing.Point(287, 65)
        Me.sb10.Name = "sb10"
        Me.sb10.Size = New System.Drawing.Size(104, 54)
        Me.sb10.TabIndex = 13
        Me.sb10.UseVisualStyleBackColor = False
        '
        'PCLeft
        '
        Me.PCLeft.Image = My.Resources.Resources.back_32
        Me.PCLeft.Location = New System.Drawing.Point(15, 72)
        Me.PCLeft.Name = "PCLeft"
        Me.PCLeft.Size = New System.Drawing.Size(46, 47)
        Me.PCLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PCLeft.TabIndex = 18
        Me.PCLeft.TabStop = False
        '
        'sb11
        '
        Me.sb11.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb11.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb11.FlatAppearance.BorderSize = 2
        Me.sb11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb11.Location = New System.Drawing.Point(287, 125)
        Me.sb11.Name = "sb11"
        Me.sb11.Size = New System.Drawing.Size(104, 54)
        Me.sb11.TabIndex = 14
        Me.sb11.UseVisualStyleBackColor = False
        '
        'BackBtn
        '
        Me.BackBtn.Image = My.Resources.Resources.up_32
        Me.BackBtn.Location = New System.Drawing.Point(15, 12)
        Me.BackBtn.Name = "BackBtn"
        Me.BackBtn.Size = New System.Drawing.Size(46, 47)
        Me.BackBtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.BackBtn.TabIndex = 17
        Me.BackBtn.TabStop = False
        '
        'sb9
        '
        Me.sb9.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb9.FlatAppearance.BorderSize = 2
        Me.sb9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb9.Location = New System.Drawing.Point(287, 5)
        Me.sb9.Name = "sb9"
        Me.sb9.Size = New System.Drawing.Size(104, 54)
        Me.sb9.TabIndex = 12
        Me.sb9.UseVisualStyleBackColor = False
        '
        'sb8
        '
        Me.sb8.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb8.FlatAppearance.BorderSize = 2
        Me.sb8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb8.Location = New System.Drawing.Point(177, 185)
        Me.sb8.Name = "sb8"
        Me.sb8.Size = New System.Drawing.Size(104, 54)
        Me.sb8.TabIndex = 11
        Me.sb8.UseVisualStyleBackColor = False
        '
        'sb6
        '
        Me.sb6.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb6.FlatAppearance.BorderSize = 2
        Me.sb6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb6.Location = New System.Drawing.Point(177, 65)
        Me.sb6.Name = "sb6"
        Me.sb6.Size = New System.Drawing.Size(104, 54)
        Me.sb6.TabIndex = 9
        Me.sb6.UseVisualStyleBackColor = False
        '
        'sb7
        '
        Me.sb7.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb7.FlatAppearance.BorderSize = 2
        Me.sb7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb7.Location = New System.Drawing.Point(177, 125)
        Me.sb7.Name = "sb7"
        Me.sb7.Size = New System.Drawing.Size(104, 54)
        Me.sb7.TabIndex = 10
        Me.sb7.UseVisualStyleBackColor = False
        '
        'sb5
        '
        Me.sb5.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb5.FlatAppearance.BorderSize = 2
        Me.sb5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb5.Location = New System.Drawing.Point(177, 5)
        Me.sb5.Name = "sb5"
        Me.sb5.Size = New System.Drawing.Size(104, 54)
        Me.sb5.TabIndex = 8
        Me.sb5.UseVisualStyleBackColor = False
        '
        'sb4
        '
        Me.sb4.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb4.FlatAppearance.BorderSize = 2
        Me.sb4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb4.Location = New System.Drawing.Point(67, 185)
        Me.sb4.Name = "sb4"
        Me.sb4.Size = New System.Drawing.Size(104, 54)
        Me.sb4.TabIndex = 7
        Me.sb4.UseVisualStyleBackColor = False
        '
        'sb2
        '
        Me.sb2.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb2.FlatAppearance.BorderSize = 2
        Me.sb2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb2.Location = New System.Drawing.Point(67, 65)
        Me.sb2.Name = "sb2"
        Me.sb2.Size = New System.Drawing.Size(104, 54)
        Me.sb2.TabIndex = 5
        Me.sb2.UseVisualStyleBackColor = False
        '
        'sb3
        '
        Me.sb3.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb3.FlatAppearance.BorderSize = 2
        Me.sb3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb3.Location = New System.Drawing.Point(67, 125)
        Me.sb3.Name = "sb3"
        Me.sb3.Size = New System.Drawing.Size(104, 54)
        Me.sb3.TabIndex = 6
        Me.sb3.UseVisualStyleBackColor = False
        '
        'sb1
        '
        Me.sb1.BackColor = System.Drawing.SystemColors.ControlText
        Me.sb1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.sb1.FlatAppearance.BorderSize = 2
        Me.sb1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sb1.Location = New System.Drawing.Point(67, 5)
        Me.sb1.Name = "sb1"
        Me.sb1.Size = New System.Drawing.Size(104, 54)
        Me.sb1.TabIndex = 4
        Me.sb1.UseVisualStyleBackColor = False
        '
        'lblRest
        '
        Me.lblRest.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRest.ForeColor = System.Drawing.Color.Snow
        Me.lblRest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRest.Location = New System.Drawing.Point(413, 471)
        Me.lblRest.Name = "lblRest"
        Me.lblRest.Size = New System.Drawing.Size(104, 24)
        Me.lblRest.TabIndex = 32
        Me.lblRest.Text = "0"
        Me.lblRest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClientName
        '
        Me.lblClientName.AutoSize = True
        Me.lblClientName.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName.ForeColor = System.Drawing.Color.Gold
        Me.lblClientName.Location = New System.Drawing.Point(529, 56)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(136, 13)
        Me.lblClientName.TabIndex = 33
        Me.lblClientName.Text = "Client: Persoana Fizica"
        '
        '_BVF
        '
        Me._BVF.BackColor = System.Drawing.Color.SkyBlue
        Me._BVF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._BVF.Location = New System.Drawing.Point(413, 238)
        Me._BVF.Name = "_BVF"
        Me._BVF.Size = New System.Drawing.Size(104, 46)
        Me._BVF.TabIndex = 34
        Me._BVF.Text = "Bonuri cu valoare fixa"
        Me._BVF.UseVisualStyleBackColor = False
        '
        'TimerTCONT
        '
        Me.TimerTCONT.Enabled = True
        Me.TimerTCONT.Interval = 6000
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.blankdots1
        Me.PictureBox10.Location = New System.Drawing.Point(789, 1)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(10, 599)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 26
        Me.PictureBox10.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.blankdots
        Me.PictureBox12.Location = New System.Drawing.Point(-1, 1)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(10, 599)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 25
        Me.PictureBox12.TabStop = False
        '
        'tresponse
        '
        Me.tresponse.Interval = 10000
        '
        '_CardFidelitate
        '
        Me._CardFidelitate.BackColor = System.Drawing.Color.LimeGreen
        Me._CardFidelitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CardFidelitate.Location = New System.Drawing.Point(413, 139)
        Me._CardFidelitate.Name = "_CardFidelitate"
        Me._CardFidelitate.Size = New System.Drawing.Size(104, 24)
        Me._CardFidelitate.TabIndex = 35
        Me._CardFidelitate.Text = "Fidelitate"
        Me._CardFidelitate.UseVisualStyleBackColor = False
        '
        'lblFidelCard
        '
        Me.lblFidelCard.AutoSize = True
        Me.lblFidelCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFidelCard.ForeColor = System.Drawing.Color.Gold
        Me.lblFidelCard.Location = New System.Drawing.Point(529, 69)
        Me.lblFidelCard.Name = "lblFidelCard"
        Me.lblFidelCard.Size = New System.Drawing.Size(37, 13)
        Me.lblFidelCard.TabIndex = 36
        Me.lblFidelCard.Text = "Card:"
        '
        'POSForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblFidelCard)
        Me.Controls.Add(Me._CardFidelitate)
        Me.Controls.Add(Me._BVF)
        Me.Controls.Add(Me.lblClientName)
        Me.Controls.Add(Me.lblRest)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me._DecontareCredit)
        Me.Controls.Add(Me.lblIncasatCEC)
        Me.Controls.Add(Me._ClientFidel)
        Me.Controls.Add(Me.btnInchidere)
        Me.Controls.Add(Me._CASH)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.lblTotalIncasat)
        Me.Controls.Add(Me.lblIncasatCard)
        Me.Controls.Add(Me.lblIncasatCash)
        Me.Controls.Add(Me._CEC)
        Me.Controls.Add(Me._CARD)
        Me.Controls.Add(Me.tboxBAR)
        Me.Controls.Add(Me.ActComanda)
        Me.Controls.Add(Me._ENTER)
        Me.Controls.Add(Me._C)
        Me.Controls.Add(Me._PONT)
        Me.Controls.Add(Me._0)
        Me.Controls.Add(Me._9)
        Me.Controls.Add(Me._8)
        Me.Controls.Add(Me._7)
        Me.Controls.Add(Me._6)
        Me.Controls.Add(Me._5)
        Me.Controls.Add(Me._4)
        Me.Controls.Add(Me._3)
        Me.Controls.Add(Me._2)
        Me.Controls.Add(Me._1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "POSForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POSForm"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.AnulareBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModifCant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.impZRAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PCLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
