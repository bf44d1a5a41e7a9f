' Keeps the window's on-top state in the shared frmCur_OnTop flag, passing it with the window
' handle to OnTopOrOff and then refreshing the button through AlwaysOnTopButtonSetting.
Option Strict Off
Option Explicit On
Friend Class frmCur
	Inherits System.Windows.Forms.Form
	
	Private Sub AlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTop.Click
		
		Call OnTopOrOff(frmCur_OnTop, Me.Handle.ToInt32)
		Call AlwaysOnTopButtonSetting()
		
	End Sub
	
	Private Sub frmCur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		' The flag is reset on each load, so a reopened window starts from this state whatever was
		' chosen before.
		frmCur_OnTop = 0
		
		Call OnTopOrOff(frmCur_OnTop, Me.Handle.ToInt32)
		Call AlwaysOnTopButtonSetting()
		
	End Sub
End Class
