' Stand-in for the Windows Media Player ActiveX control, which can't be had without COM. It plays
' nothing: it only shows which file it was told to play.
Public Class AxWindowsMediaPlayer
    Inherits System.Windows.Forms.Label

    Public Property URL As String = ""
    Public ReadOnly Property Ctlcontrols As PlayerControls

    Public Sub New()
        Ctlcontrols = New PlayerControls(Me)
    End Sub

    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Public Sub New(ByVal player As AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.Text = "Playing: " & player.URL
        End Sub
    End Class
End Class
