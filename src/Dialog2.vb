''' <summary>
''' Checks for, downloads and generates server config files under the folder held in path. OK only
''' opens Dialog3 when cfg\server.cfg exists. Button1 fetches a fresh server.cfg, and Button2 writes
''' mapcycle.txt and maplist.txt from the .bsp files in the maps folder; each of these buttons
''' disables itself after success.
''' </summary>
Public Class Dialog2

    ''' <summary>
    ''' Copied once, when the form is created, and joined directly to sub-paths, so it must end with
    ''' a backslash.
    ''' </summary>
    Private path As String = Main.path

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If My.Computer.FileSystem.FileExists(path & "cfg\server.cfg") = False Then

            MsgBox("You have to have a basic server configuration file!")

            Exit Sub
        End If


        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Dialog3.Show()

        Me.Visible = False
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If My.Computer.FileSystem.FileExists(path & "cfg\server.cfg") = True Then

            If MsgBox("The File already exists. Do you want to rewrite it? Recommended!", vbYesNo) <> vbYes Then
                Exit Sub
            End If

        End If

        ' The old file is only replaced once the new one has arrived.
        Try
            ' Downloads to a temporary name with no credentials, no progress UI and a 100000 ms
            ' timeout, so a failed download leaves any existing server.cfg untouched.
            My.Computer.Network.DownloadFile("http://www.counter-strike.de/content/server/css_serverconfig.cfg", path & "cfg\server.cfg.download", "", "", False, 100000, True)
        Catch ex As Exception
            MsgBox("An error occurred while downloading server.cfg!")
            Exit Sub
        End Try
        ' Overwrite is True, so an existing server.cfg is replaced.
        My.Computer.FileSystem.MoveFile(path & "cfg\server.cfg.download", path & "cfg\server.cfg", True)

        Button1.Enabled = False

        MsgBox("Creating Server.cfg successfull!")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim mapList As String = ""
        Dim nameParts(), pathParts() As String
        Dim maps As Integer
        For Each file As String In My.Computer.FileSystem.GetFiles( _
            path & "maps")
            ' The last dot-separated piece is treated as the extension, e.g. "de_dust2.bsp" gives
            ' "bsp"; a name without a dot yields the whole name.
            nameParts = file.Split(".")
            If nameParts(nameParts.Length - 1).ToLower = "bsp" Then
                ' Keeps only the file name, extension included, e.g. "...\maps\de_dust2.bsp"
                ' becomes "de_dust2.bsp".
                pathParts = file.Split("\"c, "/"c)
                mapList = mapList & pathParts(pathParts.Length - 1) & vbNewLine
                maps = maps + 1
            End If
            Application.DoEvents()
        Next

        ' Both files receive the same list and are overwritten rather than appended to.
        My.Computer.FileSystem.WriteAllText(path & "mapcycle.txt", mapList, False)
        My.Computer.FileSystem.WriteAllText(path & "maplist.txt", mapList, False)

        Button2.Enabled = False

        MsgBox("Creating MapCycle successfull! You have " & maps & " maps installed!")

    End Sub
End Class
