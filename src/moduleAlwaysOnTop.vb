' Toggles forms between topmost and normal z-order with SetWindowPos, keeping a 0/1 flag per form.
' The flags drive both the toggling and the look of each form's AlwaysOnTop control.
Option Explicit On
Option Strict Off
Module moduleAlwaysOnTop

    ''' <summary>
    ''' Each flag is 0 for normal and 1 for topmost; OnTopOrOff flips it.
    ''' </summary>
    Public form1_OnTop As Integer, form2_OnTop As Integer, form3_OnTop As Integer, frmCur_OnTop As Integer

    Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

    Declare Function GetWindowRect Lib "user32" (ByVal hwnd As Integer, ByRef lpRect As System.Drawing.RectangleF) As Integer

    ''' <summary>
    ''' OnTop is passed ByRef and updated in place, so the caller's flag stays in step with the
    ''' window. A value other than 0 or 1 leaves both the window and the flag unchanged.
    ''' </summary>
    Public Function OnTopOrOff(ByRef OnTop As Integer, ByRef form_hwndl As Integer) As Integer

        Const HWND_TOPMOST As Short = -1
        Const HWND_NOTOPMOST As Short = -2
        Const SWP_NOACTIVATE As Short = 16
        Const SWP_SHOWWINDOW As Short = &H40
        Const SWP_NOSIZE As Short = 1
        Const SWP_NOMOVE As Short = 2

        ' SWP_NOSIZE and SWP_NOMOVE make SetWindowPos ignore the position and size, given as zero.

        If OnTop = 1 Then
            SetWindowPos(form_hwndl, HWND_NOTOPMOST, 0, 0, 0, 0, SWP_SHOWWINDOW Or SWP_NOSIZE Or SWP_NOMOVE)
            OnTop = 0
        ElseIf OnTop = 0 Then
            SetWindowPos(form_hwndl, HWND_TOPMOST, 0, 0, 0, 0, SWP_SHOWWINDOW Or SWP_NOSIZE Or SWP_NOMOVE)
            OnTop = 1
        End If

    End Function

    Public Function initOnTopOrOff()
        form1_OnTop = 0
        form2_OnTop = 0
        form3_OnTop = 0

    End Function

    ''' <summary>
    ''' Makes the UI match the flags. Form1 uses a checked state, Form2 and Form3 use a darker back
    ''' color when topmost, and frmCur switches between white and dark.
    ''' </summary>
    Public Function AlwaysOnTopButtonSetting()
        '--------always on top ?

        If form1_OnTop = 0 Then
            Form1.AlwaysOnTop.Checked = False
        Else
            Form1.AlwaysOnTop.Checked = True
        End If

        If form2_OnTop = 0 Then
            Form2.AlwaysOnTop.BackColor = SystemColors.Control
        Else
            Form2.AlwaysOnTop.BackColor = SystemColors.ControlDark
        End If

        If form3_OnTop = 0 Then
            Form3.AlwaysOnTop.BackColor = SystemColors.Control
        Else
            Form3.AlwaysOnTop.BackColor = SystemColors.ControlDark
        End If

        If frmCur_OnTop = 0 Then
            frmCur.AlwaysOnTop.BackColor = Color.White
        Else
            frmCur.AlwaysOnTop.BackColor = SystemColors.ControlDark
        End If

    End Function

End Module
