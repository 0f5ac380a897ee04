' Drives a running PowerPoint slide show through late-bound COM automation and reports its state
' to a connected device by raising events. A background STA thread polls about once a second.
' setSlideStats reads the current slide and builds the real-to-visible index tables on first use,
' and a change of slide sends a PRESENTATIONSWITCHSLIDE message. When no show is found, the
' presentation name is sent if it changed and the cached state is reset. Device requests arrive as
' calls to switchToSlide, sendPowerpointSlideInfo and sendPowerpointSlideListing, which convert
' between visible slide numbers (hidden slides skipped) and real slide indexes; text goes out
' through SendData and images through sendFileToClient.
Imports System.Threading
Imports System.IO
Imports System.Text

Public Class clsPowerpointInterface

    Private Const USE_SCRIPTING As Boolean = False


    ''' <summary>
    ''' Raised only by sendDataToClient, with a keyword followed by fields joined with Globals
    ''' separator characters.
    ''' </summary>
    Public Event SendData(ByVal command As String) ' will send to connected device

    ''' <summary>
    ''' Raised by sendFile with the JPEG bytes of one slide and a name such as "Slide3.jpg".
    ''' </summary>
    Public Event sendFileToClient(ByVal byteData() As Byte, ByVal filename As String)
    ''' <summary>
    ''' Raised as a keyboard fallback when automation fails: "F5" when starting the show throws,
    ''' "ESCAPE" when leaving it throws. Both raises in this class pass an empty flags string.
    ''' </summary>
    Public Event SendKey(ByVal keyString As String, ByVal flags As String)

    ''' <summary>
    ''' Thread running backgroundPollingRunner; startPolling replaces it with a new one on each
    ''' call.
    ''' </summary>
    Dim pollingThread As System.Threading.Thread
    ''' <summary>
    ''' Loop condition for backgroundPollingRunner; stopPolling clears it, so the thread ends after
    ''' its current poll and sleep.
    ''' </summary>
    Dim isAppPolling As Boolean


    ''' <summary>
    ''' slideNumber is the last real slide index reported to the device, -1 meaning nothing reported
    ''' yet; pendingSlideNumber holds the index just read.
    ''' </summary>
    Private slideNumber, pendingSlideNumber As Integer
    ''' <summary>
    ''' Pixel size of slide 1 at PowerPoint's default export size, measured once; 0 x 0 means not
    ''' yet measured.
    ''' </summary>
    Private slideSize As Size
    Public targetSlideSize As Size
    ''' <summary>
    ''' slideIndexHash maps the real index of each unhidden slide to its 1-based visible number;
    ''' slideInfoHash maps the same keys to the text of the slide's first shape. Nothing means the
    ''' tables must be rebuilt.
    ''' </summary>
    Private slideIndexHash, slideInfoHash As HashMap


    ''' <summary>
    ''' totalSlides counts every slide, hidden ones included; totalVisibleSlides counts only
    ''' unhidden ones.
    ''' </summary>
    Private totalSlides, totalVisibleSlides As Integer
    Private currentSlideIndex As Integer
    ''' <summary>
    ''' Visible number of the slide on screen, looked up from slideIndexHash.
    ''' </summary>
    Private currentAdjustedIndex As Integer
    Private currentSlideShowState As Integer
    ''' <summary>
    ''' Cached left edge of the show window; -1 means not read yet.
    ''' </summary>
    Private slideshowLeft As Integer

    ''' <summary>
    ''' Set when the device asks to end the show; it cuts short the retry waits in setSlideStats and
    ''' getSlideStats.
    ''' </summary>
    Private gotStopRequest As Boolean
    Private currentSlideShowName As String
    ''' <summary>
    ''' Selects the image width in sendPowerpointSlideInfo; only the values 1 to 4 are recognised.
    ''' </summary>
    Private connectedDeviceTypeID As Integer
    ''' <summary>
    ''' True while getPowerpointSlideListing runs; pollPresentationApp skips its poll meanwhile.
    ''' </summary>
    Private slideShowIsBusy As Boolean

    ''' <summary>
    ''' Only resets state; polling begins when startPolling is called.
    ''' </summary>
    Public Sub New()

        initPolling()

    End Sub

    Public Sub setDeviceID(ByVal id As Integer)
        connectedDeviceTypeID = id

    End Sub

    Public Sub startPolling()

        initPolling()
        If pollingThread Is Nothing = False Then

            If pollingThread.IsAlive Then
                Utils.writeDebugLog("Abort thread")
                pollingThread.Abort()

            End If

        End If

        isAppPolling = True
        pollingThread = New Thread(AddressOf backgroundPollingRunner)
        ' The apartment state must be set before Start, otherwise SetApartmentState throws; the
        ' COM calls to PowerPoint are made on this thread.
        pollingThread.SetApartmentState(System.Threading.ApartmentState.STA)
        pollingThread.Start()

        Utils.writeDebugLog("Thread Started")
    End Sub


    ''' <summary>
    ''' Clears the cached state so the next poll reads everything again: slideNumber -1 forces a
    ''' notification on the next successful poll, a zero slideSize forces remeasuring, and a Nothing
    ''' table forces a rebuild.
    ''' </summary>
    Public Sub initPolling()

        slideshowLeft = -1
        slideNumber = -1
        totalSlides = -1
        slideSize.Width = 0
        slideSize.Height = 0
        currentSlideShowName = ""
        gotStopRequest = False
        slideIndexHash = Nothing

    End Sub

    ''' <summary>
    ''' Only clears the flag; the thread sees it at its next loop check, which can be a second or
    ''' more later if setSlideStats is retrying.
    ''' </summary>
    Public Sub stopPolling()

        Utils.writeDebugLog("STOP REQUEST thread")
        isAppPolling = False

    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub backgroundPollingRunner()

        ' Each pass polls and then sleeps one second, so a slide change reaches the device after
        ' up to about a second plus any retry wait.
        While isAppPolling
            pollPresentationApp()
            System.Threading.Thread.Sleep(1000)

        End While

        pollingThread.Abort()
        pollingThread = Nothing
        Utils.writeDebugLog("Thread Ended")
    End Sub
    '-------------------------------------------------------------------------------------------
    Private Sub pollPresentationApp()

        ' Skips the poll while the listing is read, so the poll does not reset or rebuild the
        ' index tables under it.
        If slideShowIsBusy = True Then

            Return

        End If


        pollPresentationPowerpoint()

    End Sub

    Public Sub pollPresentationPowerpoint()

        Dim nextSlideIndex As Integer
        Dim prevSlideIndex As Integer

        Utils.writeDebugLog("Start Presentation Polling")

        Try

            ' setSlideStats returns True converted to -1 and False to 0, so Not gives a true
            ' condition only when reading the show failed.
            If Not Me.setSlideStats() Then

                ' With a presentation open but not in show mode, the name is still read; with none
                ' open getActivePresentationName returns "". Either way it is sent only when it
                ' differs from the last one sent.
                Dim presentationName As String = getActivePresentationName()
                If currentSlideShowName <> presentationName Then
                    sendDataToClient("PRESENTATIONINFO" & Globals.EORChar & presentationName)
                    currentSlideShowName = presentationName
                End If

                GoTo NoneAvailable

            End If

            Utils.writeDebugLog("Is Polling")
            '/////////////////////////////////////////////// We have access to the slide information:
            pendingSlideNumber = currentSlideIndex

            ' Reports only when the real index changed since the last report; the -1 left by a
            ' reset makes the first successful poll always report.
            If pendingSlideNumber <> slideNumber Then

                ' Guesses the neighbouring slide from the direction of travel: on a first report,
                ' pending 5 gives next 4 and previous 6; after moving from 3 to 4, both become 5.
                If slideNumber = -1 Then

                    If pendingSlideNumber = 1 Then
                        nextSlideIndex = pendingSlideNumber
                    Else
                        nextSlideIndex = pendingSlideNumber - 1
                    End If

                    prevSlideIndex = pendingSlideNumber + 1
                Else

                    If pendingSlideNumber > slideNumber Then
                        nextSlideIndex = pendingSlideNumber + 1
                        prevSlideIndex = nextSlideIndex
                    Else
                        nextSlideIndex = pendingSlideNumber - 1
                        prevSlideIndex = nextSlideIndex
                    End If

                End If


                ' Reports the visible number and visible total, so hidden slides never appear in
                ' the device's numbering; with slide 2 hidden, real slide 3 is sent as 2.
                notifyPresentationSlideChange(currentAdjustedIndex, totalVisibleSlides)
                slideNumber = pendingSlideNumber

            End If

        Catch ex As Exception

        End Try

        ' The success path jumps past the reset block below.
        GoTo bye

NoneAvailable:

        Utils.writeDebugLog("Polled with no result")

        ' A nonzero pendingSlideNumber means a show was being reported; index 0 with count 0 tells
        ' the device the show ended. Setting it to 0 sends this message once per show end, and the
        ' rest of the reset forces fresh tables for the next show.
        If pendingSlideNumber Then
            Utils.writeDebugLog("Polled with no result 2")
            notifyPresentationSlideChange("", 0, 0, "")
            pendingSlideNumber = 0
            slideNumber = -1
            currentSlideShowName = ""
            gotStopRequest = False
            slideIndexHash = Nothing

        End If

bye:

    End Sub


    ''' <summary>
    ''' theIndex is a visible number; it is converted to a real index, the slide is exported at a
    ''' width chosen for the device, and the JPEG is sent before the PRESENTATIONSLIDEINFO message
    ''' that names it.
    ''' </summary>
    Public Sub sendPowerpointSlideInfo(ByVal theIndex As Integer)

        Dim jpegData() As Byte
        Dim index As Integer

        Dim note As String
        Dim title As String
        Dim tmpF As String
        Dim frameCount As Integer

        Dim slideInfo As String
        Dim slideName As String
        Dim img As System.Drawing.Bitmap

        Try

            ' Real index is the index of the info requested including any hidden slides
            index = Me.getRealIndexFromSlideNumber(theIndex)

            System.Console.WriteLine("SEND Adjusted index: " & index & " Index: " & theIndex)

            ' Slide 1 is exported once at the default size to learn the aspect ratio; the size
            ' stays cached until initPolling zeroes it.
            If (slideSize.Width + slideSize.Height) = 0 Then
                Dim firstSlideImage As Image
                tmpF = Path.GetTempFileName

                ' Get the slide's computed size
                Me.exportPresentationSlide(1, tmpF, "png")
                firstSlideImage = Bitmap.FromFile(tmpF)
                slideSize = firstSlideImage.Size
                firstSlideImage.Dispose()
                Utils.deleteFile(tmpF)

            End If

            targetSlideSize = New Size()

            ' For example device type 4 gives width 720; any other id leaves the width 0.
            If connectedDeviceTypeID = 1 Then
                targetSlideSize.Width = 320
            Else
                If connectedDeviceTypeID = 2 Then
                    targetSlideSize.Width = 640
                Else
                    If connectedDeviceTypeID = 3 Then
                        targetSlideSize.Width = 640
                    Else
                        If connectedDeviceTypeID = 4 Then
                            targetSlideSize.Width = 720

                        End If

                    End If
                End If
            End If


            ' Compute height to be the same aspect as the original slide size
            targetSlideSize.Height = targetSlideSize.Width * slideSize.Height / slideSize.Width


        Catch ex As Exception
            Console.WriteLine("Save image " & ex.Message)
            Utils.deleteFile(tmpF)
            GoTo bye

        End Try


        ' A new temp file for the real image, since the measuring file has already been deleted.
        tmpF = Path.GetTempFileName

        ' Get the slide's image. A failed export leaves the temp file empty, and loading it throws.
        Try
            Me.exportPresentationSlide(index, tmpF, "png", targetSlideSize.Width, targetSlideSize.Height)
            img = Bitmap.FromFile(tmpF)
        Catch ex As Exception
            Console.WriteLine("Save image " & ex.Message)
            Utils.deleteFile(tmpF)
            GoTo bye
        End Try

        note = ""
        title = ""
        frameCount = 0

        ' Uses the real index; title, note and frameCount keep their defaults for any step after
        ' which getSlideInfo throws.
        getSlideInfo(index, title, note, frameCount)


        ' Named by visible number so the device can match the file to the slideName field of the
        ' info message.
        slideName = "Slide" & theIndex & ".jpg"

        jpegData = Nothing


        ImageMod.setJPEGDataFromImage(img, jpegData)
        If jpegData.Length > 0 Then

            Me.sendFile(jpegData, slideName)

        End If


        ' Fields in order, separated by EOUChar: visible index, visible total, note, title, file
        ' name, frame count.
        slideInfo = theIndex & Globals.EOUChar & totalVisibleSlides & Globals.EOUChar & note & Globals.EOUChar & title & Globals.EOUChar & slideName & Globals.EOUChar & frameCount

        Me.sendDataToClient("PRESENTATIONSLIDEINFO" & Globals.EORChar & slideInfo)

        jpegData = Nothing
        img.Dispose()

        ' Deleted only after the bitmap is disposed, since Bitmap.FromFile keeps the file locked
        ' until then.
        If File.Exists(tmpF) Then
            File.Delete(tmpF)
        End If

bye:

    End Sub

    Public Sub sendPowerpointSlideListing()

        Dim data As String

        data = getPowerpointSlideListing()
        ' No message is sent when the listing is empty, as happens before the index tables exist.
        If data.Length > 0 Then

            'send the list:
            sendDataToClient("PRESENTATIONSLIDELIST" & Globals.EORChar & data)

        End If


    End Sub

    ''' <summary>
    ''' index is a visible number and 0 means end the show. getActivePresentationIndex returns 0
    ''' when no show runs, and then only index 1 does anything: it starts the show.
    ''' </summary>
    Public Sub switchToSlide(ByVal index As Integer, Optional ByVal relative As Boolean = False)

        Utils.writeDebugLog("switchToSlide " & index)
        Dim ai As Integer = Me.getActivePresentationIndex()
        Utils.writeDebugLog("switchToSlide AI " & ai)

        If ai = 0 Then
            If index = 1 Then
                runPresentationSlideshow()

            End If

        Else
            If index = 0 Then
                ' Set before exiting so that a setSlideStats retry loop on the polling thread
                ' stops waiting.
                gotStopRequest = True
                exitPresentationSlideshow()

            Else
                ' GotoSlide takes a real index, so the visible number is converted first.
                gotoPresentationSlideAtIndex(Me.getRealIndexFromSlideNumber(index))

            End If


        End If

    End Sub


    Private Sub clearIndexTable()

        slideIndexHash = Nothing

    End Sub

    ''' <summary>
    ''' Gives consecutive visible numbers to unhidden slides, e.g. four slides with slide 2 hidden
    ''' map 1 to 1, 3 to 2 and 4 to 3. Returns False when the show window can't be read; the counts
    ''' are then zeroed.
    ''' </summary>
    Private Function buildIndexTable() As Boolean

        Dim retV As Boolean = False
        Dim caption As String
        slideIndexHash = New HashMap
        slideInfoHash = New HashMap

        Dim n As Integer

        Dim powerpointObj As Object
        Dim slideShowObj As Object
        powerpointObj = createPowerpointObject()

        ' Read outside the Try, so a failure here propagates to the caller; in setSlideStats it is
        ' caught as a failed attempt.
        slideShowObj = powerpointObj.ActivePresentation.SlideShowWindow

        retV = True

        Try

            ' Reading the current slide throws when no show window exists, which marks the result
            ' False.
            n = slideShowObj.View.Slide.slideIndex

            totalSlides = powerpointObj.ActivePresentation.Slides.count

        Catch ex As Exception
            retV = False

        End Try

        Dim index As Integer

        totalVisibleSlides = 0
        index = 1
        While index <= totalSlides
            Try

                ' A slide whose first shape can't be read keeps its visible number but gets no
                ' caption entry, because the Catch skips the rest of that slide.
                If Not powerpointObj.ActivePresentation.Slides(index).SlideShowTransition.Hidden Then

                    totalVisibleSlides = totalVisibleSlides + 1
                    slideIndexHash.setValue(index, totalVisibleSlides)


                    ' HasTextFrame is an Office tri-state whose true value is -1, hence the
                    ' comparison with 0.
                    If powerpointObj.ActivePresentation.Slides(index).Shapes(1).HasTextFrame <> 0 Then
                        caption = powerpointObj.ActivePresentation.Slides(index).Shapes(1).TextFrame.TextRange.Text

                    Else
                        caption = ""

                    End If

                    slideInfoHash.setValue(index, caption)


                End If


            Catch ex As Exception

            End Try


            index = index + 1

        End While

        powerpointObj = Nothing

        If retV = False Then
            totalVisibleSlides = 0
            totalSlides = 0

        End If
        Return retV

    End Function


    ''' <summary>
    ''' Used for the end-of-show message, with index 0, count 0 and empty notes and image fields.
    ''' </summary>
    Private Sub notifyPresentationSlideChange(ByVal notes As String, ByVal index As Integer, ByVal count As Integer, ByVal imageString As String)

        Utils.writeDebugLog("NOTIFY:" & index & " COUNT:" & count)

        sendDataToClient("PRESENTATIONSWITCHSLIDE" & Globals.EORChar & index & Globals.EORChar & count & Globals.EORChar _
        & notes & Globals.EORChar & imageString)

    End Sub

    ''' <summary>
    ''' Forces count 0 when index is 0, so the device sees no slide out of none.
    ''' </summary>
    Private Sub notifyPresentationSlideChange(ByVal index As Integer, ByVal count As Integer)
        If index = 0 Then
            count = 0
        End If
        System.Console.WriteLine("NOTIFY:" & index & " COUNT:" & count)
        sendDataToClient("PRESENTATIONSWITCHSLIDE" & Globals.EORChar & index & Globals.EORChar & count)
    End Sub


    Private Sub sendSlideInfo(ByVal index As Integer, ByVal count As Integer, ByVal note As String, ByVal imageData As String)

        If index = 0 Then
            count = 0
        End If
        ' Unlike the other messages, the note and image fields follow the count with EOUChar
        ' instead of EORChar.
        sendDataToClient("PRESENTATIONSLIDEINFO" & Globals.EORChar & index & Globals.EORChar & count & _
            Globals.EOUChar & note & Globals.EOUChar & imageData)

    End Sub


    Public Sub sendDataToClient(ByVal command As String)
        RaiseEvent SendData(command)
    End Sub

    Public Sub sendFile(ByVal byteData() As Byte, ByVal filename As String)
        RaiseEvent sendFileToClient(byteData, filename)
    End Sub

    Public Function getPresentationIsActive() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Returns "" when PowerPoint has no presentation open or can't be reached, because the
    ''' exception is swallowed.
    ''' </summary>
    Public Function getActivePresentationName() As String

        Dim retV As String = ""
        Dim powerpointObj As Object

        Try

            powerpointObj = createPowerpointObject()


            retV = powerpointObj.ActivePresentation.Name
            powerpointObj = Nothing

        Catch ex As Exception
            reportError(ex.Message)
        End Try

        Return retV

    End Function


    ''' <summary>
    ''' Real index of the slide on screen, or 0 when no show window is open; switchToSlide relies on
    ''' that 0.
    ''' </summary>
    Public Function getActivePresentationIndex() As Integer

        Dim retV As Integer = 0

        Try

            Dim powerpointObj As Object
            Dim slideShowObj As Object

            powerpointObj = createPowerpointObject()
            slideShowObj = powerpointObj.ActivePresentation.SlideShowWindow
            retV = slideShowObj.View.Slide.slideIndex
            powerpointObj = Nothing

        Catch ex As Exception

        End Try


        Return retV

    End Function


    ''' <summary>
    ''' Count of every slide, hidden ones included, returned as text; "0" on failure.
    ''' </summary>
    Public Function getActivePresentationCount() As String

        Dim retV As Integer = 0

        Try

            Dim powerpointObj As Object

            powerpointObj = createPowerpointObject()
            retV = powerpointObj.ActivePresentation.Slides.count

            powerpointObj = Nothing

        Catch ex As Exception
            reportError(ex.Message)
        End Try


        Return retV


    End Function

    Public Function getSlideshowLeft() As Integer
        ' Read once and cached; on failure 0 is cached, so it is not read again until initPolling
        ' sets -1.
        If slideshowLeft = -1 Then
            Try
                Dim powerpointObj As Object

                powerpointObj = createPowerpointObject()
                slideshowLeft = powerpointObj.ActivePresentation.SlideShowWindow.left
                powerpointObj = Nothing

            Catch ex As Exception
                reportError(ex.Message)
                slideshowLeft = 0
            End Try

        End If
        Return slideshowLeft

    End Function


    ''' <summary>
    ''' Fills currentSlideShowState, currentSlideIndex, totalSlides and currentAdjustedIndex,
    ''' building the tables when missing. An attempt succeeds only when every read worked and the
    ''' show has slides.
    ''' </summary>
    Public Function setSlideStats() As Integer
        Dim b As Boolean = False
        Dim powerpointObj As Object
        Dim attempt As Integer = 0

        powerpointObj = createPowerpointObject()


        ' Tries up to nine times (attempt 0 to 8), one second apart, so a show that is still opening
        ' gets time to appear. A stop request ends the wait early. A failed call can therefore
        ' hold the polling thread for about nine seconds.
        While attempt <= 8

            Dim slideShowObj As Object

            Try

                slideShowObj = powerpointObj.ActivePresentation.SlideShowWindow

                currentSlideShowState = slideShowObj.View.State

                currentSlideIndex = slideShowObj.View.Slide.slideIndex

                totalSlides = powerpointObj.ActivePresentation.Slides.count

                If slideIndexHash Is Nothing = True Then
                    buildIndexTable()


                End If


                ' An exception from any step in this block counts as a failed attempt and leads to
                ' the retry below.
                currentAdjustedIndex = slideIndexHash(currentSlideIndex)
                b = True

            Catch ex As Exception
                b = False

            End Try

            slideShowObj = Nothing

            If totalSlides > 0 And b Then
                Exit While
            End If

            attempt = attempt + 1

            If gotStopRequest Then
                Exit While

            End If


            System.Threading.Thread.Sleep(1000)
        End While

        powerpointObj = Nothing

        ' On failure the slide figures are zeroed so later messages report 0.
        If b = False Then
            totalSlides = 0
            currentSlideIndex = 0
            currentAdjustedIndex = 0

        End If

        Return b

    End Function

    ''' <summary>
    ''' Works without the tables and returns its results through the ByRef parameters; the
    ''' totalSlides parameter hides the field of that name. Exceptions are not caught here and reach
    ''' the caller. Example: four slides, slide 2 hidden, slide 3 showing gives 3 visible and
    ''' adjusted index 2; a hidden current slide leaves adjusted index 0.
    ''' </summary>
    Public Function getSlideStats(ByRef withVisibleSlides As Integer, ByRef adjustedIndex As Integer, ByRef totalSlides As Integer, ByRef index As Integer) As Integer
        Dim b As Boolean = False
        Dim powerpointObj, slideShowObj As Object
        Dim attempt As Integer = 0

        powerpointObj = createPowerpointObject()
        slideShowObj = powerpointObj.ActivePresentation.SlideShowWindow


        While attempt <= 1
            ' Poll twice to be sure a page was turned

            index = powerpointObj.ActivePresentation.SlideShowWindow.View.Slide.slideIndex
            totalSlides = powerpointObj.ActivePresentation.Slides.count

            withVisibleSlides = 0
            Dim n As Integer = 1
            adjustedIndex = 0

            While n <= totalSlides

                If powerpointObj.ActivePresentation.Slides(n).SlideShowTransition.Hidden Then

                Else
                    If index = n Then
                        adjustedIndex = withVisibleSlides + 1

                    End If
                    withVisibleSlides = withVisibleSlides + 1

                End If
                n = n + 1

            End While

            b = True


            ' Exits after the first pass whenever the show has slides, so the second pass and its
            ' eight-second wait run only for an empty show.
            If totalSlides > 0 And b Then
                Exit While
            End If

            attempt = attempt + 1

            If gotStopRequest Then
                Exit While

            End If


            System.Threading.Thread.Sleep(8000)
        End While

        powerpointObj = Nothing

        If b = False Then
            withVisibleSlides = 0
            adjustedIndex = 0
            totalSlides = 0
            index = 0

        End If

        Return b

    End Function

    ''' <summary>
    ''' Converts a visible number to a real index, e.g. with slide 2 hidden visible 2 gives 3. A
    ''' number beyond the visible count gives 0; on an exception the number is returned unchanged.
    ''' </summary>
    Public Function getRealIndexFromSlideNumber(ByRef index As Integer) As Integer
        Dim retV As Integer = index

        Try
            Dim powerpointObj As Object
            Dim slideShowObj As Object
            Dim i As Integer
            Dim realIndex As Integer
            Dim totalSlides As Integer
            Dim visIndex As Integer

            powerpointObj = createPowerpointObject()
            slideShowObj = powerpointObj.ActivePresentation.SlideShowWindow
            totalSlides = powerpointObj.ActivePresentation.Slides.count
            i = 1
            visIndex = 0
            realIndex = 0

            While i <= totalSlides

                '
                ' Find out if the visible slide list index is the same as the slide index or not
                '

                If Not powerpointObj.ActivePresentation.Slides(i).SlideShowTransition.Hidden Then
                    visIndex = visIndex + 1

                End If

                ' Keeps the first match: hidden slides right after the target share its visible
                ' count, so without this check they would replace it.
                If index = visIndex And realIndex = 0 Then
                    realIndex = i

                End If
                i = i + 1

            End While


            retV = realIndex

            powerpointObj = Nothing

        Catch ex As Exception
            ' In case anything happens...just send the index whatever it is

            reportError(ex.Message)
        End Try

        Return retV

    End Function


    ''' <summary>
    ''' Title is the text of the slide's first shape, notes the text of the notes page's second
    ''' placeholder, frameCount the number of effects in the main animation sequence. frameCount
    ''' starts at 1 so a failed read still reports one frame.
    ''' </summary>
    Public Function getSlideInfo(ByVal index As Integer, ByRef title As String, ByRef notes As String, ByRef frameCount As Integer) As Boolean
        frameCount = 1

        Try
            Dim powerpointObj As Object


            powerpointObj = createPowerpointObject()

            If powerpointObj.ActivePresentation.Slides(index).Shapes(1).HasTextFrame <> 0 Then
                title = powerpointObj.ActivePresentation.Slides(index).Shapes(1).TextFrame.TextRange.Text
            Else
                title = ""
            End If
            notes = powerpointObj.ActivePresentation.Slides(index).NotesPage.Shapes.Placeholders(2).TextFrame.TextRange.Text

            frameCount = powerpointObj.ActivePresentation.Slides(index).TimeLine.MainSequence.count
            powerpointObj = Nothing

            Return False

        Catch ex As Exception
            reportError(ex.Message)

        End Try

    End Function

    Public Function getSlideNote(ByVal index As Integer) As String
        ' Builds a VBScript that creates the PowerPoint object and evaluates the notes text of the
        ' given slide; Utils.runScriptWithOutput runs it.
        Dim s As String = "Dim myObj" & vbNewLine & _
        "set myObj = CreateObject(""Powerpoint.Application"")" & vbNewLine & _
        "myObj.ActivePresentation.Slides(" & index & ").NotesPage.Shapes.Placeholders(2).TextFrame.TextRange.Text"

        Return Utils.runScriptWithOutput(s, False, False)

    End Function

    Public Function getPowerpointSlideListing() As String

        Dim listing As String = ""


        Dim caption As String
        Dim visibleIndex As String

        ' Held true for the whole read so the polling thread skips its poll.
        slideShowIsBusy = True
        Dim sb As StringBuilder = New StringBuilder()

        Dim realIndex As Integer
        ' Reads the index tables from buildIndexTable, which hold the visible slides under their
        ' real index; without them the listing is empty. Entries are separated by EOGChar, and each
        ' holds the table value and caption separated by EOUChar.
        For realIndex = 1 To totalSlides
            If slideIndexHash IsNot Nothing AndAlso slideIndexHash.ContainsKey(realIndex) Then
                visibleIndex = slideIndexHash(realIndex)
                caption = slideInfoHash(realIndex)
                ' The separator is added only before later entries, so the listing has no leading
                ' or trailing EOGChar.
                If sb.Length > 0 Then
                    sb.Append(Globals.EOGChar)
                End If

                sb.Append(visibleIndex & Globals.EOUChar & caption)
            End If

        Next

        listing = sb.ToString()
        sb = Nothing
        slideShowIsBusy = False
        Return listing

    End Function

    Public Function runPresentationSlideshow() As String

        Dim powerpointObj As Object

        Try


            powerpointObj = createPowerpointObject()

            Dim activePresentation As Object = powerpointObj.ActivePresentation
            ' Starts the show with the presentation's own show settings; if automation throws, an
            ' F5 key is sent instead.
            activePresentation.SlideShowSettings.Run()


        Catch ex As Exception
            RaiseEvent SendKey("F5", "")

            reportError(ex.Message)
        End Try
        powerpointObj = Nothing

        Return True


    End Function


    ''' <summary>
    ''' index is a real slide index; SlideShowWindows(1) is the first open show window, and errors
    ''' are swallowed.
    ''' </summary>
    Public Function gotoPresentationSlideAtIndex(ByVal index As Integer) As String
        Dim powerpointObj As Object

        Try


            powerpointObj = createPowerpointObject()


            powerpointObj.SlideShowWindows(1).View.GotoSlide(index)


        Catch ex As Exception
            reportError(ex.Message)
        End Try

        powerpointObj = Nothing

        Return True

    End Function


    Public Function exitPresentationSlideshow() As String

        Dim powerpointObj As Object

        Try


            powerpointObj = createPowerpointObject()

            ' If the show can't be ended this way, an ESCAPE key is sent instead.
            powerpointObj.SlideShowWindows(1).View.exit()


        Catch ex As Exception

            RaiseEvent SendKey("ESCAPE", "")
            reportError(ex.Message)
        End Try

        powerpointObj = Nothing

        Return True

    End Function


    Public Function goNextPresentationSlide() As String
        Dim powerpointObj As Object

        Try


            powerpointObj = createPowerpointObject()

            ' Advances the show one step as a presenter's click would; errors are swallowed.
            powerpointObj.SlideShowWindows(1).View.next()


        Catch ex As Exception
            reportError(ex.Message)
        End Try

        powerpointObj = Nothing

        Return True

    End Function


    Public Function goPrevPresentationSlide() As String

        Dim powerpointObj As Object

        Try


            powerpointObj = createPowerpointObject()

            ' Steps the show back one step; errors are swallowed.
            powerpointObj.SlideShowWindows(1).View.Previous()


        Catch ex As Exception
            reportError(ex.Message)
        End Try

        powerpointObj = Nothing

        Return True

    End Function

    ''' <summary>
    ''' index is a real slide index. Passing 0 for both sizes exports at PowerPoint's default size;
    ''' in either branch the file is written as PNG.
    ''' </summary>
    Public Function exportPresentationSlide(ByVal index As Integer, ByVal name As String, ByVal type As String, Optional ByVal width As Single = 0, Optional ByVal height As Single = 0) As String

        Dim powerpointObj As Object

        Try

            powerpointObj = createPowerpointObject()
            If width = 0 And height = 0 Then
                powerpointObj.ActivePresentation.Slides(index).export(name, "png")
            Else
                powerpointObj.ActivePresentation.Slides(index).export(name, "png", width, height)

            End If
        Catch ex As Exception
            reportError(ex.Message)
        End Try

        powerpointObj = Nothing

        Return True

    End Function

    Private Sub reportError(ByVal msg As String)

    End Sub


    ''' <summary>
    ''' Each caller gets its own reference. When creation fails, Nothing is returned and the
    ''' caller's member access then throws inside its own Try.
    ''' </summary>
    Private Function createPowerpointObject() As Object

        Try
            Return CreateObject("PowerPoint.Application")

        Catch ex As Exception

        End Try


    End Function

End Class
