' clsServer: the TCP server the phone connects to (one phone at a time, one line a message), and its Bonjour registration.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class clsServer

    ' Raised on the reading thread for each line the phone sends.
    Public Event CommandReceived(ByVal command As String)

    ' True once the phone's CONNECT was accepted; cleared when it disconnects.
    Public accepted As Boolean

    Private listener As TcpListener
    Private client As TcpClient
    Private ReadOnly sendLock As New Object
    Private listeningPort As Integer
    Private bonjourRegistration As Object

    ''' <summary>
    ''' Listens on address and port, in place of any earlier listener; with useBonjour the server
    ''' is registered with the Bonjour service. A port outside 1-65535 throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Sub start(ByVal address As IPAddress, ByVal port As Integer, ByVal useBonjour As Boolean)
        stopServer()
        listeningPort = port
        ' Port 0 would listen on a port of the system's choosing, which no phone could find.
        If port < 1 Or port > 65535 Then Throw New ArgumentOutOfRangeException("port")
        listener = New TcpListener(address, port)
        listener.Start()
        Dim acceptThread As New Thread(AddressOf acceptClients)
        acceptThread.IsBackground = True
        acceptThread.Start(listener)
        setBonjour(useBonjour)
    End Sub

    Public Sub stopServer()
        setBonjour(False)
        If listener IsNot Nothing Then listener.Stop()
        listener = Nothing
        disconnect()
    End Sub

    Private Sub acceptClients(ByVal server As Object)
        Try
            Do
                Dim connection As TcpClient = DirectCast(server, TcpListener).AcceptTcpClient()
                ' A new connection replaces the old one.
                disconnect()
                client = connection
                Dim readThread As New Thread(AddressOf readMessages)
                readThread.IsBackground = True
                readThread.Start(connection)
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub readMessages(ByVal connection As Object)
        Try
            Dim reader As New StreamReader(DirectCast(connection, TcpClient).GetStream(), Encoding.UTF8)
            Dim line As String = reader.ReadLine()
            While line IsNot Nothing
                RaiseEvent CommandReceived(line)
                line = reader.ReadLine()
            End While
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
        ' The phone dropped its connection.
        If connection Is client Then disconnect()
    End Sub

    ''' <summary>
    ''' Sends data as one line to the phone, followed by fileData where given; from any thread.
    ''' </summary>
    Public Sub send(ByVal data As String, Optional ByVal fileData() As Byte = Nothing)
        Dim connection As TcpClient = client
        If connection Is Nothing Then Exit Sub
        SyncLock sendLock
            Try
                Dim stream As NetworkStream = connection.GetStream()
                Dim line() As Byte = Encoding.UTF8.GetBytes(data & Chr(10))
                stream.Write(line, 0, line.Length)
                If fileData IsNot Nothing Then stream.Write(fileData, 0, fileData.Length)
            Catch ex As IOException
            Catch ex As ObjectDisposedException
            Catch ex As InvalidOperationException
            End Try
        End SyncLock
    End Sub

    Public Function isConnected() As Boolean
        Return accepted AndAlso client IsNot Nothing
    End Function

    Public Sub disconnect()
        accepted = False
        Dim connection As TcpClient = client
        client = Nothing
        If connection IsNot Nothing Then connection.Close()
    End Sub

    ''' <summary>
    ''' Registers the server (the computer's name, _airmouse._tcp, the port) with the Bonjour
    ''' service, or stops the registration. Where no Bonjour service is installed it does nothing.
    ''' </summary>
    Public Sub setBonjour(ByVal enabled As Boolean)
        If bonjourRegistration IsNot Nothing Then bonjourRegistration.Stop()
        bonjourRegistration = Nothing
        If Not enabled Or listener Is Nothing Then Exit Sub
        Try
            Dim bonjour As Object = CreateObject("Bonjour.DNSSDService")
            bonjourRegistration = bonjour.Register(0, 0, Environment.MachineName, "_airmouse._tcp", Nothing, Nothing, listeningPort, Nothing, Nothing)
        Catch ex As Exception
            ' No Bonjour service: the server runs without it.
        End Try
    End Sub
End Class
