Partial Public Class INPUT
    Inherits System.Windows.Forms.Form

    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents _C As System.Windows.Forms.Button
    Friend WithEvents _0 As System.Windows.Forms.Button
    Friend WithEvents _9 As System.Windows.Forms.Button
    Friend WithEvents _8 As System.Windows.Forms.Button
    Friend WithEvents _7 As System.Windows.Forms.Button
    Friend WithEvents _6 As System.Windows.Forms.Button
    Friend WithEvents _5 As System.Windows.Forms.Button
    Friend WithEvents _4 As System.Windows.Forms.Button
    Friend WithEvents _3 As System.Windows.Forms.Button
    Friend WithEvents _2 As System.Windows.Forms.Button
    Friend WithEvents _1 As System.Windows.Forms.Button
    Friend WithEvents _pont As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NewCantitate As System.Windows.Forms.TextBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OK = New System.Windows.Forms.Button
        Me._C = New System.Windows.Forms.Button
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
        Me.NewCantitate = New System.Windows.Forms.TextBox
        Me._pont = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OK
        '
        Me.OK.BackColor = System.Drawing.SystemColors.Control
        Me.OK.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OK.Location = New System.Drawing.Point(9, 277)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(232, 40)
        Me.OK.TabIndex = 26
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = False
        '
        '_C
        '
        Me._C.BackColor = System.Drawing.SystemColors.Control
        Me._C.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._C.ForeColor = System.Drawing.SystemColors.ControlText
        Me._C.Location = New System.Drawing.Point(169, 229)
        Me._C.Name = "_C"
        Me._C.Size = New System.Drawing.Size(72, 40)
        Me._C.TabIndex = 25
        Me._C.Text = "C"
        Me._C.UseVisualStyleBackColor = False
        '
        '_0
        '
        Me._0.BackColor = System.Drawing.SystemColors.Control
        Me._0.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._0.Location = New System.Drawing.Point(9, 229)
        Me._0.Name = "_0"
        Me._0.Size = New System.Drawing.Size(72, 40)
        Me._0.TabIndex = 23
        Me._0.Text = "0"
        Me._0.UseVisualStyleBackColor = False
        '
        '_9
        '
        Me._9.BackColor = System.Drawing.SystemColors.Control
        Me._9.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._9.Location = New System.Drawing.Point(169, 181)
        Me._9.Name = "_9"
        Me._9.Size = New System.Drawing.Size(72, 40)
        Me._9.TabIndex = 22
        Me._9.Text = "9"
        Me._9.UseVisualStyleBackColor = False
        '
        '_8
        '
        Me._8.BackColor = System.Drawing.SystemColors.Control
        Me._8.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._8.Location = New System.Drawing.Point(89, 181)
        Me._8.Name = "_8"
        Me._8.Size = New System.Drawing.Size(72, 40)
        Me._8.TabIndex = 21
        Me._8.Text = "8"
        Me._8.UseVisualStyleBackColor = False
        '
        '_7
        '
        Me._7.BackColor = System.Drawing.SystemColors.Control
        Me._7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._7.Location = New System.Drawing.Point(9, 181)
        Me._7.Name = "_7"
        Me._7.Size = New System.Drawing.Size(72, 40)
        Me._7.TabIndex = 20
        Me._7.Text = "7"
        Me._7.UseVisualStyleBackColor = False
        '
        '_6
        '
        Me._6.BackColor = System.Drawing.SystemColors.Control
        Me._6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._6.Location = New System.Drawing.Point(169, 133)
        Me._6.Name = "_6"
        Me._6.Size = New System.Drawing.Size(72, 40)
        Me._6.TabIndex = 19
        Me._6.Text = "6"
        Me._6.UseVisualStyleBackColor = False
        '
        '_5
        '
        Me._5.BackColor = System.Drawing.SystemColors.Control
        Me._5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._5.Location = New System.Drawing.Point(89, 133)
        Me._5.Name = "_5"
        Me._5.Size = New System.Drawing.Size(72, 40)
        Me._5.TabIndex = 18
        Me._5.Text = "5"
        Me._5.UseVisualStyleBackColor = False
        '
        '_4
        '
        Me._4.BackColor = System.Drawing.SystemColors.Control
        Me._4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._4.Location = New System.Drawing.Point(9, 133)
        Me._4.Name = "_4"
        Me._4.Size = New System.Drawing.Size(72, 40)
        Me._4.TabIndex = 17
        Me._4.Text = "4"
        Me._4.UseVisualStyleBackColor = False
        '
        '_3
        '
        Me._3.BackColor = System.Drawing.SystemColors.Control
        Me._3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._3.Location = New System.Drawing.Point(169, 85)
        Me._3.Name = "_3"
        Me._3.Size = New System.Drawing.Size(72, 40)
        Me._3.TabIndex = 16
        Me._3.Text = "3"
        Me._3.UseVisualStyleBackColor = False
        '
        '_2
        '
        Me._2.BackColor = System.Drawing.SystemColors.Control
        Me._2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._2.Location = New System.Drawing.Point(89, 85)
        Me._2.Name = "_2"
        Me._2.Size = New System.Drawing.Size(72, 40)
        Me._2.TabIndex = 15
        Me._2.Text = "2"
        Me._2.UseVisualStyleBackColor = False
        '
        '_1
        '
        Me._1.BackColor = System.Drawing.SystemColors.Control
        Me._1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._1.Location = New System.Drawing.Point(9, 85)
        Me._1.Name = "_1"
        Me._1.Size = New System.Drawing.Size(72, 40)
        Me._1.TabIndex = 14
        Me._1.Text = "1"
        Me._1.UseVisualStyleBackColor = False
        '
        'NewCantitate
        '
        Me.NewCantitate.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewCantitate.Location = New System.Drawing.Point(9, 35)
        Me.NewCantitate.Name = "NewCantitate"
        Me.NewCantitate.Size = New System.Drawing.Size(232, 44)
        Me.NewCantitate.TabIndex = 27
        '
        '_pont
        '
        Me._pont.BackColor = System.Drawing.SystemColors.Control
        Me._pont.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._pont.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pont.Location = New System.Drawing.Point(89, 227)
        Me._pont.Name = "_pont"
        Me._pont.Size = New System.Drawing.Size(72, 40)
        Me._pont.TabIndex = 28
        Me._pont.Text = "."
        Me._pont.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(43, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Introduceti cantitatea Nou !"
        '
        'INPUT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.PowderBlue
        Me.ClientSize = New System.Drawing.Size(251, 326)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._pont)
        Me.Controls.Add(Me.NewCantitate)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me._C)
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
        Me.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "INPUT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introducere COD"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
