' Exposes the kernel32 Sleep call, which blocks the calling thread for the given milliseconds.
Option Explicit On
Public Class SleepFunctionsA
    Declare Function Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer) As Integer

End Class
