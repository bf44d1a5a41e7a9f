' Runs a live capture-and-display loop for audio frames through functions imported from
' rspec4.dll, and keeps the shared state for it: sample buffer CC, spectrum buffer FFT, frame size
' n and sample rate f. RUN calls StateLoop to lock the rate and size options, reads n and f from
' Form1, opens the device, then repeats per frame: record, optional window, transform, draw, and
' update status. noabscancel turns CC and FFT into fresh bitmaps on Form2 and Form3 and places the
' peak markers. StopLoop clears flag to end RUN's loop and unlocks the options. saveWave and
' saveSpectrum append the current frame to CSV files, and fpsIndicater times every
' fpsloopcountUnit frames.
Option Strict Off
Option Explicit On

Imports System.Timers
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility

Imports System.Drawing

Module Module1MainbasicModule

  ''' <summary>
  ''' Frames per fps measurement.
  ''' </summary>
  Public Const fpsloopcountUnit As Short = 100
  ''' <summary>
  ''' Midline of the sample range: a sample equal to Ma plots at half the wave picture's height, and
  ''' the wave colour shifts by how far a sample is from it.
  ''' </summary>
  Public Const Ma As Short = 128

  ''' <summary>
  ''' Both pens are reused for every point drawn; noabscancel resets their colour and width before
  ''' each segment.
  ''' </summary>
  Public PenWave As Pen = New Pen(Color.Black, 1)
  Public PenSpectrum As Pen = New Pen(Color.Black, 1)

  ''' <summary>
  ''' Condition of RUN's While loop: StateLoop sets it, and StopLoop clears it to end the loop after
  ''' the current pass.
  ''' </summary>
  Public flag As Boolean

  ''' <summary>
  ''' Sample buffer that recs is handed by its first element; drawing, analysis and the CSV writers
  ''' read indexes 0 to n from it.
  ''' </summary>
  Public CC() As Integer

  ''' <summary>
  ''' Holds the latest return code of each rspec4.dll call; it is overwritten by the next call.
  ''' </summary>
  Public resp(1) As Long
  ''' <summary>
  ''' Element 0 is passed by reference to opens and closes; indicater2 and StopLoop show
  ''' "device:Open" when it is 1 and "device:Close" when it is 0.
  ''' </summary>
  Public respo(1) As Long

  ''' <summary>
  ''' Set by RUN before its loop starts; noabscancel fills FFTBACKUP and shows the peak markers only
  ''' while it is True.
  ''' </summary>
  Public startFlug As Boolean = False

  ''' <summary>
  ''' Spectrum buffer handed to recs, hamm and rfft by its first element; it is read as bin values
  ''' and is mirrored as FFT(n - i).
  ''' </summary>
  Public FFT() As Double

  ''' <summary>
  ''' The loop counter shared by several routines here, so a routine looping on i must not call
  ''' another one that loops on i.
  ''' </summary>
  Public i As Integer
  Public n As Integer
  Public f As Integer
  Public j As Integer

  Public Declare Function recs Lib "rspec4.dll" (ByVal n As Integer, ByRef b As Integer, ByRef c As Double) As Integer
  Public Declare Function opens Lib "rspec4.dll" (ByRef respo As Long, ByVal f As Integer) As Integer
  Public Declare Function closes Lib "rspec4.dll" (ByRef respo As Long) As Integer
  Public Declare Function rfft Lib "rspec4.dll" (ByVal n As Integer, ByRef a As Double) As Integer

  Public Declare Function hamm Lib "rspec4.dll" (ByVal n As Integer, ByRef h As Double) As Integer

  ''' <summary>
  ''' Untyped: holds the start of a timing window in seconds since midnight, then briefly the
  ''' elapsed seconds.
  ''' </summary>
  Public tm

  Public fps As Integer

  Public outfile_wave As String
  Public outfile_fft As String
  Public result As Integer
  Public filechkresp

  ''' <summary>
  ''' Width and height that noabscancel scales the wave plot (Wx, Wy) and the spectrum plot (Sx, Sy)
  ''' to.
  ''' </summary>
  Public Wx As Integer
  Public Wy As Integer
  Public Sx As Integer
  Public Sy As Integer


  ''' <summary>
  ''' Bin index of the last peak found for each marker; multiplying it by the bin width f / n gives
  ''' the Hz shown.
  ''' </summary>
  Public maxindexSpectrum As Integer
  Public maxindexSpectrumHPF As Integer

  Public output As Integer
  Public outputHPF As Integer


  ''' <summary>
  ''' Sets n to 512 or 1024 from the radio buttons; if neither is checked, n keeps its previous
  ''' value.
  ''' </summary>
  Function baseconfigFFT()

    If Form1.optFFT512.Checked = True Then
      n = 512
    ElseIf Form1.optFFT1024.Checked = True Then
      n = 1024
    End If

  End Function

  ''' <summary>
  ''' Sets f to 11025 or 22050 from the radio buttons; if neither is checked, f keeps its previous
  ''' value.
  ''' </summary>
  Function baseconfigFREQ()

    If Form1.optf11.Checked = True Then
      f = 11025
    ElseIf Form1.optf22.Checked = True Then
      f = 22050
    End If


  End Function

  Public timeBuff As New System.Timers.Timer

  Public Function Button(ByRef key As Boolean)

    If key = True Then
    End If

    If key = False Then
    End If

  End Function

  ''' <summary>
  ''' Appends the current frame as CSV rows to a chosen file and then saves both pictures as BMP
  ''' files; it returns True only when everything is written.
  ''' </summary>
  Function saveWave() As Boolean

    Dim SaveFileDialog1 As New SaveFileDialog
    Dim ret As Integer

    ' Any error jumps to L0, which shows it, closes file number 2 and returns False.
    On Error GoTo L0

    '    ↑ファイル保存ダイアログを表示する

    SaveFileDialog1.Title = "Save Wave+Spectrum (CSV and BMP) together at a time."
    SaveFileDialog1.Filter = _
        "CSVﾌｧｲﾙ(*.csv)|*.csv|TXTﾌｧｲﾙ(*.txt)|*.txt|すべてのﾌｧｲﾙ(*.*)|*.*"
    SaveFileDialog1.CreatePrompt = True
    'ダイアログボックスを表示する
    ret = SaveFileDialog1.ShowDialog()

    'OKボタンがクリックされたか調べる
    If ret = vbCancel Then

      ' ShowDialog's Cancel result equals vbCancel, so a cancelled dialog returns False without
      ' touching any file.
      Exit Function

    End If

    'outfile ファイル名に ‘outfile ファイル名 を格納する
    outfile_wave = SaveFileDialog1.FileName

    ' Opened with Append, so a file that already exists gets a further block of rows after its
    ' earlier ones.
    FileOpen(2, outfile_wave, OpenMode.Append)
    'outfile_fft ファイルを新規作成（既存ファイル更新）

    Dim linedata As String
    Dim linedata_time As Double
    Dim linedata_freq_pt As Integer
    Dim linedata_freq As Double


    ' （実験条件に応じて、追加 deploy）
    If Form1.optWinHamm.Checked = True Then
      PrintLine(2, "WindowFunction=hamming")
    ElseIf Form1.optWinHamm.Checked = False Then
      PrintLine(2, "WindowFunction=rectangular")
    End If


    linedata = "time[usec],intensity[wave],frequency[Hz],intensity[F],frequency[Hz],intensity[Sqrt(FF*)]"
    PrintLine(2, linedata)

    Dim FFT_a As Double

    If Form1.optf11.Checked = True Then
      ' Sample period in microseconds: at 11025 S/s one sample is about 90.70 usec, so row i is
      ' stamped i * 90.70.
      linedata_time = (1000000.0# / 11025.0#)
    End If
    If Form1.optf22.Checked = True Then
      linedata_time = (1000000.0# / 22050.0#)
    End If

    If Form1.optf11.Checked = True Then
      ' Bin width f / n: with f = 11025 and n = 512 it gives 11025 / 2 / 256 ≈ 21.53 Hz.
      linedata_freq = 11025.0# / 2.0# / (n / 2)
    End If
    If Form1.optf22.Checked = True Then
      linedata_freq = 22050.0# / 2.0# / (n / 2)
    End If

    ' The third column runs -1, -2, ... through the first half and then counts down to 1. With n =
    ' 512, row 0 gives -21.53 Hz, row 256 gives 5512.5 Hz and row 511 gives 21.53 Hz.
    For i = 0 To n - 1
      If i < n / 2 Then
        linedata_freq_pt = -(i + 1)
      End If
      If i >= n / 2 Then
        linedata_freq_pt = n - (i)
      End If

      If i < n / 2 Then
        ' The sixth column multiplies bin i by its mirror n - i and takes the square root of the
        ' absolute value. Only rows in the first half carry the fifth and sixth columns, so later
        ' rows have four fields.
        FFT_a = Math.Sqrt(Math.Abs(FFT(i) * FFT(-i + n)))
        linedata = linedata_time * i & "," & CC(i) & "," & linedata_freq * linedata_freq_pt & "," & FFT(i) & "," & linedata_freq * (i + 1) & "," & FFT_a
      End If

      If i >= n / 2 Then
        linedata = linedata_time * i & "," & CC(i) & "," & linedata_freq * linedata_freq_pt & "," & FFT(i)
      End If

      PrintLine(2, linedata)
    Next i


    ' File number 2 is closed before the images are saved. The BMP names are made by adding to the
    ' full chosen path, so "a.csv" gives "a.csvRSPEC8-WAVE.bmp" and "a.csvRSPEC8-SPECTRUM.bmp".
    FileClose(2)

    ' Imageを保存します。
    Form2.Picture1.Image.Save _
         (outfile_wave & "RSPEC8-WAVE.bmp", _
         System.Drawing.Imaging.ImageFormat.Bmp)
    Form3.Picture1.Image.Save _
         (outfile_wave & "RSPEC8-SPECTRUM.bmp", _
         System.Drawing.Imaging.ImageFormat.Bmp)

    saveWave = True
    Exit Function
L0:
    MsgBox(Err.Description)
    Resume L1
L1:
    ' On a disk that is still full the close fails too; the next save's close then frees number 2.
    On Error Resume Next
    FileClose(2)
  End Function

  ''' <summary>
  ''' Appends the frame as n rows of "sample,bin value", after one line naming the window; it
  ''' returns True only when the file is written.
  ''' </summary>
  Function saveSpectrum() As Boolean

    Dim SaveFileDialog2 As New SaveFileDialog
    Dim ret As Integer


    On Error GoTo L0

    '    ↑ファイル保存ダイアログを表示する
    SaveFileDialog2.Filter = _
        "CSVﾌｧｲﾙ(*.csv)|*.csv|TXTﾌｧｲﾙ(*.txt)|*.txt|すべてのﾌｧｲﾙ(*.*)|*.*"
    SaveFileDialog2.CreatePrompt = True
    'ダイアログボックスを表示する
    ret = SaveFileDialog2.ShowDialog()

    'OKボタンがクリックされたか調べる
    If ret = vbCancel Then

      Exit Function

    End If

    'outfile_fft ファイル名に ‘outfile_fft ファイル名 を格納する
    outfile_fft = SaveFileDialog2.FileName

    FileOpen(2, outfile_fft, OpenMode.Append)
    'outfile_fft ファイルを新規作成（既存ファイル更新）
    Dim linedata As String


    ' （実験条件に応じて、追加 deploy）
    If Form1.optWinHamm.Checked = True Then
      PrintLine(2, "WindowFunction=hamming")
    ElseIf Form1.optWinHamm.Checked = False Then
      PrintLine(2, "WindowFunction=rectangular")
    End If

    For i = 0 To n - 1

      linedata = CC(i) & "," & FFT(i)

      PrintLine(2, linedata)

    Next i

    FileClose(2)

    saveSpectrum = True
    Exit Function
L0:
    MsgBox(Err.Description)
    Resume L1
L1:
    ' On a disk that is still full the close fails too; the next save's close then frees number 2.
    On Error Resume Next
    FileClose(2)
  End Function

  ''' <summary>
  ''' Puts the wave picture on the clipboard, or a blank bitmap of the picture's size before any
  ''' frame has been drawn.
  ''' </summary>
  Function copy2clipbordWave()

    ' The blank bitmap is replaced below by the picture box's current image, once a frame has set
    ' one. Passing True to SetDataObject keeps the data on the clipboard after the application exits.
    Dim _bmp2 As Image = _
        New Bitmap(Form2.Picture1.Width, Form2.Picture1.Height)
    'PictureBox2のイメージをコピー
    If Form2.Picture1.Image IsNot Nothing Then _bmp2 = Form2.Picture1.Image
    'クリップボードに設定する
    Clipboard.SetDataObject(_bmp2, True)

  End Function

  ''' <summary>
  ''' Does the same for the spectrum picture on Form3.
  ''' </summary>
  Function copy2clipbordSpectrum()

    Dim _bmp2 As Image = _
        New Bitmap(Form2.Picture1.Width, Form2.Picture1.Height)
    'PictureBox2のイメージをコピー
    If Form3.Picture1.Image IsNot Nothing Then _bmp2 = Form3.Picture1.Image
    'クリップボードに設定する
    Clipboard.SetDataObject(_bmp2, True)

  End Function


  ''' <summary>
  ''' Capture loop. It returns only after flag turns False, and it keeps the UI alive by calling
  ''' Application.DoEvents several times per frame.
  ''' </summary>
  Function RUN()

    Form2.Show()
    Form3.Show()

    ' Indexes 0 to 2048 leave room for n = 1024 together with the reads at index n and at the
    ' mirror n - i.
    ReDim CC(2048)
    ReDim FFT(2048)

    ' StateLoop closes any open handle and locks the rate and size options before n and f are
    ' read, so both stay fixed while the loop runs.
    StateLoop()
    baseconfigFREQ()
    baseconfigFFT()

    ' Opens with the chosen rate; respo(0) is passed by reference and later shows the device
    ' state.
    resp(0) = opens(respo(0), f)

    AnalyzerReset(n)
    AnalyzerResetFFT(n)


    fpsIndicater(True)
    startFlug = True

    ' A StopLoop call that runs during DoEvents clears flag, and the loop then ends after the pass
    ' in progress.
    While flag

      Application.DoEvents()

      AnalyzerReset(n)
      AnalyzerResetFFT(n)

      ' recs receives n and the first elements of CC and FFT; everything after this point in the
      ' pass reads those two arrays.
      resp(0) = recs(n, CC(0), FFT(0))

      ' hamm and rfft both work on FFT, so the window has to come after recording and before the
      ' transform.
      If Form1.optWinHamm.Checked = True Then
        resp(0) = hamm(n, FFT(0))
      End If

      resp(0) = rfft(n, FFT(0))



      Application.DoEvents()
      AnalyzerReset(n)
      AnalyzerResetFFT(n)

      picprop()
      indicater2()
      AnalyzerReset(n)
      AnalyzerResetFFT(n)


      noabscancel()
      AnalyzerOutputCaption(n)
      AnalyzerOutputCaptionFFT(n)
      Application.DoEvents()

      ' j counts frames since the last fps measurement; fpsIndicater resets it to 0.
      j = j + 1

      ' fps算定の為のループカウンタ
      If j = fpsloopcountUnit Then
        Application.DoEvents()
        AnalyzerReset(n)
        AnalyzerResetFFT(n)
        ' After fpsloopcountUnit frames, fps is measured and the result is passed with n to
        ' bpsCount.
        afps = fpsIndicater(False)
        bpsCount(afps, n)
      End If
      ' 末尾にif書いてwhile-loop

      If Form1.chkSleep.Checked = True Then

        ' An optional pause of 20 per frame, applied when chkSleep is ticked.
        SleepFunctionsA.Sleep(20)

      End If


    End While

  End Function

  ''' <summary>
  ''' Ends the capture loop, closes the device, shows its state from respo(0), and enables the rate
  ''' and size options again.
  ''' </summary>
  Function StopLoop() As Long

    flag = False
    resp(0) = closes(respo(0))

    If respo(0) = 1 Then
      Form1.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
      Form1.Label2.Text = "device:Open"
      Form1.open.Checked = True
      Form1.closemenue.Checked = False

    ElseIf respo(0) = 0 Then
      Form1.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)
      Form1.Label2.Text = "device:Close"
      Form1.open.Checked = False
      Form1.closemenue.Checked = True
    End If

    Form1._Frame1_5.Enabled = True
    Form1.optf11.Enabled = True
    Form1.optf22.Enabled = True

    Form1._Frame1_6.Enabled = True
    Form1.optFFT512.Enabled = True
    Form1.optFFT1024.Enabled = True

  End Function

  Function StateLoop()

    flag = True
    ' Closes whatever handle respo(0) holds before RUN opens a new one.
    resp(0) = closes((respo(0)))

    ' The rate and size options stay disabled until StopLoop, because CC, FFT and the plots all
    ' depend on n and f.
    Form1._Frame1_5.Enabled = False
    Form1.optf11.Enabled = False
    Form1.optf22.Enabled = False


    Form1._Frame1_6.Enabled = False
    Form1.optFFT512.Enabled = False
    Form1.optFFT1024.Enabled = False


  End Function

  Function cute()

  End Function

  ''' <summary>
  ''' Draws one frame. For each index it plots the wave and the spectrum into new bitmaps, then
  ''' swaps these into the pictures and places the peak and peak-after-filter markers from the saved
  ''' magnitudes.
  ''' </summary>
  Function noabscancel()

    Dim rs As Integer
    Dim gs As Integer
    Dim bs As Integer

    Dim waveBMP As Bitmap = _
    New Bitmap(Form2.Picture1.ClientSize.Width, _
               Form2.Picture1.ClientSize.Height)

    Dim spectrumBMP As Bitmap = _
    New Bitmap(Form3.Picture1.ClientSize.Width, _
               Form3.Picture1.ClientSize.Height)

    Dim gr As Graphics

    'Imageを編集するためのGraphicsオブジェクトを描く
    Dim grfft As Graphics


    Dim scaleheight As Double

    Dim FFTBACKUP() As Double


    gr = Graphics.FromImage(waveBMP)
    grfft = Graphics.FromImage(spectrumBMP)


    ' Holds this frame's first-half magnitudes for the peak searches; only indexes 0 to n/2 - 2
    ' are filled, and the rest stay 0.
    ReDim FFTBACKUP(n)

    scaleheight = waveScaleHeightParam


    gr.CompositingMode = System.Drawing.Drawing2D.CompositingMode.SourceOver
    gr.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighSpeed
    gr.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
    gr.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality

    grfft.CompositingMode = System.Drawing.Drawing2D.CompositingMode.SourceOver
    grfft.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighSpeed
    grfft.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
    grfft.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality

    ' A white background is cleared into each new bitmap, because it does not keep any earlier
    ' frame.
    gr.Clear(System.Drawing.Color.White)
    'Imageをクリアする
    grfft.Clear(System.Drawing.Color.White)
    'Imageをクリアする


    Dim FFT_m As Integer



    Dim maxfreqSpectrum As Integer
    Dim maxfreqSpectrumHPF As Integer
    Dim linedata_freq As Double

    Dim x_indexWav1 As Single
    Dim x_indexWav2 As Single
    Dim x_indexSp1 As Single
    Dim x_indexSp2 As Single

    Dim y_indexWav1 As Single
    Dim y_indexWav2 As Single
    Dim y_indexSp1 As Single
    Dim y_indexSp2 As Single

    Dim x_indexSpMax As Single
    Dim x_indexSpMaxHPF As Single


    ' Starts at 1 because each segment joins point i - 1 to point i; reading CC(n) and FFT(n)
    ' stays inside the 2048 bound.
    For i = 1 To n

        'αlphaBand Analyze
        Analyzer(CC(i), n)

        FFT_m = CInt(FFT(i))
        AnalyzerFFT(FFT_m, n)


        ' ================================================================

        rs = moduleColor.colSetwave.rRGB
        gs = moduleColor.colSetwave.gRGB
        bs = moduleColor.colSetwave.bRGB

        ' Green rises and blue falls with the sample's distance from Ma. For example, CC = 192
        ' scales green by 1.25 and blue by 0.75.
        gs = gs * (1.0# + (CC(i) - Ma) / 256.0#)
        bs = bs * (1.0# - (CC(i) - Ma) / 256.0#)

        ' Every channel is clamped to 0..255, since Color.FromArgb throws for values outside that
        ' range.
        If rs > 255 Then
            rs = 255
        End If
        If rs < 0 Then
            rs = 0
        End If

        If gs > 255 Then
            gs = 255
        End If
        If gs < 0 Then
            gs = 0
        End If

        If bs > 255 Then
            bs = 255
        End If
        If bs < 0 Then
            bs = 0
        End If


        PenWave.Color = Color.FromArgb(&HDC, rs, gs, bs)
        PenWave.Width = 1

        'グラフ座標変換：座標転換:変換係数

        x_indexWav1 = Wx * (i - 1) / n

        ' The sample is flipped so larger values go up. With scale 1, CC = 128 maps to Wy / 2 and
        ' CC = 0 maps to Wy, the bottom edge.
        y_indexWav1 = ((-CC(i - 1) + Ma) * scaleheight)
        y_indexWav1 = Wy * ((y_indexWav1) + 128.0F) / (256.0F)

        x_indexWav2 = Wx * (i) / n
        y_indexWav2 = ((-CC(i) + Ma) * scaleheight)
        y_indexWav2 = Wy * ((y_indexWav2) + 128.0F) / (256.0F)


        'Wav Line Graph: Wave Plot,

        If Form1.chkLines.Checked = True Then

            If i < (n - 1) Then
                gr.DrawLine(PenWave, x_indexWav1, y_indexWav1, x_indexWav2, y_indexWav2)
            End If
        ElseIf Form1.chkBAR.Checked = True Then
            ' A bar runs from the sample's point to the midline Wy / 2. A bubble's diameter is the
            ' sample divided by 50, so 200 gives 4 pixels.
            gr.DrawLine(PenWave, x_indexWav1, y_indexWav1, x_indexWav1, Wy / 2.0F)
        ElseIf Form1.chkBUBLES.Checked = True Then
            gr.DrawEllipse(PenWave, x_indexWav1, y_indexWav1, _
                            CC(i) / 50.0F, CC(i) / 50.0F)
        End If
        ' =================================================================================


        'グラフ座標変換：座標転換:変換係数

        rs = moduleColor.colSetSpectrum.rRGB
        gs = moduleColor.colSetSpectrum.gRGB
        bs = moduleColor.colSetSpectrum.bRGB

        ' The spectrum colour drifts from blue toward red along the index, because red is scaled
        ' by 1 + i/n and blue by 1 - i/n.
        rs = rs * (1.0# + (i) / n)
        bs = bs * (1.0# - (i) / n)
        If rs > 255 Then
            rs = 255
        End If
        If rs < 0 Then
            rs = 0
        End If

        If gs > 255 Then
            gs = 255
        End If
        If gs < 0 Then
            gs = 0
        End If

        If bs > 255 Then
            bs = 255
        End If
        If bs < 0 Then
            bs = 0
        End If

        PenSpectrum.Color = Color.FromArgb(&HDC, rs, gs, bs)
        PenSpectrum.Width = 1

        ' SpectrumGraph: Spectrum , Not f to f/2, accept FFT spectrum only f0 to f/2

        If Form1.chkFF.Checked = True Then
            If 0 < (i) And (i) < n / 2 Then
                ' Divided by n / 2, so bin n / 2 would lie on the right edge Sx. With chkFF off the
                ' divisor is n, and all n bins share the width.
                x_indexSp1 = (i - 1.0#) / (n / 2)
                x_indexSp1 = Sx * (x_indexSp1)
                ' The magnitude is the square root of a bin times its mirror; with scaleheight = 1
                ' a magnitude of 1000 maps to Sy * (12800 - 1500) / 25600 ≈ 0.44 Sy, and 0 maps to
                ' the midline Sy / 2.
                y_indexSp1 = -0.15 * scaleheight * Math.Sqrt(Math.Abs(FFT(i - 1) * FFT(-i + n + 1)))
                y_indexSp1 = Sy * ((y_indexSp1 * 10) + 12800.0F) / (25600.0F)

                If Form1.chkSPCmax.Checked = True Or Form1.chkSPCmaxHPF.Checked = True Then
                    If startFlug = True Then
                        ' Kept only when a peak marker is wanted and RUN has started;
                        ' MaxIndexSerch and HPF150HzMax read this array.
                        FFTBACKUP(i - 1) = Math.Sqrt(Math.Abs(FFT(i - 1) * FFT(-i + n + 1)))
                    End If
                End If
                ' Line Graph

                x_indexSp2 = (i / (n / 2))
                x_indexSp2 = Sx * (x_indexSp2)
                y_indexSp2 = -0.15 * scaleheight * Math.Sqrt(Math.Abs(FFT(i) * FFT(-i + n)))
                y_indexSp2 = Sy * ((y_indexSp2 * 10) + 12800.0F) / (25600.0F)

                If Form1.chkLines.Checked = True Then
                    grfft.DrawLine(PenSpectrum, _
                    x_indexSp1, y_indexSp1, x_indexSp2, y_indexSp2)

                ElseIf Form1.chkBAR.Checked = True Then
                    grfft.DrawLine(PenSpectrum, _
                    x_indexSp1, y_indexSp1, x_indexSp1, Sy / 2.0F)

                ElseIf Form1.chkBUBLES.Checked = True Then
                    grfft.DrawEllipse(PenSpectrum, x_indexSp1, y_indexSp1, _
                    CC(i) / 50.0F, CC(i) / 50.0F)

                End If
            End If

        ElseIf Form1.chkFF.Checked = False Then
            ' With chkFF off, the raw bin values are plotted across all n bins without the mirror
            ' product.
            x_indexSp1 = (i - 1.0#) / (n)
            x_indexSp1 = Sx * (x_indexSp1)
            y_indexSp1 = -0.15 * scaleheight * (FFT(i - 1))
            y_indexSp1 = Sy * ((y_indexSp1 * 10) + 12800.0F) / (25600.0F)

            ' Line Graph

            x_indexSp2 = (i) / (n)
            x_indexSp2 = Sx * (x_indexSp2)
            y_indexSp2 = -0.15 * scaleheight * (FFT(i))
            y_indexSp2 = Sy * ((y_indexSp2 * 10) + 12800.0F) / (25600.0F)

            If Form1.chkLines.Checked = True Then
                grfft.DrawLine(PenSpectrum, _
                x_indexSp1, y_indexSp1, x_indexSp2, y_indexSp2) 'picture2
            ElseIf Form1.chkBAR.Checked = True Then
                grfft.DrawLine(PenSpectrum, _
                x_indexSp1, y_indexSp1, x_indexSp1, Sy / 2.0F) 'picture2
            ElseIf Form1.chkBUBLES.Checked = True Then
                grfft.DrawEllipse(PenSpectrum, x_indexSp1, y_indexSp1, _
                CC(i) / 50.0F, CC(i) / 50.0F)
            End If
        End If
    Next i

    ' Each frame brings two new bitmaps, so the pictures' previous ones are freed first.
    If Form2.Picture1.Image IsNot Nothing Then Form2.Picture1.Image.Dispose()
    If Form3.Picture1.Image IsNot Nothing Then Form3.Picture1.Image.Dispose()
    Form2.Picture1.Image = waveBMP
    Form3.Picture1.Image = spectrumBMP


    ' Bin width f / n again, turning a peak index into Hz for the marker labels.
    If Form1.optf11.Checked = True Then
        linedata_freq = 11025.0# / 2.0# / (n / 2)
    End If
    If Form1.optf22.Checked = True Then
        linedata_freq = 22050.0# / 2.0# / (n / 2)
    End If

    If Form1.chkSPCmax.Checked = True And Form1.chkFF.Checked = True And startFlug = True Then
        ' The index returned is turned into Hz. With f = 11025, n = 512 and index 20, this gives
        ' CInt(21.53 * 20) = 431 Hz, and the marker sits at 20 / 256 of Sx.
        maxindexSpectrum = MaxIndexSerch(FFTBACKUP, output)
        maxfreqSpectrum = CInt(linedata_freq * maxindexSpectrum)
        x_indexSpMax = maxindexSpectrum / (n / 2.0#)
        Form3.Lbl_max.Visible = True
        Form3.PictureBox1.Visible = True

        Form3.Lbl_max.Left = CInt(Sx * x_indexSpMax)
        Form3.Lbl_max.Top = CInt(Sy / 2.0# + 4.0# * 2.0#)

        Form3.PictureBox1.Left = CInt(Sx * x_indexSpMax)
        Form3.PictureBox1.Top = CInt(Sy / 2.0#)

        Form3.Lbl_max.Text = "♪max: " & maxfreqSpectrum & "Hz ;  " & output

    Else
        Form3.Lbl_max.Visible = False
        Form3.PictureBox1.Visible = False
    End If

    ' The second marker uses HPF150HzMax on the same magnitudes and sits lower than the first so
    ' the two labels do not overlap.
    If Form1.chkSPCmaxHPF.Checked = True And Form1.chkFF.Checked = True And startFlug = True Then

        maxindexSpectrumHPF = HPF150HzMax(FFTBACKUP, outputHPF)


        maxfreqSpectrumHPF = CInt(linedata_freq * maxindexSpectrumHPF)
        x_indexSpMaxHPF = maxindexSpectrumHPF / (n / 2.0#)

        Form3.Lbl_maxHPF.Visible = True
        Form3.PictureBox2.Visible = True

        Form3.Lbl_maxHPF.Left = CInt(Sx * x_indexSpMaxHPF)
        Form3.Lbl_maxHPF.Top = CInt(Sy / 2.0# + 8.0# * 4.0#)

        Form3.PictureBox2.Left = CInt(Sx * x_indexSpMaxHPF)
        Form3.PictureBox2.Top = CInt(Sy / 2.0# + 8.0# * 3.0#)

        Form3.Lbl_maxHPF.Text = _
        "♪peak: " & maxfreqSpectrumHPF & "Hz ;  " & outputHPF & " ; HPF(150Hz)"

    Else
        Form3.Lbl_maxHPF.Visible = False
        Form3.PictureBox2.Visible = False
    End If

    ' The Graphics objects are released, but the bitmaps stay in use as the pictures' images until
    ' the next frame disposes them.
    gr.Dispose()
    grfft.Dispose()


  End Function

  ''' <summary>
  ''' Passes each sample and each bin, converted to Integer, to Analyzer and AnalyzerFFT. With
  ''' bubbles on, chkBAR is disabled and indexes 0 to n - 1 are used; with bubbles and bars off,
  ''' index 0 is skipped.
  ''' </summary>
  Function noabscancel2()

    Dim rs As Integer
    Dim gs As Integer
    Dim bs As Integer

    Dim WaveMa As Integer

    WaveMa = Ma * waveScaleHeightParam

    rs = moduleColor.colSetwave.rRGB
    gs = moduleColor.colSetwave.gRGB
    bs = moduleColor.colSetwave.bRGB


    rs = moduleColor.colSetSpectrum.rRGB
    gs = moduleColor.colSetSpectrum.gRGB
    bs = moduleColor.colSetSpectrum.bRGB


    Dim FFT_m As Integer

    If Form1.chkBUBLES.Checked = False Then

        Form1.chkBAR.Enabled = True

        If Form1.chkBAR.Checked = True Then
            For i = 0 To n - 1
                'α Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        ElseIf Form1.chkBAR.Checked = False Then
            For i = 1 To n - 1
                'Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        End If
    ElseIf Form1.chkBUBLES.Checked = True Then
        Form1.chkBAR.Enabled = False

        For i = 0 To n - 1

            ' Band Analyze
            Analyze.Analyzer(CC(i), n)

            FFT_m = CInt(FFT(i))
            AnalyzerFFT(FFT_m, n)

        Next i
    End If

  End Function

  ''' <summary>
  ''' Has the same body as noabscancel2.
  ''' </summary>
  Function doabscancel()

    Dim rs As Integer
    Dim gs As Integer
    Dim bs As Integer

    Dim WaveMa As Integer

    WaveMa = Ma * waveScaleHeightParam

    rs = moduleColor.colSetwave.rRGB
    gs = moduleColor.colSetwave.gRGB
    bs = moduleColor.colSetwave.bRGB


    rs = moduleColor.colSetSpectrum.rRGB
    gs = moduleColor.colSetSpectrum.gRGB
    bs = moduleColor.colSetSpectrum.bRGB


    Dim FFT_m As Integer

    If Form1.chkBUBLES.Checked = False Then

        Form1.chkBAR.Enabled = True

        If Form1.chkBAR.Checked = True Then
            For i = 0 To n - 1
                'α Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        ElseIf Form1.chkBAR.Checked = False Then
            For i = 1 To n - 1
                'Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        End If
    ElseIf Form1.chkBUBLES.Checked = True Then
        Form1.chkBAR.Enabled = False

        For i = 0 To n - 1

            ' Band Analyze
            Analyze.Analyzer(CC(i), n)

            FFT_m = CInt(FFT(i))
            AnalyzerFFT(FFT_m, n)

        Next i
    End If

  End Function


  ''' <summary>
  ''' Has the same body as noabscancel2.
  ''' </summary>
  Function noabs()

    Dim rs As Integer
    Dim gs As Integer
    Dim bs As Integer

    Dim WaveMa As Integer

    WaveMa = Ma * waveScaleHeightParam

    rs = moduleColor.colSetwave.rRGB
    gs = moduleColor.colSetwave.gRGB
    bs = moduleColor.colSetwave.bRGB


    rs = moduleColor.colSetSpectrum.rRGB
    gs = moduleColor.colSetSpectrum.gRGB
    bs = moduleColor.colSetSpectrum.bRGB


    Dim FFT_m As Integer

    If Form1.chkBUBLES.Checked = False Then

        Form1.chkBAR.Enabled = True

        If Form1.chkBAR.Checked = True Then
            For i = 0 To n - 1
                'α Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        ElseIf Form1.chkBAR.Checked = False Then
            For i = 1 To n - 1
                'Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        End If
    ElseIf Form1.chkBUBLES.Checked = True Then
        Form1.chkBAR.Enabled = False

        For i = 0 To n - 1

            ' Band Analyze
            Analyze.Analyzer(CC(i), n)
            FFT_m = CInt(FFT(i))
            AnalyzerFFT(FFT_m, n)

        Next i
    End If

  End Function

  ''' <summary>
  ''' Has the same body as noabscancel2.
  ''' </summary>
  Function doabs()

    Dim rs As Integer
    Dim gs As Integer
    Dim bs As Integer

    Dim WaveMa As Integer

    WaveMa = Ma * waveScaleHeightParam

    rs = moduleColor.colSetwave.rRGB
    gs = moduleColor.colSetwave.gRGB
    bs = moduleColor.colSetwave.bRGB


    rs = moduleColor.colSetSpectrum.rRGB
    gs = moduleColor.colSetSpectrum.gRGB
    bs = moduleColor.colSetSpectrum.bRGB


    Dim FFT_m As Integer

    If Form1.chkBUBLES.Checked = False Then

        Form1.chkBAR.Enabled = True

        If Form1.chkBAR.Checked = True Then
            For i = 0 To n - 1
                'α Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        ElseIf Form1.chkBAR.Checked = False Then
            For i = 1 To n - 1
                'Band Analyze
                Analyze.Analyzer(CC(i), n)

                FFT_m = CInt(FFT(i))
                AnalyzerFFT(FFT_m, n)

            Next i
        End If
    ElseIf Form1.chkBUBLES.Checked = True Then
        Form1.chkBAR.Enabled = False

        For i = 0 To n - 1

            ' Band Analyze
            Analyze.Analyzer(CC(i), n)

            FFT_m = CInt(FFT(i))
            AnalyzerFFT(FFT_m, n)

        Next i
    End If

  End Function


  Function picprop()


  End Function

  ''' <summary>
  ''' Called with True, it starts a timing window by resetting j and storing the time; with False,
  ''' it turns the elapsed time into fps, updates the titles and status, and starts a new window.
  ''' Either way it shows the rate and size and returns fps.
  ''' </summary>
  Function fpsIndicater(ByRef key As Boolean)


    Form2.Label1.Text = _
    CStr(f / 1000.0#) & "kS/s   " & n & "pt"

    Form3.Label1.Text = _
    CStr(f / 1000.0#) & "kS/s   " & n & "pt"

    If key = True Then
      j = 0
      tm = TimeOfDay.TimeOfDay.TotalSeconds
    ElseIf key = False Then

      ' Code for fps value handler based on 1 sec basis

      ' Compute fps the loop
      tm = TimeOfDay.TimeOfDay.TotalSeconds - tm
      ' A window that crosses midnight gets the day's seconds back.
      If tm < 0 Then tm = tm + 86400

      ' Example: 100 frames in 2.5 s give fps = 40.
      fps = fpsloopcountUnit / tm

      ' logic conditions are critical for compuing the frame/sec freq

      If fps < 20 Then
      ElseIf fps > 40 Then
      End If


      Form2.Text = "wave fps:" & fps
      Form1.StatusBar1.Panels(0).Text = Form2.Text
      If Form1.chknormWaveS.Checked = True Then
        Form2.Label2.Text = Form2.Text
      Else
        Form2.Label2.Text = ""
      End If

      If Form1.optWinHamm.Checked = True Then

        Form3.Text = "spectrum fps:" & fps & "[@HammingWindow]"
        Form1.StatusBar1.Panels(1).Text = Form3.Text
        If Form1.chknormFftS.Checked = True Then
          Form3.Label2.Text = Form3.Text
        Else
          Form3.Label2.Text = ""
        End If

      Else

        Form3.Text = "spectrum fps:" & fps
        Form1.StatusBar1.Panels(1).Text = Form3.Text
        If Form1.chknormFftS.Checked = True Then
          Form3.Label2.Text = Form3.Text
        Else
          Form3.Label2.Text = ""
        End If

      End If


      ' Restarting the window here means the next measurement counts the next fpsloopcountUnit
      ' frames.
      tm = TimeOfDay.TimeOfDay.TotalSeconds
      j = 0
    End If


    ' count frames per sec
    fpsIndicater = fps
  End Function


  ''' <summary>
  ''' Refreshes the per-frame titles, status panels, window-type images and device state from the
  ''' current fps, the options and respo(0).
  ''' </summary>
  Function indicater2()

    Form2.Text = "wave fps:" & fps
    Form2.StatusBar1.Panels(0).Text = Form2.Text
    Form1.StatusBar1.Panels(0).Text = Form2.Text

    If Form1.chknormWaveS.Checked = True Then
      Form2.Label2.Text = Form2.Text
    Else
      Form2.Label2.Text = ""
    End If

    If Form1.optWinHamm.Checked = True Then
      Form3.Text = "spectrum fps:" & fps & " @HammingWindow"
      Form3.StatusBar1.Panels(0).Text = Form3.Text
      If Form1.chknormFftS.Checked = True Then
        Form3.Label2.Text = Form3.Text
      Else
        Form3.Label2.Text = ""
      End If

      Form1._Image1_2.Visible = False
      Form1._Image1_3.Visible = True

      Form1.StatusBar1.Panels(1).Text = Form3.Text
    Else
      Form3.Text = "spectrum fps:" & fps & " @RectangularWindow"
      Form3.StatusBar1.Panels(0).Text = Form3.Text
      If Form1.chknormFftS.Checked = True Then
        Form3.Label2.Text = Form3.Text
      Else
        Form3.Label2.Text = ""
      End If
      Form1._Image1_2.Visible = True
      Form1._Image1_3.Visible = False

      Form1.StatusBar1.Panels(1).Text = Form3.Text

    End If


    ' Any value of respo(0) other than 0 or 1 leaves the device label and menu checks as they
    ' were.
    If respo(0) = 1 Then
      Form1.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFC0C0)
      Form1.Label2.Text = "device:Open"


      Form1.open.Checked = True
      Form1.closemenue.Checked = False

    ElseIf respo(0) = 0 Then
      Form1.Label2.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFC0FF)
      Form1.Label2.Text = "device:Close"
      Form1.open.Checked = False
      Form1.closemenue.Checked = True
    End If


  End Function


End Module
