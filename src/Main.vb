''' <summary>
''' Holds the game folder that Dialog1 picks, with a trailing backslash; Dialog2, Dialog3 and
''' CustomData read it.
''' </summary>
Public Module Main
    Public path As String = ""
End Module
