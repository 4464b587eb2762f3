<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers each message box and folder dialog that the program opens while it is alive, and keeps
''' the text of each message box. A folder dialog is answered OK and keeps the path set before.
''' </summary>
Friend Class Answers
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly reply As DialogResult
    Private ReadOnly timer As New Timer With {.Interval = 20}

    Public Sub New(Optional ByVal reply As DialogResult = DialogResult.No)
        Me.reply = reply
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Modal OrElse Not box.Visible Then Continue For
            Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text Is Nothing Then
                box.DialogResult = DialogResult.OK
            ElseIf box.DialogResult = DialogResult.None Then
                Texts.Add(text.GetValue(box))
                box.DialogResult = reply
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

''' <summary>
''' Gives each test a game folder "cstrike" in a new temp directory and the program's main window;
''' closes every form and removes the folder when the test ends.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected ReadOnly Game As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "cstrike")
    Protected ReadOnly MainWindow As New Form3

    Protected Sub New()
        Directory.CreateDirectory(Game)
        MainWindow.Show()
    End Sub

    Protected Function Make(ByVal relative As String, Optional ByVal content As String = "") As String
        Dim file As String = IO.Path.Combine(Game, relative)
        Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, content)
        Return file
    End Function

    Protected Shared Function Opened(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Picks Counterstrike Source and the game folder in Dialog1 and goes on to Dialog2.</summary>
    Protected Function ToDialog2() As Dialog2
        MainWindow.Button2.PerformClick()
        Dim first As Dialog1 = Opened(Of Dialog1)()
        first.ComboBox1.SelectedIndex = 0
        first.FolderBrowserDialog1.SelectedPath = Game
        Using New Answers()
            first.Button1.PerformClick()
        End Using
        first.OK_Button.PerformClick()
        Return Opened(Of Dialog2)()
    End Function

    ''' <summary>Goes on from Dialog2 through Dialog3 to Dialog7; needs cfg\server.cfg.</summary>
    Protected Function ToDialog7() As Dialog7
        ToDialog2().OK_Button.PerformClick()
        Opened(Of Dialog3)().OK_Button.PerformClick()
        Return Opened(Of Dialog7)()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Close()
            form.Dispose()
        Next
        Directory.Delete(IO.Path.GetDirectoryName(Game), True)
    End Sub
End Class
