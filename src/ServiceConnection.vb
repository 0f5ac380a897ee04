' ServiceConnection: the link to the helper input service, which is not part of this program.
Public Class ServiceConnection

    ''' <summary>
    ''' Hands a mouse event to the helper input service. No such service is reached from this
    ''' program, so the answer is False and the caller injects the event itself.
    ''' </summary>
    Public Shared Function moveMouseService(ByVal flag As Long, ByVal x As Single, ByVal y As Single, ByVal z As Single, ByVal keyModifiers As String) As Boolean
        Return False
    End Function
End Class
