''' <summary>
''' Setup dialog that asks for a game type and its folder, then stores that folder with a trailing
''' backslash in Main.path for the rest of the program. Choosing a game in ComboBox1 clears any
''' chosen path and enables the browse button. Browsing checks that the selected folder ends with
''' the game's folder name and, if so, enables OK. OK then opens Dialog2 and hides this dialog
''' rather than closing it.
''' </summary>
Public Class Dialog1
    Dim gameType As String = ""
    Dim gamePath As String = ""
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If gamePath = "" Then
            MsgBox("Enter a path first!")
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Dialog2.Show()
            Me.Visible = False
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.ShowDialog()
        gamePath = FolderBrowserDialog1.SelectedPath
        ' For example, with gameType "tf", a path ending in "\YourNick\tf" passes; the check is a
        ' plain text suffix match on the selected path.
        If gamePath.EndsWith(gameType) = True Then
            TextBox1.Text = gamePath
        Else
            MsgBox("Path is not correct! Make sure your path is: ""C:\AnyProgrammPath\STEAM\Steamapps\YourNick\" & gameType & """")
            Exit Sub
        End If
        ' The trailing backslash lets CustomData append relative names directly to Main.path.
        gamePath = gamePath & "\"
        Main.path = gamePath
        OK_Button.Enabled = True
    End Sub

    ''' <summary>
    ''' Clearing the path and Main.path forces the user to browse again for the newly chosen game.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox1.Text = ""
        gamePath = ""
        Main.path = ""
        gameType = getGameType(ComboBox1.SelectedIndex)
        Label2.Text = "Please enter your " & gameType & " path!"
        Button1.Enabled = True
    End Sub
    ''' <summary>
    ''' The index order must match the order of the items in ComboBox1; -1 or any other unlisted
    ''' index falls back to "cstrike".
    ''' </summary>
    Public Function getGameType(ByVal Index As Integer) As String
        Select Case Index
            Case 0
                Return "cstrike"
            Case 1
                Return "dod"
            Case 2
                Return "hl2mp"
            Case 3
                Return "tf"
            Case Else
                Return "cstrike"
        End Select
    End Function

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = ""
    End Sub
End Class
