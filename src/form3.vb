' A window showing a wave and spectrum picture box that reports the frequency under the mouse and
' passes its menu commands to shared routines. Mouse moves turn the cursor's horizontal position
' into hertz. The conversion uses the shared size n and the sample-rate options on Form1. It
' writes the result both to frmCur's labels and to a tooltip. Load and FormClosed restore and
' store window settings through windowsetload and windowsetsave, and many focus and size events
' call noabscancel.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form3

    Private CUR(1024) As Double

    Private Sub AlwaysOnTop_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        OnTopOrOff(form3_OnTop, Me.Handle.ToInt32())
        AlwaysOnTopButtonSetting()
    End Sub

    Private Sub Form3_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        noabscancel()
    End Sub

    Private Sub Form3_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        noabscancel()
    End Sub

    Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        windowsetload()
    End Sub

    Private Sub Form3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        ' Resizes only above 560 twips high and 100 twips wide, because the fixed margins of 560
        ' and 100 twips would otherwise leave a zero or negative box. For example, a form 4000
        ' twips high gets a picture 3440 twips high, converted back to pixels. The new pixel size
        ' goes into the shared Sy and Sx.
        If VB6.PixelsToTwipsY(Me.Height) > 560 And VB6.PixelsToTwipsX(Me.Width) > 100 Then
            Picture1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 300 - 260)
            Picture1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 100)
            Sy = Picture1.Height
            Sx = Picture1.Width

        End If
        If WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            noabscancel()
        End If
    End Sub
    Private Sub Form3_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        windowsetsave()

    End Sub

    Private Sub AlwaysOnTop_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTop.DoubleClick
        OnTopOrOff(form3_OnTop, Me.Handle.ToInt32())
        AlwaysOnTopButtonSetting()

    End Sub

    Private Sub Form3_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        noabscancel()

    End Sub

    ''' <summary>
    ''' Opens frmCur, whose two labels the mouse-move handler keeps filling.
    ''' </summary>
    Private Sub Picture1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.DoubleClick
        frmCur.Show()
    End Sub

    Private Sub Picture1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Picture1.GotFocus
        noabscancel()
    End Sub

    Private Sub Form3_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        noabscancel()
    End Sub

    Private Sub Form3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        noabscancel()
    End Sub

    Private Sub Picture1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseMove
        Dim x As Single = e.X

        frmCur.Label2.Text = "frequency"
        If Form1.chkFF.Checked = False Then


            ' Without chkFF, the box spans a full spectrum. The left half maps to negative bins
            ' down to -n/2 at the middle, and the right half maps from n/2 back toward 0 at the
            ' right edge. The second test cannot undo the first, since x is negative after it.
            x = x / Picture1.Width


            If x <= 0.5 Then
                x = -x * n
            End If
            If x > 0.5 Then
                x = (1 - x) * n
            End If

            ' Bins are scaled to hertz, with n/2 bins spanning 5512.5 or 11025 Hz. If neither
            ' option is checked, x stays in bin units. For example, with n = 512 and the cursor at
            ' three quarters of the width, x becomes 128 bins, and optf22 turns that into 5512.5
            ' Hz.
            If Form1.optf11.Checked = True Then
                x = x * (5512.5 / (n / 2))
            End If
            If Form1.optf22.Checked = True Then
                x = x * (11025 / (n / 2))
            End If

        ElseIf Form1.chkFF.Checked = True Then

            ' With chkFF, the width maps linearly from bin 0 to bin n/2, so only the positive half
            ' is shown.
            x = x / Picture1.Width
            x = x * n / 2
            If Form1.optf11.Checked = True Then
                x = x * (5512.5 / (n / 2))
            End If
            If Form1.optf22.Checked = True Then
                x = x * (11025 / (n / 2))
            End If

        End If
        ' CLng rounds halves to the nearest even number, so 5512.5 is shown as 5512 Hz.
        frmCur.Label1.Text = CStr(CLng(x)) & " Hz"

        ' Hiding first makes the tooltip come back with the current value on every move.
        ToolTip1.Hide(Picture1)
        ToolTip1.Show(CStr(CLng(x)) & " Hz", Picture1)

    End Sub
    Private Sub Picture1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Picture1.MouseClick
    End Sub

    Private Sub OpenItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenItem.Click
        RUN()
    End Sub

    Private Sub CloseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseItem.Click
        resp(0) = closes(respo(0))
    End Sub

    Private Sub StopItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopItem.Click
        StopLoop()
    End Sub

    Private Sub SaveWaveSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveWaveSpectrumItem.Click
        saveWave()
    End Sub

    Private Sub CopyToClipbordWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipbordWaveItem.Click
        copy2clipbordWave()
    End Sub

    Private Sub CopyToClipbordSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipbordSpectrumItem.Click
        copy2clipbordSpectrum()
    End Sub

    Private Sub ColorWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmColorWave.Show()
    End Sub

    Private Sub ColorSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmColorSpectrum.Show()
    End Sub


    Private Sub SetTransparentWaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WaveAlpha(1)
    End Sub
    Private Sub SetTransparentSpectrumItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SpectrumAlpha(1)
    End Sub

    ''' <summary>
    ''' End stops the program at once without raising further form events, so FormClosed will not
    ''' run. That is why the close, the loop stop, the settings save, the hiding of both forms and
    ''' the readme close all happen here first.
    ''' </summary>
    Private Sub ExitItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitItem.Click
        resp(0) = closes((respo(0)))
        StopLoop()
        windowsetsave()
        Form2.Hide()
        Me.Hide()
        ReadmeClose()
        End
    End Sub
End Class
