<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AlwaysOnTop = New System.Windows.Forms.Label
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator0 = New System.Windows.Forms.ToolStripSeparator
        Me.StopItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveWaveSpectrumItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClipbordItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClipbordSpectrumItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClipbordWaveItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.AlphaItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorWaveItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetTransparentWaveItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WaveOpacity8 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ColorSpectrumItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetTransparentSpectrumItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpectrumOpacity8 = New System.Windows.Forms.ToolStripComboBox
        Me.ExitItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lbl_max = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Lbl_maxHPF = New System.Windows.Forms.Label
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 10
        Me.ToolTip1.ReshowDelay = 100
        '
        'AlwaysOnTop
        '
        Me.AlwaysOnTop.BackColor = System.Drawing.SystemColors.Control
        Me.AlwaysOnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.AlwaysOnTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AlwaysOnTop.Location = New System.Drawing.Point(0, 0)
        Me.AlwaysOnTop.Name = "AlwaysOnTop"
        Me.AlwaysOnTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AlwaysOnTop.Size = New System.Drawing.Size(9, 9)
        Me.AlwaysOnTop.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.AlwaysOnTop, "Pin on/off")
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 199)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(279, 18)
        Me.StatusBar1.TabIndex = 1
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 162
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(281, 209)
        Me.Picture1.TabIndex = 8
        Me.Picture1.TabStop = False
        Me.Picture1.WaitOnLoad = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(90, 26)
        Me.ContextMenuStrip1.Text = "Menu"
        '
        'FileItem
        '
        Me.FileItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SystemItem, Me.Separator1, Me.SaveItem, Me.CopyToClipbordItem, Me.Separator2, Me.AlphaItem, Me.ExitItem})
        Me.FileItem.Name = "FileItem"
        Me.FileItem.Size = New System.Drawing.Size(89, 22)
        Me.FileItem.Text = "File"
        '
        'SystemItem
        '
        Me.SystemItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenItem, Me.CloseItem, Me.Separator0, Me.StopItem})
        Me.SystemItem.Name = "SystemItem"
        Me.SystemItem.Size = New System.Drawing.Size(154, 22)
        Me.SystemItem.Text = "Device"
        '
        'OpenItem
        '
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.Size = New System.Drawing.Size(126, 22)
        Me.OpenItem.Text = "Open"
        '
        'CloseItem
        '
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.Size = New System.Drawing.Size(126, 22)
        Me.CloseItem.Text = "Close"
        '
        'Separator0
        '
        Me.Separator0.Name = "Separator0"
        Me.Separator0.Size = New System.Drawing.Size(123, 6)
        '
        'StopItem
        '
        Me.StopItem.Name = "StopItem"
        Me.StopItem.Size = New System.Drawing.Size(126, 22)
        Me.StopItem.Text = "Stop (loop)"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(151, 6)
        '
        'SaveItem
        '
        Me.SaveItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveWaveSpectrumItem})
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.Size = New System.Drawing.Size(154, 22)
        Me.SaveItem.Text = "Save"
        '
        'SaveWaveSpectrumItem
        '
        Me.SaveWaveSpectrumItem.Name = "SaveWaveSpectrumItem"
        Me.SaveWaveSpectrumItem.Size = New System.Drawing.Size(261, 22)
        Me.SaveWaveSpectrumItem.Text = "SaveWave+Spectrum (CSV and BMP)"
        '
        'CopyToClipbordItem
        '
        Me.CopyToClipbordItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipbordSpectrumItem, Me.CopyToClipbordWaveItem})
        Me.CopyToClipbordItem.Name = "CopyToClipbordItem"
        Me.CopyToClipbordItem.Size = New System.Drawing.Size(154, 22)
        Me.CopyToClipbordItem.Text = "Copy to clipbord"
        '
        'CopyToClipbordSpectrumItem
        '
        Me.CopyToClipbordSpectrumItem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CopyToClipbordSpectrumItem.Name = "CopyToClipbordSpectrumItem"
        Me.CopyToClipbordSpectrumItem.Size = New System.Drawing.Size(118, 22)
        Me.CopyToClipbordSpectrumItem.Text = "Spectrum"
        '
        'CopyToClipbordWaveItem
        '
        Me.CopyToClipbordWaveItem.Name = "CopyToClipbordWaveItem"
        Me.CopyToClipbordWaveItem.Size = New System.Drawing.Size(118, 22)
        Me.CopyToClipbordWaveItem.Text = "Wave"
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(151, 6)
        '
        'AlphaItem
        '
        Me.AlphaItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColorWaveItem, Me.SetTransparentWaveItem, Me.WaveOpacity8, Me.ToolStripSeparator8, Me.ColorSpectrumItem, Me.SetTransparentSpectrumItem, Me.SpectrumOpacity8})
        Me.AlphaItem.Enabled = False
        Me.AlphaItem.Name = "AlphaItem"
        Me.AlphaItem.Size = New System.Drawing.Size(154, 22)
        Me.AlphaItem.Text = "Alpha"
        '
        'ColorWaveItem
        '
        Me.ColorWaveItem.Name = "ColorWaveItem"
        Me.ColorWaveItem.Size = New System.Drawing.Size(197, 22)
        Me.ColorWaveItem.Text = "Color(Wave)..."
        '
        'SetTransparentWaveItem
        '
        Me.SetTransparentWaveItem.Name = "SetTransparentWaveItem"
        Me.SetTransparentWaveItem.Size = New System.Drawing.Size(197, 22)
        Me.SetTransparentWaveItem.Text = "Reset(transparent mode)"
        '
        'WaveOpacity8
        '
        Me.WaveOpacity8.Items.AddRange(New Object() {"1.0", "0.8", "0.6", "0.3"})
        Me.WaveOpacity8.Name = "WaveOpacity8"
        Me.WaveOpacity8.Size = New System.Drawing.Size(121, 20)
        Me.WaveOpacity8.Text = "1.0"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(194, 6)
        '
        'ColorSpectrumItem
        '
        Me.ColorSpectrumItem.Name = "ColorSpectrumItem"
        Me.ColorSpectrumItem.Size = New System.Drawing.Size(197, 22)
        Me.ColorSpectrumItem.Text = "Color(Spectrum)..."
        '
        'SetTransparentSpectrumItem
        '
        Me.SetTransparentSpectrumItem.Name = "SetTransparentSpectrumItem"
        Me.SetTransparentSpectrumItem.Size = New System.Drawing.Size(197, 22)
        Me.SetTransparentSpectrumItem.Text = "Reset(transparent mode)"
        '
        'SpectrumOpacity8
        '
        Me.SpectrumOpacity8.Items.AddRange(New Object() {"1.0", "0.8", "0.6", "0.3"})
        Me.SpectrumOpacity8.Name = "SpectrumOpacity8"
        Me.SpectrumOpacity8.Size = New System.Drawing.Size(121, 20)
        Me.SpectrumOpacity8.Text = "1.0"
        '
        'ExitItem
        '
        Me.ExitItem.Name = "ExitItem"
        Me.ExitItem.Size = New System.Drawing.Size(154, 22)
        Me.ExitItem.Text = "Exit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label1.Location = New System.Drawing.Point(252, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "N/C"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label2.Location = New System.Drawing.Point(225, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "N/C"
        '
        'Lbl_max
        '
        Me.Lbl_max.AutoSize = True
        Me.Lbl_max.BackColor = System.Drawing.Color.White
        Me.Lbl_max.ForeColor = System.Drawing.Color.RosyBrown
        Me.Lbl_max.Location = New System.Drawing.Point(12, 93)
        Me.Lbl_max.Name = "Lbl_max"
        Me.Lbl_max.Size = New System.Drawing.Size(26, 12)
        Me.Lbl_max.TabIndex = 11
        Me.Lbl_max.Text = "Max"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.RosyBrown
        Me.PictureBox1.Location = New System.Drawing.Point(4, 83)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(5, 10)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.DarkSalmon
        Me.PictureBox2.Location = New System.Drawing.Point(63, 83)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(5, 10)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'Lbl_maxHPF
        '
        Me.Lbl_maxHPF.AutoSize = True
        Me.Lbl_maxHPF.BackColor = System.Drawing.Color.White
        Me.Lbl_maxHPF.ForeColor = System.Drawing.Color.DarkSalmon
        Me.Lbl_maxHPF.Location = New System.Drawing.Point(70, 93)
        Me.Lbl_maxHPF.Name = "Lbl_maxHPF"
        Me.Lbl_maxHPF.Size = New System.Drawing.Size(87, 12)
        Me.Lbl_maxHPF.TabIndex = 14
        Me.Lbl_maxHPF.Text = "MaxHPF(150Hz)"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(279, 217)
        Me.Controls.Add(Me.Lbl_maxHPF)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lbl_max)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AlwaysOnTop)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(429, 239)
        Me.Name = "Form3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "spectrum"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents AlwaysOnTop As System.Windows.Forms.Label
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FileItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveWaveSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipbordItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipbordWaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipbordSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlphaItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorWaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTransparentWaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveOpacity8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTransparentSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpectrumOpacity8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_max As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_maxHPF As System.Windows.Forms.Label
End Class
