''' <summary>
''' Keeps two running sums of squared values, each shown on a Form1 progress bar: a reset call sets
''' the bar's range and zeroes the sum, accumulate calls add terms, and the output call copies the
''' sum into the bar.
''' </summary>
Module Analyze
    Public Ana As Integer, AnaFFT As Integer

    Function Analyzer(ByRef CELL As Integer, ByRef n As Integer)
        ' Each term is rounded into the Integer sum, so 0 + 2.5 leaves 2.
        Ana = Ana + (CELL - Ma) ^ 2 / 10
    End Function

    Function AnalyzerReset(ByVal n As Integer)
        Form1.ProgressBar1.Style = ProgressBarStyle.Continuous
        Form1.ProgressBar1.Minimum = 0
        Form1.ProgressBar1.Maximum = 16384.0 * n / 10

        Ana = 0
    End Function

    Function AnalyzerOutputCaption(ByVal n As Integer)
        Form1.ProgressBar1.Value = Ana
    End Function

    Function AnalyzerFFT(ByRef CELL As Integer, ByRef n As Integer)
        AnaFFT = AnaFFT + CELL ^ 2 / 100
    End Function

    Function AnalyzerResetFFT(ByVal n As Integer)
        Form1.ProgressBar2.Style = ProgressBarStyle.Continuous
        Form1.ProgressBar2.Minimum = 0
        Form1.ProgressBar2.Maximum = 16384.0 * n * n / 200

        AnaFFT = 0
    End Function

    Function AnalyzerOutputCaptionFFT(ByVal n As Integer)
        Form1.ProgressBar2.Value = AnaFFT
    End Function

End Module
