<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serviceform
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(serviceform))
        Me.MyICON = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.POSSyncMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetariMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.SincronizareMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BonDepunere = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.RapoarteMenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.LansareMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.IesireMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowServFRMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SyncTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SyncWorker = New System.ComponentModel.BackgroundWorker
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.grDSTables = New System.Windows.Forms.DataGridView
        Me.SyncIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SendWorker = New System.ComponentModel.BackgroundWorker
        Me.SendTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SendIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ServerWorker = New System.ComponentModel.BackgroundWorker
        Me.POSSyncMenu.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.grDSTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyICON
        '
        Me.MyICON.ContextMenuStrip = Me.POSSyncMenu
        Me.MyICON.Icon = CType(resources.GetObject("MyICON.Icon"), System.Drawing.Icon)
        Me.MyICON.Text = "BriviNia POS 1.0"
        '
        'POSSyncMenu
        '
        Me.POSSyncMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetariMenu, Me.ToolStripSeparator11, Me.SincronizareMenu, Me.BonDepunere, Me.ToolStripSeparator12, Me.RapoarteMenuitem, Me.ToolStripSeparator1, Me.LansareMenu, Me.ToolStripSeparator3, Me.IesireMenu, Me.ToolStripSeparator2, Me.ShowServFRMToolStripMenuItem})
        Me.POSSyncMenu.Name = "ContextMenuStrip1"
        Me.POSSyncMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.POSSyncMenu.Size = New System.Drawing.Size(247, 188)
        '
        'SetariMenu
        '
        Me.SetariMenu.Image = My.Resources.Resources.apps_16
        Me.SetariMenu.Name = "SetariMenu"
        Me.SetariMenu.Size = New System.Drawing.Size(246, 22)
        Me.SetariMenu.Text = "Setări interfaţă BriviNia POSSync"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(243, 6)
        '
        'SincronizareMenu
        '
        Me.SincronizareMenu.Image = My.Resources.Resources.ref_16
        Me.SincronizareMenu.Name = "SincronizareMenu"
        Me.SincronizareMenu.Size = New System.Drawing.Size(246, 22)
        Me.SincronizareMenu.Text = "Sincronizare totală"
        '
        'BonDepunere
        '
        Me.BonDepunere.Image = My.Resources.Resources.exp_16
        Me.BonDepunere.Name = "BonDepunere"
        Me.BonDepunere.Size = New System.Drawing.Size(246, 22)
        Me.BonDepunere.Text = "Depunere bonuri"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(243, 6)
        '
        'RapoarteMenuitem
        '
        Me.RapoarteMenuitem.Image = My.Resources.Resources.docs_16
        Me.RapoarteMenuitem.Name = "RapoarteMenuitem"
        Me.RapoarteMenuitem.Size = New System.Drawing.Size(246, 22)
        Me.RapoarteMenuitem.Text = "Închidere CASA"
        Me.RapoarteMenuitem.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(243, 6)
        '
        'LansareMenu
        '
        Me.LansareMenu.Image = My.Resources.Resources.hd_16
        Me.LansareMenu.Name = "LansareMenu"
        Me.LansareMenu.Size = New System.Drawing.Size(246, 22)
        Me.LansareMenu.Text = "Lansare SysPOS"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(243, 6)
        '
        'IesireMenu
        '
        Me.IesireMenu.Image = My.Resources.Resources.close_16
        Me.IesireMenu.Name = "IesireMenu"
        Me.IesireMenu.Size = New System.Drawing.Size(246, 22)
        Me.IesireMenu.Text = "Ieşire "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(243, 6)
        '
        'ShowServFRMToolStripMenuItem
        '
        Me.ShowServFRMToolStripMenuItem.Image = My.Resources.Resources.confg_16
        Me.ShowServFRMToolStripMenuItem.Name = "ShowServFRMToolStripMenuItem"
        Me.ShowServFRMToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.ShowServFRMToolStripMenuItem.Text = "Show ServFRM "
        Me.ShowServFRMToolStripMenuItem.Visible = False
        '
        'SyncTimer
        '
        '
        'SyncWorker
        '
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(816, 571)
        Me.DataGridView1.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator5, Me.ToolStripButton2, Me.ToolStripSeparator6, Me.ToolStripButton3, Me.ToolStripSeparator7, Me.ToolStripButton4, Me.ToolStripSeparator8, Me.ToolStripButton5, Me.ToolStripSeparator9, Me.ToolStripButton6, Me.ToolStripSeparator4, Me.ToolStripButton8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(816, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripButton1.Text = "ZRAPORT"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripButton2.Text = "Table 1 - crmstocata"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(93, 22)
        Me.ToolStripButton3.Text = "Table 2 - crmstoc"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton4.Text = "Table 3 - crclienti"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(93, 22)
        Me.ToolStripButton5.Text = "Table 4 - crcasier"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripButton6.Text = "Table Sync"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButton8.Text = "Table Bonuri"
        '
        'grDSTables
        '
        Me.grDSTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grDSTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grDSTables.Location = New System.Drawing.Point(0, 25)
        Me.grDSTables.Name = "grDSTables"
        Me.grDSTables.Size = New System.Drawing.Size(816, 546)
        Me.grDSTables.TabIndex = 3
        '
        'SyncIcon
        '
        Me.SyncIcon.Icon = CType(resources.GetObject("SyncIcon.Icon"), System.Drawing.Icon)
        Me.SyncIcon.Text = "Sincronizare ..."
        '
        'SendWorker
        '
        '
        'SendTimer
        '
        Me.SendTimer.Interval = 10000
        '
        'SendIcon
        '
        Me.SendIcon.Icon = CType(resources.GetObject("SendIcon.Icon"), System.Drawing.Icon)
        '
        'ServerWorker
        '
        '
        'serviceform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 571)
        Me.Controls.Add(Me.grDSTables)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "serviceform"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "serviceform"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.POSSyncMenu.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.grDSTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MyICON As System.Windows.Forms.NotifyIcon
    Friend WithEvents SyncTimer As System.Windows.Forms.Timer
    Friend WithEvents SyncWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents grDSTables As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SyncIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SendWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SendTimer As System.Windows.Forms.Timer
    Friend WithEvents SendIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents POSSyncMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SetariMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizareMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BonDepunere As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LansareMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IesireMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowServFRMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RapoarteMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ServerWorker As System.ComponentModel.BackgroundWorker
End Class
