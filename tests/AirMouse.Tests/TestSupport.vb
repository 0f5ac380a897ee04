' TestSupport: runs frmMain on its own UI thread as the program does, plays the phone over TCP, and reads the user32 stand-in's log.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestSupport
    Friend ReadOnly EOR As String = AirMouse.Globals.EORChar

    Friend ReadOnly Property settings() As AirMouse.My.MySettings
        Get
            Return AirMouse.My.MySettings.Default
        End Get
    End Property

    Private standInFilesNamed As Boolean

    ''' <summary>
    ''' Default settings, no stored keys, and emptied files for the user32 stand-in.
    ''' </summary>
    Friend Sub resetProgramState()
        ' Mono resets only settings already read, so one is read first.
        settings.Password.ToString()
        settings.Reset()
        For Each key As String In {"FunctionKeys", "ProgramKeys", "ProgramKeysManaged"}
            SettingsMod.saveSettingsForKey(key, New HashMap)
        Next
        If Not standInFilesNamed Then
            ' Named once, before the program's threads run: glibc's setenv is not safe while another
            ' thread (the user32 stand-in) reads the environment.
            For Each name As String In {"USER32_LOG", "USER32_FOREGROUND", "POWERPOINT_PRESENTATION"}
                Environment.SetEnvironmentVariable(name, Path.GetTempFileName())
            Next
            standInFilesNamed = True
        End If
        clearUser32Log()
        ' An empty file puts no program but this one in front.
        File.WriteAllText(Environment.GetEnvironmentVariable("USER32_FOREGROUND"), "")
        startUIThread()
        uiException = Nothing
    End Sub

    Friend Function freePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = DirectCast(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    Friend Function waitUntil(ByVal condition As Func(Of Boolean), Optional ByVal timeoutMs As Integer = 5000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > timeoutMs Then Return False
            Thread.Sleep(50)
        End While
        Return True
    End Function

    ''' <summary>
    ''' The user32 stand-in's lines for the functions named, in the order of the calls.
    ''' </summary>
    Friend Function user32Calls(ParamArray functionNames() As String) As List(Of String)
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("USER32_LOG")) _
            .Where(Function(line) functionNames.Contains(line.Split(" "c)(0))).ToList()
    End Function

    ''' <summary>
    ''' Waits until the user32 stand-in has logged count lines for the functions named, and returns them.
    ''' </summary>
    Friend Function waitForCalls(ByVal count As Integer, ParamArray functionNames() As String) As List(Of String)
        waitUntil(Function() user32Calls(functionNames).Count >= count)
        Return user32Calls(functionNames)
    End Function

    ''' <summary>
    ''' Each line's function name and first argument, where the others follow the cursor.
    ''' </summary>
    Friend Function withoutPosition(ByVal lines As IEnumerable(Of String)) As String()
        Return lines.Select(Function(line) String.Join(" ", line.Split(" "c).Take(2))).ToArray()
    End Function

    Friend Sub clearUser32Log()
        File.WriteAllText(Environment.GetEnvironmentVariable("USER32_LOG"), "")
    End Sub

    ''' <summary>
    ''' Starts a process under the given name (a copy of sleep) and makes it the foreground program.
    ''' </summary>
    Friend Function startForegroundProcess(ByVal name As String) As Process
        Dim program As String = Path.Combine(Path.GetTempPath(), name)
        If Not File.Exists(program) Then File.Copy("/bin/sleep", program)
        Dim started As Process = Process.Start(New ProcessStartInfo(program, "60") With {.UseShellExecute = False})
        makeForeground(started.Id)
        Return started
    End Function

    Friend Sub makeForeground(ByVal processId As Integer)
        File.WriteAllText(Environment.GetEnvironmentVariable("USER32_FOREGROUND"), CStr(processId))
    End Sub

    ''' <summary>
    ''' Clicks the button that closes a modal dialog, and waits until the settings window takes
    ''' input again.
    ''' </summary>
    Friend Sub closeDialog(ByVal host As ProgramHost, ByVal button As Button)
        host.onUI(Sub() button.PerformClick())
        Assert.True(waitUntil(Function() host.onUI(Function() host.form.Enabled)))
    End Sub

    ''' <summary>
    ''' Clicks a button that opens a modal dialog of type T and returns the dialog; the click is
    ''' made again where the first one left no dialog (Mono now and then drops it).
    ''' </summary>
    Friend Function openDialog(Of T As Form)(ByVal host As ProgramHost, ByVal button As Button) As T
        Dim found As T = Nothing
        For attempt As Integer = 1 To 3
            host.startOnUI(Sub() button.PerformClick())
            If waitUntil(Function()
                             found = host.onUI(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible))
                             Return found IsNot Nothing
                         End Function, 3000) Then Return found
        Next
        Return waitForForm(Of T)(host)
    End Function

    ''' <summary>
    ''' Finds an open form of type T (a dialog the program opened), waiting for it to show.
    ''' </summary>
    Friend Function waitForForm(Of T As Form)(ByVal host As ProgramHost, Optional ByVal fits As Func(Of T, Boolean) = Nothing) As T
        Dim found As T = Nothing
        If Not waitUntil(Function()
                             found = host.onUI(Function() Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso (fits Is Nothing OrElse fits(f))))
                             Return found IsNot Nothing
                         End Function) Then
            Throw New TimeoutException("No " & GetType(T).Name & " showed; open: " &
                String.Join(", ", host.onUI(Function() Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name & If(f.Visible, " visible", "") & If(f.Enabled, " enabled", "")).ToArray())), uiException)
        End If
        Return found
    End Function
End Module

''' <summary>
''' The one thread that the tests' windows live on: Mono keeps each window with the thread that
''' made it, and a loop with the first such thread.
''' </summary>
Friend Module UIThread
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    ' An exception that reached the message loop or ended a job; ProgramHost fails its test with it.
    Friend uiException As Exception

    Private runner As Thread

    ''' <summary>
    ''' Starts the UI thread, once, and makes its first window.
    ''' </summary>
    Friend Sub startUIThread()
        If runner IsNot Nothing Then Exit Sub
        runner = New Thread(Sub()
                                For Each job As Action In work.GetConsumingEnumerable()
                                    Try
                                        job()
                                    Catch ex As Exception
                                        uiException = ex
                                    End Try
                                Next
                            End Sub)
        runner.SetApartmentState(ApartmentState.STA)
        runner.IsBackground = True
        runner.Start()
        runOnUIThread(Sub()
                          AddHandler Application.ThreadException, Sub(sender, e) uiException = e.Exception
                          Dim firstWindow As New Control
                          firstWindow.CreateControl()
                      End Sub).Wait()
    End Sub

    ''' <summary>
    ''' Runs job on the UI thread; the event is set when it has ended.
    ''' </summary>
    Friend Function runOnUIThread(ByVal job As Action) As ManualResetEventSlim
        Dim ended As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         job()
                     Finally
                         ended.Set()
                     End Try
                 End Sub)
        Return ended
    End Function
End Module

''' <summary>
''' A frmMain shown on the UI thread, on a free port, its messages handled until it is closed;
''' Dispose exits it through File > Exit.
''' </summary>
Friend Class ProgramHost
    Implements IDisposable

    Public form As frmMain
    Private ReadOnly ended As ManualResetEventSlim

    Public Sub New()
        settings.Port = freePort()
        Dim loaded As New ManualResetEventSlim()
        ended = runOnUIThread(Sub()
                                  form = New frmMain()
                                  AddHandler form.Load, Sub(sender, e) loaded.Set()
                                  form.Show()
                                  ' The loop ends with the form, not with a quit message, which Mono can lose.
                                  While Not form.IsDisposed
                                      Application.DoEvents()
                                      Thread.Sleep(5)
                                  End While
                              End Sub)
        WaitHandle.WaitAny({loaded.WaitHandle, ended.WaitHandle}, 30000)
        If Not loaded.IsSet Then Throw New Exception("frmMain did not load", uiException)
    End Sub

    Public Function onUI(Of T)(ByVal work As Func(Of T)) As T
        Return DirectCast(form.Invoke(work), T)
    End Function

    Public Sub onUI(ByVal work As Action)
        form.Invoke(work)
    End Sub

    ''' <summary>
    ''' Runs work on the UI thread without waiting, for a click that opens a modal dialog.
    ''' </summary>
    Public Sub startOnUI(ByVal work As Action)
        form.BeginInvoke(work)
    End Sub

    Public Function status() As String
        Return onUI(Function() form.lblStatus.Text)
    End Function

    Public Function connectPhone(Optional ByVal password As String = "") As Phone
        Dim phone As New Phone(settings.Port)
        phone.sendLine("CONNECT;?password=" & password & "&name=phone&device=1")
        phone.waitFor("CONNECTED")
        Return phone
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        onUI(Sub() form.ExitToolStripMenuItem.PerformClick())
        If Not ended.Wait(30000) Then Throw New TimeoutException("The program did not exit")
        If uiException IsNot Nothing Then Throw New Exception("The UI thread failed", uiException)
    End Sub
End Class

''' <summary>
''' The phone's side of the connection: one line a message, fields after ";" separated by EORChar.
''' </summary>
Friend Class Phone
    Implements IDisposable

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream

    Public Sub New(ByVal port As Integer)
        client = New TcpClient("127.0.0.1", port)
        stream = client.GetStream()
        stream.ReadTimeout = 20000
    End Sub

    Public Sub sendLine(ByVal line As String)
        Dim bytes() As Byte = Encoding.UTF8.GetBytes(line & Chr(10))
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Public Sub send(ByVal tag As String, ParamArray fields() As String)
        sendLine(tag & If(fields.Length > 0, ";" & String.Join(EOR, fields), ""))
    End Sub

    ''' <summary>
    ''' The next line, or Nothing where the server closed the connection.
    ''' </summary>
    Public Function readLine() As String
        Dim bytes As New List(Of Byte)
        Do
            Dim value As Integer = stream.ReadByte()
            If value = -1 And bytes.Count = 0 Then Return Nothing
            If value = -1 Or value = 10 Then Exit Do
            bytes.Add(CByte(value))
        Loop
        Return Encoding.UTF8.GetString(bytes.ToArray())
    End Function

    ''' <summary>
    ''' Reads until a message with the tag, and returns its fields (the tag first); heartbeats and
    ''' other messages on the way are skipped.
    ''' </summary>
    Public Function waitFor(ByVal tag As String) As String()
        Return waitForEach(tag)(tag)
    End Function

    ''' <summary>
    ''' Reads until a message with each tag has come, in any order, and returns the fields of each
    ''' by tag; heartbeats and other messages on the way are skipped, for 20 seconds at most.
    ''' </summary>
    Public Function waitForEach(ParamArray tags() As String) As Dictionary(Of String, String())
        Dim found As New Dictionary(Of String, String())
        Dim skipped As String = ""
        Dim watch As Stopwatch = Stopwatch.StartNew()
        While found.Count < tags.Length
            Dim line As String = readLine()
            If line Is Nothing Then Throw New IOException("The connection closed before " & String.Join(", ", tags) & ", after: " & skipped)
            skipped &= line & " | "
            Dim fields() As String = line.Split(EOR(0))
            If tags.Contains(fields(0)) AndAlso Not found.ContainsKey(fields(0)) Then found(fields(0)) = fields
            If found.Count < tags.Length AndAlso watch.ElapsedMilliseconds > 20000 Then
                Throw New TimeoutException("No " & String.Join(", ", tags) & " within 20 s, after: " & skipped)
            End If
        End While
        Return found
    End Function

    Public Function readBytes(ByVal count As Integer) As Byte()
        Dim data(count - 1) As Byte
        Dim received As Integer = 0
        While received < count
            Dim read As Integer = stream.Read(data, received, count - received)
            If read = 0 Then Throw New IOException("The connection closed within a file")
            received += read
        End While
        Return data
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        client.Close()
    End Sub
End Class

''' <summary>
''' Each test starts from default settings and no stored keys.
''' </summary>
Public MustInherit Class ProgramTest
    Public Sub New()
        resetProgramState()
    End Sub
End Class
