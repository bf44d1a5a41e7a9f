' At shutdown, stores the result of closes, stops the loop, saves window settings, and then hides
' Form2, Form3 and the readme.
Namespace My

    Partial Class MyApplication

        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            resp(0) = closes((respo(0)))
            Call StopLoop()


            Call windowsetsave()

            Call Form2.Hide()
            Call Form3.Hide()
            Call ReadmeClose()

        End Sub
    End Class

End Namespace
