' Derives the wave height scale factor as the slider value divided by five and shows it in the
' form label. For example, a slider value of 10 gives 2.
Option Strict Off
Option Explicit On
Module Module3ScaleParam

    Public valsliderYScaleParam As Double
    Public waveScaleHeightParam As Double
    Function initChangeWaveScaleHeightParam()
        valsliderYScaleParam = 5

        waveScaleHeightParam = 1
        Call changeWaveScaleHeightParam()
    End Function
    Function changeWaveScaleHeightParam()

        valsliderYScaleParam = Form1.sliderYScaleParam.Value

        Form1.LabelPara.Text = valsliderYScaleParam / 5
        waveScaleHeightParam = valsliderYScaleParam / 5

    End Function

End Module
