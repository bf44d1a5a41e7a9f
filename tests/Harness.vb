Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread: My.Forms keeps its default forms per thread, and a form answers
''' only on the thread that made it. Helpers drive the program as a user would.
''' </summary>
Module Harness

    Private ReadOnly Work As New BlockingCollection(Of Action)()
    Private ReadOnly UiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each item As Action In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub OnUi(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        Assert.True(done.Wait(TimeSpan.FromMinutes(1)), "the test did not end within a minute")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Public ReadOnly Property IniPath As String
        Get
            Return Path.Combine(Program.Application.Info.DirectoryPath, "rspec6set.ini")
        End Get
    End Property

    ''' <summary>
    ''' Shows the three windows, the first time from a start without rspec6set.ini, and sets the
    ''' options back to the designer's.
    ''' </summary>
    Public Sub Ready()
        If Not Program.Forms.Form1.Visible Then
            File.Delete(IniPath)
            Program.Forms.Form1.Show()
        End If
        Program.Forms.Form2.Show()
        Program.Forms.Form3.Show()
        With Program.Forms.Form1
            .optf22.Checked = True
            .optFFT1024.Checked = True
            .optWinRect.Checked = True
            .chkLines.Checked = True
            .chkBAR.Checked = False
            .chkBUBLES.Checked = False
            .chkFF.Checked = True
            .chkSPCmax.Checked = False
            .chkSPCmaxHPF.Checked = False
            .chknormWaveS.Checked = False
            .chknormFftS.Checked = False
            .chkSleep.Checked = False
            .sliderYScaleParam.Value = 5
        End With
        Application.DoEvents()
    End Sub

    Public Sub Options(ByVal rate As Integer, ByVal size As Integer)
        If rate = 11025 Then Program.Forms.Form1.optf11.Checked = True Else Program.Forms.Form1.optf22.Checked = True
        If size = 512 Then Program.Forms.Form1.optFFT512.Checked = True Else Program.Forms.Form1.optFFT1024.Checked = True
    End Sub

    ''' <summary>
    ''' Writes one frame of size samples: 128 plus a cosine for each (bin, amplitude) pair, with a
    ''' phase of pi/4 so that FFT(k) * FFT(n - k) stays away from zero. The device loops over it, so
    ''' every frame is alike.
    ''' </summary>
    Public Function ToneFile(ByVal size As Integer, ByVal ParamArray binAmplitude As Integer()) As String
        Dim samples(size - 1) As Byte
        For j As Integer = 0 To size - 1
            Dim x As Double = 128
            For t As Integer = 0 To binAmplitude.Length - 1 Step 2
                x += binAmplitude(t + 1) * Math.Cos(2 * Math.PI * binAmplitude(t) * j / size + Math.PI / 4)
            Next
            samples(j) = CByte(Math.Round(x))
        Next
        Dim name As String = Path.Combine(Path.GetTempPath(), "rspec8b-" & size & "-" & String.Join("-", binAmplitude) & ".raw")
        File.WriteAllBytes(name, samples)
        Return name
    End Function

    ''' <summary>
    ''' Starts RUN from Form1's Open item on the samples in file. Once frames frames are drawn, look
    ''' is called at each tick of a timer; when it returns True, Form1's Stop item ends the run.
    ''' Returns False if the run had to be stopped after 40 seconds instead.
    ''' </summary>
    Public Function Capture(ByVal file As String, ByVal frames As Integer, ByVal look As Func(Of Boolean)) As Boolean
        Environment.SetEnvironmentVariable("RSPEC4_INPUT", file)
        Dim started As Date = Date.Now
        Dim timedOut As Boolean = False
        Dim watch As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler watch.Tick, Sub()
                                   If Module1MainbasicModule.j >= frames AndAlso look() Then
                                       watch.Stop()
                                       Program.Forms.Form1.StopLoop.PerformClick()
                                   ElseIf (Date.Now - started).TotalSeconds > 40 Then
                                       watch.Stop()
                                       timedOut = True
                                       Module1MainbasicModule.StopLoop()
                                   End If
                               End Sub
        watch.Start()
        Program.Forms.Form1.open.PerformClick()
        watch.Dispose()
        Return Not timedOut
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a user's action would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Answers the save dialog that action opens with file, then OK to its question whether to create
    ''' it. Clicks go through BeginInvoke, since a timer does not tick again while its handler waits.
    ''' </summary>
    Public Sub SaveAs(ByVal file As String, ByVal action As Action)
        Dim saved As Boolean = False
        Dim answer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        For Each c As Control In f.Controls
                                            Dim box As ComboBox = TryCast(c, ComboBox)
                                            If box IsNot Nothing AndAlso box.DropDownStyle = ComboBoxStyle.DropDown AndAlso Not saved Then box.Text = file
                                        Next
                                        For Each c As Control In f.Controls
                                            If TypeOf c Is Button AndAlso (c.Text = "OK" OrElse (c.Text = "Save" AndAlso Not saved)) Then
                                                saved = True
                                                f.BeginInvoke(New Action(AddressOf DirectCast(c, Button).PerformClick))
                                                Return
                                            End If
                                        Next
                                    Next
                                End Sub
        answer.Start()
        action()
        answer.Dispose()
    End Sub

End Module
