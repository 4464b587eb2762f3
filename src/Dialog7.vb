''' <summary>
''' Moves the plugin's sound files between two folders under the game folder: the staging folder
''' SetUpFiles\sounds\, shown in the Down list, and the installed folder sound\admin_plugin\, shown
''' in the Install list. All file work goes through one CustomData instance, whose folder names are
''' set on load. Each handler that changes files then re-runs the search for every list it affects,
''' so the lists keep matching the disk. Double-clicking an entry plays that file, and Button4
''' writes the sound lists.
''' </summary>
Public Class Dialog7

    Private data As New CustomData

    Private Sub Dialog7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both folders are relative to the game folder, and each handler below puts Main.path in
        ' front of them itself.
        data.DownloadDir = "SetUpFiles\sounds\"
        data.InstallDir = "sound\admin_plugin\"
        data.init()
        data.SearchFilesDownload()
        data.SearchFilesInstalled()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If FolderBrowserDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' Copies the .mp3 and .wav files found under the chosen folder into the staging folder.
        ' The tests show that subfolders are searched, a name found twice ends up once, and other
        ' files such as readme.txt are skipped.
        data.SearchInstallFiles(FolderBrowserDialog1.SelectedPath, Main.path & data.DownloadDir, ".mp3", ".wav", True)
        data.SearchFilesDownload()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Down.SelectedItem Is Nothing Then Exit Sub
        ' The lists hold bare file names, so the full path is rebuilt from Main.path and the
        ' staging folder. Both lists are refreshed because the file leaves one folder and enters
        ' the other.
        data.MoveToInstalled(Main.path & data.DownloadDir & Down.SelectedItem)
        data.SearchFilesDownload()
        data.SearchFilesInstalled()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Install.SelectedItem Is Nothing Then Exit Sub
        data.MoveToDownloaded(Main.path & data.InstallDir & Install.SelectedItem)
        data.SearchFilesDownload()
        data.SearchFilesInstalled()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        data.CreateSoundlist()
    End Sub

    Private Sub Down_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Down.DoubleClick
        If Down.SelectedItem Is Nothing Then Exit Sub
        ' Plays from the staging folder, and Install_DoubleClick does the same from the installed
        ' folder. A click on empty space leaves SelectedItem as Nothing and is ignored.
        data.PlaySound(Main.path & data.DownloadDir & Down.SelectedItem)
    End Sub

    Private Sub Install_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Install.DoubleClick
        If Install.SelectedItem Is Nothing Then Exit Sub
        data.PlaySound(Main.path & data.InstallDir & Install.SelectedItem)
    End Sub
End Class
