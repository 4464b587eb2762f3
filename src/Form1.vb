''' <summary>
''' Soundlist creator: picks a sound folder and three list files, then rewrites all three lists
''' from the files found in that folder.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Picks the sound folder. The test only looks for the text "admin_plugin" anywhere in the
    ''' path, so an empty selection fails it and is cleared. A passing path goes on to
    ''' AutoDetect_Path, which overwrites the three list paths.
    ''' </summary>
    Private Sub Path1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Path1.Click
        FolderBrowserDialog1.ShowDialog()
        TextBox1.Text = FolderBrowserDialog1.SelectedPath

        If TextBox1.Text.Contains("admin_plugin") = False Then
            MsgBox("Your Sounds-Directory must be in ""C:\...\cstrike\sounds\admin_plugin\""! Otherwise Mani is unable to find it!")
            TextBox1.Text = ""
        Else
            Call AutoDetect_Path()
        End If
    End Sub
    ''' <summary>
    ''' TextBox2 holds the soundlist path that Button1_Click rewrites. Path3 fills the downloads
    ''' path and Button2 fills the commandlist path in the same way.
    ''' </summary>
    Private Sub Path2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Path2.Click
        OpenFileDialog1.ShowDialog()
        TextBox2.Text = OpenFileDialog1.FileName
    End Sub
    Private Sub Path3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Path3.Click
        OpenFileDialog2.ShowDialog()
        TextBox3.Text = OpenFileDialog2.FileName
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog3.ShowDialog()
        TextBox4.Text = OpenFileDialog3.FileName
    End Sub

    Private Sub AutoDetect_Path()
        If TextBox1.Text = "" Then
            Exit Sub
        End If

        ' Counts the segments that come before the first one exactly equal to "cstrike", with case
        ' mattering. Example: "C:\srv\cstrike\sounds\admin_plugin" splits into C:, srv, cstrike,
        ' sounds, admin_plugin, which gives 2.
        Dim cstrikeIndex As Integer = 0
        Dim path As String = ""
        For Each item In TextBox1.Text.Split("\"c, "/"c)
            If item = "cstrike" Then
                Exit For
            End If
            cstrikeIndex = cstrikeIndex + 1
        Next

        ' When no segment matches, the count equals the number of segments, so the text boxes are
        ' left as they were.
        If cstrikeIndex >= TextBox1.Text.Split("\"c, "/"c).Length Then
            Exit Sub
        End If

        ' The bound includes index cstrikeIndex, so the "cstrike" segment is kept: the example
        ' above gives "C:\srv\cstrike\".
        For i = 0 To cstrikeIndex Step 1
            path = path & TextBox1.Text.Split("\"c, "/"c)(i) & "\" 'dirty but effective (^-^)
        Next

        ' With the example prefix this gives "C:\srv\cstrike\cfg\mani_admin_plugin\Soundlist.txt".
        ' The boxes are filled even when the files are missing; only the success message depends
        ' on all three existing.
        TextBox2.Text = path & "cfg\mani_admin_plugin\" & "Soundlist.txt"
        TextBox3.Text = path & "cfg\mani_admin_plugin\" & "Downloads.txt"
        TextBox4.Text = path & "cfg\mani_admin_plugin\" & "Commandlist.txt"
        If My.Computer.FileSystem.FileExists(TextBox2.Text) And My.Computer.FileSystem.FileExists(TextBox3.Text) And My.Computer.FileSystem.FileExists(TextBox4.Text) Then
            MsgBox("Autodetecting files successfully!")
        End If

    End Sub

    ''' <summary>
    ''' The dialogs only accept files that already exist, so the lists must exist before they can be
    ''' picked by hand. The preset names are just starting suggestions.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog2.CheckFileExists = True
        OpenFileDialog2.CheckPathExists = True
        OpenFileDialog3.CheckFileExists = True
        OpenFileDialog3.CheckPathExists = True
        OpenFileDialog1.FileName = "soundlist.txt"
        OpenFileDialog2.FileName = "downloads.txt"
        OpenFileDialog3.FileName = "commandlist.txt"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Every path is required, because all three lists are rewritten together.
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Then
            MsgBox("Enter pathes first!")
            Exit Sub
        End If

        Dim ext As String
        Dim soundlistEntry As String 'for soundlist.txt entry
        Dim file As String = "" 'filename
        Dim downloadsEntry As String 'for downloads.txt entry
        Dim commandlistEntry As String
        Dim counting_files As Integer = 0
        Dim sounddirectory As String = "" 'sound-dir -> divided by / not \!
        Dim counting_wav As Integer = 0
        Dim counting_mp3, counting_others As Integer

        ' Keeps the path from the "admin_plugin" segment onward, joined by "/". Example:
        ' "...\sounds\admin_plugin\fun" gives "admin_plugin/fun/". Without an exact "admin_plugin"
        ' segment, sounddirectory stays empty and entries carry a bare file name.
        Dim folders() As String = TextBox1.Text.Split("\"c, "/"c)
        For position As Integer = 0 To folders.Length - 1 'get all directories from "admin_plugin" on and save them in string sounddirectory
            If folders(position) = "admin_plugin" Then
                For countingY As Integer = position To folders.Length - 1 Step 1
                    sounddirectory = sounddirectory & folders(countingY) & "/"
                Next
            End If
        Next

        ' These writes do not append, so they replace each list's old content. Every later write
        ' appends, so the order is header, then entries, then footer. The downloads header opens
        ' two braces, which the footer closes with "}}".
        My.Computer.FileSystem.WriteAllText(TextBox2.Text, "//FILE CREATED BY SOUNDLISTCREATOR" & vbCrLf, False)
        My.Computer.FileSystem.WriteAllText(TextBox3.Text, "//FILE CREATED BY SOUNDLISTCREATOR" & vbCrLf & """downloads.txt""{""downloads""{" & vbCrLf, False)
        My.Computer.FileSystem.WriteAllText(TextBox4.Text, vbCrLf & "//FILE CREATED BY SOUNDLISTCREATOR", False)

        ' GetFiles returns only the files directly in the folder, not those in subfolders.
        ' DoEvents keeps the window responsive during long runs.
        For Each item As String In My.Computer.FileSystem.GetFiles(TextBox1.Text)
            My.Application.DoEvents()
            Dim parts() As String = item.Split("\"c, "/"c)
            ' Example: "boom.mp3" gives ext ".mp3" and file "boom"; "readme" gives ext "".
            ext = IO.Path.GetExtension(parts(parts.Length - 1))
            file = IO.Path.GetFileNameWithoutExtension(parts(parts.Length - 1))
            If ext.ToLower = ".wav" Then
                ' This counts every wav, including deleted and ignored ones; counting_files counts
                ' only the entries written. Deleting is checked before ignoring.
                counting_wav = counting_wav + 1
                ' A failed delete is reported but still skips the entry.
                If CheckBox2.Checked = True Then
                    Try
                        My.Computer.FileSystem.DeleteFile(item)
                    Catch ex As Exception
                        MsgBox("And error occured while trying to delete " & item & "!")
                    End Try
                    Continue For 'wav=deleted=no need to add them to the soundlist :D
                ElseIf CheckBox1.Checked = True Then
                    Continue For 'wav=ignored
                End If
            ElseIf ext.ToLower = ".mp3" Then
                counting_mp3 = counting_mp3 + 1
            Else
                counting_others = counting_others + 1
            End If

            counting_files = counting_files + 1
            ' Example: "boom.mp3" with "admin_plugin/fun/" gives the soundlist line "boom"
            ' admin_plugin/fun/boom.mp3. The downloads line quotes the path as well, and the
            ' commandlist line binds "boom" to ma_play boom.
            soundlistEntry = """" & file & """ " & sounddirectory & file & ext 'for soundlist.txt entry
            downloadsEntry = """" & file & """ """ & sounddirectory & file & ext & """" ' for downloads.txt entry
            commandlistEntry = """" & file & """ C ma_play " & file & "; say ö" & file 'for commandlist.txt entry

            ' Each entry starts with a line break. This puts it on a new line even though the
            ' soundlist and commandlist headers end without one.
            My.Computer.FileSystem.WriteAllText(TextBox2.Text, vbCrLf & soundlistEntry, True)
            My.Computer.FileSystem.WriteAllText(TextBox3.Text, vbCrLf & downloadsEntry, True)
            My.Computer.FileSystem.WriteAllText(TextBox4.Text, vbCrLf & commandlistEntry, True)
        Next

        My.Computer.FileSystem.WriteAllText(TextBox2.Text, vbCrLf & "//END OF THE FILE", True)
        My.Computer.FileSystem.WriteAllText(TextBox3.Text, vbCrLf & "}}" & vbCrLf & "//END OF THE FILE", True)
        My.Computer.FileSystem.WriteAllText(TextBox4.Text, vbCrLf & vbCrLf & "//END OF THE FILE", True)
        ' counting_mp3 and counting_others start at Integer's default of 0.
        MsgBox("Success!" & vbCrLf & "All files: " & counting_files & vbCrLf & "mp3 files: " & counting_mp3 & vbCrLf & "wav files: " & counting_wav & vbCrLf & "other files: " & counting_others)
        ' Yes ends the process. No leaves the form open with its paths, ready for another run.
        If MsgBox("Programm is going to be closed!", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then
            End
        End If
    End Sub
End Class
