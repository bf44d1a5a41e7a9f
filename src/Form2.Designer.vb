<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AlwaysOnTop = New System.Windows.Forms.Label()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator0 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveWaveSpectrumItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipbordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipbordWaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipbordSpectrumItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlphaItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorWaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetTransparentWaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaveOpacity8 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ColorSpectrumItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetTransparentSpectrumItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpectrumOpacity8 = New System.Windows.Forms.ToolStripComboBox()
        Me.ExitItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.file = New System.Windows.Forms.ToolStripMenuItem()
        Me.system_Renamed = New System.Windows.Forms.ToolStripMenuItem()
        Me.open = New System.Windows.Forms.ToolStripMenuItem()
        Me.closemenue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopLoop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveWaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlphaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.exitmenue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorWave = New System.Windows.Forms.ToolStripMenuItem()
        Me.WaveAlpha = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ColorSpectrum = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpectrumAlpha = New System.Windows.Forms.ToolStripMenuItem()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.AlwaysOnTop.TabIndex = 5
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
        Me.CopyToClipbordItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipbordWaveItem, Me.CopyToClipbordSpectrumItem})
        Me.CopyToClipbordItem.Name = "CopyToClipbordItem"
        Me.CopyToClipbordItem.Size = New System.Drawing.Size(154, 22)
        Me.CopyToClipbordItem.Text = "Copy to clipbord"
        '
        'CopyToClipbordWaveItem
        '
        Me.CopyToClipbordWaveItem.BackColor = System.Drawing.SystemColors.Control
        Me.CopyToClipbordWaveItem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CopyToClipbordWaveItem.Name = "CopyToClipbordWaveItem"
        Me.CopyToClipbordWaveItem.Size = New System.Drawing.Size(118, 22)
        Me.CopyToClipbordWaveItem.Text = "Wave"
        '
        'CopyToClipbordSpectrumItem
        '
        Me.CopyToClipbordSpectrumItem.Name = "CopyToClipbordSpectrumItem"
        Me.CopyToClipbordSpectrumItem.Size = New System.Drawing.Size(118, 22)
        Me.CopyToClipbordSpectrumItem.Text = "Spectrum"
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
        'file
        '
        Me.file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.system_Renamed, Me.ToolStripSeparator6, Me.SaveMenu, Me.AlphaToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripSeparator3, Me.exitmenue})
        Me.file.Name = "file"
        Me.file.Size = New System.Drawing.Size(32, 19)
        Me.file.Text = "File"
        '
        'system_Renamed
        '
        Me.system_Renamed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.open, Me.closemenue, Me.ToolStripSeparator2, Me.StopLoop})
        Me.system_Renamed.Name = "system_Renamed"
        Me.system_Renamed.Size = New System.Drawing.Size(154, 22)
        Me.system_Renamed.Text = "System"
        '
        'open
        '
        Me.open.Name = "open"
        Me.open.Size = New System.Drawing.Size(224, 22)
        Me.open.Text = "Open(ｷｬﾌﾟﾁｬﾃﾞﾊﾞｲｽの占有)"
        '
        'closemenue
        '
        Me.closemenue.Name = "closemenue"
        Me.closemenue.Size = New System.Drawing.Size(224, 22)
        Me.closemenue.Text = "Close(ｷｬﾌﾟﾁｬﾃﾞﾊﾞｲｽの開放)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(221, 6)
        '
        'StopLoop
        '
        Me.StopLoop.Name = "StopLoop"
        Me.StopLoop.Size = New System.Drawing.Size(224, 22)
        Me.StopLoop.Text = "Stop(ﾌﾚｰﾑﾌﾟﾛｾｽﾙｰﾌﾟの制御)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'SaveMenu
        '
        Me.SaveMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveWaveMenu})
        Me.SaveMenu.Name = "SaveMenu"
        Me.SaveMenu.Size = New System.Drawing.Size(154, 22)
        Me.SaveMenu.Text = "Save"
        '
        'saveWaveMenu
        '
        Me.saveWaveMenu.Name = "saveWaveMenu"
        Me.saveWaveMenu.Size = New System.Drawing.Size(261, 22)
        Me.saveWaveMenu.Text = "SaveWave+Spectrum (CSV and BMP)"
        '
        'AlphaToolStripMenuItem
        '
        Me.AlphaToolStripMenuItem.Name = "AlphaToolStripMenuItem"
        Me.AlphaToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AlphaToolStripMenuItem.Text = "Alpha"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem2.Text = "Copy to clipbord"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem3.Text = "Wave"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(118, 22)
        Me.ToolStripMenuItem4.Text = "Spectrum"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'exitmenue
        '
        Me.exitmenue.Name = "exitmenue"
        Me.exitmenue.Size = New System.Drawing.Size(154, 22)
        Me.exitmenue.Text = "Exit"
        '
        'ColorWave
        '
        Me.ColorWave.Name = "ColorWave"
        Me.ColorWave.Size = New System.Drawing.Size(32, 19)
        Me.ColorWave.Text = "Color(Wave)..."
        '
        'WaveAlpha
        '
        Me.WaveAlpha.Name = "WaveAlpha"
        Me.WaveAlpha.Size = New System.Drawing.Size(32, 19)
        Me.WaveAlpha.Text = "Set transparent"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 6)
        '
        'ColorSpectrum
        '
        Me.ColorSpectrum.Name = "ColorSpectrum"
        Me.ColorSpectrum.Size = New System.Drawing.Size(32, 19)
        Me.ColorSpectrum.Text = "Color(Spectrum)..."
        '
        'SpectrumAlpha
        '
        Me.SpectrumAlpha.Name = "SpectrumAlpha"
        Me.SpectrumAlpha.Size = New System.Drawing.Size(32, 19)
        Me.SpectrumAlpha.Text = "Set transparent"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(281, 219)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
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
        Me.Label1.TabIndex = 6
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
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "N/C"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(279, 217)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AlwaysOnTop)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(231, 151)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "wave"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
	Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
	Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents AlwaysOnTop As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents file As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents system_Renamed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents closemenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopLoop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saveWaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents exitmenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlphaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorWave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveAlpha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorSpectrum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpectrumAlpha As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlphaItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorWaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTransparentWaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveOpacity8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTransparentSpectrumItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpectrumOpacity8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
#End Region
End Class
