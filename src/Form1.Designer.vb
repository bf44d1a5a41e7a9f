<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.file = New System.Windows.Forms.ToolStripMenuItem()
        Me.system_Renamed = New System.Windows.Forms.ToolStripMenuItem()
        Me.open = New System.Windows.Forms.ToolStripMenuItem()
        Me.closemenue = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopLoop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveWaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveSpectrumMenu = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.AlwaysOnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me._Frame1_5 = New System.Windows.Forms.GroupBox()
        Me.optf11 = New System.Windows.Forms.RadioButton()
        Me.optf22 = New System.Windows.Forms.RadioButton()
        Me._Frame1_6 = New System.Windows.Forms.GroupBox()
        Me.optFFT512 = New System.Windows.Forms.RadioButton()
        Me.optFFT1024 = New System.Windows.Forms.RadioButton()
        Me._Frame1_7 = New System.Windows.Forms.GroupBox()
        Me.optWinRect = New System.Windows.Forms.RadioButton()
        Me.optWinHamm = New System.Windows.Forms.RadioButton()
        Me._Image1_2 = New System.Windows.Forms.PictureBox()
        Me._Image1_3 = New System.Windows.Forms.PictureBox()
        Me.chkLines = New System.Windows.Forms.CheckBox()
        Me.chkBAR = New System.Windows.Forms.CheckBox()
        Me.chkBUBLES = New System.Windows.Forms.CheckBox()
        Me.chkFF = New System.Windows.Forms.CheckBox()
        Me.chkSPCmax = New System.Windows.Forms.CheckBox()
        Me.chkSPCmaxHPF = New System.Windows.Forms.CheckBox()
        Me.chknormWaveS = New System.Windows.Forms.CheckBox()
        Me.chknormFftS = New System.Windows.Forms.CheckBox()
        Me.chkSleep = New System.Windows.Forms.CheckBox()
        Me.sliderYScaleParam = New System.Windows.Forms.TrackBar()
        Me.LabelPara = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.MenuStrip1.SuspendLayout()
        Me._Frame1_5.SuspendLayout()
        Me._Frame1_6.SuspendLayout()
        Me._Frame1_7.SuspendLayout()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sliderYScaleParam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.file, Me.ColorWave, Me.WaveAlpha, Me.ToolStripSeparator5, Me.ColorSpectrum, Me.SpectrumAlpha, Me.AlwaysOnTop, Me.AboutMenu})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(309, 66)
        Me.MenuStrip1.TabIndex = 0
        '
        'file
        '
        Me.file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.system_Renamed, Me.ToolStripSeparator6, Me.SaveMenu, Me.ToolStripMenuItem2, Me.ToolStripSeparator3, Me.exitmenue})
        Me.file.Name = "file"
        Me.file.Text = "File"
        '
        'system_Renamed
        '
        Me.system_Renamed.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.open, Me.closemenue, Me.ToolStripSeparator2, Me.StopLoop})
        Me.system_Renamed.Name = "system_Renamed"
        Me.system_Renamed.Text = "System"
        '
        'open
        '
        Me.open.Name = "open"
        Me.open.Text = "Open(ｷｬﾌﾟﾁｬﾃﾞﾊﾞｲｽの占有)"
        '
        'closemenue
        '
        Me.closemenue.Checked = True
        Me.closemenue.Name = "closemenue"
        Me.closemenue.Text = "Close(ｷｬﾌﾟﾁｬﾃﾞﾊﾞｲｽの開放)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'StopLoop
        '
        Me.StopLoop.Name = "StopLoop"
        Me.StopLoop.Text = "Stop(ﾌﾚｰﾑﾌﾟﾛｾｽﾙｰﾌﾟの制御)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'SaveMenu
        '
        Me.SaveMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.saveWaveMenu, Me.saveSpectrumMenu})
        Me.SaveMenu.Name = "SaveMenu"
        Me.SaveMenu.Text = "Save"
        '
        'saveWaveMenu
        '
        Me.saveWaveMenu.Name = "saveWaveMenu"
        Me.saveWaveMenu.Text = "SaveWave+Spectrum (CSV and BMP)"
        '
        'saveSpectrumMenu
        '
        Me.saveSpectrumMenu.Name = "saveSpectrumMenu"
        Me.saveSpectrumMenu.Text = "SaveSpectrum (CSV)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Copy to clipbord"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "Wave"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Spectrum"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'exitmenue
        '
        Me.exitmenue.Name = "exitmenue"
        Me.exitmenue.Text = "Exit"
        '
        'ColorWave
        '
        Me.ColorWave.Name = "ColorWave"
        Me.ColorWave.Text = "Color(Wave)..."
        '
        'WaveAlpha
        '
        Me.WaveAlpha.Name = "WaveAlpha"
        Me.WaveAlpha.Text = "Set transparent"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ColorSpectrum
        '
        Me.ColorSpectrum.Name = "ColorSpectrum"
        Me.ColorSpectrum.Text = "Color(Spectrum)..."
        '
        'SpectrumAlpha
        '
        Me.SpectrumAlpha.Name = "SpectrumAlpha"
        Me.SpectrumAlpha.Text = "Set transparent"
        '
        'AlwaysOnTop
        '
        Me.AlwaysOnTop.Name = "AlwaysOnTop"
        Me.AlwaysOnTop.Text = "Pin on/off"
        '
        'AboutMenu
        '
        Me.AboutMenu.Name = "AboutMenu"
        Me.AboutMenu.Text = "About"
        '
        '_Frame1_5
        '
        Me._Frame1_5.Controls.Add(Me.optf11)
        Me._Frame1_5.Controls.Add(Me.optf22)
        Me._Frame1_5.Location = New System.Drawing.Point(4, 68)
        Me._Frame1_5.Name = "_Frame1_5"
        Me._Frame1_5.Size = New System.Drawing.Size(92, 52)
        Me._Frame1_5.TabIndex = 1
        Me._Frame1_5.TabStop = False
        Me._Frame1_5.Text = "Sampling"
        '
        'optf11
        '
        Me.optf11.Location = New System.Drawing.Point(6, 14)
        Me.optf11.Name = "optf11"
        Me.optf11.Size = New System.Drawing.Size(82, 17)
        Me.optf11.TabIndex = 0
        Me.optf11.Text = "11.025kHz"
        '
        'optf22
        '
        Me.optf22.Checked = True
        Me.optf22.Location = New System.Drawing.Point(6, 31)
        Me.optf22.Name = "optf22"
        Me.optf22.Size = New System.Drawing.Size(82, 17)
        Me.optf22.TabIndex = 1
        Me.optf22.TabStop = True
        Me.optf22.Text = "22.05kHz"
        '
        '_Frame1_6
        '
        Me._Frame1_6.Controls.Add(Me.optFFT512)
        Me._Frame1_6.Controls.Add(Me.optFFT1024)
        Me._Frame1_6.Location = New System.Drawing.Point(100, 68)
        Me._Frame1_6.Name = "_Frame1_6"
        Me._Frame1_6.Size = New System.Drawing.Size(80, 52)
        Me._Frame1_6.TabIndex = 2
        Me._Frame1_6.TabStop = False
        Me._Frame1_6.Text = "FFT"
        '
        'optFFT512
        '
        Me.optFFT512.Location = New System.Drawing.Point(6, 14)
        Me.optFFT512.Name = "optFFT512"
        Me.optFFT512.Size = New System.Drawing.Size(72, 17)
        Me.optFFT512.TabIndex = 0
        Me.optFFT512.Text = "512pt"
        '
        'optFFT1024
        '
        Me.optFFT1024.Checked = True
        Me.optFFT1024.Location = New System.Drawing.Point(6, 31)
        Me.optFFT1024.Name = "optFFT1024"
        Me.optFFT1024.Size = New System.Drawing.Size(72, 17)
        Me.optFFT1024.TabIndex = 1
        Me.optFFT1024.TabStop = True
        Me.optFFT1024.Text = "1024pt"
        '
        '_Frame1_7
        '
        Me._Frame1_7.Controls.Add(Me.optWinRect)
        Me._Frame1_7.Controls.Add(Me.optWinHamm)
        Me._Frame1_7.Controls.Add(Me._Image1_2)
        Me._Frame1_7.Controls.Add(Me._Image1_3)
        Me._Frame1_7.Location = New System.Drawing.Point(184, 68)
        Me._Frame1_7.Name = "_Frame1_7"
        Me._Frame1_7.Size = New System.Drawing.Size(121, 52)
        Me._Frame1_7.TabIndex = 3
        Me._Frame1_7.TabStop = False
        Me._Frame1_7.Text = "Window"
        '
        'optWinRect
        '
        Me.optWinRect.Checked = True
        Me.optWinRect.Location = New System.Drawing.Point(6, 14)
        Me.optWinRect.Name = "optWinRect"
        Me.optWinRect.Size = New System.Drawing.Size(94, 17)
        Me.optWinRect.TabIndex = 0
        Me.optWinRect.TabStop = True
        Me.optWinRect.Text = "Rectangular"
        '
        'optWinHamm
        '
        Me.optWinHamm.Location = New System.Drawing.Point(6, 31)
        Me.optWinHamm.Name = "optWinHamm"
        Me.optWinHamm.Size = New System.Drawing.Size(94, 17)
        Me.optWinHamm.TabIndex = 1
        Me.optWinHamm.Text = "Hamming"
        '
        '_Image1_2
        '
        Me._Image1_2.BackColor = System.Drawing.SystemColors.ControlDark
        Me._Image1_2.Location = New System.Drawing.Point(104, 18)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(10, 10)
        Me._Image1_2.TabStop = False
        '
        '_Image1_3
        '
        Me._Image1_3.BackColor = System.Drawing.SystemColors.ControlDark
        Me._Image1_3.Location = New System.Drawing.Point(104, 35)
        Me._Image1_3.Name = "_Image1_3"
        Me._Image1_3.Size = New System.Drawing.Size(10, 10)
        Me._Image1_3.TabStop = False
        Me._Image1_3.Visible = False
        '
        'chkLines
        '
        Me.chkLines.Checked = True
        Me.chkLines.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLines.Location = New System.Drawing.Point(4, 122)
        Me.chkLines.Name = "chkLines"
        Me.chkLines.Size = New System.Drawing.Size(56, 18)
        Me.chkLines.TabIndex = 4
        Me.chkLines.Text = "Lines"
        '
        'chkBAR
        '
        Me.chkBAR.Location = New System.Drawing.Point(62, 122)
        Me.chkBAR.Name = "chkBAR"
        Me.chkBAR.Size = New System.Drawing.Size(56, 18)
        Me.chkBAR.TabIndex = 5
        Me.chkBAR.Text = "Bars"
        '
        'chkBUBLES
        '
        Me.chkBUBLES.Location = New System.Drawing.Point(120, 122)
        Me.chkBUBLES.Name = "chkBUBLES"
        Me.chkBUBLES.Size = New System.Drawing.Size(72, 18)
        Me.chkBUBLES.TabIndex = 6
        Me.chkBUBLES.Text = "Bubbles"
        '
        'chkFF
        '
        Me.chkFF.Checked = True
        Me.chkFF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFF.Location = New System.Drawing.Point(196, 122)
        Me.chkFF.Name = "chkFF"
        Me.chkFF.Size = New System.Drawing.Size(60, 18)
        Me.chkFF.TabIndex = 7
        Me.chkFF.Text = "|F|"
        '
        'chkSPCmax
        '
        Me.chkSPCmax.Location = New System.Drawing.Point(4, 140)
        Me.chkSPCmax.Name = "chkSPCmax"
        Me.chkSPCmax.Size = New System.Drawing.Size(56, 18)
        Me.chkSPCmax.TabIndex = 8
        Me.chkSPCmax.Text = "max"
        '
        'chkSPCmaxHPF
        '
        Me.chkSPCmaxHPF.Location = New System.Drawing.Point(62, 140)
        Me.chkSPCmaxHPF.Name = "chkSPCmaxHPF"
        Me.chkSPCmaxHPF.Size = New System.Drawing.Size(120, 18)
        Me.chkSPCmaxHPF.TabIndex = 9
        Me.chkSPCmaxHPF.Text = "max HPF(150Hz)"
        '
        'chkSleep
        '
        Me.chkSleep.Location = New System.Drawing.Point(184, 140)
        Me.chkSleep.Name = "chkSleep"
        Me.chkSleep.Size = New System.Drawing.Size(104, 18)
        Me.chkSleep.TabIndex = 10
        Me.chkSleep.Text = "Sleep 20ms"
        '
        'chknormWaveS
        '
        Me.chknormWaveS.Location = New System.Drawing.Point(4, 158)
        Me.chknormWaveS.Name = "chknormWaveS"
        Me.chknormWaveS.Size = New System.Drawing.Size(114, 18)
        Me.chknormWaveS.TabIndex = 11
        Me.chknormWaveS.Text = "fps on wave"
        '
        'chknormFftS
        '
        Me.chknormFftS.Location = New System.Drawing.Point(120, 158)
        Me.chknormFftS.Name = "chknormFftS"
        Me.chknormFftS.Size = New System.Drawing.Size(130, 18)
        Me.chknormFftS.TabIndex = 12
        Me.chknormFftS.Text = "fps on spectrum"
        '
        'sliderYScaleParam
        '
        Me.sliderYScaleParam.AutoSize = False
        Me.sliderYScaleParam.Location = New System.Drawing.Point(4, 176)
        Me.sliderYScaleParam.Minimum = 1
        Me.sliderYScaleParam.Maximum = 10
        Me.sliderYScaleParam.Name = "sliderYScaleParam"
        Me.sliderYScaleParam.Size = New System.Drawing.Size(250, 26)
        Me.sliderYScaleParam.TabIndex = 13
        Me.sliderYScaleParam.Value = 5
        '
        'LabelPara
        '
        Me.LabelPara.Location = New System.Drawing.Point(260, 180)
        Me.LabelPara.Name = "LabelPara"
        Me.LabelPara.Size = New System.Drawing.Size(44, 16)
        Me.LabelPara.Text = "1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 206)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(146, 10)
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(158, 206)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(146, 10)
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)
        Me.Label2.Location = New System.Drawing.Point(6, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 16)
        Me.Label2.Text = "device:Close"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 259)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(309, 22)
        Me.StatusBar1.TabIndex = 14
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(309, 281)
        Me.Controls.Add(Me._Frame1_5)
        Me.Controls.Add(Me._Frame1_6)
        Me.Controls.Add(Me._Frame1_7)
        Me.Controls.Add(Me.chkLines)
        Me.Controls.Add(Me.chkBAR)
        Me.Controls.Add(Me.chkBUBLES)
        Me.Controls.Add(Me.chkFF)
        Me.Controls.Add(Me.chkSPCmax)
        Me.Controls.Add(Me.chkSPCmaxHPF)
        Me.Controls.Add(Me.chkSleep)
        Me.Controls.Add(Me.chknormWaveS)
        Me.Controls.Add(Me.chknormFftS)
        Me.Controls.Add(Me.sliderYScaleParam)
        Me.Controls.Add(Me.LabelPara)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Location = New System.Drawing.Point(32, 50)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "rspec8b"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me._Frame1_5.ResumeLayout(False)
        Me._Frame1_6.ResumeLayout(False)
        Me._Frame1_7.ResumeLayout(False)
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sliderYScaleParam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents file As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents system_Renamed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents closemenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopLoop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saveWaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saveSpectrumMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents exitmenue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorWave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaveAlpha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorSpectrum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpectrumAlpha As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysOnTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _Frame1_5 As System.Windows.Forms.GroupBox
    Friend WithEvents optf11 As System.Windows.Forms.RadioButton
    Friend WithEvents optf22 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_6 As System.Windows.Forms.GroupBox
    Friend WithEvents optFFT512 As System.Windows.Forms.RadioButton
    Friend WithEvents optFFT1024 As System.Windows.Forms.RadioButton
    Friend WithEvents _Frame1_7 As System.Windows.Forms.GroupBox
    Friend WithEvents optWinRect As System.Windows.Forms.RadioButton
    Friend WithEvents optWinHamm As System.Windows.Forms.RadioButton
    Friend WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents _Image1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkBAR As System.Windows.Forms.CheckBox
    Friend WithEvents chkBUBLES As System.Windows.Forms.CheckBox
    Friend WithEvents chkFF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPCmax As System.Windows.Forms.CheckBox
    Friend WithEvents chkSPCmaxHPF As System.Windows.Forms.CheckBox
    Friend WithEvents chknormWaveS As System.Windows.Forms.CheckBox
    Friend WithEvents chknormFftS As System.Windows.Forms.CheckBox
    Friend WithEvents chkSleep As System.Windows.Forms.CheckBox
    Friend WithEvents sliderYScaleParam As System.Windows.Forms.TrackBar
    Friend WithEvents LabelPara As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
#End Region
End Class
