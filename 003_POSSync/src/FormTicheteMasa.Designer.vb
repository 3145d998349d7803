<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTicheteMasa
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SLabel2 = New telbeRa.SLabel
        Me.SLabel1 = New telbeRa.SLabel
        Me.SCalculator1 = New telbeRa.SCalculator
        Me.SButton20 = New telbeRa.SButton
        Me.SButton19 = New telbeRa.SButton
        Me.SButton18 = New telbeRa.SButton
        Me.SButton17 = New telbeRa.SButton
        Me.SButton16 = New telbeRa.SButton
        Me.SButton15 = New telbeRa.SButton
        Me.SButton14 = New telbeRa.SButton
        Me.SButton13 = New telbeRa.SButton
        Me.SButton12 = New telbeRa.SButton
        Me.SButton11 = New telbeRa.SButton
        Me.SButton10 = New telbeRa.SButton
        Me.SButton9 = New telbeRa.SButton
        Me.SButton8 = New telbeRa.SButton
        Me.SButton7 = New telbeRa.SButton
        Me.SButton6 = New telbeRa.SButton
        Me.SButton5 = New telbeRa.SButton
        Me.SButton4 = New telbeRa.SButton
        Me.SButton3 = New telbeRa.SButton
        Me.SButton2 = New telbeRa.SButton
        Me.SButton1 = New telbeRa.SButton
        Me.SCheckBox1 = New telbeRa.SCheckBox
        Me.SButton21 = New telbeRa.SButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 39)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Valoare bonuri"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(320, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 39)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Rest"
        '
        'SLabel2
        '
        Me.SLabel2.BackColor = System.Drawing.Color.White
        Me.SLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
        Me.SLabel2.Location = New System.Drawing.Point(426, 7)
        Me.SLabel2.Name = "SLabel2"
        Me.SLabel2.Size = New System.Drawing.Size(168, 44)
        Me.SLabel2.TabIndex = 24
        Me.SLabel2.Text = "SLabel2"
        Me.SLabel2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SLabel1
        '
        Me.SLabel1.BackColor = System.Drawing.Color.White
        Me.SLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold)
        Me.SLabel1.Location = New System.Drawing.Point(12, 67)
        Me.SLabel1.Name = "SLabel1"
        Me.SLabel1.Size = New System.Drawing.Size(309, 44)
        Me.SLabel1.TabIndex = 23
        Me.SLabel1.Text = "SLabel1"
        Me.SLabel1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'SCalculator1
        '
        Me.SCalculator1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SCalculator1.Location = New System.Drawing.Point(327, 58)
        Me.SCalculator1.Name = "SCalculator1"
        Me.SCalculator1.Size = New System.Drawing.Size(267, 326)
        Me.SCalculator1.TabIndex = 22
        '
        'SButton20
        '
        Me.SButton20.BackColor = System.Drawing.Color.Lavender
        Me.SButton20.FlatAppearance.BorderSize = 2
        Me.SButton20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton20.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton20.Location = New System.Drawing.Point(264, 315)
        Me.SButton20.Name = "SButton20"
        Me.SButton20.Size = New System.Drawing.Size(57, 58)
        Me.SButton20.TabIndex = 20
        Me.SButton20.Text = "0"
        Me.SButton20.UseVisualStyleBackColor = True
        '
        'SButton19
        '
        Me.SButton19.BackColor = System.Drawing.Color.Lavender
        Me.SButton19.FlatAppearance.BorderSize = 2
        Me.SButton19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton19.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton19.Location = New System.Drawing.Point(201, 315)
        Me.SButton19.Name = "SButton19"
        Me.SButton19.Size = New System.Drawing.Size(57, 58)
        Me.SButton19.TabIndex = 19
        Me.SButton19.Text = "0"
        Me.SButton19.UseVisualStyleBackColor = True
        '
        'SButton18
        '
        Me.SButton18.BackColor = System.Drawing.Color.Lavender
        Me.SButton18.FlatAppearance.BorderSize = 2
        Me.SButton18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton18.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton18.Location = New System.Drawing.Point(138, 315)
        Me.SButton18.Name = "SButton18"
        Me.SButton18.Size = New System.Drawing.Size(57, 58)
        Me.SButton18.TabIndex = 18
        Me.SButton18.Text = "0"
        Me.SButton18.UseVisualStyleBackColor = True
        '
        'SButton17
        '
        Me.SButton17.BackColor = System.Drawing.Color.Lavender
        Me.SButton17.FlatAppearance.BorderSize = 2
        Me.SButton17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton17.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton17.Location = New System.Drawing.Point(75, 315)
        Me.SButton17.Name = "SButton17"
        Me.SButton17.Size = New System.Drawing.Size(57, 58)
        Me.SButton17.TabIndex = 17
        Me.SButton17.Text = "0"
        Me.SButton17.UseVisualStyleBackColor = True
        '
        'SButton16
        '
        Me.SButton16.BackColor = System.Drawing.Color.Lavender
        Me.SButton16.FlatAppearance.BorderSize = 2
        Me.SButton16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton16.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton16.Location = New System.Drawing.Point(12, 315)
        Me.SButton16.Name = "SButton16"
        Me.SButton16.Size = New System.Drawing.Size(57, 58)
        Me.SButton16.TabIndex = 16
        Me.SButton16.Text = "0"
        Me.SButton16.UseVisualStyleBackColor = True
        '
        'SButton15
        '
        Me.SButton15.BackColor = System.Drawing.Color.Lavender
        Me.SButton15.FlatAppearance.BorderSize = 2
        Me.SButton15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton15.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton15.Location = New System.Drawing.Point(264, 251)
        Me.SButton15.Name = "SButton15"
        Me.SButton15.Size = New System.Drawing.Size(57, 58)
        Me.SButton15.TabIndex = 15
        Me.SButton15.Text = "0"
        Me.SButton15.UseVisualStyleBackColor = True
        '
        'SButton14
        '
        Me.SButton14.BackColor = System.Drawing.Color.Lavender
        Me.SButton14.FlatAppearance.BorderSize = 2
        Me.SButton14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton14.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton14.Location = New System.Drawing.Point(201, 251)
        Me.SButton14.Name = "SButton14"
        Me.SButton14.Size = New System.Drawing.Size(57, 58)
        Me.SButton14.TabIndex = 14
        Me.SButton14.Text = "0"
        Me.SButton14.UseVisualStyleBackColor = True
        '
        'SButton13
        '
        Me.SButton13.BackColor = System.Drawing.Color.Lavender
        Me.SButton13.FlatAppearance.BorderSize = 2
        Me.SButton13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton13.Location = New System.Drawing.Point(138, 251)
        Me.SButton13.Name = "SButton13"
        Me.SButton13.Size = New System.Drawing.Size(57, 58)
        Me.SButton13.TabIndex = 13
        Me.SButton13.Text = "0"
        Me.SButton13.UseVisualStyleBackColor = True
        '
        'SButton12
        '
        Me.SButton12.BackColor = System.Drawing.Color.Lavender
        Me.SButton12.FlatAppearance.BorderSize = 2
        Me.SButton12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton12.Location = New System.Drawing.Point(75, 251)
        Me.SButton12.Name = "SButton12"
        Me.SButton12.Size = New System.Drawing.Size(57, 58)
        Me.SButton12.TabIndex = 12
        Me.SButton12.Text = "0"
        Me.SButton12.UseVisualStyleBackColor = True
        '
        'SButton11
        '
        Me.SButton11.BackColor = System.Drawing.Color.Lavender
        Me.SButton11.FlatAppearance.BorderSize = 2
        Me.SButton11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton11.Location = New System.Drawing.Point(12, 251)
        Me.SButton11.Name = "SButton11"
        Me.SButton11.Size = New System.Drawing.Size(57, 58)
        Me.SButton11.TabIndex = 11
        Me.SButton11.Text = "0"
        Me.SButton11.UseVisualStyleBackColor = True
        '
        'SButton10
        '
        Me.SButton10.BackColor = System.Drawing.Color.Lavender
        Me.SButton10.FlatAppearance.BorderSize = 2
        Me.SButton10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton10.Location = New System.Drawing.Point(264, 187)
        Me.SButton10.Name = "SButton10"
        Me.SButton10.Size = New System.Drawing.Size(57, 58)
        Me.SButton10.TabIndex = 10
        Me.SButton10.Text = "0"
        Me.SButton10.UseVisualStyleBackColor = True
        '
        'SButton9
        '
        Me.SButton9.BackColor = System.Drawing.Color.Lavender
        Me.SButton9.FlatAppearance.BorderSize = 2
        Me.SButton9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton9.Location = New System.Drawing.Point(201, 187)
        Me.SButton9.Name = "SButton9"
        Me.SButton9.Size = New System.Drawing.Size(57, 58)
        Me.SButton9.TabIndex = 9
        Me.SButton9.Text = "0"
        Me.SButton9.UseVisualStyleBackColor = True
        '
        'SButton8
        '
        Me.SButton8.BackColor = System.Drawing.Color.Lavender
        Me.SButton8.FlatAppearance.BorderSize = 2
        Me.SButton8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton8.Location = New System.Drawing.Point(138, 187)
        Me.SButton8.Name = "SButton8"
        Me.SButton8.Size = New System.Drawing.Size(57, 58)
        Me.SButton8.TabIndex = 8
        Me.SButton8.Text = "0"
        Me.SButton8.UseVisualStyleBackColor = True
        '
        'SButton7
        '
        Me.SButton7.BackColor = System.Drawing.Color.Lavender
        Me.SButton7.FlatAppearance.BorderSize = 2
        Me.SButton7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton7.Location = New System.Drawing.Point(75, 187)
        Me.SButton7.Name = "SButton7"
        Me.SButton7.Size = New System.Drawing.Size(57, 58)
        Me.SButton7.TabIndex = 7
        Me.SButton7.Text = "0"
        Me.SButton7.UseVisualStyleBackColor = True
        '
        'SButton6
        '
        Me.SButton6.BackColor = System.Drawing.Color.Lavender
        Me.SButton6.FlatAppearance.BorderSize = 2
        Me.SButton6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton6.Location = New System.Drawing.Point(12, 187)
        Me.SButton6.Name = "SButton6"
        Me.SButton6.Size = New System.Drawing.Size(57, 58)
        Me.SButton6.TabIndex = 6
        Me.SButton6.Text = "0"
        Me.SButton6.UseVisualStyleBackColor = True
        '
        'SButton5
        '
        Me.SButton5.BackColor = System.Drawing.Color.Lavender
        Me.SButton5.FlatAppearance.BorderSize = 2
        Me.SButton5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton5.Location = New System.Drawing.Point(264, 123)
        Me.SButton5.Name = "SButton5"
        Me.SButton5.Size = New System.Drawing.Size(57, 58)
        Me.SButton5.TabIndex = 5
        Me.SButton5.Text = "0"
        Me.SButton5.UseVisualStyleBackColor = True
        '
        'SButton4
        '
        Me.SButton4.BackColor = System.Drawing.Color.Lavender
        Me.SButton4.FlatAppearance.BorderSize = 2
        Me.SButton4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton4.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton4.Location = New System.Drawing.Point(201, 123)
        Me.SButton4.Name = "SButton4"
        Me.SButton4.Size = New System.Drawing.Size(57, 58)
        Me.SButton4.TabIndex = 4
        Me.SButton4.Text = "0"
        Me.SButton4.UseVisualStyleBackColor = True
        '
        'SButton3
        '
        Me.SButton3.BackColor = System.Drawing.Color.Lavender
        Me.SButton3.FlatAppearance.BorderSize = 2
        Me.SButton3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton3.Location = New System.Drawing.Point(138, 123)
        Me.SButton3.Name = "SButton3"
        Me.SButton3.Size = New System.Drawing.Size(57, 58)
        Me.SButton3.TabIndex = 3
        Me.SButton3.Text = "0"
        Me.SButton3.UseVisualStyleBackColor = True
        '
        'SButton2
        '
        Me.SButton2.BackColor = System.Drawing.Color.Lavender
        Me.SButton2.FlatAppearance.BorderSize = 2
        Me.SButton2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton2.Location = New System.Drawing.Point(75, 123)
        Me.SButton2.Name = "SButton2"
        Me.SButton2.Size = New System.Drawing.Size(57, 58)
        Me.SButton2.TabIndex = 2
        Me.SButton2.Text = "0"
        Me.SButton2.UseVisualStyleBackColor = True
        '
        'SButton1
        '
        Me.SButton1.BackColor = System.Drawing.Color.Lavender
        Me.SButton1.FlatAppearance.BorderSize = 2
        Me.SButton1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton1.Location = New System.Drawing.Point(12, 123)
        Me.SButton1.Name = "SButton1"
        Me.SButton1.Size = New System.Drawing.Size(57, 58)
        Me.SButton1.TabIndex = 1
        Me.SButton1.Text = "0"
        Me.SButton1.UseVisualStyleBackColor = True
        '
        'SCheckBox1
        '
        Me.SCheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.SCheckBox1.BackColor = System.Drawing.Color.Lavender
        Me.SCheckBox1.FlatAppearance.BorderSize = 2
        Me.SCheckBox1.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.SCheckBox1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SCheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SCheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SCheckBox1.Image = My.Resources.Resources.calc_32
        Me.SCheckBox1.Location = New System.Drawing.Point(600, 67)
        Me.SCheckBox1.Name = "SCheckBox1"
        Me.SCheckBox1.Size = New System.Drawing.Size(57, 58)
        Me.SCheckBox1.TabIndex = 31
        Me.SCheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SCheckBox1.UseVisualStyleBackColor = True
        '
        'SButton21
        '
        Me.SButton21.BackColor = System.Drawing.Color.Lavender
        Me.SButton21.FlatAppearance.BorderSize = 2
        Me.SButton21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.SButton21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SButton21.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Bold)
        Me.SButton21.Image = My.Resources.Resources.redo_1322
        Me.SButton21.Location = New System.Drawing.Point(600, 1)
        Me.SButton21.Name = "SButton21"
        Me.SButton21.Size = New System.Drawing.Size(57, 58)
        Me.SButton21.TabIndex = 21
        Me.SButton21.UseVisualStyleBackColor = True
        '
        'FormTicheteMasa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(669, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.SCheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SLabel2)
        Me.Controls.Add(Me.SLabel1)
        Me.Controls.Add(Me.SCalculator1)
        Me.Controls.Add(Me.SButton21)
        Me.Controls.Add(Me.SButton20)
        Me.Controls.Add(Me.SButton19)
        Me.Controls.Add(Me.SButton18)
        Me.Controls.Add(Me.SButton17)
        Me.Controls.Add(Me.SButton16)
        Me.Controls.Add(Me.SButton15)
        Me.Controls.Add(Me.SButton14)
        Me.Controls.Add(Me.SButton13)
        Me.Controls.Add(Me.SButton12)
        Me.Controls.Add(Me.SButton11)
        Me.Controls.Add(Me.SButton10)
        Me.Controls.Add(Me.SButton9)
        Me.Controls.Add(Me.SButton8)
        Me.Controls.Add(Me.SButton7)
        Me.Controls.Add(Me.SButton6)
        Me.Controls.Add(Me.SButton5)
        Me.Controls.Add(Me.SButton4)
        Me.Controls.Add(Me.SButton3)
        Me.Controls.Add(Me.SButton2)
        Me.Controls.Add(Me.SButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTicheteMasa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormTicheteMasa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SButton1 As telbeRa.SButton
    Friend WithEvents SButton2 As telbeRa.SButton
    Friend WithEvents SButton3 As telbeRa.SButton
    Friend WithEvents SButton4 As telbeRa.SButton
    Friend WithEvents SButton5 As telbeRa.SButton
    Friend WithEvents SButton10 As telbeRa.SButton
    Friend WithEvents SButton9 As telbeRa.SButton
    Friend WithEvents SButton8 As telbeRa.SButton
    Friend WithEvents SButton7 As telbeRa.SButton
    Friend WithEvents SButton6 As telbeRa.SButton
    Friend WithEvents SButton15 As telbeRa.SButton
    Friend WithEvents SButton14 As telbeRa.SButton
    Friend WithEvents SButton13 As telbeRa.SButton
    Friend WithEvents SButton12 As telbeRa.SButton
    Friend WithEvents SButton11 As telbeRa.SButton
    Friend WithEvents SButton20 As telbeRa.SButton
    Friend WithEvents SButton19 As telbeRa.SButton
    Friend WithEvents SButton18 As telbeRa.SButton
    Friend WithEvents SButton17 As telbeRa.SButton
    Friend WithEvents SButton16 As telbeRa.SButton
    Friend WithEvents SButton21 As telbeRa.SButton
    Friend WithEvents SCalculator1 As telbeRa.SCalculator
    Friend WithEvents SLabel1 As telbeRa.SLabel
    Friend WithEvents SLabel2 As telbeRa.SLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SCheckBox1 As telbeRa.SCheckBox
End Class
