''' <summary>
''' The test assembly's entry point: starts the program through Program.Application, as its own start
''' does, in a process of its own, since leaving it ends the process. "start" reports the main window
''' once it is shown and leaves by File > Exit; "close" opens the device, sets the wave scale to 8
''' and leaves by the close box while the run goes on.
''' </summary>
Module Child

    Sub Main(ByVal args As String())
        Dim running As Boolean = False
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick, Sub()
                                   Dim main As Form1 = Nothing
                                   For Each f As Form In Program.Application.OpenForms
                                       If TypeOf f Is Form1 AndAlso f.Visible Then main = f
                                   Next
                                   If main Is Nothing Then Return
                                   If args(0) = "start" Then
                                       watch.Stop()
                                       Console.WriteLine("splash " & Program.Application.SplashScreen.GetType().Name)
                                       Console.WriteLine("main " & (main Is Program.Forms.Form1) & " " & main.Width & "x" & main.Height & " " & main.LabelPara.Text & " " & Module3ScaleParam.waveScaleHeightParam)
                                       main.exitmenue.PerformClick()
                                   ElseIf Not running Then
                                       running = True
                                       main.BeginInvoke(New Action(AddressOf main.open.PerformClick))
                                   ElseIf Module1MainbasicModule.j >= 2 Then
                                       main.sliderYScaleParam.Value = 8
                                       main.Close()
                                   End If
                               End Sub
        watch.Start()
        Program.Application.Run(args)
    End Sub

End Module
