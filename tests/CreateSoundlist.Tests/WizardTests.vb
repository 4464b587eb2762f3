
''' <summary>
''' Walks the set-up wizard through Dialog1, Dialog2, Dialog3 and Dialog7 with button clicks inside
''' a fresh temporary game folder. Answers replies to each message box, and the tests check both the
''' texts shown and the files left on disk. The download test starts ConfigServer.exe under mono on
''' a free loopback port and makes it WebRequest's default proxy, so the request for server.cfg is
''' answered locally. Its Finally block restores the proxy and kills the process. The Dialog7 tests
''' move sound files between SetUpFiles\sounds and sound\admin_plugin.
''' </summary>
Public Class WizardTests
    Inherits UiTest

    <Fact>
    Public Sub Dialog1AcceptsOnlyAFolderOfTheChosenGame()
        MainWindow.Button2.PerformClick()
        Dim first As Dialog1 = Opened(Of Dialog1)()
        ' With index 3 chosen, the "cstrike" folder is rejected with a message and OK stays
        ' disabled. Index 0, Counterstrike Source, is then accepted.
        first.ComboBox1.SelectedIndex = 3
        first.FolderBrowserDialog1.SelectedPath = Game
        Using answers As New Answers()
            first.Button1.PerformClick()
            Assert.StartsWith("Path is not correct!", answers.Texts.Single())
        End Using
        Assert.False(first.OK_Button.Enabled)

        first.ComboBox1.SelectedIndex = 0
        Using New Answers()
            first.Button1.PerformClick()
        End Using
        first.OK_Button.PerformClick()
        ' Main.path receives the chosen folder plus a trailing backslash, and OK swaps Dialog1 for
        ' Dialog2 by hiding it rather than closing it.
        Assert.Equal(Game & "\", Main.path)
        Assert.True(Opened(Of Dialog2)().Visible)
        Assert.False(first.Visible)
    End Sub

    <Fact>
    Public Sub Dialog2UpdatesTheMapcycleAndNeedsServerCfgToGoOn()
        ' Only .bsp files count as maps, so de_dust.nav must not appear in either list. The order
        ' of the lines is not checked.
        Make("maps/de_dust.bsp")
        Make("maps/cs_office.bsp")
        Make("maps/de_dust.nav")
        Dim second As Dialog2 = ToDialog2()
        Using New Answers()
            second.Button2.PerformClick()
        End Using
        Assert.Equal({"cs_office.bsp", "de_dust.bsp"}, File.ReadAllLines(IO.Path.Combine(Game, "mapcycle.txt")).OrderBy(Function(map) map))
        Assert.Equal({"cs_office.bsp", "de_dust.bsp"}, File.ReadAllLines(IO.Path.Combine(Game, "maplist.txt")).OrderBy(Function(map) map))

        ' Without cfg\server.cfg, OK shows a message and Dialog2 stays open.
        Using answers As New Answers()
            second.OK_Button.PerformClick()
            Assert.Equal("You have to have a basic server configuration file!", answers.Texts.Single())
        End Using
        Assert.True(second.Visible)
    End Sub

    <Fact>
    Public Sub Dialog2DownloadsServerCfgFromTheConfigServerThroughTheProxy()
        ' Binding to port 0 lets the system pick a free port, which is then released so the server
        ' process can take it.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim server As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfigServer.exe")
        Dim info As New ProcessStartInfo("mono", """" & server & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
        ' Requests made through WebRequest's default proxy now go to this port, and the server
        ' answers each one from the path of the full address it receives.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim stand As Process = Nothing
        Try
            Dim serverCfg As String = Make("cfg/server.cfg", "hostname mine")
            Dim second As Dialog2 = ToDialog2()
            Using answers As New Answers(DialogResult.Yes)
                second.Button1.PerformClick()
                ' Nothing listens on the port yet, so even with Yes as the answer the download
                ' fails with a message and server.cfg keeps its content.
                Assert.Equal("An error occurred while downloading server.cfg!", answers.Texts.Last())
            End Using
            Assert.Equal("hostname mine", File.ReadAllText(serverCfg))

            stand = Process.Start(info)
            ' The server prints one line once it is listening, and reading that line waits until
            ' requests can be served.
            stand.StandardOutput.ReadLine()
            ' With No as the answer, server.cfg is left as it was even though the download could
            ' now succeed.
            Using New Answers(DialogResult.No)
                second.Button1.PerformClick()
            End Using
            Assert.Equal("hostname mine", File.ReadAllText(serverCfg))

            Using New Answers(DialogResult.Yes)
                second.Button1.PerformClick()
            End Using
            ' With Yes, server.cfg is replaced by the file the server keeps under
            ' content\server\css_serverconfig.cfg.
            Assert.Equal(File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "content", "server", "css_serverconfig.cfg")), File.ReadAllText(serverCfg))
        Finally
            ' The proxy is restored in Finally so that later tests in the same process are not
            ' routed to this port.
            WebRequest.DefaultWebProxy = proxy
            If stand IsNot Nothing Then stand.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub Dialog3ListsThePluginCommandsAndGoesOnToDialog7()
        ' sound\admin_plugin is created because Dialog3's OK opens Dialog7, whose load searches
        ' that folder.
        Make("cfg/server.cfg")
        Directory.CreateDirectory(IO.Path.Combine(Game, "sound", "admin_plugin"))
        ToDialog2().OK_Button.PerformClick()
        Dim third As Dialog3 = Opened(Of Dialog3)()
        Using answers As New Answers()
            third.Button1.PerformClick()
            Assert.StartsWith("You have to have the plugin's configuration file", answers.Texts.Single())
        End Using

        ' Writes twelve settings, mani_command0 to mani_command11, each after two "//" comment
        ' lines and joined with CRLF. The check needs the text shown for entry 10 to hold both its
        ' comment lines and its setting.
        Make("cfg/mani_server.cfg", String.Join(vbCrLf, Enumerable.Range(0, 12).Select(Function(i) "// says " & i & vbCrLf & "// and " & i & vbCrLf & "mani_command" & i & " 1")))
        Using answers As New Answers()
            third.Button1.PerformClick()
            Assert.Contains(answers.Texts, Function(text) text.Contains("// says 10") AndAlso text.Contains("// and 10") AndAlso text.Contains("mani_command10 1"))
        End Using

        ' OK opens Dialog7 and hides Dialog3 instead of closing it.
        third.OK_Button.PerformClick()
        Assert.True(Opened(Of Dialog7)().Visible)
        Assert.False(third.Visible)
    End Sub

    <Fact>
    Public Sub Dialog7AddsInstallsAndRemovesSounds()
        Make("cfg/server.cfg")
        Directory.CreateDirectory(IO.Path.Combine(Game, "sound", "admin_plugin"))
        ' The source folder sits beside the game folder, inside the temporary directory that
        ' Dispose deletes.
        Dim source As String = IO.Path.Combine(IO.Path.GetDirectoryName(Game), "new")
        Directory.CreateDirectory(IO.Path.Combine(source, "more"))
        File.WriteAllText(IO.Path.Combine(source, "boom.mp3"), "")
        File.WriteAllText(IO.Path.Combine(source, "more", "bang.wav"), "")
        File.WriteAllText(IO.Path.Combine(source, "more", "boom.mp3"), "")
        File.WriteAllText(IO.Path.Combine(source, "readme.txt"), "")
        Dim sounds As Dialog7 = ToDialog7()

        sounds.FolderBrowserDialog1.SelectedPath = source
        Using New Answers()
            sounds.Button1.PerformClick()
        End Using
        ' Subfolders are searched, boom.mp3 found twice is listed only once, and readme.txt is
        ' skipped.
        Assert.Equal({"bang.wav", "boom.mp3"}, sounds.Down.Items.Cast(Of String)().OrderBy(Function(name) name))
        Assert.True(File.Exists(IO.Path.Combine(Game, "SetUpFiles", "sounds", "bang.wav")))

        ' Installing moves the file out of Down, into Install, and onto disk under
        ' sound\admin_plugin.
        sounds.Down.SelectedItem = "boom.mp3"
        sounds.Button2.PerformClick()
        Assert.Equal({"bang.wav"}, sounds.Down.Items.Cast(Of String)())
        Assert.Equal({"boom.mp3"}, sounds.Install.Items.Cast(Of String)())
        Assert.True(File.Exists(IO.Path.Combine(Game, "sound", "admin_plugin", "boom.mp3")))

        ' Moving it back leaves Install empty and brings the staged count back to two.
        sounds.Install.SelectedItem = "boom.mp3"
        sounds.Button3.PerformClick()
        Assert.Empty(sounds.Install.Items)
        Assert.Equal(2, sounds.Down.Items.Count)
    End Sub

    <Fact>
    Public Sub Dialog7CreatesTheSoundlistAndPlaysASound()
        Make("cfg/server.cfg")
        Directory.CreateDirectory(IO.Path.Combine(Game, "cfg", "mani_admin_plugin"))
        Make("sound/admin_plugin/boom.mp3")
        Make("sound/admin_plugin/big.boom.mp3")
        Dim sounds As Dialog7 = ToDialog7()

        ' Button4 writes soundlist.txt, downloads.txt and commandlist.txt into
        ' cfg\mani_admin_plugin, in the same formats Form1 writes.
        Using answers As New Answers()
            sounds.Button4.PerformClick()
            Assert.StartsWith("Soundlist has been Created!", answers.Texts.Single())
        End Using
        Dim lists As String = IO.Path.Combine(Game, "cfg", "mani_admin_plugin")
        Assert.Contains("""big.boom"" admin_plugin/big.boom.mp3", File.ReadAllLines(IO.Path.Combine(lists, "soundlist.txt")))
        Assert.Contains("""boom"" ""admin_plugin/boom.mp3""", File.ReadAllLines(IO.Path.Combine(lists, "downloads.txt")))
        Assert.Contains("""boom"" C ma_play boom; say öboom", File.ReadAllLines(IO.Path.Combine(lists, "commandlist.txt")))

        sounds.Install.SelectedIndex = 0
        ' OnDoubleClick is protected, so it is invoked by reflection to raise DoubleClick on the
        ' Install list.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sounds.Install, {EventArgs.Empty})
        ' The player's URL is built from Main.path, the installed folder and the selected name.
        Assert.Equal(Game & "\sound\admin_plugin\" & sounds.Install.Items(0), sounds.AxWindowsMediaPlayer1.URL)
    End Sub
End Class
