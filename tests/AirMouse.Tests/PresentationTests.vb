' PresentationTests: the presentation remote with PowerPoint in front, against the PowerPoint stand-in.
Public Class PresentationTests
    Inherits ProgramTest
    Implements IDisposable

    Private ReadOnly powerpoint As Process
    Private ReadOnly US As String = AirMouse.Globals.EOUChar

    Public Sub New()
        File.WriteAllLines(Environment.GetEnvironmentVariable("POWERPOINT_PRESENTATION"), {"Welcome" & vbTab & "Say hello", "Backup" & vbTab & "Only if asked" & vbTab & "hidden", "Summary" & vbTab & "Wrap up"})
        endShow()
        powerpoint = startForegroundProcess("POWERPNT")
    End Sub

    Private Shared Sub endShow()
        Try
            CreateObject("PowerPoint.Application").SlideShowWindows(1).View.Exit()
        Catch ex As Exception
            ' No show was running.
        End Try
    End Sub

    ''' <summary>
    ''' Connects with PowerPoint in front and a show already running, as a presenter starts it.
    ''' </summary>
    Private Function connectToRunningShow(ByVal host As ProgramHost) As Phone
        CreateObject("PowerPoint.Application").ActivePresentation.SlideShowSettings.Run()
        Dim phone As Phone = host.connectPhone()
        ' The poller may report the slide before the mode switch reaches the phone.
        Dim messages As Dictionary(Of String, String()) = phone.waitForEach("SWITCHMODE", "PRESENTATIONSWITCHSLIDE")
        Assert.Equal("PRESENTATION", messages("SWITCHMODE")(1))
        Assert.Equal({"PRESENTATIONSWITCHSLIDE", "1", "2"}, messages("PRESENTATIONSWITCHSLIDE"))
        Return phone
    End Function

    <Fact>
    Public Sub phoneStartsTheShowAndSlideChangesAreReportedWithoutHiddenSlides()
        Using host As New ProgramHost, phone As Phone = host.connectPhone()
            Assert.Equal("PRESENTATION", phone.waitFor("SWITCHMODE")(1))
            phone.send("PROGRAMKEY", "PRESENTATIONSWITCHSLIDE", "1")
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "1", "2"}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
            ' The presenter moves on in PowerPoint itself.
            CreateObject("PowerPoint.Application").SlideShowWindows(1).View.Next()
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "2", "2"}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
        End Using
    End Sub

    <Fact>
    Public Sub slideInfoBringsNotesTitleAndJpeg()
        Using host As New ProgramHost, phone As Phone = connectToRunningShow(host)
            Dim tempFiles() As String = Directory.GetFiles(Path.GetTempPath(), "tmp*.tmp")
            ' A slide past the end has no picture to send.
            phone.send("PROGRAMKEY", "PRESENTATIONSLIDEINFO", "9")
            phone.send("PROGRAMKEY", "PRESENTATIONSLIDEINFO", "2")
            Dim fileMessage() As String = phone.waitFor("FILE")
            Assert.Equal("Slide2.jpg", fileMessage(1))
            Dim jpeg() As Byte = phone.readBytes(CInt(fileMessage(2)))
            Using picture As Image = Image.FromStream(New MemoryStream(jpeg))
                Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, picture.RawFormat.Guid)
                Assert.Equal(New Size(320, 180), picture.Size)
            End Using
            Assert.Equal({"PRESENTATIONSLIDEINFO", String.Join(US, "2", "2", "Wrap up", "Summary", "Slide2.jpg", "0")},
                         phone.waitFor("PRESENTATIONSLIDEINFO"))
            Assert.True(waitUntil(Function() Not Directory.GetFiles(Path.GetTempPath(), "tmp*.tmp").Except(tempFiles).Any()), "A slide's temporary file was left")
        End Using
    End Sub

    <Fact>
    Public Sub nextPreviousAndSwitchMoveTheShowAndASlidePastTheEndLeavesIt()
        Using host As New ProgramHost, phone As Phone = connectToRunningShow(host)
            phone.send("PROGRAMKEY", "PRESENTATIONSWITCHSLIDE", "9")
            phone.send("PROGRAMKEY", "PRESENTATIONNEXT")
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "2", "2"}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
            phone.send("PROGRAMKEY", "PRESENTATIONPREV")
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "1", "2"}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
            phone.send("PROGRAMKEY", "PRESENTATIONSWITCHSLIDE", "2")
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "2", "2"}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
        End Using
    End Sub

    <Fact>
    Public Sub slideListHoldsTheVisibleSlides()
        Using host As New ProgramHost, phone As Phone = connectToRunningShow(host)
            phone.send("PROGRAMKEY", "PRESENTATIONSLIDELIST")
            Assert.Equal({"PRESENTATIONSLIDELIST", "1" & US & "Welcome" & AirMouse.Globals.EOGChar & "2" & US & "Summary"},
                         phone.waitFor("PRESENTATIONSLIDELIST"))
        End Using
    End Sub

    <Fact>
    Public Sub endOfTheShowIsReportedOnce()
        Using host As New ProgramHost, phone As Phone = connectToRunningShow(host)
            phone.send("PROGRAMKEY", "PRESENTATIONSWITCHSLIDE", "0")
            Assert.Equal({"PRESENTATIONSWITCHSLIDE", "0", "0", "", ""}, phone.waitFor("PRESENTATIONSWITCHSLIDE"))
            ' Three heartbeats, a second apart, with no second report between them.
            Dim heartbeats As Integer = 0
            While heartbeats < 3
                Dim line As String = phone.readLine()
                Assert.False(line.StartsWith("PRESENTATIONSWITCHSLIDE"), line)
                If line = "1" Then heartbeats += 1
            End While
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        endShow()
        powerpoint.Kill()
    End Sub
End Class
