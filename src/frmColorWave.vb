' Edits a shared colour in colSetwave with one scrollbar each for the red, green and blue
' channels. Loading shows the stored channels on the bars, their number labels and the picCol
' preview. Each finished scroll hands its new position to that bar's change routine, which writes
' all three channels back and repaints. Closing stores the bar positions again.
Option Strict Off
Option Explicit On
Friend Class frmColorWave
	Inherits System.Windows.Forms.Form
	
	Private Sub frmColorWave_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		rScr.Value = colSetwave.rRGB
		gScr.Value = colSetwave.gRGB
		bScr.Value = colSetwave.bRGB
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(bScr.Value)
		' RGB packs red into the low byte, which is the OLE colour order FromOle expects, so
		' RGB(255, 0, 0) shows as pure red.
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle((RGB(colSetwave.rRGB, colSetwave.gRGB, colSetwave.bRGB)))
	End Sub
	
	'    数値入力をＯＦＦにし、ボリューム処理を行い、入れ物に数値化する。
	Private Sub frmColorWave_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Saves the bar positions as they stand at close, overwriting whatever the change routines
		' last stored.
		colSetwave.rRGB = rScr.Value
		colSetwave.gRGB = gScr.Value
		colSetwave.bRGB = bScr.Value
	End Sub
	
	''' <summary>
	''' Receives red as a parameter because the bar's Value is set from NewValue only after the
	''' Scroll handler returns; green and blue are read from their idle bars.
	''' </summary>
	Private Sub rScr_Change(ByVal newScrollValue As Integer)
		colSetwave.rRGB = newScrollValue
		colSetwave.gRGB = gScr.Value
		colSetwave.bRGB = bScr.Value
		rLabel.Text = CStr(newScrollValue)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(bScr.Value)
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetwave.rRGB, colSetwave.gRGB, colSetwave.bRGB))
	End Sub
	
	Private Sub gScr_Change(ByVal newScrollValue As Integer)
		colSetwave.rRGB = rScr.Value
		colSetwave.gRGB = newScrollValue
		colSetwave.bRGB = bScr.Value
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(newScrollValue)
		bLabel.Text = CStr(bScr.Value)
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetwave.rRGB, colSetwave.gRGB, colSetwave.bRGB))
	End Sub
	
	Private Sub bScr_Change(ByVal newScrollValue As Integer)
		colSetwave.rRGB = rScr.Value
		colSetwave.gRGB = gScr.Value
		colSetwave.bRGB = newScrollValue
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(newScrollValue)
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetwave.rRGB, colSetwave.gRGB, colSetwave.bRGB))
	End Sub
	''' <summary>
	''' Reacting only to EndScroll updates the colour once per finished move, not continuously while
	''' the thumb is dragged.
	''' </summary>
	Private Sub rScr_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles rScr.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				rScr_Change(eventArgs.NewValue)
		End Select
	End Sub
	
	Private Sub gScr_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles gScr.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				gScr_Change(eventArgs.NewValue)
		End Select
	End Sub
	
	Private Sub bScr_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles bScr.Scroll
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				bScr_Change(eventArgs.NewValue)
		End Select
	End Sub
End Class
