' Stand-in for iTunes' automation object (ProgId iTunes.Application): only PlayerState, Play and Pause.
' Like the one running iTunes, every object shares one player; it starts stopped, or playing where ITUNES_PLAYING is 1.
Imports System.Runtime.InteropServices

<ProgId("iTunes.Application")> _
Public Class iTunesApplication
    Private Shared playing As Boolean = (Environment.GetEnvironmentVariable("ITUNES_PLAYING") = "1")

    ' 1 is playing, 0 stopped.
    Public ReadOnly Property PlayerState() As Integer
        Get
            Return If(playing, 1, 0)
        End Get
    End Property

    Public Sub Play()
        playing = True
        Console.WriteLine("iTunes: play")
    End Sub

    Public Sub Pause()
        playing = False
        Console.WriteLine("iTunes: pause")
    End Sub
End Class
