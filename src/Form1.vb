Option Strict Off
Option Explicit On
''' <summary>
''' Main window: the device, the options that RUN reads, the saves and the windows' settings.
''' </summary>
Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call windowsetload()
		Call initOnTopOrOff()
		Call AlphaInit()
		Call initChangeWaveScaleHeightParam()
	End Sub
	
	Private Sub open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles open.Click
		RUN()
	End Sub
	
	Private Sub closemenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closemenue.Click
		resp(0) = closes(respo(0))
	End Sub
	
	Private Sub StopLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopLoop.Click
		Module1MainbasicModule.StopLoop()
	End Sub
	
	Private Sub saveWaveMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveWaveMenu.Click
		Call saveWave()
	End Sub
	
	Private Sub saveSpectrumMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveSpectrumMenu.Click
		Call saveSpectrum()
	End Sub
	
	Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
		Call copy2clipbordWave()
	End Sub
	
	Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
		Call copy2clipbordSpectrum()
	End Sub
	
	Private Sub ColorWave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorWave.Click
		frmColorWave.Show()
	End Sub
	
	Private Sub ColorSpectrum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSpectrum.Click
		frmColorSpectrum.Show()
	End Sub
	
	Private Sub WaveAlpha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveAlpha.Click
		alphaSettings.WaveAlpha(0.8)
	End Sub
	
	Private Sub SpectrumAlpha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpectrumAlpha.Click
		alphaSettings.SpectrumAlpha(0.8)
	End Sub
	
	Private Sub AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTop.Click
		OnTopOrOff(form1_OnTop, Me.Handle.ToInt32)
		AlwaysOnTopButtonSetting()
	End Sub
	
	Private Sub sliderYScaleParam_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sliderYScaleParam.Scroll
		Call changeWaveScaleHeightParam()
	End Sub
	
	''' <summary>
	''' Shown modeless: under Mono a modal dialog that hides itself, as Dialog1's OK does, leaves this
	''' window disabled.
	''' </summary>
	Private Sub AboutMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenu.Click
		Dialog1.Show()
	End Sub
	
	Private Sub exitmenue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitmenue.Click
		Call ExitProgram()
	End Sub
	
	''' <summary>
	''' Saves here while this window still exists: after it is disposed, the Shutdown handler's
	''' windowsetsave would read a new Form1 holding the designer values.
	''' </summary>
	Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Call ExitProgram()
	End Sub
	
	''' <summary>
	''' End stops the program at once, a run in progress included, so the device is closed, the loop
	''' stopped and settings saved first.
	''' </summary>
	Private Sub ExitProgram()
		resp(0) = closes((respo(0)))
		Module1MainbasicModule.StopLoop()
		Call windowsetsave()
		Form2.Hide()
		Form3.Hide()
		Call ReadmeClose()
		End
	End Sub
End Class
