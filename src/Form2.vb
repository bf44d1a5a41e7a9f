' Hosts the Picture1 display and a menu whose items hand off to shared routines for opening,
' closing, stopping, saving, copying to the clipboard and setting colours and transparency. Most
' window and focus events call noabscancel. Load calls windowsetload and close calls
' windowsetsave. Resizing keeps Picture1 fitted to the form and records its pixel size in Wy and
' Wx before resizepicture runs. Moving the mouse over Picture1 turns the horizontal position into
' a microsecond figure, shown on frmCur and in a tooltip.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Form2
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Passes form2_OnTop and the window handle, as a 32-bit integer, to OnTopOrOff, then calls
	''' AlwaysOnTopButtonSetting.
	''' </summary>
	Private Sub AlwaysOnTop_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		OnTopOrOff(form2_OnTop,  Me.Handle.ToInt32)
		AlwaysOnTopButtonSetting()
	End Sub
	
	Private Sub Form2_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		noabscancel()
	End Sub
	
	Private Sub Form2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
		noabscancel()
	End Sub
	
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call windowsetload()
	End Sub
	
	Private Sub Form2_Resize(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		' The 560-twip height floor covers the 300 + 260 twips taken off below, and the 100-twip
		' width floor covers the width margin, so the picture size stays positive. For example, a
		' form 4000 twips tall gives a picture 3440 twips tall.
		If VB6.PixelsToTwipsY(Me.Height) > 560 And VB6.PixelsToTwipsX(Me.Width) > 100 Then
			Picture1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 300 - 260)
			Picture1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 100)
			' Wy and Wx are set before resizepicture is called, so that routine sees the new pixel
			' size.
			Wy = Picture1.Height
			Wx = Picture1.Width
			Call resizepicture() 
		End If
		
		' Maximizing raises no ResizeEnd event, so noabscancel is called here as well.
		If Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then Call noabscancel()
		
	End Sub
	
	Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Call windowsetsave() 
	End Sub
	
	Private Sub AlwaysOnTop_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlwaysOnTop.DoubleClick
		OnTopOrOff(form2_OnTop,  Me.Handle.ToInt32)
		AlwaysOnTopButtonSetting()
	End Sub
	
	Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
		noabscancel()
	End Sub
	
	Private Sub Picture1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.DoubleClick
		frmCur.Show()
	End Sub
	
	Private Sub Picture1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.GotFocus
		noabscancel()
	End Sub
	
	Private Sub Form2_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
		noabscancel()
	End Sub
	
	Private Sub Form2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
		noabscancel()
	End Sub
	
	Private Sub Picture1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
		Dim X As Single = e.X
		
		frmCur.Label2.Text = "time"
		
		' X becomes the pointer's fraction of the picture width (0 to 1) and is then scaled by n.
		' For example, x = 200 on a 400-pixel width with n = 1024 gives 512.
		X = X / Picture1.Width
		X = X * n
		' The optf22 factor is half of the optf11 factor. Continuing the example with optf11
		' checked, 512 × 0.0907… × 1000 ≈ 46440. If both options are checked, both factors apply.
		' If neither is checked, X stays unscaled.
		If Form1.optf11.Checked = True Then X = X * 0.09070294784580499 * 1000
		If Form1.optf22.Checked = True Then X = X * 0.045351473922902494 * 1000
		
		frmCur.Label1.Text = CLng(X) & " usec"
		
		' The tooltip is hidden and then shown again on every move, so it displays the latest
		' value.
		ToolTip1.Hide(Picture1)
		
		ToolTip1.Show(CLng(X) & " usec", Picture1)
	End Sub
	
	Private Sub Picture1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseClick
	End Sub

    Private Sub OpenItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenItem.Click
        RUN() 
    End Sub

    Private Sub CloseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseItem.Click
        ' Stores the value returned by closes for respo(0) in resp(0).
        resp(0) = closes(respo(0))
    End Sub

    Private Sub StopItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopItem.Click
        Module1MainbasicModule.StopLoop()
    End Sub

	Private Sub SaveWaveSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveWaveSpectrumItem.Click
        Call saveWave() 
    End Sub

	Private Sub CopyToClipbordWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipbordWaveItem.Click
        Call copy2clipbordWave()
    End Sub

	Private Sub CopyToClipbordSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipbordSpectrumItem.Click
        Call copy2clipbordSpectrum()
    End Sub

	Private Sub ExitItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitItem.Click
		' The steps are: close, stop the loop, save the window settings, close again, then hide
		' the forms. End stops the program at once without running FormClosed, so windowsetsave
		' has to be called here.
		resp(0) = closes((respo(0)))
		Module1MainbasicModule.StopLoop()
		Call windowsetsave()
		resp(0) = closes((respo(0)))
		
		Me.Hide()
		Form3.Hide()
		Call ReadmeClose()
		End
	End Sub
	
	Private Sub ColorWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorWaveItem.Click
		frmColorWave.Show()
	End Sub

	Private Sub ColorSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSpectrumItem.Click
		frmColorSpectrum.Show()
	End Sub

	Private Sub SetTransparentWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTransparentWaveItem.Click
		' Passes an alpha of 1.0.
		alphaSettings.WaveAlpha(1.0#)
	End Sub

	Private Sub SetTransparentSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTransparentSpectrumItem.Click
		alphaSettings.SpectrumAlpha(1.0#)
	End Sub

	Private Sub SystemItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub
End Class
