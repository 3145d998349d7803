Partial Class SCalculatorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents SButton12 As telbeRa.SButton
    Friend WithEvents SButton13 As telbeRa.SButton
    Friend WithEvents SButton11 As telbeRa.SButton
    Friend WithEvents SButton10 As telbeRa.SButton
    Friend WithEvents SButton9 As telbeRa.SButton
    Friend WithEvents SButton8 As telbeRa.SButton
    Friend WithEvents SButton7 As telbeRa.SButton
    Friend WithEvents SButton6 As telbeRa.SButton
    Friend WithEvents SButton5 As telbeRa.SButton
    Friend WithEvents SButton4 As telbeRa.SButton
    Friend WithEvents SButton3 As telbeRa.SButton
    Friend WithEvents SButton2 As telbeRa.SButton
    Friend WithEvents SButton1 As telbeRa.SButton
    Friend WithEvents SLabel1 As telbeRa.SLabel

    Private Sub InitializeComponent()
        Me.SLabel1 = New telbeRa.SLabel
        Me.SButton1 = New telbeRa.SButton
        Me.SButton2 = New telbeRa.SButton
        Me.SButton3 = New telbeRa.SButton
        Me.SButton4 = New telbeRa.SButton
        Me.SButton5 = New telbeRa.SButton
        Me.SButton6 = New telbeRa.SButton
        Me.SButton7 = New telbeRa.SButton
        Me.SButton8 = New telbeRa.SButton
        Me.SButton9 = New telbeRa.SButton
        Me.SButton10 = New telbeRa.SButton
        Me.SButton11 = New telbeRa.SButton
        Me.SButton12 = New telbeRa.SButton
        Me.SButton13 = New telbeRa.SButton
        Me.SuspendLayout()
        '
        'SLabel1
        '
        Me.SLabel1.BackColor = System.Drawing.Color.White
        Me.SLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
        Me.SLabel1.Location = New System.Drawing.Point(11, 9)
        Me.SLabel1.Name = "SLabel1"
        Me.SLabel1.Size = New System.Drawing.Size(246, 44)
        Me.SLabel1.TabIndex = 0
        Me.SLabel1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SButton1
        '
        Me.SButton1.BackColor = System.Drawing.Color.Lavender
        Me.SButton1.FlatAppearance.BorderSize = 2
        Me.SButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton1.Location = New System.Drawing.Point(11, 63)
        Me.SButton1.Name = "SButton1"
        Me.SButton1.Size = New System.Drawing.Size(57, 58)
        Me.SButton1.TabIndex = 1
        Me.SButton1.Text = "1"
        Me.SButton1.UseVisualStyleBackColor = True
        '
        'SButton2
        '
        Me.SButton2.BackColor = System.Drawing.Color.Lavender
        Me.SButton2.FlatAppearance.BorderSize = 2
        Me.SButton2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton2.Location = New System.Drawing.Point(74, 63)
        Me.SButton2.Name = "SButton2"
        Me.SButton2.Size = New System.Drawing.Size(57, 58)
        Me.SButton2.TabIndex = 2
        Me.SButton2.Text = "2"
        Me.SButton2.UseVisualStyleBackColor = True
        '
        'SButton3
        '
        Me.SButton3.BackColor = System.Drawing.Color.Lavender
        Me.SButton3.FlatAppearance.BorderSize = 2
        Me.SButton3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton3.Location = New System.Drawing.Point(137, 63)
        Me.SButton3.Name = "SButton3"
        Me.SButton3.Size = New System.Drawing.Size(57, 58)
        Me.SButton3.TabIndex = 3
        Me.SButton3.Text = "3"
        Me.SButton3.UseVisualStyleBackColor = True
        '
        'SButton4
        '
        Me.SButton4.BackColor = System.Drawing.Color.Lavender
        Me.SButton4.FlatAppearance.BorderSize = 2
        Me.SButton4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton4.Location = New System.Drawing.Point(137, 127)
        Me.SButton4.Name = "SButton4"
        Me.SButton4.Size = New System.Drawing.Size(57, 58)
        Me.SButton4.TabIndex = 6
        Me.SButton4.Text = "6"
        Me.SButton4.UseVisualStyleBackColor = True
        '
        'SButton5
        '
        Me.SButton5.BackColor = System.Drawing.Color.Lavender
        Me.SButton5.FlatAppearance.BorderSize = 2
        Me.SButton5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton5.Location = New System.Drawing.Point(74, 127)
        Me.SButton5.Name = "SButton5"
        Me.SButton5.Size = New System.Drawing.Size(57, 58)
        Me.SButton5.TabIndex = 5
        Me.SButton5.Text = "5"
        Me.SButton5.UseVisualStyleBackColor = True
        '
        'SButton6
        '
        Me.SButton6.BackColor = System.Drawing.Color.Lavender
        Me.SButton6.FlatAppearance.BorderSize = 2
        Me.SButton6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton6.Location = New System.Drawing.Point(11, 127)
        Me.SButton6.Name = "SButton6"
        Me.SButton6.Size = New System.Drawing.Size(57, 58)
        Me.SButton6.TabIndex = 4
        Me.SButton6.Text = "4"
        Me.SButton6.UseVisualStyleBackColor = True
        '
        'SButton7
        '
        Me.SButton7.BackColor = System.Drawing.Color.Lavender
        Me.SButton7.FlatAppearance.BorderSize = 2
        Me.SButton7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton7.Location = New System.Drawing.Point(137, 191)
        Me.SButton7.Name = "SButton7"
        Me.SButton7.Size = New System.Drawing.Size(57, 58)
        Me.SButton7.TabIndex = 9
        Me.SButton7.Text = "9"
        Me.SButton7.UseVisualStyleBackColor = True
        '
        'SButton8
        '
        Me.SButton8.BackColor = System.Drawing.Color.Lavender
        Me.SButton8.FlatAppearance.BorderSize = 2
        Me.SButton8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton8.Location = New System.Drawing.Point(74, 191)
        Me.SButton8.Name = "SButton8"
        Me.SButton8.Size = New System.Drawing.Size(57, 58)
        Me.SButton8.TabIndex = 8
        Me.SButton8.Text = "8"
        Me.SButton8.UseVisualStyleBackColor = True
        '
        'SButton9
        '
        Me.SButton9.BackColor = System.Drawing.Color.Lavender
        Me.SButton9.FlatAppearance.BorderSize = 2
        Me.SButton9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton9.Location = New System.Drawing.Point(11, 191)
        Me.SButton9.Name = "SButton9"
        Me.SButton9.Size = New System.Drawing.Size(57, 58)
        Me.SButton9.TabIndex = 7
        Me.SButton9.Text = "7"
        Me.SButton9.UseVisualStyleBackColor = True
        '
        'SButton10
        '
        Me.SButton10.BackColor = System.Drawing.Color.Lavender
        Me.SButton10.FlatAppearance.BorderSize = 2
        Me.SButton10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton10.Location = New System.Drawing.Point(137, 255)
        Me.SButton10.Name = "SButton10"
        Me.SButton10.Size = New System.Drawing.Size(57, 58)
        Me.SButton10.TabIndex = 12
        Me.SButton10.Text = "C"
        Me.SButton10.UseVisualStyleBackColor = True
        '
        'SButton11
        '
        Me.SButton11.BackColor = System.Drawing.Color.Lavender
        Me.SButton11.FlatAppearance.BorderSize = 2
        Me.SButton11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton11.Location = New System.Drawing.Point(74, 255)
        Me.SButton11.Name = "SButton11"
        Me.SButton11.Size = New System.Drawing.Size(57, 58)
        Me.SButton11.TabIndex = 11
        Me.SButton11.Text = "."
        Me.SButton11.UseVisualStyleBackColor = True
        '
        'SButton12
        '
        Me.SButton12.BackColor = System.Drawing.Color.Lavender
        Me.SButton12.FlatAppearance.BorderSize = 2
        Me.SButton12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton12.Location = New System.Drawing.Point(11, 255)
        Me.SButton12.Name = "SButton12"
        Me.SButton12.Size = New System.Drawing.Size(57, 58)
        Me.SButton12.TabIndex = 10
        Me.SButton12.Text = "0"
        Me.SButton12.UseVisualStyleBackColor = True
        '
        'SButton13
        '
        Me.SButton13.BackColor = System.Drawing.Color.Lavender
        Me.SButton13.FlatAppearance.BorderSize = 2
        Me.SButton13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SButton13.Location = New System.Drawing.Point(200, 63)
        Me.SButton13.Name = "SButton13"
        Me.SButton13.Size = New System.Drawing.Size(57, 250)
        Me.SButton13.TabIndex = 13
        Me.SButton13.Text = "OK"
        Me.SButton13.UseVisualStyleBackColor = True
        '
        'SCalculatorForm
        '
        Me.ClientSize = New System.Drawing.Size(267, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.SButton13)
        Me.Controls.Add(Me.SButton10)
        Me.Controls.Add(Me.SButton11)
        Me.Controls.Add(Me.SButton12)
        Me.Controls.Add(Me.SButton7)
        Me.Controls.Add(Me.SButton8)
        Me.Controls.Add(Me.SButton9)
        Me.Controls.Add(Me.SButton4)
        Me.Controls.Add(Me.SButton5)
        Me.Controls.Add(Me.SButton6)
        Me.Controls.Add(Me.SButton3)
        Me.Controls.Add(Me.SButton2)
        Me.Controls.Add(Me.SButton1)
        Me.Controls.Add(Me.SLabel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SCalculatorForm"
        Me.ResumeLayout(False)

    End Sub

End Class
