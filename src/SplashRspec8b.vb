''' <summary>
''' A splash window. Double-clicking it passes its own window handle and the flag 1 to OnTopOrOff,
''' and its two link labels either open the readme viewer or hide the window.
''' </summary>
Public Class SplashRspec8b

    Private Sub SplashRspec8b_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        OnTopOrOff(1, Me.Handle.ToInt32) '常に最前面表示

    End Sub

    Private Sub SplashRspec8b_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ButtonDocument_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ButtonDocument.LinkClicked
        ReadmeOpen() 'ヘルプビューア

    End Sub

    Private Sub ButtonOK_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ButtonOK.LinkClicked
        ' Hide keeps the form instance alive, so the same window can be shown again without being
        ' recreated.
        Me.Hide()

    End Sub
End Class
