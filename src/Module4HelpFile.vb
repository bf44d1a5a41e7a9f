' Opens and closes a compiled HTML help file in the application folder through the HtmlHelp API,
' owned by the splash form's window. ReadmeOpen shows the default topic and ReadmeClose sends the
' close-all command.
Option Explicit On
Option Strict On

Module Module4HelpFile

    Public Declare Ansi Function HTMLHelp Lib "hhctrl.ocx" Alias "HtmlHelpA" (ByVal hwnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As Integer) As Integer
    Private Const HH_DISPLAY_TOPIC As Short = &H0S
    Private Const HH_CLOSE_ALL As Short = &H12S
    Private HelpFilePath As String

    Public Function ReadmeOpen() As Object
        HelpFilePath = My.Application.Info.DirectoryPath & "\rspec8b.chm"
        HTMLHelp(SplashRspec8b.Handle.ToInt32, HelpFilePath, HH_DISPLAY_TOPIC, 0)

    End Function
    Public Function ReadmeClose() As Object

        HelpFilePath = My.Application.Info.DirectoryPath & "\rspec6b.chm"
        HTMLHelp(SplashRspec8b.Handle.ToInt32, HelpFilePath, HH_CLOSE_ALL, 0)
    End Function
End Module
