' Stand-in for Windows Media Player (WMPlayer.OCX), which this machine lacks, as it lacks a sound device: CreateObject
' finds this class by its ProgId, and it writes on the console what it plays and when it stops.
<Runtime.InteropServices.ProgId("WMPlayer.OCX")>
Public Class WindowsMediaPlayer
    Public Property URL As String
    Public ReadOnly Property controls As PlayerControls

    Public Sub New()
        controls = New PlayerControls(Me)
    End Sub
End Class

Public Class PlayerControls
    Private ReadOnly player As WindowsMediaPlayer

    Friend Sub New(player As WindowsMediaPlayer)
        Me.player = player
    End Sub

    Public Sub play()
        Console.WriteLine("WMPlayer.OCX: play " & player.URL)
    End Sub

    Public Sub [stop]()
        Console.WriteLine("WMPlayer.OCX: stop " & player.URL)
    End Sub
End Class
