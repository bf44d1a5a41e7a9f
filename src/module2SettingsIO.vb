' Saves and restores window bounds, the wave and spectrum colors and Form1 option states, using a
' text file of 35 integers beside the executable. Both routines go through the shared ELE array.
' Saving first reads the existing file so that slots it does not recompute keep their values, then
' rewrites every slot. Loading reads the file into ELE and applies it, or applies fixed defaults
' when there is no file. Both use file number 1, which must not be open elsewhere while they run.
Option Explicit On
Imports rspec8b.moduleColor
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Module Module2SettingsIO

    Dim setfile As String
    ''' <summary>
    ''' Slot layout: 0-11 hold top, left, height and width in twips for Form1, Form2 and Form3 in
    ''' turn; 12-17 hold the wave then spectrum RGB; 19-30 hold Form1 control states and the slider.
    ''' Slots 18 and 31-34 are only carried over from the file.
    ''' </summary>
    Public ELE() As Integer
    Private i As Integer
    ''' <summary>
    ''' This is the upper bound, not the count, so the array and the file hold 35 values (0 to 34).
    ''' </summary>
    Public Const IOeLements As Short = 34

    Public Function windowsetsave()

        ' ReDim zeroes every slot, so a slot that is neither read nor assigned is saved as 0.
        ReDim ELE(IOeLements)
        setfile = My.Application.Info.DirectoryPath
        setfile = setfile & "\" & "rspec6set.ini"
        ' Open the file for input.
        If Dir(setfile) = "" Then

            ' With no settings file yet, the geometry takes these fixed twip defaults instead of
            ' the forms' current bounds.
            ELE(0) = 5850
            ELE(1) = 2025

            ELE(2) = 4020
            ELE(3) = 4875

            ELE(4) = 6015
            ELE(5) = 7680

            ELE(6) = 2025
            ELE(7) = 4905

            ELE(8) = 3720
            ELE(9) = 7680

            ELE(10) = 2025
            ELE(11) = 4905

        Else

            FileOpen(1, setfile, OpenMode.Input)

            i = 0

            Do While Not EOF(1)

                ' Values are read one per line in index order, matching what the save loop writes.
                Input(1, ELE(i))
                i += 1

            Loop

            FileClose(1)

            'Form1 form
            If Form1.WindowState <> FormWindowState.Normal Then
                GoTo form1Done
            End If
            ' Only a Normal window has meaningful bounds; a minimized or maximized form keeps the
            ' values read from the file. Vertical values use the Y conversion and horizontal
            ' values the X one. At 96 DPI a pixel is 15 twips, so a Top of 100 px is stored as
            ' 1500.
            ELE(0) = VB6.PixelsToTwipsY(Form1.Top)
            ELE(1) = VB6.PixelsToTwipsX(Form1.Left)
            ELE(2) = VB6.PixelsToTwipsY(Form1.Height)
            ELE(3) = VB6.PixelsToTwipsX(Form1.Width)
form1Done:

            'Form2 form
            If Form2.WindowState <> FormWindowState.Normal Then
                GoTo form2Done
            End If
            ELE(4) = VB6.PixelsToTwipsY(Form2.Top)
            ELE(5) = VB6.PixelsToTwipsX(Form2.Left)
            ELE(6) = VB6.PixelsToTwipsY(Form2.Height)
            ELE(7) = VB6.PixelsToTwipsX(Form2.Width)
form2Done:

            'Form3 form
            If Form3.WindowState <> FormWindowState.Normal Then
                GoTo form3Done
            End If
            ELE(8) = VB6.PixelsToTwipsY(Form3.Top)
            ELE(9) = VB6.PixelsToTwipsX(Form3.Left)
            ELE(10) = VB6.PixelsToTwipsY(Form3.Height)
            ELE(11) = VB6.PixelsToTwipsX(Form3.Width)

form3Done:

        End If

        ' Colors and control states are saved whether or not a file existed.
        ELE(12) = colSetwave.rRGB
        ELE(13) = colSetwave.gRGB
        ELE(14) = colSetwave.bRGB
        ELE(15) = colSetSpectrum.rRGB
        ELE(16) = colSetSpectrum.gRGB
        ELE(17) = colSetSpectrum.bRGB

        ' Under implicit conversion a Boolean True is stored as -1 and False as 0.
        ELE(19) = Form1.chkFF.Checked
        ELE(20) = Form1.chkBAR.Checked
        ELE(21) = Form1.chkBUBLES.Checked
        ELE(22) = Form1.optf11.Checked
        ELE(23) = Form1.optf22.Checked
        ELE(24) = Form1.optFFT512.Checked
        ELE(25) = Form1.optFFT1024.Checked
        ELE(26) = Form1.optWinRect.Checked
        ELE(27) = Form1.optWinHamm.Checked
        ELE(28) = Form1.chknormFftS.Checked
        ELE(29) = Form1.chknormWaveS.Checked
        ELE(30) = Form1.sliderYScaleParam.Value


        ' Output mode truncates the file, and all 35 slots are rewritten, one per line.
        FileOpen(1, setfile, OpenMode.Output)
        For i = 0 To IOeLements
            PrintLine(1, ELE(i))
        Next i

        FileClose(1)

    End Function

    Public Function windowsetload()

        setfile = My.Application.Info.DirectoryPath
        setfile = setfile & "\" & "rspec6set.ini"

        ReDim ELE(IOeLements)
        ' Open the file for input.
        If Dir(setfile) = "" Then

            ' Defaults when no file exists. Form1's size is given directly in pixels, while every
            ' other value is converted from twips.
            Form1.Top = VB6.TwipsToPixelsY(750)
            Form1.Left = VB6.TwipsToPixelsX(480)
            Form1.Height = 320
            Form1.Width = 325

            Form2.Top = VB6.TwipsToPixelsY(6015)
            Form2.Left = VB6.TwipsToPixelsX(7680)
            Form2.Height = VB6.TwipsToPixelsY(2025)
            Form2.Width = VB6.TwipsToPixelsX(4905)

            Form3.Top = VB6.TwipsToPixelsY(3630)
            Form3.Left = VB6.TwipsToPixelsX(7680)
            Form3.Height = VB6.TwipsToPixelsY(2025)
            Form3.Width = VB6.TwipsToPixelsX(4905)

            colSetwave.rRGB = 204
            colSetwave.gRGB = 160
            colSetwave.bRGB = 230
            colSetSpectrum.rRGB = 169
            colSetSpectrum.gRGB = 124
            colSetSpectrum.bRGB = 171

            ' Leaving here keeps the checkboxes, options and slider at their designer values.
            Exit Function

        End If

        FileOpen(1, setfile, OpenMode.Input)

        i = 0

        Do While Not EOF(1)
            Input(1, ELE(i))

            i += 1

        Loop

        FileClose(1)


        'Form1 form
        If Form1.WindowState <> FormWindowState.Normal Then
            GoTo form1Done
        End If
        ' As when saving, only forms in Normal state are moved, so a maximized form stays
        ' maximized.
        Form1.Top = VB6.TwipsToPixelsY(ELE(0))
        Form1.Left = VB6.TwipsToPixelsX(ELE(1))
        Form1.Height = VB6.TwipsToPixelsY(ELE(2))
        Form1.Width = VB6.TwipsToPixelsX(ELE(3))
form1Done:


        'Form2 form
        If Form2.WindowState <> FormWindowState.Normal Then
            GoTo form2Done
        End If
        Form2.Top = VB6.TwipsToPixelsY(ELE(4))
        Form2.Left = VB6.TwipsToPixelsX(ELE(5))
        Form2.Height = VB6.TwipsToPixelsY(ELE(6))
        Form2.Width = VB6.TwipsToPixelsX(ELE(7))
form2Done:

        'Form3 form
        If Form3.WindowState <> FormWindowState.Normal Then
            GoTo form3Done
        End If
        Form3.Top = VB6.TwipsToPixelsY(ELE(8))
        Form3.Left = VB6.TwipsToPixelsX(ELE(9))
        Form3.Height = VB6.TwipsToPixelsY(ELE(10))
        Form3.Width = VB6.TwipsToPixelsX(ELE(11))

form3Done:

        colSetwave.rRGB = ELE(12)
        colSetwave.gRGB = ELE(13)
        colSetwave.bRGB = ELE(14)
        colSetSpectrum.rRGB = ELE(15)
        colSetSpectrum.gRGB = ELE(16)
        colSetSpectrum.bRGB = ELE(17)


        ' Any nonzero slot, including the saved -1, becomes True.
        Form1.chkFF.Checked = ELE(19)
        Form1.chkBAR.Checked = ELE(20)
        Form1.chkBUBLES.Checked = ELE(21)
        Form1.optf11.Checked = ELE(22)
        Form1.optf22.Checked = ELE(23)
        Form1.optFFT512.Checked = ELE(24)
        Form1.optFFT1024.Checked = ELE(25)
        Form1.optWinRect.Checked = ELE(26)
        Form1.optWinHamm.Checked = ELE(27)
        Form1.chknormFftS.Checked = ELE(28)
        Form1.chknormWaveS.Checked = ELE(29)
        Form1.sliderYScaleParam.Value = ELE(30)
        ' The label shows the slider value divided by five, so 10 displays as 2, the same scale
        ' used by changeWaveScaleHeightParam.
        Form1.LabelPara.Text = ELE(30) / 5


    End Function

    Public Function resizepicture()

    End Function

End Module
