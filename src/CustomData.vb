' Manages sound files under the game folder held in Main.path. It fills Dialog7's two list boxes
' with the file names from the download and install folders, moves or copies files between
' folders, and plays a sound in Dialog7's media player. It also rebuilds three plugin config text
' files from the top-level files of the sound folder. Every path is built by joining strings onto
' path, so path and the folder fields must end with a backslash.
Imports System.IO
Public Class CustomData
    ''' <summary>
    ''' Copied from Main.path when the instance is created, so a later assignment to Main.path
    ''' (Dialog1 sets it after a folder is picked) does not reach an instance that already exists.
    ''' </summary>
    Private path As String = Main.path
    ''' <summary>
    ''' InstallDir and DownloadDir are relative to path and are joined to a file name with no
    ''' separator, so each must end with a backslash for the name to land inside the folder.
    ''' </summary>
    Public InstallDir As String
    Public DownloadDir As String
    Public Sub init()
        If My.Computer.FileSystem.DirectoryExists(path & "SetUpFiles\sounds") = False Then
            My.Computer.FileSystem.CreateDirectory(path & "SetUpFiles\sounds")
        End If
    End Sub
    Public Sub SearchFilesDownload()
        ' Clearing first makes repeated calls rebuild the list instead of adding duplicates; only
        ' bare file names are shown, not full paths.
        Dialog7.Down.Items.Clear()
        For Each File As String In My.Computer.FileSystem.GetFiles(path & DownloadDir)
            Dialog7.Down.Items.Add(GetName(File))
        Next
    End Sub
    Public Sub SearchFilesInstalled()
        Dialog7.Install.Items.Clear()
        For Each File As String In My.Computer.FileSystem.GetFiles(path & InstallDir)
            Dialog7.Install.Items.Add(GetName(File))
        Next
    End Sub
    ''' <summary>
    ''' When a file with the same name is already in the download folder, the incoming file is
    ''' deleted and the existing one is kept; otherwise the file is moved there under its own name.
    ''' </summary>
    Public Sub MoveToDownloaded(ByVal file As String)
        If My.Computer.FileSystem.FileExists(path & DownloadDir & GetName(file)) = True Then
            My.Computer.FileSystem.DeleteFile(file)
        Else
            My.Computer.FileSystem.MoveFile(file, path & DownloadDir & GetName(file))
        End If
    End Sub
    Public Sub MoveToInstalled(ByVal file As String)

        ' Same rule as MoveToDownloaded, applied to the install folder: an existing file wins and
        ' the source is removed.
        If My.Computer.FileSystem.FileExists(path & InstallDir & GetName(file)) = True Then
            My.Computer.FileSystem.DeleteFile(file)
        Else
            My.Computer.FileSystem.MoveFile(file, path & InstallDir & GetName(file))
        End If

    End Sub
    ''' <summary>
    ''' Returns the text after the last backslash or slash, e.g. "C:\snd\boom.wav" gives "boom.wav";
    ''' a path ending in a separator gives "".
    ''' </summary>
    Public Function GetName(ByVal location As String) As String
        Dim parts As String() = location.Split("\"c, "/"c)
        Return parts(parts.Length - 1)
    End Function
    ''' <summary>
    ''' Splits on dots and counts parts from the end: for "a.b.wav", number 1 gives "wav" and 2
    ''' gives "b"; a number of 0 or larger than the part count indexes outside the array and throws.
    ''' </summary>
    Public Function GetExtention(ByVal name As String, ByVal number As Integer) As String
        Dim parts As String() = name.Split(".")
        Return parts(parts.Length - number)
    End Function
    Public Sub SearchInstallFiles(ByVal SourceDir As String, ByVal TargetDir As String, ByVal ext1 As String, ByVal ext2 As String, ByVal SubDirectories As Boolean)
        Dim type As FileIO.SearchOption = FileIO.SearchOption.SearchTopLevelOnly
        If SubDirectories = True Then
            type = FileIO.SearchOption.SearchAllSubDirectories
        End If
        For Each File As String In My.Computer.FileSystem.GetFiles(SourceDir, type)
            ' The lower-cased full path is compared against ext1 and ext2 as given, so the
            ' extensions must be passed in lower case; TargetDir must end with a backslash because
            ' the name is appended directly.
            If File.ToLower.EndsWith(ext1) Or File.ToLower.EndsWith(ext2) Then
                ' A file of the same name already in the target is overwritten.
                My.Computer.FileSystem.CopyFile(File, TargetDir + GetName(File), True)
            End If
        Next
    End Sub

    Public Sub PlaySound(ByVal Sound As String)
        With Dialog7.AxWindowsMediaPlayer1
            .URL = Sound
            .Ctlcontrols.play()
        End With
        ' DoEvents lets the form process pending messages so the player can update before control
        ' returns.
        My.Application.DoEvents()
    End Sub
    Public Sub CreateSoundlist()
        Dim SoundPath As String = path & "sound\admin_plugin\"
        Dim SoundlistPath As String = path & "cfg\mani_admin_plugin\soundlist.txt"
        Dim DownloadsPath As String = path & "cfg\mani_admin_plugin\downloads.txt"
        Dim CommandlistPath As String = path & "cfg\mani_admin_plugin\commandlist.txt"

        Dim mp3ext As String = ".mp3" 'Don't change this
        Dim wavext As String = ".wav" 'Don't change this

        Dim SoundLocation As String = "admin_plugin/"
        Dim SoundName As String = ""

        Dim files As Integer = 0

        Dim mp3 As Integer = 0
        Dim wav As Integer = 0
        Dim others As Integer = 0

        ' These three writes with append set to False replace the old files; every later write
        ' appends, so the headers must come first and the footers last. The downloads header opens
        ' two braces that the final "}}" closes.
        My.Computer.FileSystem.WriteAllText(SoundlistPath, "//---------------------------------" & vbNewLine, False)
        My.Computer.FileSystem.WriteAllText(DownloadsPath, "//---------------------------------" & vbNewLine & """downloads.txt""{""downloads""{" & vbNewLine, False)
        My.Computer.FileSystem.WriteAllText(CommandlistPath, vbNewLine & "//-----------------------------------", False)

        ' Top level only; a name without a dot gets an empty extension.
        For Each Song As String In My.Computer.FileSystem.GetFiles(SoundPath, FileIO.SearchOption.SearchTopLevelOnly)
            ' Keeps the window responsive while a large folder is processed.
            My.Application.DoEvents()
            SoundName = GetName(Song)
            Dim SoundExt As String = IO.Path.GetExtension(SoundName)
            SoundName = IO.Path.GetFileNameWithoutExtension(SoundName)
            ' Extension tests ignore case, so "BOOM.WAV" counts as wav; any other extension, or
            ' none, counts as other, and those files still get entries in all three files.
            If SoundExt.ToLower = wavext Then
                wav += 1
            ElseIf SoundExt.ToLower = mp3ext Then
                mp3 += 1
            Else
                others += 1
            End If
            files += 1

            ' For "boom.wav" this gives "boom" followed by the path relative to the sound folder,
            ' admin_plugin/boom.wav.
            Dim SoundListEntry As String = """" & SoundName & """ " & SoundLocation & SoundName & SoundExt
            ' For "boom.wav" this gives "boom" "admin_plugin/boom.wav", with both parts quoted.
            Dim DownloadsListEntry As String = """" & SoundName & """ """ & SoundLocation & SoundName & SoundExt & """"
            ' Binds the quoted name to ma_play with the bare name, then to a say command whose
            ' text is a fixed character followed by the name.
            Dim CommandlistEntry As String = """" & SoundName & """ C ma_play " & SoundName & "; say ö" & SoundName

            My.Computer.FileSystem.WriteAllText(SoundlistPath, vbNewLine & SoundListEntry, True)
            My.Computer.FileSystem.WriteAllText(DownloadsPath, vbNewLine & DownloadsListEntry, True)
            My.Computer.FileSystem.WriteAllText(CommandlistPath, vbNewLine & CommandlistEntry, True)
        Next
        My.Computer.FileSystem.WriteAllText(SoundlistPath, vbNewLine & "//END OF THE FILE", True)
        My.Computer.FileSystem.WriteAllText(DownloadsPath, vbNewLine & "}}" & vbNewLine & "//END OF THE FILE", True)
        My.Computer.FileSystem.WriteAllText(CommandlistPath, vbNewLine & vbNewLine & "//END OF THE FILE", True)
        ' files always equals mp3 + wav + others, since every file goes to exactly one of those
        ' counts.
        MsgBox("Soundlist has been Created!" & vbNewLine & "All files: " & files & vbNewLine & "mp3 files: " & mp3 & vbNewLine & "wav files: " & wav & vbNewLine & "other files: " & others)
    End Sub
End Class
