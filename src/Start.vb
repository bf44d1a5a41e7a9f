' Declares StartRainySpectra, which has no As clause (allowed with Option Strict Off), so it
' returns Object, and here always Nothing.
Option Strict Off
Option Explicit On

Module Start

    Public Function StartRainySpectra()

        Return Nothing
    End Function


End Module
