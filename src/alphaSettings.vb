''' <summary>
''' Tracks whether Form2 and Form3 are translucent: AlphaInit makes both opaque and clears both
''' flags, while each alpha call sets one form's opacity and flag.
''' </summary>
Module alphaSettings
    Public WaveAlphaON As Boolean, SpectrumAlphaON As Boolean

    Public Function AlphaInit() As Boolean
        WaveAlphaON = False
        Form2.Opacity = 1

        SpectrumAlphaON = False
        Form3.Opacity = 1

    End Function

    Public Function WaveAlpha(ByVal opp As Double) As Boolean
        Form2.Opacity = opp
        WaveAlphaON = True
    End Function

    Public Function SpectrumAlpha(ByVal opp As Double) As Boolean
        Form3.Opacity = opp

        SpectrumAlphaON = True
    End Function

End Module
