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
        Else
            multX = speedMult * baseSpeed
            multY = speedMult * baseSpeed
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
    Private staryDeviceY As Single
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
    Private supressNextNotification As Boolean
    Private didPauseAsInterrupt As Boolean
    Private pausedMedia As String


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


    Private Function applyModifersToScroll(ByVal thisModifierKeys As String, ByVal scrollUp As Boolean) As Object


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

    Public Function sendProgramScrollClick(ByVal keyChar As String) As Object


        If My.Settings.EnableMiddleMouseButton Then
            postMouseEvent(MOUSEEVENTF_MIDDLEDOWN)
            postMouseEvent(MOUSEEVENTF_MIDDLEUP)
            Return True
        End If

        checkAppActivity()
        If currentAppKeySettings IsNot Nothing Then
            If keyChar.ToLower = "b1" Then
                If currentAppKeySettings.ContainsKey("SCROLLMAPPING") Then
                    If currentAppKeySettings.Item("SCROLLMAPPING") Then
                        sendFromattedKeys("ENTER")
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
                            sendFromattedKeys("DOWN")
                        Else
                            sendFromattedKeys("UP")
                        End If
                        scrollDistanceY = 0
                        scrollDistanceX = 0
                    End If
                    If scrollDistanceX > 20 Then
                        If scrollRight Then
                            sendFromattedKeys("RIGHT")
                        Else
                            sendFromattedKeys("LEFT")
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
            sendFromattedKeys(keyString)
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


        Dim old_data = Clipboard.GetDataObject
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

        Clipboard.SetDataObject(old_data)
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
                        MediaController.playMedia(currentApp)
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
            Dim ellapsedMouseTime = Now.TimeOfDay - lastMouseAction
            If (ellapsedMouseTime.TotalMilliseconds() > 500) Then
            End If

            If pollCount = 60 Then
                checkIPChange()
                pollCount = 0
            Else
                pollCount = pollCount + 1
            End If

        End If

        Dim ellapsed = Now.TimeOfDay - lastAction
        If (ellapsed.TotalMilliseconds() > 2000 And lastAction <> Nothing) Then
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


    Private Function getSettingsForApp(ByVal appName As String)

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
    Private Sub notifyAppChange(ByVal appName As String, ByVal appDescription As String, ByVal appPID As String, ByVal appPath As String)

        debugPrint(appName)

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

        If supressNextNotification Then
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

        SendMessage(hwndChild, CType(&H201, IntPtr), System.IntPtr.Zero, System.IntPtr.Zero)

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
        staryDeviceY = startY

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

        Dim Adresses As New Collection

        For Each ipAddress As System.Net.IPAddress In ipList
            If ipAddress.AddressFamily = Sockets.AddressFamily.InterNetwork Then
                Adresses.Add(ipAddress.ToString, Nothing, Nothing, Nothing)
            End If
        Next ipAddress

        Return isTetheredIP(Adresses)

    End Function

    Private Function isTetheredIP(ByVal IPList As Collection) As Boolean 'Call with System.Net.IPadress()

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

End Class
