Imports System.IO

''' <summary>
''' One test a job of shared/JOBS.md, started from the items a user clicks.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Starts the program in a process of its own (see Child) from a start without rspec6set.ini.
    ''' </summary>
    Private Shared Function StartProgram(ByVal mode As String, ByRef output As String, ByRef errors As String) As Integer
        ' Deleting the settings file first makes the child load the designer's values, which J01's
        ' expected size and scale text depend on, and makes the file J16 reads one that the child
        ' itself wrote.
        File.Delete(IniPath)
        ' Runs this test assembly under mono with mode as its only argument, which Child's Main
        ' reads as args(0); the quotes keep a path with spaces whole.
        Dim start As New ProcessStartInfo("mono", """" & GetType(Harness).Assembly.Location & """ " & mode) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' The child inherits this variable, so its Open item reads a 1024-sample tone on bin 40,
        ' amplitude 60, just as Capture arranges in this process.
        start.EnvironmentVariables("RSPEC4_INPUT") = ToneFile(1024, 40, 60)
        Using p As Process = Process.Start(start)
            ' Both pipes are drained from the start, so the child can't block on a full output
            ' buffer while this side waits for it to exit.
            Dim outputText As Threading.Tasks.Task(Of String) = p.StandardOutput.ReadToEndAsync()
            Dim errorText As Threading.Tasks.Task(Of String) = p.StandardError.ReadToEndAsync()
            ' After 30 seconds the child is killed; the wait with no timeout below then lets the
            ' kill finish, so ExitCode and both stream results can be read.
            Dim ended As Boolean = p.WaitForExit(30000)
            If Not ended Then p.Kill()
            p.WaitForExit()
            output = outputText.Result
            errors = errorText.Result
            Assert.True(ended, "the program did not end")
            Return p.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub J01_StartShowsTheSplashThenLoadsTheMainWindow()
        Dim output As String = Nothing, errors As String = Nothing
        ' Child prints whether the shown main window is the default Form1 instance, its size,
        ' LabelPara's text and the wave scale; at the designer's slider value of 5 both of the
        ' last two read 1.
        Assert.Equal(0, StartProgram("start", output, errors))
        Assert.Contains("splash SplashRspec8b", output)
        Assert.Contains("main True 325x320 1 1", output)
    End Sub

    <Fact>
    Public Sub J02_OpenShowsWaveSpectrumRatesAndDeviceState()
        OnUi(Sub()
                 Ready()
                 Options(22050, 512)
                 Program.Forms.Form1.chkSleep.Checked = True
                 ' Clearing the panel means look's "kbps" check passes only once this run has
                 ' written the rate again.
                 Program.Forms.Form2.StatusBar1.Panels(1).Text = ""
                 ' ToneFile names its file by size and pairs alone, so these are the same bytes
                 ' that Capture below plays.
                 Dim samples As Byte() = File.ReadAllBytes(ToneFile(512, 20, 60))
                 Dim sameSamples As Boolean = False, wave As Integer = 0, spectrum As Integer = 0
                 Dim firstWave As Image = Nothing, firstSpectrum As Image = Nothing
                 ' With frames = 1, look is first called once one frame is drawn, and it keeps
                 ' returning False until the rate panel is filled.
                 Assert.True(Capture(ToneFile(512, 20, 60), 1,
                                     Function()
                                         ' The pictures shown at the first call are kept, so that
                                         ' later frames can be shown to have freed them.
                                         If firstWave Is Nothing Then
                                             firstWave = Program.Forms.Form2.Picture1.Image
                                             firstSpectrum = Program.Forms.Form3.Picture1.Image
                                         End If
                                         If Not Program.Forms.Form2.StatusBar1.Panels(1).Text.EndsWith("kbps") Then Return False
                                         sameSamples = True
                                         ' Each of the 512 samples in CC must equal the file's
                                         ' byte, so the device hands the samples through
                                         ' unchanged.
                                         For k As Integer = 0 To 511
                                             sameSamples = sameSamples AndAlso Module1MainbasicModule.CC(k) = samples(k)
                                         Next
                                         ' Both progress bars are read while the run is still
                                         ' going, before Stop.
                                         wave = Program.Forms.Form1.ProgressBar1.Value
                                         spectrum = Program.Forms.Form1.ProgressBar2.Value
                                         Return True
                                     End Function))
                 Assert.True(sameSamples)
                 Assert.True(wave > 0 AndAlso spectrum > 0)
                 Assert.True(Module1MainbasicModule.fps > 0)
                 Assert.Equal("wave fps:" & Module1MainbasicModule.fps, Program.Forms.Form1.StatusBar1.Panels(0).Text)
                 ' Only the start is fixed, since more text follows the fps in this panel.
                 Assert.StartsWith("spectrum fps:" & Module1MainbasicModule.fps, Program.Forms.Form1.StatusBar1.Panels(1).Text)
                 ' 22050 and 512, as chosen by Options, appear as 22.05kS/s and 512pt in both
                 ' graph windows.
                 Assert.Equal("22.05kS/s   512pt", Program.Forms.Form2.Label1.Text)
                 Assert.Equal("22.05kS/s   512pt", Program.Forms.Form3.Label1.Text)
                 Assert.NotNull(Program.Forms.Form2.Picture1.Image)
                 Assert.NotNull(Program.Forms.Form3.Picture1.Image)
                 ' A frame's pictures are freed when the next frame's replace them.
                 Assert.Throws(Of ArgumentException)(Function() firstWave.Width)
                 ' Reading Width of a disposed System.Drawing image raises ArgumentException, and
                 ' that is how the frees are detected.
                 Assert.Throws(Of ArgumentException)(Function() firstSpectrum.Width)
             End Sub)
    End Sub

    <Fact>
    Public Sub J03_MaxMarkerNamesTheToneFrequencyForEachRateAndSize()
        OnUi(Sub()
                 Ready()
                 ' With this box checked, Form3 shows Lbl_max, which the look below reads whenever
                 ' it is visible.
                 Program.Forms.Form1.chkSPCmax.Checked = True
                 For Each rate As Integer In {11025, 22050}
                     For Each size As Integer In {512, 1024}
                         Options(rate, size)
                         Dim label As String = Nothing
                         ' Two frames are awaited so that the marker reflects a whole frame at the
                         ' current rate and size.
                         Assert.True(Capture(ToneFile(size, 40, 60), 2,
                                             Function()
                                                 If Program.Forms.Form3.Lbl_max.Visible Then label = Program.Forms.Form3.Lbl_max.Text
                                                 Return True
                                             End Function))
                         ' A tone on bin 40 lies at 40 * rate / size Hz, rounded by CInt:
                         ' 11025/512 gives 861.33, so 861; 11025/1024 gives 430.66, so 431;
                         ' 22050/512 gives 1722.66, so 1723; 22050/1024 gives 861.
                         Assert.StartsWith("♪max: " & CInt(40 * rate / size) & "Hz", label)
                     Next
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub J04_SliderSetsTheWaveScale()
        OnUi(Sub()
                 Ready()
                 Program.Forms.Form1.sliderYScaleParam.Value = 10
                 ' Setting Value in code raises no Scroll event, so OnScroll is raised directly to
                 ' run Form1's handler, as a drag would.
                 Raise(Program.Forms.Form1.sliderYScaleParam, "OnScroll", EventArgs.Empty)
                 ' 10 gives 2 here, and J14 gives 1.6 for 8: the scale is a fifth of the slider
                 ' value.
                 Assert.Equal("2", Program.Forms.Form1.LabelPara.Text)
                 Assert.Equal(2.0, Module3ScaleParam.waveScaleHeightParam)
             End Sub)
    End Sub

    <Fact>
    Public Sub J05_EachStopItemEndsTheRunAndUnlocksRateAndSize()
        OnUi(Sub()
                 For Each stopItem As ToolStripMenuItem In {Program.Forms.Form1.StopLoop, Program.Forms.Form2.StopItem, Program.Forms.Form3.StopItem}
                     Ready()
                     Dim clicked As Boolean = False, locked As Boolean = False
                     ' Look never returns True, so Capture returns True only if the Stop item
                     ' itself ends the run within 40 seconds; the item's name tells which window's
                     ' item failed.
                     Assert.True(Capture(ToneFile(512, 20, 60), 1,
                                         Function()
                                             If Not clicked Then
                                                 clicked = True
                                                 ' Locked holds only if all four rate and size
                                                 ' controls were disabled while the run went on.
                                                 locked = Not (Program.Forms.Form1._Frame1_5.Enabled OrElse Program.Forms.Form1.optf11.Enabled OrElse Program.Forms.Form1._Frame1_6.Enabled OrElse Program.Forms.Form1.optFFT512.Enabled)
                                                 stopItem.PerformClick()
                                             End If
                                             Return False
                                         End Function), stopItem.Name)
                     Assert.True(locked)
                     With Program.Forms.Form1
                         ' After the stop every rate and size control must be enabled again, and
                         ' the device shown closed.
                         Assert.True(._Frame1_5.Enabled AndAlso .optf11.Enabled AndAlso .optf22.Enabled AndAlso ._Frame1_6.Enabled AndAlso .optFFT512.Enabled AndAlso .optFFT1024.Enabled)
                         Assert.Equal("device:Close", .Label2.Text)
                         Assert.True(.closemenue.Checked AndAlso Not .open.Checked)
                     End With
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub J06_EachCloseItemClosesTheDevice()
        OnUi(Sub()
                 For Each closeItem As ToolStripMenuItem In {Program.Forms.Form1.closemenue, Program.Forms.Form2.CloseItem, Program.Forms.Form3.CloseItem}
                     Ready()
                     ' closedAt = -1 marks that the Close item has not been clicked yet.
                     Dim openLabel As String = Nothing, closedLabel As String = Nothing, closedAt As Integer = -1
                     Assert.True(Capture(ToneFile(512, 20, 60), 1,
                                         Function()
                                             If closedAt < 0 Then
                                                 openLabel = Program.Forms.Form1.Label2.Text
                                                 ' The device is closed while the loop keeps running;
                                                 ' the frame count at that moment is noted.
                                                 closeItem.PerformClick()
                                                 closedAt = Module1MainbasicModule.j
                                             ElseIf Module1MainbasicModule.j >= closedAt + 2 Then
                                                 closedLabel = Program.Forms.Form1.Label2.Text
                                                 Return True
                                             End If
                                             Return False
                                         End Function))
                     Assert.Equal("device:Open", openLabel)
                     Assert.Equal("device:Close", closedLabel)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub J07_SaveWaveWritesTheCsvAndBothPictures()
        OnUi(Sub()
                 Ready()
                 Options(22050, 512)
                 ' One frame is enough for there to be data to save; look returns True at once, so
                 ' the run is stopped right after it.
                 Assert.True(Capture(ToneFile(512, 20, 60), 1, Function() True))
                 ' A fresh name for each run keeps a file from an earlier run from satisfying the
                 ' checks.
                 Dim name As String = Path.Combine(Path.GetTempPath(), "rspec8b-" & Guid.NewGuid().ToString("N") & ".csv")
                 SaveAs(name, AddressOf Program.Forms.Form1.saveWaveMenu.PerformClick)
                 Dim lines As String() = File.ReadAllLines(name)
                 ' Rectangular, because Ready selected optWinRect.
                 Assert.Equal("WindowFunction=rectangular", lines(0))
                 Assert.Equal("time[usec],intensity[wave],frequency[Hz],intensity[F],frequency[Hz],intensity[Sqrt(FF*)]", lines(1))
                 ' Two header lines, then one row for each of the 512 points.
                 Assert.Equal(2 + 512, lines.Length)
                 ' The first row starts at time 0 with the wave value CC(0).
                 Assert.StartsWith("0," & Module1MainbasicModule.CC(0) & ",", lines(2))
                 ' The two pictures are written beside the csv, under the chosen name with a
                 ' suffix appended.
                 Assert.True(File.Exists(name & "RSPEC8-WAVE.bmp"))
                 Assert.True(File.Exists(name & "RSPEC8-SPECTRUM.bmp"))
             End Sub)
    End Sub

    <Fact>
    Public Sub J08_SaveSpectrumWritesTheWindowAndOneRowAPoint()
        OnUi(Sub()
                 Ready()
                 Options(22050, 512)
                 Program.Forms.Form1.optWinHamm.Checked = True
                 Assert.True(Capture(ToneFile(512, 20, 60), 1, Function() True))
                 Dim name As String = Path.Combine(Path.GetTempPath(), "rspec8b-" & Guid.NewGuid().ToString("N") & ".csv")
                 SaveAs(name, AddressOf Program.Forms.Form1.saveSpectrumMenu.PerformClick)
                 Dim lines As String() = File.ReadAllLines(name)
                 Assert.Equal("WindowFunction=hamming", lines(0))
                 ' One header line and 512 rows; unlike the wave save, there is no column header.
                 Assert.Equal(1 + 512, lines.Length)
                 ' The first row pairs the wave sample with the spectrum value at the same index.
                 Assert.Equal(Module1MainbasicModule.CC(0) & "," & Module1MainbasicModule.FFT(0), lines(1))
             End Sub)
    End Sub

    ''' <summary>
    ''' Mono's X11 clipboard takes no pictures, so what is copied can't be read back here: this shows
    ''' that both items hand their graph's picture on without an error, and a blank one before any
    ''' frame, from graph windows that have not been shown.
    ''' </summary>
    <Fact>
    Public Sub J09_CopyHandsEachPictureToTheClipboard()
        OnUi(Sub()
                 Ready()
                 ' Both graph windows are closed before the first pair of copies, which therefore
                 ' happen before any frame has been drawn.
                 Program.Forms.Form2.Close()
                 Program.Forms.Form3.Close()
                 Program.Forms.Form1.ToolStripMenuItem3.PerformClick()
                 Program.Forms.Form1.ToolStripMenuItem4.PerformClick()
                 ' Ready shows all three windows again for the copies made after a frame.
                 Ready()
                 Assert.True(Capture(ToneFile(512, 20, 60), 1, Function() True))
                 Program.Forms.Form1.ToolStripMenuItem3.PerformClick()
                 Program.Forms.Form1.ToolStripMenuItem4.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub J10_ColourWindowsSetThePensTheGraphsAreDrawnWith()
        OnUi(Sub()
                 Ready()
                 Program.Forms.Form1.ColorWave.PerformClick()
                 ' Value set in code raises no Scroll event, so OnScroll is raised with EndScroll
                 ' to run the colour window's handler.
                 Program.Forms.frmColorWave.rScr.Value = 200
                 Raise(Program.Forms.frmColorWave.rScr, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 200))
                 Program.Forms.frmColorWave.Close()
                 Program.Forms.Form1.ColorSpectrum.PerformClick()
                 Program.Forms.frmColorSpectrum.gScr.Value = 100
                 Raise(Program.Forms.frmColorSpectrum.gScr, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 100))
                 Program.Forms.frmColorSpectrum.Close()
                 ' The pens are checked after a run, so the new colours must have reached the pens
                 ' that the graphs are drawn with.
                 Assert.True(Capture(ToneFile(512, 20, 60), 1, Function() True))
                 Assert.Equal(200, Module1MainbasicModule.PenWave.Color.R)
                 Assert.Equal(100, Module1MainbasicModule.PenSpectrum.Color.G)
             End Sub)
    End Sub

    <Fact>
    Public Sub J11_SetTransparentMakesTheGraphWindowsTranslucent()
        OnUi(Sub()
                 Ready()
                 ' Each of Form1's handlers passes 0.8, which is compared here to two decimal
                 ' places.
                 Program.Forms.Form1.WaveAlpha.PerformClick()
                 Program.Forms.Form1.SpectrumAlpha.PerformClick()
                 Assert.Equal(0.8, Program.Forms.Form2.Opacity, 2)
                 Assert.Equal(0.8, Program.Forms.Form3.Opacity, 2)
             End Sub)
    End Sub

    <Fact>
    Public Sub J12_PointerOverAGraphShowsTimeOrFrequency()
        OnUi(Sub()
                 Ready()
                 Assert.True(Capture(ToneFile(1024, 40, 60), 1, Function() True))
                 ' Double-clicking the wave picture opens frmCur, which the pointer moves below
                 ' write to.
                 Raise(Program.Forms.Form2.Picture1, "OnDoubleClick", EventArgs.Empty)
                 Assert.True(Program.Forms.frmCur.Visible)
                 ' The pointer at x = picture width, the right edge of the wave graph.
                 Raise(Program.Forms.Form2.Picture1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, Program.Forms.Form2.Picture1.Width, 5, 0))
                 Assert.Equal("time", Program.Forms.frmCur.Label2.Text)
                 ' Ready chose 1024 points at 22050 S/s, so the right edge is 1024 / 22050 s,
                 ' which is 46439.9 usec, shown as 46440.
                 Assert.Equal("46440 usec", Program.Forms.frmCur.Label1.Text)
                 Raise(Program.Forms.Form3.Picture1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, Program.Forms.Form3.Picture1.Width, 5, 0))
                 Assert.Equal("frequency", Program.Forms.frmCur.Label2.Text)
                 ' The spectrum's right edge is half the 22050 sample rate, 11025 Hz.
                 Assert.Equal("11025 Hz", Program.Forms.frmCur.Label1.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub J13_PinItemsToggleOnTop()
        OnUi(Sub()
                 Ready()
                 Program.Forms.Form1.AlwaysOnTop.PerformClick()
                 Assert.True(Program.Forms.Form1.AlwaysOnTop.Checked)
                 Program.Forms.Form1.AlwaysOnTop.PerformClick()
                 Assert.False(Program.Forms.Form1.AlwaysOnTop.Checked)
                 ' form2_OnTop flips between 0 and 1 on each double click, so 1 - before is the
                 ' value that must follow.
                 Dim before As Integer = moduleAlwaysOnTop.form2_OnTop
                 Raise(Program.Forms.Form2.AlwaysOnTop, "OnDoubleClick", EventArgs.Empty)
                 Assert.Equal(1 - before, moduleAlwaysOnTop.form2_OnTop)
                 ' The button is drawn ControlDark when pinning is turned on and Control when it
                 ' is turned off.
                 Assert.Equal(If(before = 0, SystemColors.ControlDark, SystemColors.Control), Program.Forms.Form2.AlwaysOnTop.BackColor)
                 Program.Forms.frmCur.Show()
                 ' Showing frmCur sets its flag to 1.
                 Assert.Equal(1, moduleAlwaysOnTop.frmCur_OnTop)
                 ' A click from that state must leave frmCur's button white.
                 Raise(Program.Forms.frmCur.AlwaysOnTop, "OnClick", EventArgs.Empty)
                 Assert.Equal(Color.White, Program.Forms.frmCur.AlwaysOnTop.BackColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub J14_SettingsSavedWhenAGraphWindowClosesComeBackWhenItOpens()
        OnUi(Sub()
                 Ready()
                 Dim main As Form1 = Program.Forms.Form1
                 Options(11025, 512)
                 main.optWinHamm.Checked = True
                 main.chkBAR.Checked = True
                 main.chkFF.Checked = False
                 main.chknormFftS.Checked = True
                 main.sliderYScaleParam.Value = 8
                 moduleColor.colSetSpectrum.bRGB = 7
                 ' Closing Form3 saves these options; they are then all changed so that only a
                 ' reload can bring them back.
                 Program.Forms.Form3.Close()
                 Options(22050, 1024)
                 main.optWinRect.Checked = True
                 main.chkBAR.Checked = False
                 main.chkFF.Checked = True
                 main.chknormFftS.Checked = False
                 main.sliderYScaleParam.Value = 5
                 moduleColor.colSetSpectrum.bRGB = 0
                 ' Showing Form3 again must load the saved values over the ones just set.
                 Program.Forms.Form3.Show()
                 Assert.True(main.optf11.Checked AndAlso main.optFFT512.Checked AndAlso main.optWinHamm.Checked)
                 Assert.True(main.chkBAR.Checked AndAlso Not main.chkFF.Checked AndAlso main.chknormFftS.Checked)
                 Assert.Equal(8, main.sliderYScaleParam.Value)
                 ' A slider value of 8 gives a scale of 8 / 5 = 1.6.
                 Assert.Equal("1.6", main.LabelPara.Text)
                 Assert.Equal(7, moduleColor.colSetSpectrum.bRGB)
             End Sub)
    End Sub

    <Fact>
    Public Sub J15_AboutOpensTheDialogWhoseLinksWork()
        OnUi(Sub()
                 Ready()
                 ' The About item shows Dialog1 modeless, and the checks below rely on this window
                 ' staying enabled.
                 Program.Forms.Form1.AboutMenu.PerformClick()
                 Dim about As Dialog1 = Program.Forms.Dialog1
                 Assert.True(about.Visible)
                 ' The Document link is only clicked; it must raise no error.
                 Raise(about.ButtonDocument, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.ButtonDocument.Links(0)))
                 Raise(about.ButtonOK, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.ButtonOK.Links(0)))
                 ' OK hides the dialog, and Form1 must still be enabled afterwards.
                 Assert.False(about.Visible)
                 Assert.True(Program.Forms.Form1.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub J16_ClosingTheMainWindowDuringARunSavesItAndEnds()
        Dim output As String = Nothing, errors As String = Nothing
        ' In close mode the child opens the device, sets the slider to 8 and closes the main
        ' window during the run; exit code 0 means it ended normally.
        Assert.Equal(0, StartProgram("close", output, errors))
        ' The 31st line of rspec6set.ini holds the slider value, so 8 shows that closing saved the
        ' live window's settings, not the designer's.
        Assert.Equal("8", File.ReadAllLines(IniPath)(30).Trim())
        Assert.Contains("HtmlHelpA 18 ", errors)
    End Sub

End Class
