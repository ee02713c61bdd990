''' <summary>
''' Form whose buttons make the UI thread hang, throw, or show a modal message box.
''' </summary>
Public Class frmMain

    Private Sub btnLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoop.Click
        ' The loop never exits or yields, so the form stops repainting and responding to input.
        While True

        End While
    End Sub

    Private Sub btnError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnError.Click
        ' No handler here catches this exception, so it escapes the click event.
        Throw New Exception()
    End Sub

    Private Sub btnDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialog.Click
        MessageBox.Show("[...]")
    End Sub

    Private Sub btnTimerLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimerLoop.Click
        MessageBox.Show("Nah that aint exist, yet")
    End Sub
End Class
