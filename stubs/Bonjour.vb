' Stand-in for the Bonjour service's COM object (ProgId Bonjour.DNSSDService): it prints each registration and each stop.
Imports System.Runtime.InteropServices

<ProgId("Bonjour.DNSSDService")> _
Public Class DNSSDService
    Private registration As String

    Public Function Register(ByVal flags As Integer, ByVal ifIndex As Integer, ByVal serviceName As String, ByVal regType As String, ByVal domain As String, ByVal host As String, ByVal port As Integer, ByVal txtRecord As Object, ByVal eventManager As Object) As DNSSDService
        Dim service As New DNSSDService
        service.registration = serviceName & " " & regType & " " & port
        Console.WriteLine("Bonjour: registered " & service.registration)
        Return service
    End Function

    Public Sub [Stop]()
        Console.WriteLine("Bonjour: stopped " & registration)
    End Sub
End Class
