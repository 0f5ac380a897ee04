' clsProcessMonitor: follows the foreground program, reports each change, and starts programs or brings them to the front.
Public Class clsProcessMonitor

    Public Event applicationChanged(ByVal appName As String, ByVal appDescription As String, ByVal appPID As String, ByVal appPath As String)

    Private WithEvents pollingTimer As New System.Windows.Forms.Timer With {.Interval = 500}
    Private lastProcessId As Integer

    ''' <summary>
    ''' Polls twice a second; the first poll after a start always reports.
    ''' </summary>
    Public Sub startApplicationPolling()
        lastProcessId = -1
        pollingTimer.Enabled = True
    End Sub

    Public Sub stopApplicationPolling()
        pollingTimer.Enabled = False
    End Sub

    Private Sub pollingTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pollingTimer.Tick
        checkForegroundApplication()
    End Sub

    ''' <summary>
    ''' Raises applicationChanged when the foreground window belongs to another process than at the
    ''' last check.
    ''' </summary>
    Public Sub checkForegroundApplication()
        Dim processId As Integer = getForegroundProcessId()
        If processId = lastProcessId Then Exit Sub
        lastProcessId = processId

        Dim description As String = ""
        Dim path As String = ""
        Dim name As String = getProcessName(processId, description, path)
        RaiseEvent applicationChanged(name, description, CStr(processId), path)
    End Sub

    Private Function getForegroundProcessId() As Integer
        Dim processId As Integer
        GetWindowThreadProcessId(GetForegroundWindow(), processId)
        Return processId
    End Function

    ''' <summary>
    ''' The process's name without ".exe"; description is its file description (the name where
    ''' that is empty) and path its file. "" where the process cannot be read.
    ''' </summary>
    Private Function getProcessName(ByVal processId As Integer, ByRef description As String, ByRef path As String) As String
        Dim name As String
        Try
            Dim running As Process = Process.GetProcessById(processId)
            name = running.ProcessName
            description = name
            path = running.MainModule.FileName
            If running.MainModule.FileVersionInfo.FileDescription <> "" Then
                description = running.MainModule.FileVersionInfo.FileDescription
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return name
    End Function

    Public Function GetForegroundProcessName(ByRef description As String, ByRef path As String) As String
        Return getProcessName(getForegroundProcessId(), description, path)
    End Function

    ''' <summary>
    ''' Brings a running instance of the program to the front, else starts it; with alwaysStart a
    ''' new instance is started in any case.
    ''' </summary>
    Public Sub runProgram(ByVal path As String, ByVal alwaysStart As Boolean)
        If Not alwaysStart Then
            For Each running As Process In Process.GetProcessesByName(GetFileNameFromPath(path, True))
                If IsIconic(running.MainWindowHandle) Then ShowWindow(running.MainWindowHandle, SW_RESTORE)
                SetForegroundWindow(running.MainWindowHandle)
                Exit Sub
            Next
        End If
        Process.Start(path)
    End Sub
End Class
