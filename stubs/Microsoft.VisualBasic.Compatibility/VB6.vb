' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which can't be
' had here: only the twip conversions that Form2, Form3 and Module2SettingsIO call. A twip is
' 1/1440 inch, so one pixel is 1440 / DPI twips at the screen's DPI.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module TwipsConversion

        Private Function Dpi(ByVal horizontal As Boolean) As Double
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(System.IntPtr.Zero)
                If horizontal Then Return g.DpiX
                Return g.DpiY
            End Using
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / Dpi(True)
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / Dpi(False)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * Dpi(True) / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * Dpi(False) / 1440
        End Function

    End Module

End Namespace
