Imports System.Web.HttpUtility
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Web


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub postMouseEventRaw(ByVal flag As Long, ByVal x As Single, ByVal y As Single, Optional ByVal z As Single = 0)
        Dim myInput(0) As INPUT_TYPE
        myInput(0).xi.dx = x
        myInput(0).xi.dy = y
        myInput(0).xi.mouseData = z

        myInput(0).xi.dwFlags = flag

        myInput(0).xi.dwtime = 0
        myInput(0).xi.dwExtraInfo = 0
        myInput(0).dwType = 0 'Mouse Input Type

        SendInput(1, myInput(0), Len(myInput(0)))

    End Sub

    Private Sub postMouseEvent(ByVal flag As Long, ByVal x As Single, ByVal y As Single, Optional ByVal z As Single = 0, Optional ByVal keyModifiers As String = "")
        Dim thisEventName As String
        If flag = MOUSEEVENTF_MOVE Then
            thisEventName = "Mouse Moving"
        ElseIf flag = MOUSEEVENTF_WHEEL Then
            thisEventName = "Mouse Scrolling"
        Else
            thisEventName = "Mouse Action"
        End If

        If (Not ServiceConnection.moveMouseService(flag, x, y, z, keyModifiers)) Then

            If (keyModifiers <> "") Then
                applyKeyModifiers(keyModifiers, False)
            End If

            mouse_event(flag, x, y, z, 0)

            If (keyModifiers <> "") Then
                applyKeyModifiers(keyModifiers, True)
            End If
            updateStatus(thisEventName, Color.Green)

        Else
            updateStatus(thisEventName + " +", Color.Green)
        End If

    End Sub

    Private Sub postMouseEventRaw(ByVal flag As Long, Optional ByVal keyModifiers As String = "")
        Dim x = Cursor.Position.X
        Dim y = Cursor.Position.Y
        Call postMouseEventRaw(flag, x, y, 0) 'Absolute function instead of moving
    End Sub

    Private Sub postMouseEvent(ByVal flag As Long, Optional ByVal keyModifiers As String = "")
        Dim x = Cursor.Position.X
        Dim y = Cursor.Position.Y
        Call postMouseEvent(flag, x, y, 0, keyModifiers) 'Absolute function instead of moving
    End Sub

    Private Sub myProcessMove(ByVal x As Single, ByVal y As Single, ByVal z As Single, Optional ByVal inAir As Boolean = False)
        If scrolling Then
            Return
        End If

        If Math.Abs(x) > 50 Or Math.Abs(y) > 50 Then
            Return
        End If

        Dim baseSpeed As Single = 0.25
        Dim absX, absY, moveX, moveY, exponent, multX, multY As Single

        If inAir Then
            multX = speedAirMultX * baseSpeed
            multY = speedAirMultY * baseSpeed
            accelerationMult = My.Settings.AirAcceleration
        Else
            multX = speedMult * baseSpeed
            multY = speedMult * baseSpeed
            accelerationMult = My.Settings.TouchAcceleration
        End If

        If accelerationMult > 0 Then
            exponent = accelerationMult / 20
        Else
            exponent = 1
        End If

        absX = Math.Abs(x)
        absY = Math.Abs(y)
        absY = Math.Pow(absY, exponent)
        absX = Math.Pow(absX, exponent)

        moveX = x * absX * multX
        moveY = y * absY * multY

        postMouseEvent(MOUSEEVENTF_MOVE, moveX, moveY, 0, "")

        prevX = moveX
        prevY = moveY
    End Sub

    Private accelerationMult As Single
    Private speedMult As Single
    Private speedAirMultX As Single
    Private speedAirMultY As Single

    Private startScreenPos As Point
    Private startDeviceX As Single
    Private startDeviceY As Single
    Private prevX As Single
    Private prevY As Single
    Private lastAction As TimeSpan
    Private lastMouseAction As TimeSpan

    Private scrolling As Boolean

    Private currentAppDescription As String
    Private currentAppType As String
    Private currentMediaApp As String
    Private currentWebApp As String
    Private currentPresentationApp As String
    Private currentMediaAppPath As String
    Private currentWebAppPath As String
    Private currentPresentationAppPath As String
    Private pollCount As Long

    Private scrollDistanceX As Single
    Private scrollDistanceY As Single
    Private zoomDistance As Single

    Private currentAppKeySettings As HashMap
    Private IPCnt As Integer
    Private slideNumber As Integer
    Private pollingPresentationApp As Boolean
    Private suppressNextNotification As Boolean
    Private didPauseAsInterrupt As Boolean
    Private pausedMedia As String
    ' The last program other than this one that came to the front; Program Setup opens on it.
    Private lastAppName As String
    Private lastAppDescription As String
    Private lastAppPath As String


    Public Sub sendHotkey(Optional ByVal keyChar As String = "")


        If (sendProgramScrollClick(keyChar)) Then
            Return
        End If

        Dim hotkeySettings As HashMap
        hotkeySettings = getSettingsForKey("FunctionKeys")

        If hotkeySettings.ContainsKey(keyChar.ToLower) Then
            Dim chosenHotKey As HashMap
            chosenHotKey = hotkeySettings.Item(keyChar.ToLower)
            If chosenHotKey.Item("isProgram") Then
                If chosenHotKey.ContainsKey("ProgramString") Then
                    applicationManager.runProgram(chosenHotKey.Item("ProgramString"), False)
                End If
            Else
                If chosenHotKey.ContainsKey("KeyString") Then
                    processKeyString(chosenHotKey.Item("KeyString"))
                End If
            End If
        End If


    End Sub


    Private Function applyModifiersToScroll(ByVal thisModifierKeys As String, ByVal scrollUp As Boolean) As Boolean


        If thisModifierKeys = "ALT" Or thisModifierKeys = "CTRL" Then
            'zoom
            If scrollUp Then
                sendKey(-1, "=", "OPT")
            Else
                sendKey(-1, "-", "OPT")
            End If
            Return True
        End If

        Return False

    End Function

    Private Sub zoomScreen(ByVal amount As Integer)

        Dim scrollUp As Boolean = (amount > 0)

        zoomDistance = zoomDistance + Math.Abs(amount)

        If zoomDistance > 10 Then
            If scrollUp Then
                sendKey(-1, "=", "OPT")
            Else
                sendKey(-1, "-", "OPT")
            End If
            zoomDistance = 0
        End If

    End Sub

    Public Function sendProgramScrollClick(ByVal keyChar As String) As Boolean


        If My.Settings.EnableMiddleMouseButton And keyChar.ToLower = "b1" Then
            postMouseEvent(MOUSEEVENTF_MIDDLEDOWN)
            postMouseEvent(MOUSEEVENTF_MIDDLEUP)
            Return True
        End If

        checkAppActivity()
        If currentAppKeySettings IsNot Nothing Then
            If keyChar.ToLower = "b1" Then
                If currentAppKeySettings.ContainsKey("SCROLLMAPPING") Then
                    If currentAppKeySettings.Item("SCROLLMAPPING") Then
                        sendFormattedKeys("ENTER")
                        Return True
                    End If
                End If
            End If
        End If
        Return False
    End Function
    Private Function sendProgramScroll(ByVal scrollUp As Boolean, ByVal scrollRight As Boolean) As Boolean
        'See sendProgramKey (Below) to see the new way to abstract program keys

        If currentAppKeySettings IsNot Nothing Then 'Always override programMode for this
            If currentAppKeySettings.ContainsKey("SCROLLMAPPING") Then
                If currentAppKeySettings.Item("SCROLLMAPPING") Then

                    If scrollDistanceY > 30 Then
                        If scrollUp Then
                            sendFormattedKeys("DOWN")
                        Else
                            sendFormattedKeys("UP")
                        End If
                        scrollDistanceY = 0
                        scrollDistanceX = 0
                    End If
                    If scrollDistanceX > 20 Then
                        If scrollRight Then
                            sendFormattedKeys("RIGHT")
                        Else
                            sendFormattedKeys("LEFT")
                        End If
                        scrollDistanceY = 0
                        scrollDistanceX = 0
                    End If

                    Return True
                End If
            End If
        End If


        Return False
    End Function


    Public Function sendProgramKey(ByVal keyString As String, Optional ByVal keyParam As String = "", Optional ByVal keyParam2 As String = "") As Boolean

        writeDebugLog("SEND PROGRAM KEY " + keyString + " " + CStr(pollingPresentationApp))
        If pollingPresentationApp Then
            sendPresentationKeyForCommand(keyString, keyParam, keyParam2)
        Else
            If currentAppKeySettings IsNot Nothing Then
                If Not isFixedKey(keyString) Then 'If the keyString is unmappable then send the fixed  version and return true - doing all this here because it's a killswitch - if mapping exists (or broken mapping) then kill default
                    If currentAppKeySettings.ContainsKey(keyString) Then
                        processKeyString(currentAppKeySettings.Item(keyString))
                        Return True
                    End If
                End If
            End If
        End If

        checkAppActivity()


    End Function

    Private Sub processKeyString(ByVal keyString As String)

        Dim codeString As String = ""
        If (stringIsCode(keyString, codeString)) Then
            runScript(codeString, False)
        Else
            sendFormattedKeys(keyString)
        End If

    End Sub

    Private Function isFixedKey(ByVal keyString As String) As Boolean

        'if in browser and have b2 located on screen - simulate click - otherwise send keys
        If currentAppKeySettings.Item("TYPE") = "WEB" Then
            If keyString = "BROWSERNEWTAB" Then
                If getCursorType() <> Cursors.Hand Then
                    sendKey(0, "t", "CTRL") 'send keyas:: (Browser_new_tab)
                Else
                    postMouseEvent(MOUSEEVENTF_LEFTDOWN, "ctrl")
                    postMouseEvent(MOUSEEVENTF_LEFTUP, "ctrl")
                End If
            ElseIf keyString = "BROWSERNEWWINDOW" Then
                If getCursorType() <> Cursors.Hand Then
                    sendKey(0, "n", "CTRL") 'send keyas:: (Browser_new_window)
                Else
                    postMouseEvent(MOUSEEVENTF_LEFTDOWN, "shift")
                    postMouseEvent(MOUSEEVENTF_LEFTUP, "shift")
                End If
            End If
        End If

    End Function

    Private Sub sendWebNavigation(ByVal isNext As Boolean)

        Dim spaceStr As String = ""
        For i = 0 To 200
            spaceStr = spaceStr + " "
        Next


        Dim oldClipboard = Clipboard.GetDataObject
        Dim nextPrev As String = ""

        If isNext Then
            nextPrev = "['next','older','forward']"
        Else
            nextPrev = "['prev', 'newer', 'back']"
        End If

        Clipboard.SetDataObject(spaceStr + "javascript:(function(){var x,n,nD,z,i,j;var k1=" + nextPrev + ";function htmlEscape(s){s=s.replace(/&/g,'&amp;');s=s.replace(/>/g,'&gt;');s=s.replace(/</g,'&lt;');return s}function attrQuoteEscape(s){s=s.replace(/&/g,'&amp;');s=s.replace(/""/g,'&quot;');return s}n=0;var found;z=document.links;for(i=0;i<z.length;++i){for(j=0;j<k1.length;++j){x=k1[j];if((z[i].innerHTML&&z[i].innerHTML.toLowerCase().indexOf(x)!=-1)||z[i].href.toLowerCase().indexOf(x)!=-1){found=z[i].href}}}if(found!=''){window.location=found}})();")
        sendKey(-1, "l", "CTRL")
        sendKey(-1, "v", "CTRL")

        sendKey(-1, "ENTER", "")

        Clipboard.SetDataObject(oldClipboard)
    End Sub

    Private Sub switchToMode(ByVal mode As String)

        Dim modeCheck = Trim(mode)

        If modeCheck = "MEDIA" Then

            If currentMediaAppPath <> "" Then
                applicationManager.runProgram(currentMediaAppPath, False)
            End If

        ElseIf modeCheck = "WEB" Then

            If currentWebAppPath <> "" Then
                applicationManager.runProgram(currentWebAppPath, False)
            End If

        ElseIf modeCheck = "PRESENTATION" Then

            If currentPresentationAppPath <> "" Then
                slideNumber = -1
                applicationManager.runProgram(currentPresentationAppPath, False)

            End If
        End If


    End Sub

    Private Sub sendWord(ByVal theWord As String)

        Dim i As Integer
        For i = 0 To theWord.Length - 1
            sendKey(-1, theWord.Substring(i, 1), "")
        Next

    End Sub

    Public Function checkSpecialKeys(ByVal keyString As String, ByVal flags As String) As Boolean

        Dim wasFulfilled As Boolean = False

        If keyString = "VOLMUTE" Then

            Dim currentApp As String
            currentApp = getCurrentAppName()

            Dim notificationTitle As String = ""
            Dim notificationText As String = ""

            If flags = "ALT" Then

                'Alt = Press down (media is playing)

                Dim didPause As Boolean = False

                didPauseAsInterrupt = False
                If MediaController.isAppSupported(currentApp) Then
                    If MediaController.isMediaPlaying(currentApp) Then
                        MediaController.pauseMedia(currentApp)
                        didPauseAsInterrupt = True
                        didPause = True
                        pausedMedia = currentApp

                        notificationTitle = "Incoming Call"
                        notificationText = "Pausing Media"
                    End If
                End If

                If Not didPause Then
                    SendMessage(Me.Handle, WM_APPCOMMAND, Me.Handle, APPCOMMAND_VOLUME_MUTE)
                    notificationTitle = "Incoming Call"
                    notificationText = "Muting Media"
                End If

                wasFulfilled = True

            ElseIf flags = "ALT+CTRL" Then

                'Alt + Ctrl = Press Release (press down on mobile)
                If didPauseAsInterrupt Then
                    If pausedMedia <> "" Then
                        MediaController.playMedia(pausedMedia)
                        notificationTitle = "Call Ended"
                        notificationText = "Resuming Playback"
                    End If
                Else
                    SendMessage(Me.Handle, WM_APPCOMMAND, Me.Handle, APPCOMMAND_VOLUME_MUTE)
                    notificationTitle = "Call Ended"
                    notificationText = "Unmuting Media"
                End If

                wasFulfilled = True

            End If

            If notificationText <> "" And notificationTitle <> "" Then
                showApplicationNotification(notificationTitle, notificationText, My.Resources.IncomingCallIcon)
                closeNotificationTimer.Interval = 4000
                closeNotificationTimer.Enabled = True
            End If

        End If


        Return wasFulfilled

    End Function


    Private Sub closeNotificationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeNotificationTimer.Tick
        hideApplicationNotification()
        closeNotificationTimer.Enabled = False
    End Sub

    Private WithEvents applicationManager As clsProcessMonitor
    Friend WithEvents mainApplicationPollingTimer As System.Windows.Forms.Timer
    Friend WithEvents closeNotificationTimer As System.Windows.Forms.Timer

    Private Sub startApplicationPolling()

        applicationManager.startApplicationPolling()
        pollCount = 0
        mainApplicationPollingTimer.Interval = 1000
        mainApplicationPollingTimer.Enabled = True
        startClipboardMonitoring()

    End Sub

    Private Sub didDisconnect()
        updateStatus("Idle", Color.Red)
        hideApplicationNotification()
        stopApplicationPolling()
        stopPresentationPolling()
        stopClipboardMonitoring()
        tabletCleanup()
    End Sub

    Private Sub stopApplicationPolling()
        hideApplicationNotification()
        applicationManager.stopApplicationPolling()
        mainApplicationPollingTimer.Enabled = False
    End Sub



    Private Sub mainApplicationPollingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mainApplicationPollingTimer.Tick
        If Not isConnected() Then
            didDisconnect()
        Else
            Dim elapsedMouseTime = Now.TimeOfDay - lastMouseAction
            If (elapsedMouseTime.TotalMilliseconds() > 500) Then
            End If

            If pollCount = 60 Then
                checkIPChange()
                pollCount = 0
            Else
                pollCount = pollCount + 1
            End If

        End If

        Dim elapsed = Now.TimeOfDay - lastAction
        If (elapsed.TotalMilliseconds() > 2000 And lastAction <> Nothing) Then
            If isConnected() Then
                updateStatus("Connected", Color.Green)
            Else
                updateStatus("Idle", Color.Red)
            End If
            lastAction = New System.TimeSpan(0)
        End If

        sendDataToClient("1")

    End Sub

    Private Sub checkAppActivity()
        applicationManager.checkForegroundApplication()
    End Sub

    Private Sub pollFrontApp()
    End Sub

    Private Sub appPollingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Function getCurrentAppName() As String
        Return applicationManager.GetForegroundProcessName(currentAppDescription, "")
    End Function

    Private Function getCurrentAppDescription() As String
        Dim foreGroundProcessName = ""
        applicationManager.GetForegroundProcessName(foreGroundProcessName, "")
        Return foreGroundProcessName
    End Function


    Private Function getSettingsForApp(ByVal appName As String) As HashMap

        Dim settings = getSettingsForKey("ProgramKeysManaged")

        Dim appSettings As HashMap = settings.Item(appName.ToLower)

        If appSettings IsNot Nothing Then
            If appSettings.Item("Active") Then
                Return appSettings
            End If
        End If

        settings = getSettingsForKey("ProgramKeys")
        appSettings = settings.Item(appName.ToLower)

        If appSettings IsNot Nothing Then

            Return appSettings

        End If

        Return Nothing

    End Function
    Private Sub notifyAppChange(ByVal appName As String, ByVal appDescription As String, ByVal appPID As String, ByVal appPath As String) Handles applicationManager.applicationChanged

        debugPrint(appName)

        If Val(appPID) <> Process.GetCurrentProcess().Id Then
            lastAppName = appName
            lastAppDescription = appDescription
            lastAppPath = appPath
        End If

        'Custom media keys of the app are appended to this app change notification

        Dim typeString = ""
        Dim customMediaKeys As Integer
        Dim customMediaKeysString = ""

        currentAppKeySettings = getSettingsForApp(appName)

        If currentAppKeySettings IsNot Nothing Then

            typeString = currentAppKeySettings.Item("TYPE")

            If currentAppKeySettings.Item("TYPE") = "MEDIA" Then

                currentMediaApp = appName


                currentMediaAppPath = appPath

                For customMediaKeys = 1 To 8
                    Dim thisCustomKey = currentAppKeySettings.Item("MEDIACUSTOMKEYNAME" & customMediaKeys)
                    If thisCustomKey IsNot Nothing Then

                        If customMediaKeysString <> "" Then
                            customMediaKeysString = customMediaKeysString & EORChar
                        End If
                        customMediaKeysString = customMediaKeysString & thisCustomKey
                    End If
                Next

            End If


            If currentAppKeySettings.Item("TYPE") = "WEB" Then

                currentWebApp = appName

                currentWebAppPath = appPath

            End If

        ElseIf pollPresentationApp(appName, appDescription) Then

            currentPresentationApp = appName

            currentPresentationAppPath = appPath
            currentAppKeySettings = Nothing

            typeString = "PRESENTATION"

        Else
            currentAppKeySettings = Nothing
            typeString = "OTHER"
        End If

        If suppressNextNotification Then
            Return
        End If

        currentAppType = typeString 'Hold for when connected

        If typeString.Length > 0 Then
            hideApplicationNotification()
            Console.WriteLine("SWITCHMODE|" + typeString + "|" + appDescription)
            sendDataToClient("SWITCHMODE" + EORChar + typeString + EORChar + appDescription + EORChar + appName + EORChar + appPID)

        End If


        If customMediaKeysString.Length > 0 Then
            sendDataToClient("MEDIACUSTOMKEYS" + EORChar + customMediaKeysString)
        End If

    End Sub

    Private Sub initHotkeys()

        Dim hotkeySettings As HashMap
        hotkeySettings = getSettingsForKey("FunctionKeys")

        Dim hotkeysBuff As String = "HOTKEYS"

        Dim i As Integer
        For i = 1 To 4
            hotkeysBuff = hotkeysBuff + EORChar
            Dim thisHotKeyID As String = "HK" & i
            If hotkeySettings.ContainsKey(thisHotKeyID.ToLower) Then
                Dim chosenHotKey As HashMap
                chosenHotKey = hotkeySettings.Item(thisHotKeyID.ToLower)
                hotkeysBuff = hotkeysBuff & chosenHotKey.Item("Name")

            Else
                hotkeysBuff = hotkeysBuff & i
            End If
        Next

        sendDataToClient(hotkeysBuff)


    End Sub

    Private Sub sendProgramListOfType(ByVal type As String)
        Dim settings = getSettingsForKey("ProgramKeysManaged")

        Dim managedKeysDictionary As HashMap
        managedKeysDictionary = New HashMap

        Dim appListEnumerator As System.Collections.IEnumerator = settings.Keys.GetEnumerator


        Dim programsBuff = ""
        Dim foundProgram As Boolean
        While appListEnumerator.MoveNext()
            Dim programSettings As HashMap = settings.Item(appListEnumerator.Current)

            If (programSettings.Item("Active")) Then
                If type = "" Or type = programSettings.Item("TYPE") Then
                    managedKeysDictionary.setValue(appListEnumerator.Current, "1")
                    If programsBuff.Length > 0 Then
                        programsBuff = programsBuff & EOGChar
                    End If
                    programsBuff = programsBuff & programSettings.Item("PATH") & EOUChar & programSettings.Item("DESCRIPTION")
                    foundProgram = True
                End If
            End If

        End While

        settings = getSettingsForKey("ProgramKeys")
        appListEnumerator = settings.Keys.GetEnumerator

        While appListEnumerator.MoveNext()
            If managedKeysDictionary.ContainsKey(appListEnumerator.Current) = False Then

                Dim programSettings As HashMap = settings.Item(appListEnumerator.Current)
                If type = "" Or type = programSettings.Item("TYPE") Then
                    managedKeysDictionary.setValue(appListEnumerator.Current, "1")
                    If programsBuff.Length > 0 Then
                        programsBuff = programsBuff & EOGChar
                    End If
                    programsBuff = programsBuff & programSettings.Item("PATH") & EOUChar & programSettings.Item("DESCRIPTION")
                    foundProgram = True
                End If
            End If

        End While


        managedKeysDictionary = Nothing

        If foundProgram Then
            sendDataToClient("MANAGEDPROGRAMLIST" + EORChar + programsBuff)

        End If
    End Sub
    Private Sub sendWindowsKey()

        Dim hwnd As IntPtr
        Dim hwndChild As IntPtr

        hwnd = FindWindow("Shell_TrayWnd", String.Empty)
        hwndChild = GetTopWindow(hwnd)

        SendMessage(hwndChild, &H201, System.IntPtr.Zero, System.IntPtr.Zero)

    End Sub


    Private Delegate Sub PassThroughProcessCommandDelegate(ByVal command As String)
    Private Delegate Sub PassThroughProcessMoveDelegate(ByVal x As Single, ByVal y As Single, ByVal z As Single, ByVal absolute As Boolean)
    Public Sub processCommand(ByVal command As String)
        On Error Resume Next
        Dim passThroughDelegate As New PassThroughProcessCommandDelegate(AddressOf myProcessCommand)
        Dim args() As Object = {command}

        Invoke(passThroughDelegate, args)

    End Sub
    Public Sub processMove(ByVal x As Single, ByVal y As Single, ByVal z As Single, ByVal absolute As Boolean)
        On Error Resume Next
        Dim passThroughDelegate As New PassThroughProcessMoveDelegate(AddressOf myProcessMove)
        Dim args() As Object = {x, y, z, absolute}

        Invoke(passThroughDelegate, args)
    End Sub


    Private Delegate Sub PassThroughDelegate(ByVal entry As String, ByVal data As String)

    Public Shared Sub passThrough(ByVal entry As String, ByVal data As String)
        'Called by deeper classes for logging

    End Sub

    Public Sub debugLine(ByVal str As String)


    End Sub
    Public Sub writeDebugLog(ByVal entry As String, Optional ByVal data As String = "")

        Dim passThroughDelegate As New PassThroughDelegate(AddressOf passThrough)

        Dim args() As Object = {entry, data}
        Invoke(passThroughDelegate, args)
    End Sub


    Private Sub initMove(ByVal startX As Single, ByVal startY As Single)


        startScreenPos = Cursor.Position

        startDeviceX = startX
        startDeviceY = startY

    End Sub


    Private Sub globalMove()

    End Sub

    Private Function processQueryString(ByVal qs As String) As HashMap
        'Parses a Query String into HashMap 

        Dim settingsInit As New HashMap() 'name 'value pair'

        Dim TheMatches As MatchCollection = Regex.Matches(qs, "[\?&]([^&=]+)=([^&=]+)")
        Dim x As Integer
        For x = 0 To TheMatches.Count - 1
            settingsInit.setValue(TheMatches(x).Groups.Item(1).ToString, TheMatches(x).Groups.Item(2).ToString)

        Next

        Return settingsInit
    End Function

    Private Function hasTag(ByVal tag As String, ByRef buff As String) As Boolean


        buff = buff.Replace(Chr(10), "")
        If strLeft(buff, Len(tag)) = tag Then
            buff = strRight(buff, Len(buff) - Len(tag))
            If strLeft(buff, Len(";")) = ";" Then
                buff = strRight(buff, Len(buff) - Len(";"))
            End If
            Return True
        End If

    End Function
    Private Function checkIPChange() As Boolean


        Dim lp_strHostName As String = Dns.GetHostName()
        Dim lp_objIPHost As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(lp_strHostName)

        Dim ipList() As System.Net.IPAddress = lp_objIPHost.AddressList


        If ipList.Length <> IPCnt And IPCnt <> 0 Then
            If usesTetheredIP() Then
                disconnectClient()
            End If
        End If
        IPCnt = ipList.Length
    End Function

    Private Function usesTetheredIP() As Boolean

        Dim lp_strHostName As String = Dns.GetHostName()
        Dim lp_objIPHost As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(lp_strHostName)

        Dim ipList() As System.Net.IPAddress = lp_objIPHost.AddressList

        Dim addresses As New Collection

        For Each ipAddress As System.Net.IPAddress In ipList
            If ipAddress.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                addresses.Add(ipAddress.ToString, Nothing, Nothing, Nothing)
            End If
        Next ipAddress

        Return isTetheredIP(addresses)

    End Function

    Private Function isTetheredIP(ByVal IPList As Collection) As Boolean 'Call with a Collection of IP address strings

        Dim foundTethered As Boolean = False

        Try

            'get a list of all network interfaces.
            Dim nics() As System.Net.NetworkInformation.NetworkInterface
            Dim nic As System.Net.NetworkInformation.NetworkInterface
            'get this machine's properties
            Dim props As System.Net.NetworkInformation.IPInterfaceProperties
            'set the number of IP addresses to a number since we don't have a list object
            Dim numOfAddresses As Integer
            'To speed up enumeration, 
            'we should declare this address info outside the For loop instead of in it.
            Dim addrInfo As System.Net.NetworkInformation.UnicastIPAddressInformation

            nics = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

            For Each nic In nics
                If nic.Description.ToLower.IndexOf("bluetooth") >= 0 Then
                    props = nic.GetIPProperties()
                    If (props.UnicastAddresses.Count > 0) Then

                        For numOfAddresses = 1 To IPList.Count
                            For Each addrInfo In props.UnicastAddresses
                                If IPList(numOfAddresses).ToString = addrInfo.Address.ToString Then

                                    foundTethered = True

                                End If

                            Next 'addrInfo
                        Next
                    End If

                End If
            Next 'nic

        Catch ex As Exception
            'Cannot find local machine's network interfaces.

        End Try

        Return foundTethered

    End Function

#Region "Server"

    Private WithEvents server As New clsServer
    Private WithEvents powerpointInterface As New clsPowerpointInterface

    Private Sub startServer()
        Dim address As IPAddress = IPAddress.Any
        If Not My.Settings.ListenOnAny Then IPAddress.TryParse(My.Settings.IPAddress, address)
        Try
            server.start(If(address, IPAddress.Any), My.Settings.Port, My.Settings.EnableBonjour)
        Catch ex As Exception When TypeOf ex Is SocketException Or TypeOf ex Is ArgumentOutOfRangeException
            updateStatus("Cannot listen on port " & My.Settings.Port, Color.Red)
        End Try
    End Sub

    Public Sub sendDataToClient(ByVal data As String)
        server.send(data)
    End Sub

    Public Function isConnected() As Boolean
        Return server.isConnected()
    End Function

    Public Sub disconnectClient()
        server.disconnect()
    End Sub

    ''' <summary>
    ''' Runs on the server's reading thread: MOVE goes to processMove, everything else to
    ''' processCommand.
    ''' </summary>
    Private Sub server_CommandReceived(ByVal command As String) Handles server.CommandReceived
        Dim buff As String = command
        If server.accepted AndAlso hasTag("MOVE", buff) Then
            Dim fields() As String = getFields(buff)
            processMove(Val(fields(0)), Val(fields(1)), 0, fields(2) = "AIR")
        Else
            processCommand(command)
        End If
    End Sub

    ''' <summary>
    ''' The fields of a message after its tag, at least three; a missing one is Nothing.
    ''' </summary>
    Private Function getFields(ByVal buff As String) As String()
        Dim fields() As String = Split(buff, EORChar)
        If UBound(fields) < 2 Then ReDim Preserve fields(2)
        Return fields
    End Function

    Private Sub myProcessCommand(ByVal command As String)
        Dim buff As String = command
        Dim fields() As String

        If hasTag("CONNECT", buff) Then
            connectClient(processQueryString(buff))
            Exit Sub
        End If
        ' Before CONNECT succeeds no other command is acted on.
        If Not server.accepted Then Exit Sub

        If hasTag("CLICK", buff) Then
            fields = getFields(buff)
            clickMouse(fields(0), fields(1), fields(2))
        ElseIf hasTag("SCROLL", buff) Then
            fields = getFields(buff)
            scrollScreen(Val(fields(0)), Val(fields(1)), fields(2))
        ElseIf hasTag("ZOOM", buff) Then
            zoomScreen(Val(buff))
        ElseIf hasTag("KEY", buff) Then
            fields = getFields(buff)
            If Not checkSpecialKeys(fields(0), UCase(fields(1))) Then sendKey(-1, fields(0), fields(1))
        ElseIf hasTag("WORD", buff) Then
            sendWord(buff)
        ElseIf hasTag("HOTKEY", buff) Then
            sendHotkey(buff)
        ElseIf hasTag("PROGRAMKEY", buff) Then
            fields = getFields(buff)
            If Not sendProgramKey(fields(0), fields(1), fields(2)) Then sendStandardKey(fields(0))
        ElseIf hasTag("SWITCHMODE", buff) Then
            switchToMode(buff)
        ElseIf hasTag("WEBNAV", buff) Then
            sendWebNavigation(buff = "NEXT")
        ElseIf hasTag("PROGRAMLIST", buff) Then
            sendProgramListOfType(buff)
        ElseIf hasTag("WINDOWSKEY", buff) Then
            sendWindowsKey()
        ElseIf hasTag("DISCONNECT", buff) Then
            disconnectClient()
        End If
    End Sub

    ''' <summary>
    ''' The phone's CONNECT: a wrong password closes the connection; the right one (any, where no
    ''' password is set) starts the session.
    ''' </summary>
    Private Sub connectClient(ByVal query As HashMap)
        If My.Settings.Password <> "" And UrlDecode(CStr(query("password"))) <> My.Settings.Password Then
            sendDataToClient("BADPASSWORD")
            updateStatus("Wrong password", Color.Red)
            disconnectClient()
            Exit Sub
        End If
        server.accepted = True
        sendDataToClient("CONNECTED")
        updateStatus("Connected", Color.Green)
        powerpointInterface.setDeviceID(Val(UrlDecode(CStr(query("device")))))
        startApplicationPolling()
        initHotkeys()
    End Sub

    Private Sub clickMouse(ByVal button As String, ByVal direction As String, ByVal modifiers As String)
        Dim flag As Integer
        Select Case UCase(button & " " & direction)
            Case "LEFT DOWN" : flag = MOUSEEVENTF_LEFTDOWN
            Case "LEFT UP" : flag = MOUSEEVENTF_LEFTUP
            Case "RIGHT DOWN" : flag = MOUSEEVENTF_RIGHTDOWN
            Case "RIGHT UP" : flag = MOUSEEVENTF_RIGHTUP
            Case "MIDDLE DOWN" : flag = MOUSEEVENTF_MIDDLEDOWN
            Case "MIDDLE UP" : flag = MOUSEEVENTF_MIDDLEUP
            Case Else : Exit Sub
        End Select
        postMouseEvent(flag, modifiers)
    End Sub

    ''' <summary>
    ''' dy > 0 is up and dx > 0 is right. With ALT or CTRL the screen zooms; a program with scroll
    ''' mapping takes the distance as keys; else the wheel turns, scaled by the scroll speeds.
    ''' </summary>
    Private Sub scrollScreen(ByVal dx As Single, ByVal dy As Single, ByVal modifiers As String)
        If applyModifiersToScroll(UCase(modifiers), dy > 0) Then Exit Sub
        scrollDistanceX = scrollDistanceX + Math.Abs(dx)
        scrollDistanceY = scrollDistanceY + Math.Abs(dy)
        If sendProgramScroll(dy > 0, dx > 0) Then Exit Sub
        If dy <> 0 Then postMouseEvent(MOUSEEVENTF_WHEEL, 0, 0, dy * My.Settings.ScrollSpeedY, modifiers)
        If dx <> 0 Then postMouseEvent(MOUSEEVENTF_HWHEEL, 0, 0, dx * My.Settings.ScrollSpeedX, modifiers)
    End Sub

    ''' <summary>
    ''' The standard Windows key of a program key, for a program without its own mapping.
    ''' </summary>
    Private Sub sendStandardKey(ByVal keyString As String)
        Dim keyCode As Integer
        Select Case keyString
            Case "PLAYPAUSE" : keyCode = &HB3
            Case "TRACKNEXT" : keyCode = &HB0
            Case "TRACKPREV" : keyCode = &HB1
            Case "MEDIAPLUS" : keyCode = &HAF
            Case "MEDIAMINUS" : keyCode = &HAE
            Case "BROWSERHOME" : keyCode = &HAC
            Case "BROWSERSEARCH" : keyCode = &HAA
            Case "BROWSERBACK" : keyCode = &HA6
            Case "BROWSERNEXT" : keyCode = &HA7
            Case "BROWSERRELOAD" : keyCode = &HA8
            Case "BROWSERSTOP" : keyCode = &HA9
            Case "BROWSERBOOKMARKS" : keyCode = &HAB
            Case Else : Exit Sub
        End Select
        sendKey(keyCode, "", "")
    End Sub

#End Region

#Region "Presentation"

    Private Function pollPresentationApp(ByVal appName As String, ByVal appDescription As String) As Boolean
        If UCase(appName) <> "POWERPNT" Then
            stopPresentationPolling()
            Return False
        End If
        If Not pollingPresentationApp Then powerpointInterface.startPolling()
        pollingPresentationApp = True
        Return True
    End Function

    Private Sub stopPresentationPolling()
        powerpointInterface.stopPolling()
        pollingPresentationApp = False
    End Sub

    Private Sub sendPresentationKeyForCommand(ByVal key As String, ByVal param1 As String, ByVal param2 As String)
        Select Case key
            Case "PRESENTATIONSLIDELIST" : powerpointInterface.sendPowerpointSlideListing()
            Case "PRESENTATIONSLIDEINFO" : powerpointInterface.sendPowerpointSlideInfo(Val(param1))
            Case "PRESENTATIONSWITCHSLIDE" : powerpointInterface.switchToSlide(Val(param1))
            Case "PRESENTATIONNEXT" : powerpointInterface.goNextPresentationSlide()
            Case "PRESENTATIONPREV" : powerpointInterface.goPrevPresentationSlide()
        End Select
    End Sub

    Private Sub powerpointInterface_SendData(ByVal command As String) Handles powerpointInterface.SendData
        sendDataToClient(command)
    End Sub

    Private Sub powerpointInterface_sendFileToClient(ByVal byteData() As Byte, ByVal filename As String) Handles powerpointInterface.sendFileToClient
        server.send("FILE" & EORChar & filename & EORChar & byteData.Length, byteData)
    End Sub

    Private Sub powerpointInterface_SendKey(ByVal keyString As String, ByVal flags As String) Handles powerpointInterface.SendKey
        sendKey(-1, keyString, flags)
    End Sub

#End Region

#Region "Notifications and clipboard"

    Private WithEvents clipboardTimer As New System.Windows.Forms.Timer With {.Interval = 500}
    Private lastClipboardText As String
    Private trayIcon As Icon

    Private Sub showApplicationNotification(ByVal title As String, ByVal text As String, ByVal icon As Icon)
        If trayIcon Is Nothing Then trayIcon = NotifyIcon1.Icon
        NotifyIcon1.Icon = icon
        NotifyIcon1.BalloonTipTitle = title
        NotifyIcon1.BalloonTipText = text
        NotifyIcon1.ShowBalloonTip(4000)
    End Sub

    Private Sub hideApplicationNotification()
        If trayIcon Is Nothing Then Exit Sub
        ' Hiding the tray icon for a moment takes its balloon away.
        NotifyIcon1.Visible = False
        NotifyIcon1.Icon = trayIcon
        NotifyIcon1.BalloonTipText = ""
        NotifyIcon1.Visible = True
        trayIcon = Nothing
    End Sub

    Private Sub startClipboardMonitoring()
        lastClipboardText = Clipboard.GetText()
        clipboardTimer.Enabled = True
    End Sub

    Private Sub stopClipboardMonitoring()
        clipboardTimer.Enabled = False
    End Sub

    Private Sub clipboardTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles clipboardTimer.Tick
        Dim text As String
        Try
            text = Clipboard.GetText()
        Catch ex As ExternalException
            ' Another program holds the clipboard; look again at the next tick.
            Exit Sub
        End Try
        ' Only to an accepted phone, URL-encoded so that a text with line breaks stays one message.
        If text <> lastClipboardText And text <> "" And isConnected() Then sendDataToClient("CLIPBOARD" & EORChar & UrlEncode(text))
        lastClipboardText = text
    End Sub

#End Region

#Region "Settings window"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        applicationManager = New clsProcessMonitor
        lblName.Text = Environment.MachineName
        lblVersion.Text = My.Application.Info.Version.ToString
        For Each address As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList
            If address.AddressFamily = AddressFamily.InterNetwork Then cmbIP.Items.Add(address.ToString)
        Next
        showSettings()
        usePointerSettings()
        updateStatus("Idle", Color.Red)
        startServer()
    End Sub

    ''' <summary>
    ''' lblStatus shows text in that colour; two seconds after the last such action
    ''' mainApplicationPollingTimer puts Connected or Idle back.
    ''' </summary>
    Private Sub updateStatus(ByVal text As String, ByVal statusColor As Color)
        lblStatus.Text = text
        lblStatus.ForeColor = statusColor
        lastAction = Now.TimeOfDay
    End Sub

    Private Sub showSettings()
        txtPass.Text = My.Settings.Password
        txtPort.Text = My.Settings.Port
        chkIPAll.Checked = My.Settings.ListenOnAny
        cmbIP.Enabled = Not chkIPAll.Checked
        cmbIP.SelectedItem = My.Settings.IPAddress
        If cmbIP.SelectedIndex < 0 And cmbIP.Items.Count > 0 Then cmbIP.SelectedIndex = 0
        trackPointerSpeedAirX.Value = My.Settings.AirSpeedX
        trackPointerSpeedAirY.Value = My.Settings.AirSpeedY
        trackAccelerationAir.Value = My.Settings.AirAcceleration
        trackPointerSpeedTouch.Value = My.Settings.TouchSpeed
        trackAccelerationTouch.Value = My.Settings.TouchAcceleration
        trackScrollXSpeed.Value = My.Settings.ScrollSpeedX
        trackScrollYSpeed.Value = My.Settings.ScrollSpeedY
        radioUsePinnedApplications.Checked = My.Settings.UsePinnedApplications
        radioUseApplicationsFromDir.Checked = Not My.Settings.UsePinnedApplications
        txtApplicationDir.Text = My.Settings.ApplicationDir
        mnuBonjour.Checked = My.Settings.EnableBonjour
        mnuNonUSKeyboard.Checked = My.Settings.NonUSKeyboard
    End Sub

    Private Sub usePointerSettings()
        speedMult = My.Settings.TouchSpeed
        speedAirMultX = My.Settings.AirSpeedX
        speedAirMultY = My.Settings.AirSpeedY
    End Sub

    ''' <summary>
    ''' Keeps every value of the window in My.Settings and puts it to work; the server restarts
    ''' when the port, the address or the password changed.
    ''' </summary>
    Private Sub applySettings()
        Dim restartServer As Boolean = Val(txtPort.Text) <> My.Settings.Port Or chkIPAll.Checked <> My.Settings.ListenOnAny _
            Or (Not chkIPAll.Checked And cmbIP.Text <> My.Settings.IPAddress) Or txtPass.Text <> My.Settings.Password
        My.Settings.Password = txtPass.Text
        My.Settings.Port = Val(txtPort.Text)
        My.Settings.ListenOnAny = chkIPAll.Checked
        My.Settings.IPAddress = cmbIP.Text
        My.Settings.AirSpeedX = trackPointerSpeedAirX.Value
        My.Settings.AirSpeedY = trackPointerSpeedAirY.Value
        My.Settings.AirAcceleration = trackAccelerationAir.Value
        My.Settings.TouchSpeed = trackPointerSpeedTouch.Value
        My.Settings.TouchAcceleration = trackAccelerationTouch.Value
        My.Settings.ScrollSpeedX = trackScrollXSpeed.Value
        My.Settings.ScrollSpeedY = trackScrollYSpeed.Value
        My.Settings.UsePinnedApplications = radioUsePinnedApplications.Checked
        My.Settings.ApplicationDir = txtApplicationDir.Text
        My.Settings.Save()
        usePointerSettings()
        If restartServer Then startServer()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        applySettings()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        applySettings()
        Hide()
    End Sub

    Private Sub chkIPAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIPAll.CheckedChanged
        cmbIP.Enabled = Not chkIPAll.Checked
    End Sub

    Private Sub cmdSelectApplicationDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectApplicationDir.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then txtApplicationDir.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub restoreWindow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuName.Click, NotifyIcon1.MouseDoubleClick
        Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Private Sub exitProgram(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuit.Click, ExitToolStripMenuItem.Click
        server.stopServer()
        ' The presentation poller is not a background thread: the program ends once it stops.
        stopPresentationPolling()
        NotifyIcon1.Visible = False
        Application.Exit()
    End Sub

    Private Sub ResetSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetSettingsToolStripMenuItem.Click
        If MsgBox("Reset all settings to their defaults?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        My.Settings.Reset()
        saveSettingsForKey("FunctionKeys", New HashMap)
        saveSettingsForKey("ProgramKeys", New HashMap)
        saveSettingsForKey("ProgramKeysManaged", New HashMap)
        showSettings()
        usePointerSettings()
        startServer()
    End Sub

    Private Sub mnuBonjour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBonjour.Click
        mnuBonjour.Checked = Not mnuBonjour.Checked
        My.Settings.EnableBonjour = mnuBonjour.Checked
        My.Settings.Save()
        server.setBonjour(mnuBonjour.Checked)
    End Sub

    Private Sub mnuNonUSKeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNonUSKeyboard.Click
        My.Settings.NonUSKeyboard = mnuNonUSKeyboard.Checked
        My.Settings.Save()
    End Sub

    Private Sub openWebPage(ByVal url As String)
        Try
            Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            MsgBox("Cannot open " & url)
        End Try
    End Sub

    Private Sub lblUrlHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUrlHelp.LinkClicked
        openWebPage(My.Settings.HelpURL)
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        openWebPage(My.Settings.UpdateURL)
    End Sub

    Private Sub tabletCleanup()
        For Each openForm As Form In New ArrayList(Application.OpenForms)
            If TypeOf openForm Is frmTabletWorkspace Or TypeOf openForm Is frmPointer Then openForm.Close()
        Next
    End Sub

#End Region

#Region "Key Setup"

    Private Sub cmdShowHotkeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowHotkeys.Click
        frmHotKeys.ShowDialog()
        frmHotKeys.Close()
    End Sub

    Private Sub cmdProgramSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgramSetup.Click
        cmdShowMediaKeys.Visible = True
        cmdShowWebKeys.Visible = True
    End Sub

    Private Sub cmdShowMediaKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowMediaKeys.Click
        If lastAppName <> "" Then
            frmMediaKeys.newProgramKey(lastAppName, lastAppDescription, lastAppPath)
        Else
            frmMediaKeys.editProgramKey(If(currentMediaApp, ""))
        End If
        frmMediaKeys.ShowDialog()
        frmMediaKeys.Close()
    End Sub

    Private Sub cmdShowWebKeys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowWebKeys.Click
        If lastAppName <> "" Then
            frmWebKeys.newProgramKey(lastAppName, lastAppDescription, lastAppPath)
        Else
            frmWebKeys.editProgramKey(If(currentWebApp, ""))
        End If
        frmWebKeys.ShowDialog()
        frmWebKeys.Close()
    End Sub

#End Region

End Class
