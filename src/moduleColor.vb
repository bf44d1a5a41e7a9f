' Holds the shared wave and spectrum clsColor instances, which the settings module saves and
' restores, plus four Double fields.
Option Strict Off
Option Explicit On
Module moduleColor

    Public colSetwave As clsColor = New clsColor
    Public colSetSpectrum As clsColor = New clsColor

    Public OpaForm1 As Double
    Public OpaForm2 As Double
    Public OpaForm3 As Double
    Public OpafrmCur As Double

End Module
