' MediaController: pauses and resumes the media player in front (iTunes, through its COM object).
Module MediaController

    Private Function getPlayer() As Object
        Return CreateObject("iTunes.Application")
    End Function

    Public Function isAppSupported(ByVal appName As String) As Boolean
        Return LCase(appName) = "itunes"
    End Function

    Public Function isMediaPlaying(ByVal appName As String) As Boolean
        ' PlayerState 1 is playing.
        Return isAppSupported(appName) AndAlso getPlayer().PlayerState = 1
    End Function

    Public Sub pauseMedia(ByVal appName As String)
        If isAppSupported(appName) Then getPlayer().Pause()
    End Sub

    Public Sub playMedia(ByVal appName As String)
        If isAppSupported(appName) Then getPlayer().Play()
    End Sub
End Module
