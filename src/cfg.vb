''' <summary>
''' Reads a text file line by line, storing lines containing "mani_" as commands and lines
''' containing "//" as descriptions for the current slot, then shows slots 10 through 50 in message
''' boxes.
''' </summary>
Public Class cfg

    Dim command(1000) As String
    Dim descri(1000) As String
    Dim cmd As Boolean = False
    Dim slot As Integer = 0
    Dim data As String
    Dim line() As String

    Sub GetCommands(ByVal file As String, ByVal prefixCMD As String, ByVal prefixDESCR As String)
        data = My.Computer.FileSystem.ReadAllText(file)
        line = data.Split(vbNewLine)

        For i = 0 To line.Length - 1

            If line(i).IndexOf("/") = 0 Then
                MsgBox("kommentar")
            End If
            If line(i).Contains("//") Then
                If line(i).Length < 3 Then Continue For
                ' cmd is set by the latest command line, so the first comment line after it starts
                ' a new description and later ones are appended with a line break.
                If cmd = True Then
                    cmd = False
                    descri(slot) = line(i)
                Else
                    descri(slot) += vbNewLine & line(i)
                End If
            End If
            If line(i).Contains("mani_") Then
                cmd = True
                command(slot) = line(i)
                slot += 1
            End If
        Next

        ' Shows one message box per slot, 41 in all.
        For i = 10 To 50
            MsgBox("Description: " & descri(i) & vbNewLine & vbNewLine & "Command: " & command(i))
        Next

    End Sub

End Class
