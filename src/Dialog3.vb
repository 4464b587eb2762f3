''' <summary>
''' Third wizard step. Button1 checks that cfg\mani_server.cfg exists under the game folder held in
''' Main.path, then passes that file to cfg.GetCommands with the prefix "mani_" and the comment
''' marker "//". OK opens Dialog7 and hides this dialog instead of closing it. Cancel closes it.
''' </summary>
Public Class Dialog3

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Dialog7.Show()

        Me.Visible = False
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If My.Computer.FileSystem.FileExists(Main.path & "cfg\mani_server.cfg") = False Then

            MsgBox("You have to have the plugin's configuration file cfg\mani_server.cfg!")

            Exit Sub
        End If

        Dim commands As New cfg
        commands.GetCommands(Main.path & "cfg\mani_server.cfg", "mani_", "//")
    End Sub
End Class
