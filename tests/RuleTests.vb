Imports System.IO

''' <summary>
''' The rules, branches and error paths that the jobs rest on.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' On silence no bin beats bin 0: the max stays there, the HPF peak on the first bin it
    ''' searches, and both read 0, not the last tone's value.
    ''' </summary>
    <Fact>
    Public Sub HpfPeakPassesOverALouderToneBelow150HzAndSilenceReadsZero()
        OnUi(Sub()
                 Ready()
                 Program.Forms.Form1.chkSPCmax.Checked = True
                 Program.Forms.Form1.chkSPCmaxHPF.Checked = True
                 For Each silent As Boolean In {False, True}
                     Dim max As String = Nothing, hpf As String = Nothing
                     Assert.True(Capture(If(silent, ToneFile(1024), ToneFile(1024, 3, 90, 40, 30)), 2,
                                         Function()
                                             max = Program.Forms.Form3.Lbl_max.Text
                                             hpf = Program.Forms.Form3.Lbl_maxHPF.Text
                                             Return Program.Forms.Form3.Lbl_maxHPF.Visible
                                         End Function))
                     If silent Then
                         Assert.Equal("♪max: 0Hz ;  0", max)
                         Assert.Equal("♪peak: 151Hz ;  0 ; HPF(150Hz)", hpf)
                     Else
                         Assert.StartsWith("♪max: 65Hz", max)
                         Assert.StartsWith("♪peak: 861Hz", hpf)
                     End If
                 Next
             End Sub)
    End Sub

    ''' <summary>
    ''' A tone on bin 40 stays in its bin through the rectangular window; the Hamming window gives
    ''' its neighbours 0.23 / 0.54 of it.
    ''' </summary>
    <Fact>
    Public Sub HammingWindowSpreadsAToneIntoItsNeighboursAndShowsItsIndicator()
        OnUi(Sub()
                 Ready()
                 For Each hamming As Boolean In {False, True}
                     If hamming Then Program.Forms.Form1.optWinHamm.Checked = True Else Program.Forms.Form1.optWinRect.Checked = True
                     Dim ratio As Double, indicator As Boolean, title As String = Nothing
                     Assert.True(Capture(ToneFile(1024, 40, 60), 2,
                                         Function()
                                             Dim fft As Double() = Module1MainbasicModule.FFT
                                             ratio = Math.Sqrt(fft(41) ^ 2 + fft(1024 - 41) ^ 2) / Math.Sqrt(fft(40) ^ 2 + fft(1024 - 40) ^ 2)
                                             indicator = Program.Forms.Form1._Image1_3.Visible AndAlso Not Program.Forms.Form1._Image1_2.Visible
                                             title = Program.Forms.Form3.Text
                                             Return True
                                         End Function))
                     If hamming Then
                         Assert.InRange(ratio, 0.38, 0.47)
                         Assert.True(indicator)
                         Assert.EndsWith("@HammingWindow", title)
                     Else
                         Assert.InRange(ratio, 0.0, 0.01)
                         Assert.False(indicator)
                         Assert.EndsWith("@RectangularWindow", title)
                     End If
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub WithNoInputFileTheRunShowsTheDeviceClosedAndStops()
        OnUi(Sub()
                 Ready()
                 Dim label As String = Nothing
                 Assert.True(Capture(Path.Combine(Path.GetTempPath(), "rspec8b-no-such-file.raw"), 2,
                                     Function()
                                         label = Program.Forms.Form1.Label2.Text
                                         Return True
                                     End Function))
                 Assert.Equal("device:Close", label)
                 Assert.Equal(0, Module1MainbasicModule.respo(0))
             End Sub)
    End Sub

    ''' <summary>
    ''' A wave window that is not in its normal state keeps its place; the rest of the file applies.
    ''' Without a window manager Mono reports a shown window as normal, so the wave window is a new
    ''' one, not yet shown.
    ''' </summary>
    <Fact>
    Public Sub LoadWithTheWaveWindowMaximisedStillAppliesColoursAndOptions()
        OnUi(Sub()
                 Ready()
                 Program.Forms.Form2.Close()
                 moduleColor.colSetwave.rRGB = 11
                 Program.Forms.Form1.chkBAR.Checked = True
                 Module2SettingsIO.windowsetsave()
                 moduleColor.colSetwave.rRGB = 0
                 Program.Forms.Form1.chkBAR.Checked = False
                 Program.Forms.Form2.WindowState = FormWindowState.Maximized
                 Try
                     Module2SettingsIO.windowsetload()
                 Finally
                     Program.Forms.Form2.WindowState = FormWindowState.Normal
                 End Try
                 Assert.Equal(11, moduleColor.colSetwave.rRGB)
                 Assert.True(Program.Forms.Form1.chkBAR.Checked)
             End Sub)
    End Sub

End Class
