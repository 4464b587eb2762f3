''' <summary>
''' Main window: starts the soundlist creator (Form1) or the server set-up wizard (Dialog1).
''' </summary>
Public Class Form3
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dialog1.Show()
    End Sub
End Class
