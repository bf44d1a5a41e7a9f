''' <summary>
''' Handles the dialog's two links: one opens the readme through ReadmeOpen, and the other hides the
''' dialog rather than closing it.
''' </summary>
Public Class Dialog1

    Private Sub ButtonDocument_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ButtonDocument.LinkClicked
        Call ReadmeOpen()
    End Sub

    Private Sub ButtonOK_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ButtonOK.LinkClicked
        Me.Hide()
    End Sub
End Class
