''' <summary>
''' Drives the soundlist creator Form1 from the main window inside a temporary game folder. Answers
''' handles its message boxes and folder dialogs, and the tests check both the texts shown and the
''' list files written.
''' </summary>
Public Class SoundlistTests
    Inherits UiTest

    <Fact>
    Public Sub MainWindowOpensTheSoundlistCreatorAndTheWizard()
        MainWindow.Button1.PerformClick()
        Assert.True(Opened(Of Form1)().Visible)
        MainWindow.Button2.PerformClick()
        Assert.True(Opened(Of Dialog1)().Visible)
    End Sub

    <Fact>
    Public Sub SoundFolderFillsTheListPathsAndCreateFilesWritesTheLists()
        Dim lists As String = IO.Path.Combine(Game, "cfg", "mani_admin_plugin")
        Directory.CreateDirectory(lists)
        Dim wav As String = Make("sound/admin_plugin/bang.wav")
        Make("sound/admin_plugin/boom.mp3")
        Make("sound/admin_plugin/big.boom.mp3")
        Make("sound/admin_plugin/readme")
        MainWindow.Button1.PerformClick()
        Dim creator As Form1 = Opened(Of Form1)()

        ' A folder above sound\admin_plugin is refused with a message and leaves TextBox1 empty.
        creator.FolderBrowserDialog1.SelectedPath = IO.Path.Combine(Game, "sound")
        Using answers As New Answers()
            creator.Path1.PerformClick()
            Assert.StartsWith("Your Sounds-Directory must be in", answers.Texts.Single())
        End Using
        Assert.Equal("", creator.TextBox1.Text)

        ' Picking the sound folder itself fills the three list paths under cfg\mani_admin_plugin.
        ' Backslashes are turned into slashes before comparing, so the check holds with either
        ' separator.
        creator.FolderBrowserDialog1.SelectedPath = IO.Path.Combine(Game, "sound", "admin_plugin")
        Using New Answers()
            creator.Path1.PerformClick()
        End Using
        Assert.Equal(IO.Path.Combine(lists, "Soundlist.txt"), creator.TextBox2.Text.Replace("\", "/"))
        Assert.Equal(IO.Path.Combine(lists, "Downloads.txt"), creator.TextBox3.Text.Replace("\", "/"))
        Assert.Equal(IO.Path.Combine(lists, "Commandlist.txt"), creator.TextBox4.Text.Replace("\", "/"))

        Using answers As New Answers()
            creator.Button1.PerformClick()
            Assert.StartsWith("Success!", answers.Texts(0))
        End Using
        ' Each name is the file name minus its last extension. For example, big.boom.mp3 gives
        ' "big.boom", and readme, which has no extension, is still listed.
        Dim soundlist As String() = File.ReadAllLines(creator.TextBox2.Text)
        Assert.Contains("""boom"" admin_plugin/boom.mp3", soundlist)
        Assert.Contains("""bang"" admin_plugin/bang.wav", soundlist)
        Assert.Contains("""big.boom"" admin_plugin/big.boom.mp3", soundlist)
        Assert.Contains("""readme"" admin_plugin/readme", soundlist)
        Assert.Contains("""boom"" ""admin_plugin/boom.mp3""", File.ReadAllLines(creator.TextBox3.Text))
        Assert.Contains("""bang"" C ma_play bang; say öbang", File.ReadAllLines(creator.TextBox4.Text))

        ' With CheckBox1 set, the .wav file is left out of the soundlist but stays on disk. Adding
        ' CheckBox2 also deletes it, while .mp3 entries remain listed.
        creator.CheckBox1.Checked = True
        Using New Answers()
            creator.Button1.PerformClick()
        End Using
        Assert.DoesNotContain("""bang"" admin_plugin/bang.wav", File.ReadAllLines(creator.TextBox2.Text))
        Assert.True(File.Exists(wav))

        creator.CheckBox2.Checked = True
        Using New Answers()
            creator.Button1.PerformClick()
        End Using
        Assert.Contains("""boom"" admin_plugin/boom.mp3", File.ReadAllLines(creator.TextBox2.Text))
        Assert.False(File.Exists(wav))
    End Sub

    <Fact>
    Public Sub CreateFilesWithoutCommandlistPathWritesNothing()
        ' TextBox4 stays empty, so Create Files must refuse with a message and write none of the
        ' lists into the game folder.
        Make("sound/admin_plugin/boom.mp3")
        MainWindow.Button1.PerformClick()
        Dim creator As Form1 = Opened(Of Form1)()
        creator.TextBox1.Text = IO.Path.Combine(Game, "sound", "admin_plugin")
        creator.TextBox2.Text = IO.Path.Combine(Game, "soundlist.txt")
        creator.TextBox3.Text = IO.Path.Combine(Game, "downloads.txt")
        Using answers As New Answers()
            creator.Button1.PerformClick()
            Assert.Equal("Enter pathes first!", answers.Texts.Single())
        End Using
        Assert.Empty(Directory.GetFiles(Game))
    End Sub
End Class
