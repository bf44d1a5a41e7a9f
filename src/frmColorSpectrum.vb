' Lets the user pick a colour with three scrollbars for red, green and blue, showing each value in
' a label and the mixed colour in a preview box. Values are shared through colSetSpectrum: the
' form loads from it on open, each scroll handler writes all three components back to it, and
' closing saves the final bar positions. Scroll events act only when a drag or click finishes, and
' then route to the matching change method.
Option Strict Off
Option Explicit On
Friend Class frmColorSpectrum
	Inherits System.Windows.Forms.Form
	
	Private Sub frmColorSpectrum_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Each stored component must lie within its bar's Minimum..Maximum range, because setting
		' ScrollBar.Value outside that range throws.
		rScr.Value = colSetSpectrum.rRGB
		gScr.Value = colSetSpectrum.gRGB
		bScr.Value = colSetSpectrum.bRGB
		
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(bScr.Value)
		
		' RGB packs the parts as red + green*256 + blue*65536, the OLE colour order FromOle
		' expects; for example RGB(255,0,0) gives 255, which is pure red.
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetSpectrum.rRGB, colSetSpectrum.gRGB, colSetSpectrum.bRGB))
	End Sub
	
	''' <summary>
	''' Writing the values again on close keeps the last positions in colSetSpectrum even when a bar
	''' moved without reaching EndScroll.
	''' </summary>
	Private Sub frmColorSpectrum_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		'back up
		colSetSpectrum.rRGB = rScr.Value
		colSetSpectrum.gRGB = gScr.Value
		colSetSpectrum.bRGB = bScr.Value
	End Sub
	
	''' <summary>
	''' The new value is passed in because, during the Scroll event, the bar's own Value can still
	''' hold the old position. The other two parts are read from their bars.
	''' </summary>
	Private Sub rScr_Change(ByVal newScrollValue As Integer)
		
		colSetSpectrum.rRGB = newScrollValue
		colSetSpectrum.gRGB = gScr.Value
		colSetSpectrum.bRGB = bScr.Value
		
		rLabel.Text = CStr(newScrollValue)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(bScr.Value)
		
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetSpectrum.rRGB, colSetSpectrum.gRGB, colSetSpectrum.bRGB))
	End Sub
	
	Private Sub gScr_Change(ByVal newScrollValue As Integer)
		
		colSetSpectrum.rRGB = rScr.Value
		colSetSpectrum.gRGB = newScrollValue
		colSetSpectrum.bRGB = bScr.Value
		
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(newScrollValue)
		bLabel.Text = CStr(bScr.Value)
		
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetSpectrum.rRGB, colSetSpectrum.gRGB, colSetSpectrum.bRGB))
	End Sub
	
	Private Sub bScr_Change(ByVal newScrollValue As Integer)
		
		colSetSpectrum.rRGB = rScr.Value
		colSetSpectrum.gRGB = gScr.Value
		colSetSpectrum.bRGB = newScrollValue
		
		rLabel.Text = CStr(rScr.Value)
		gLabel.Text = CStr(gScr.Value)
		bLabel.Text = CStr(newScrollValue)
		
		picCol.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(colSetSpectrum.rRGB, colSetSpectrum.gRGB, colSetSpectrum.bRGB))
	End Sub
	
	Private Sub rScr_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles rScr.Scroll
		
		' Ignoring every other event type means the preview and labels change only once the thumb
		' is released, not while dragging.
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
