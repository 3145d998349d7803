<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LastCasier = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Logout = New System.Windows.Forms.PictureBox
        Me.LoginOK = New System.Windows.Forms.Button
        Me._C = New System.Windows.Forms.Button
        Me._pont = New System.Windows.Forms.Button
        Me._0 = New System.Windows.Forms.Button
        Me._9 = New System.Windows.Forms.Button
        Me._8 = New System.Windows.Forms.Button
        Me._7 = New System.Windows.Forms.Button
        Me._6 = New System.Windows.Forms.Button
        Me._5 = New System.Windows.Forms.Button
        Me._4 = New System.Windows.Forms.Button
        Me._3 = New System.Windows.Forms.Button
        Me._2 = New System.Windows.Forms.Button
        Me._1 = New System.Windows.Forms.Button
        Me.PinBox = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PIN = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.Controls.Add(Me.LastCasier)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Logout)
        Me.Panel1.Location = New System.Drawing.Point(10, 539)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(778, 49)
        Me.Panel1.TabIndex = 0
        '
        'LastCasier
        '
        Me.LastCasier.AutoSize = True
        Me.LastCasier.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastCasier.ForeColor = System.Drawing.Color.Red
        Me.LastCasier.Location = New System.Drawing.Point(217, 14)
        Me.LastCasier.Name = "LastCasier"
        Me.LastCasier.Size = New System.Drawing.Size(183, 25)
        Me.LastCasier.TabIndex = 28
        Me.LastCasier.Text = "NUME CASIERĂ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Location = New System.Drawing.Point(15, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(196, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Ultimul utilizator :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.POSSync.My.Resources.Resources.lock_32
        Me.PictureBox1.Location = New System.Drawing.Point(402, -268)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 47)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 14
        Me.PictureBox1.TabStop = False
        '
        'Logout
        '
        Me.Logout.Image = Global.POSSync.My.Resources.Resources.close_321
        Me.Logout.Location = New System.Drawing.Point(729, 2)
        Me.Logout.Name = "Logout"
        Me.Logout.Size = New System.Drawing.Size(46, 47)
        Me.Logout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Logout.TabIndex = 1
        Me.Logout.TabStop = False
        '
        'LoginOK
        '
        Me.LoginOK.BackColor = System.Drawing.Color.Lavender
        Me.LoginOK.FlatAppearance.BorderSize = 2
        Me.LoginOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LoginOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LoginOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginOK.Location = New System.Drawing.Point(544, 473)
        Me.LoginOK.Name = "LoginOK"
        Me.LoginOK.Size = New System.Drawing.Size(245, 55)
        Me.LoginOK.TabIndex = 27
        Me.LoginOK.Text = "ENTER"
        Me.LoginOK.UseVisualStyleBackColor = False
        '
        '_C
        '
        Me._C.BackColor = System.Drawing.Color.Lavender
        Me._C.FlatAppearance.BorderSize = 2
        Me._C.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._C.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._C.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._C.Location = New System.Drawing.Point(733, 410)
        Me._C.Name = "_C"
        Me._C.Size = New System.Drawing.Size(56, 59)
        Me._C.TabIndex = 26
        Me._C.Text = "C"
        Me._C.UseVisualStyleBackColor = False
        '
        '_pont
        '
        Me._pont.BackColor = System.Drawing.Color.Lavender
        Me._pont.FlatAppearance.BorderSize = 2
        Me._pont.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._pont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._pont.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._pont.Location = New System.Drawing.Point(670, 409)
        Me._pont.Name = "_pont"
        Me._pont.Size = New System.Drawing.Size(56, 59)
        Me._pont.TabIndex = 25
        Me._pont.Text = "."
        Me._pont.UseVisualStyleBackColor = False
        '
        '_0
        '
        Me._0.BackColor = System.Drawing.Color.Lavender
        Me._0.FlatAppearance.BorderSize = 2
        Me._0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._0.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._0.Location = New System.Drawing.Point(607, 409)
        Me._0.Name = "_0"
        Me._0.Size = New System.Drawing.Size(56, 59)
        Me._0.TabIndex = 24
        Me._0.Text = "0"
        Me._0.UseVisualStyleBackColor = False
        '
        '_9
        '
        Me._9.BackColor = System.Drawing.Color.Lavender
        Me._9.FlatAppearance.BorderSize = 2
        Me._9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._9.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._9.Location = New System.Drawing.Point(544, 410)
        Me._9.Name = "_9"
        Me._9.Size = New System.Drawing.Size(56, 59)
        Me._9.TabIndex = 23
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
        Me._8.Location = New System.Drawing.Point(733, 346)
        Me._8.Name = "_8"
        Me._8.Size = New System.Drawing.Size(56, 59)
        Me._8.TabIndex = 22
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
        Me._7.Location = New System.Drawing.Point(670, 345)
        Me._7.Name = "_7"
        Me._7.Size = New System.Drawing.Size(56, 59)
        Me._7.TabIndex = 21
        Me._7.Text = "7"
        Me._7.UseVisualStyleBackColor = False
        '
        '_6
        '
        Me._6.BackColor = System.Drawing.Color.Lavender
        Me._6.FlatAppearance.BorderSize = 2
        Me._6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._6.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._6.Location = New System.Drawing.Point(607, 345)
        Me._6.Name = "_6"
        Me._6.Size = New System.Drawing.Size(56, 59)
        Me._6.TabIndex = 20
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
        Me._5.Location = New System.Drawing.Point(544, 346)
        Me._5.Name = "_5"
        Me._5.Size = New System.Drawing.Size(56, 59)
        Me._5.TabIndex = 19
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
        Me._4.Location = New System.Drawing.Point(733, 282)
        Me._4.Name = "_4"
        Me._4.Size = New System.Drawing.Size(56, 59)
        Me._4.TabIndex = 18
        Me._4.Text = "4"
        Me._4.UseVisualStyleBackColor = False
        '
        '_3
        '
        Me._3.BackColor = System.Drawing.Color.Lavender
        Me._3.FlatAppearance.BorderSize = 2
        Me._3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._3.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._3.Location = New System.Drawing.Point(670, 281)
        Me._3.Name = "_3"
        Me._3.Size = New System.Drawing.Size(56, 59)
        Me._3.TabIndex = 17
        Me._3.Text = "3"
        Me._3.UseVisualStyleBackColor = False
        '
        '_2
        '
        Me._2.BackColor = System.Drawing.Color.Lavender
        Me._2.FlatAppearance.BorderSize = 2
        Me._2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._2.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._2.Location = New System.Drawing.Point(607, 281)
        Me._2.Name = "_2"
        Me._2.Size = New System.Drawing.Size(56, 59)
        Me._2.TabIndex = 16
        Me._2.Text = "2"
        Me._2.UseVisualStyleBackColor = False
        '
        '_1
        '
        Me._1.BackColor = System.Drawing.Color.Lavender
        Me._1.FlatAppearance.BorderSize = 2
        Me._1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me._1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._1.Location = New System.Drawing.Point(544, 282)
        Me._1.Name = "_1"
        Me._1.Size = New System.Drawing.Size(56, 59)
        Me._1.TabIndex = 15
        Me._1.Text = "1"
        Me._1.UseVisualStyleBackColor = False
        '
        'PinBox
        '
        Me.PinBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PinBox.Location = New System.Drawing.Point(542, 237)
        Me.PinBox.Name = "PinBox"
        Me.PinBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PinBox.Size = New System.Drawing.Size(247, 38)
        Me.PinBox.TabIndex = 28
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.PictureBox3)
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(523, 518)
        Me.Panel2.TabIndex = 29
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(133, 474)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(258, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "www.vendor.example - office@vendor.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Location = New System.Drawing.Point(143, 412)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(C) BriviNia Software Srl. - 2006"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(168, 367)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "BriviNia POS 1.0"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.POSSync.My.Resources.Resources.new_logo
        Me.PictureBox3.Location = New System.Drawing.Point(20, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(484, 347)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gold
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Location = New System.Drawing.Point(542, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(248, 211)
        Me.Panel3.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Location = New System.Drawing.Point(60, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 107)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Pentru a intra în sistem introduceţi parola utilizator şi apăsaţi butonul ENTER."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = Global.POSSync.My.Resources.Resources.user_321
        Me.PictureBox4.Location = New System.Drawing.Point(13, 15)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(34, 35)
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.POSSync.My.Resources.Resources.lock_32
        Me.PictureBox2.Location = New System.Drawing.Point(628, -159)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(46, 47)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'PIN
        '
        Me.PIN.Location = New System.Drawing.Point(542, 237)
        Me.PIN.Name = "PIN"
        Me.PIN.Size = New System.Drawing.Size(248, 39)
        Me.PIN.TabIndex = 29
        Me.PIN.UseVisualStyleBackColor = True
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PinBox)
        Me.Controls.Add(Me.LoginOK)
        Me.Controls.Add(Me._C)
        Me.Controls.Add(Me._pont)
        Me.Controls.Add(Me._0)
        Me.Controls.Add(Me._9)
        Me.Controls.Add(Me._8)
        Me.Controls.Add(Me._7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me._6)
        Me.Controls.Add(Me._5)
        Me.Controls.Add(Me._4)
        Me.Controls.Add(Me._3)
        Me.Controls.Add(Me._2)
        Me.Controls.Add(Me._1)
        Me.Controls.Add(Me.PIN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Login"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Logout As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LoginOK As System.Windows.Forms.Button
    Friend WithEvents _C As System.Windows.Forms.Button
    Friend WithEvents _pont As System.Windows.Forms.Button
    Friend WithEvents _0 As System.Windows.Forms.Button
    Friend WithEvents _9 As System.Windows.Forms.Button
    Friend WithEvents _8 As System.Windows.Forms.Button
    Friend WithEvents _7 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents _6 As System.Windows.Forms.Button
    Friend WithEvents _5 As System.Windows.Forms.Button
    Friend WithEvents _4 As System.Windows.Forms.Button
    Friend WithEvents _3 As System.Windows.Forms.Button
    Friend WithEvents _2 As System.Windows.Forms.Button
    Friend WithEvents _1 As System.Windows.Forms.Button
    Friend WithEvents PinBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LastCasier As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PIN As System.Windows.Forms.Button
End Class
