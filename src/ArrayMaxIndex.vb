Module ArrayMaxIndex

    Function MaxIndexSerch(ByRef Array As Double(), ByRef value As Double) As Integer
        Dim i, A As Integer
        Dim C As Double

        ' Magnitudes are never negative, so the first bin searched always sets C, value and A.
        C = -1

        For i = 0 To n / 2 - 1
            If C < Array(i) Then
                C = Array(i)
                value = Array(i)
                A = i
            End If
        Next

        MaxIndexSerch = A

    End Function

    Function HPF150HzMax(ByRef Array As Double(), ByRef value As Double) As Integer
        Dim hz As Double, freNo As Integer
        Dim i, A As Integer
        Dim C As Double

        ' As in MaxIndexSerch: bin freNo, the first searched, always sets C, value and A.
        C = -1

        If Form1.optf11.Checked Then
            ' hz is the width of one frequency bin.
            hz = 44100 / 4 / n
        End If
        If Form1.optf22.Checked Then
            hz = 44100 / 2 / n
        End If

        ' With optf22 and n=1024, hz is about 21.53, so the search starts at bin 7.
        freNo = 150 / hz

        ' Only bins below n/2 are searched.
        For i = freNo To n / 2 - 1
            If C < Array(i) Then
                C = Array(i)
                value = Array(i)
                A = i
            End If
        Next

        HPF150HzMax = A

    End Function

End Module
