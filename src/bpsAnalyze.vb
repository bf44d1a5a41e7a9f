''' <summary>
''' Computes 8 * n * fps and shows it as text in the second status panel of both Form2 and Form3.
''' </summary>
Module bpsAnalyze
    Public afps As Integer
    Function bpsCount(ByRef fps As Integer, ByRef n As Integer) As String
        Dim bpsC As Integer
        Dim bpsS As String
        bpsC = 8 * n * fps

        If bpsC < 1000 Then
            bpsS = CStr(bpsC) & "bps"
        Else
            ' The quotient rounds to Integer, so 15360 shows as 15 kbps.
            bpsC = bpsC / 1000
            bpsS = CStr(bpsC) & "kbps"
        End If

        Form2.StatusBar1.Panels(1).Text = bpsS
        Form3.StatusBar1.Panels(1).Text = bpsS
    End Function

End Module
