' Starts a hosting session from a port manager response that has already been fetched, and updates
' the form to show it. StartMeetingAfterGettingPorts runs the steps in a fixed order:
' CanHostProceed reads the response into shared fields, CheckSSHSettings validates the SSH
' settings, GenerateHostKey runs, P2P is optionally started, and StartServerWithCurrentSSHPort
' reconnects SSH and launches the VNC service. On success, UpdateUIPostHostStart sets
' IsHostMeetingInProgress and then DoPostMeetingHostStartTasks starts the keep-alive and connect
' threads, which depend on that flag. The progress form's Visible state is checked between steps,
' so hiding it stops the sequence without an error.
Imports System.Windows.Forms
Imports System.IO
Imports System.Threading
Imports System.ServiceProcess
Partial Public Class FormIxleVik
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Declared without a type, so these are Object and their Enabled property is set late-bound;
    ''' they are switched on only after a successful host start.
    ''' </summary>
    Dim makeMePresenterMenu
    Dim viewNewPresenterMenu
    ''' <summary>
    ''' Besides showing progress, this form's Visible state is read between start steps to decide
    ''' whether to continue.
    ''' </summary>
    Dim hostStartProgress As FormProgress
    Public Sub StartMeetingAfterGettingPorts()
        ' Any runtime error jumps to err_ and is only logged; for example, a non-numeric
        ' auto-disconnect value fails in CInt and ends up there without StopSharingMain being
        ' called.
        On Error GoTo err_
        runningInWinServiceMode = False
        LogMsg(GetStrLocal("_MSG_CONN", "") & " 20%", 0)
        If CanHostProceed(True, "") = False Then
            LogMsg(GetStrLocal("_MSG_GN_ERR", ""), 0)
            StopSharingMain(True)
            Exit Sub
        End If
        hostStartProgress.Show()
        ' Optional setting: if it is empty, the previous autoDisconnectTimeSecs is kept; "300"
        ' gives 300 seconds.
        Dim autoDisconnectTime As String = Trim(GetXMLValue(AUTO_DISCONNECT_TIME, portManagerResponse))
        If autoDisconnectTime <> "" Then
            autoDisconnectTimeSecs = CInt(autoDisconnectTime)
            LogDebug(AUTO_DISCONNECT_TIME + ":" + CStr(autoDisconnectTimeSecs))
        End If
        exitURL = GetXMLValue("ur-5", portManagerResponse)
        programMightBeRunning = True
        If CheckSSHSettings() = False Then
            LogMsg("Cannot connect, Check SSH settings file.", 0)
            StopSharingMain(True)
            Exit Sub
        End If
        LogMsg(GetStrLocal("_MSG_CONN", "") & " 40%", 0)
        ' Each Increment adds 10, so the bar grows by 30 in this method no matter what percentages
        ' the log messages show.
        hostStartProgress.ProgressBarViewer.Increment(10)
        GenerateHostKey()
        LogMsg(GetStrLocal("_MSG_CONN", "") & " 50%", 0)
        hostStartProgress.ProgressBarViewer.Increment(10)
        p2pSrv = GetXMLValue("pps", portManagerResponse)
        If hostStartProgress.Visible = True Then
            If P2PACTIVE Then
                ' P2P starts only when P2PACTIVE is on and the response says "auto"; any other
                ' value clears the shared P2PACTIVE flag for later code too.
                If p2pSrv = "auto" Then
                    StartP2PHost(hostkey, SSHServer)
                Else
                    P2PACTIVE = False
                End If
            End If
            LogMsg(GetStrLocal("_MSG_CONN", "") & " 55%", 0)
            hostStartProgress.ProgressBarViewer.Increment(10)
            If hostStartProgress.Visible = True Then
                ' Cancel is disabled before the server starts, so the user cannot interrupt a
                ' half-built connection.
                hostStartProgress.DisableCancelButton()
                If StartServerWithCurrentSSHPort() Then
                    LogMsg(GetStrLocal("_MSG_CONN", "") & " 85%", 0)
                    UpdateUIPostHostStart()
                    LogMsg(GetStrLocal("_MSG_CONN", "") & " 100%", 0)
                    DoPostMeetingHostStartTasks()
                Else
                    ' A failed server start tears sharing down and resets the buttons the same way
                    ' a user Stop would.
                    StopSharingMain(True)
                    UpdateUIOnStopClick()
                End If
            End If
        End If
        Exit Sub
err_:
        LogMsg("Error connecting. Please retry.", 0)
    End Sub
    ''' <summary>
    ''' Runs only after UpdateUIPostHostStart has set IsHostMeetingInProgress, otherwise the
    ''' keep-alive loop would exit at once; power-save failures are swallowed so hosting continues.
    ''' </summary>
    Sub DoPostMeetingHostStartTasks()
        Try
            PowerManager.PowerSaveOff()
        Catch ex As Exception
        End Try
        StartGarvalinView()
        TimerHostCheck.Enabled = True
        Dim keepAliveThread As New Threading.Thread(Sub() SSHKeepAliveOkTest())
        keepAliveThread.Start()
        ' The choice is made in a local before the lambda captures it, so the connect thread gets
        ' the password in effect at start time.
        Dim passwordToSend As String = ""
        If nicePasswordEnabled Then
            passwordToSend = txtNicePassOrEmail
        Else
            passwordToSend = hostkey
        End If
        Dim connectThread As New Threading.Thread(Sub() ConnectHostDelayed(passwordToSend))
        connectThread.Start()
    End Sub
    ''' <summary>
    ''' Pings the local SSH test endpoint about once a minute while a meeting is in progress; the
    ''' Ticks value makes each request URL distinct, and a stop is only noticed after the current
    ''' 60-second sleep ends.
    ''' </summary>
    Public Sub SSHKeepAliveOkTest()
        While (IsHostMeetingInProgress)
            GetDataFromURL1("http://localhost:" & portToTestSSHServer & OK_TEST_SERVER_HOST_URI & "?seq=" & CStr(Date.Now.Ticks), "GET", "", 10L)
            Thread.Sleep(60000)
        End While
    End Sub

    ''' <summary>
    ''' Resets the duration counters to zero and sets IsHostMeetingInProgress, the flag that the
    ''' keep-alive thread loops on.
    ''' </summary>
    Public Sub UpdateUIPostHostStart()
        If nicePasswordEnabled Then
            TextRemotePassword.Text = txtNicePassOrEmail
        Else
            TextRemotePassword.Text = hostkey
        End If
        BtnStopSharingShow()
        BtnStopSharingEnable()
        BtnViewRemotePCEnable()
        makeMePresenterMenu.Enabled = True
        viewNewPresenterMenu.Enabled = True
        IsHostMeetingInProgress = True
        durationSecsTotal = 0
        durationHours = 0
        durationMins = 0
        durationSecs = 0
        SplashScreen.TextMsg.Text = GetStrLocal("_LBL_YOU_SHARE", "")
        SplashScreen.Show()
        TextRemotePassword.SelectAll()
        TextRemotePassword.Focus()
        ' Made read-only after selecting and focusing, so the password can still be copied but not
        ' edited.
        TextRemotePassword.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Returns an Object that stays True unless the response is empty or requires an update.
    ''' Because of On Error Resume Next, a failing statement is skipped rather than aborting the
    ''' check.
    ''' </summary>
    Public Function CanHostProceed(ByVal IsServerMode As Boolean, Optional ByVal meetingNum As String = "")

        On Error Resume Next
        Dim canProceed As Object = True

        Dim responseContent As String
        ' An empty response means the port lookup produced nothing, so the progress form is hidden
        ' and hosting is refused.
        If portManagerResponse = "" Then
            canProceed = False
            hostStartProgress.Hide()
            LogDebug("Port manager Response is Empty")
        Else
            responseContent = portManagerResponse
            If GetStr("garvalinDebug") = "true" Then
                LogDebug(responseContent)
            End If
            Dim required As String = GetXMLValue("up-req", responseContent)
            If required = "true" Then
                Dim upMsgString As String = GetXMLValue("up-msg", responseContent)
                LogMsg(upMsgString, 0)
                hostStartProgress.Hide()
                MsgBoxGarvalin(upMsgString)
                canProceed = False
            Else
                ' Registered ports are taken only in server mode and only when mt-pt is non-blank;
                ' otherwise earlier values remain for StartServerWithCurrentSSHPort.
                If Trim(GetXMLValue("mt-pt", responseContent)) <> "" And IsServerMode = True Then
                    portRegisteredAtSSHServer = GetXMLValue("mt-pt", responseContent)
                    portRegisteredAtSSHServerBak = GetXMLValue("mt-pt-b", responseContent)
                End If

                If Not FIXED_SERVER Then
                    ' The server is switched only when the current server name contains the
                    ' built-in default host, so a custom server configured by the user is left
                    ' alone.
                    If Trim(GetXMLValue("svr-mid", responseContent)) <> "" And InStr(LCase(SSHServer), "meetinghost.example") > 0 Then
                        SetSSHServer(GetXMLValue("svr-mid", responseContent), False)
                        SSHServerBak = GetXMLValue("svr-mid-b", responseContent)
                    End If
                    If GetXMLValue("no-pop-sh", responseContent) = "true" Then
                        LogMsg(GetXMLValue("no-pop-msg", responseContent), 0)
                    End If
                End If
                Dim wosServerString As String = GetXMLValue("svr-wos", responseContent)
                If wosServerString <> "" Then
                    wosServer = wosServerString
                End If
                ' This popup is informational; unlike up-req, it does not stop hosting.
                If GetXMLValue("pop-sh", responseContent) = "true" Then
                    hostStartProgress.Hide()
                    MsgBoxGarvalin(GetXMLValue("pop-msg", responseContent))
                End If
            End If
        End If

        Return canProceed
    End Function
    ''' <summary>
    ''' Collects every missing setting into one message. A blank port alone still returns False, but
    ''' SSHPort is left at "22", so the next attempt passes.
    ''' </summary>
    Private Function CheckSSHSettings()
        Dim tempstr As String = ""
        If Trim(SSHServer) = "" Then
            tempstr = tempstr & vbCrLf & "Check UI or settings.ini file, SSHServer is missing"
        End If
        If Trim(SSHUserName) = "" Then
            tempstr = tempstr & vbCrLf & "Check UI or settings.ini file, SSHUserName is missing"
        End If
        If Trim(SSHPassword) = "" Then
            tempstr = tempstr & vbCrLf & "Check UI or settings.ini file, SSHPassword is missing"
        End If
        If Trim(SSHPort) = "" Then
            tempstr = tempstr & vbCrLf & "Check UI or settings.ini file, SSHPort is missing, using default 22"
            SSHPort = "22"
        End If
        If Len(Trim(tempstr)) > 0 Then
            MsgBoxGarvalin(tempstr)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Kills any earlier VNC host process first, then needs the port set by CanHostProceed; zero or
    ''' a negative value means registration failed.
    ''' </summary>
    Public Function StartServerWithCurrentSSHPort()
        TerminateGARVALINProcess(procInfoVncHost)
        LogMsg("Show hk: (hidden)", 1)

        If portRegisteredAtSSHServer <= 0 Then
            ' port registration failed
            LogMsg(GetStrLocal("_MSG_UN_ERR", ""), 0)
            MsgBoxGarvalin(GetStrLocal("_MSG_UN_ERR", ""))
            Return False
        Else
            Dim hostStarted As Boolean = False
            ' ReconnectSSH is called up to four times with no arguments, pausing about two seconds
            ' (two 1000 ms waits) before each retry.
            Dim sshReconnectOK As Boolean = ReconnectSSH()

            If Not sshReconnectOK Then
                WaitNicely(1000)
                WaitNicely(1000)
                LogDebug("SSH Try 2")
                sshReconnectOK = ReconnectSSH()
                If Not sshReconnectOK Then
                    WaitNicely(1000)
                    WaitNicely(1000)
                    LogDebug("SSH Try 3 to backup")
                    sshReconnectOK = ReconnectSSH()
                    If Not sshReconnectOK Then
                        WaitNicely(1000)
                        WaitNicely(1000)
                        LogDebug("SSH Try 4 to backup/http")
                        sshReconnectOK = ReconnectSSH()
                    End If
                End If
            End If

            LogMsg(GetStrLocal("_MSG_CONN", "") & " 65%", 0)

            ' hostStarted follows only the SSH result; once SSH is up, the VNC service call is
            ' made and success is reported.
            If sshReconnectOK Then
                LogDebug(GetStrLocal("_MSG_CONN", "") & " 70%")
                StartWinVNCAsService(hostkey)
                LogMsg(GetStrLocal("_MSG_CONN", "") & " 75%", 0)
                hostStarted = True
            End If

            If Not hostStarted Then
                LogMsg(GetStrLocal("_MSG_GN_ERR", ""), 0)
            End If
            Return hostStarted
        End If
    End Function
    ''' <summary>
    ''' Environment.Exit(0) ends the process with exit code 0.
    ''' </summary>
    Public Function TerminateSelf()
        Environment.Exit(0)
        IsHostMeetingInProgress = False
        instanceMutex.ReleaseMutex()
        Dispose()
        System.Diagnostics.Process.GetCurrentProcess.Kill()
    End Function
End Class
