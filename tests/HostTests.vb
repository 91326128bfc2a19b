''' <summary>
''' Tests the host side of a meeting. StartMeeting starts sharing and waits until web.log shows the
''' port registration. The tests then read the VNC greeting at that port and match vnchost.log,
''' whose last line is the command line of the latest host start. They check that toggles restart
''' the host with new flags, and that stopping, whether by button or by the meeting clock, kills the
''' host and unregisters the port. Other tests feed portManagerResponse directly to decide whether a
''' start goes ahead. ReadGreeting retries its connection while pumping the UI, because the host
''' comes up asynchronously.
''' </summary>
Public Class HostTests
    Public Sub SharingRunsThroughTheTunnelUntilStop()
        StartMeeting()
        ' The port is the one taken from the port manager's reply when the meeting started.
        Dim meetingPort As Integer = portRegisteredAtSSHServer
        Assert.Equal(hostkey, MainForm.TextRemotePassword.Text)
        Assert.True(MainForm.ButtonStopSharing.Visible)
        Assert.Equal("You are sharing your screen", TordeNo.My.MyProject.Forms.SplashScreen.TextMsg.Text)
        ' A VNC host answers a new connection with the RFB protocol version line.
        Assert.Equal("RFB 003.008", ReadGreeting(meetingPort))
        Assert.True(WaitFor(Function() LogText("web.log").Contains("registered port " & meetingPort) And LogText("web.log").Contains("keepalive")))
        Assert.Contains("filetransfer=0 remoteinput=1 localinput=1 passwd=" & hostkey, LogText("vnchost.log"))

        ' A running meeting asks first, then restarts its VNC host with the flipped flag.
        Dim fileTransfer As Boolean = Not MainForm.CheckBoxFileTransfer.Checked
        ' CheckBox has no PerformClick, so its protected OnClick is called through reflection.
        ' That toggles the box and raises the confirmation, which is accepted.
        WithDialogs(Sub() Invoke(MainForm.CheckBoxFileTransfer, "OnClick", EventArgs.Empty),
                    Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        Assert.Equal(fileTransfer, MainForm.CheckBoxFileTransfer.Checked)
        Assert.Equal(fileTransfer, TordeNo.My.MySettings.Default.MeetingFileTransferEnabled)
        ' Matching the end of the log, newline included, means only the line written by the
        ' restart counts; the earlier start line cannot satisfy the wait.
        Assert.True(WaitFor(Function() LogText("vnchost.log").EndsWith("filetransfer=" & If(fileTransfer, "1", "0") & " remoteinput=1 localinput=1 passwd=" & hostkey & vbLf)))

        ' Full Control sets both boxes, saves them and restarts the VNC host with them.
        Dim full As Boolean = Not MainForm.ToolStripMenuItemFullControl.Checked
        ' The loop runs twice, first flipped and then back, so the menu ends as it started. Each
        ' pass expects filetransfer and remoteinput both to follow the wanted state.
        For Each wanted In {full, Not full}
            MainForm.ToolStripMenuItemFullControl.PerformClick()
            Assert.Equal(wanted, TordeNo.My.MySettings.Default.MeetingRemoteInputEnabled)
            Assert.True(WaitFor(Function() LogText("vnchost.log").EndsWith("filetransfer=" & If(wanted, "1", "0") & " remoteinput=" & If(wanted, "1", "0") & " localinput=1 passwd=" & hostkey & vbLf)))
        Next

        ' The process is taken before stopping, so that HasExited can be checked afterwards.
        Dim vncHost As Process = procInfoVncHost
        MainForm.ButtonStopSharing.PerformClick()
        Assert.False(IsHostMeetingInProgress)
        Assert.True(vncHost.HasExited)
        Assert.False(MainForm.ButtonStopSharing.Visible)
        Assert.Contains("stopped port " & meetingPort, LogText("web.log"))
        ' ReadGreeting keeps retrying for 10 s and then rethrows the last connection error, which
        ' is what shows that the port is closed.
        Assert.ThrowsAny(Of Exception)(Function() ReadGreeting(meetingPort))
    End Sub

    Public Sub MeetingClockRunsUntilTheAutoDisconnectTime()
        StartMeeting()
        Dim meetingPort As Integer = portRegisteredAtSSHServer
        Dim shown As String = MainForm.TextDuration.Text
        ' The clock has to tick once first, so the values set below are read by a timer that is
        ' already running.
        Assert.True(WaitFor(Function() MainForm.TextDuration.Text <> shown))
        ' Worked numbers: 3724 s is 1 h 2 min 4 s, so the next tick shows 01:02:05. The meeting
        ' ends at 3727 s, leaving 01:02:07 on display.
        autoDisconnectTimeSecs = 3727
        durationSecsTotal = 3724
        Assert.True(WaitFor(Function() MainForm.TextDuration.Text = "01:02:05"))
        Assert.True(IsHostMeetingInProgress)
        Assert.True(WaitFor(Function() Not IsHostMeetingInProgress))
        Assert.Equal("01:02:07", MainForm.TextDuration.Text)
        Assert.False(MainForm.ButtonStopSharing.Visible)
        Assert.Contains("stopped port " & meetingPort, LogText("web.log"))
    End Sub

    Public Sub PortManagerReplyAndConsentDecideTheStart()
        MainWindow()
        Dim requests As Integer = CountLines("web.log", "getport.php")
        ' Declining the confirmation (Button2) has to stop the start before any getport.php
        ' request is logged.
        WithDialogs(Sub() MainForm.StartHost(""),
                    Sub(dialog) CType(dialog, FormConfirmation).Button2.PerformClick())
        Assert.Equal(requests, CountLines("web.log", "getport.php"))

        ' Setting portManagerResponse by hand skips the request, so StartMeetingAfterGettingPorts
        ' parses exactly this text.
        portManagerResponse = ""
        MainForm.StartMeetingAfterGettingPorts()
        Assert.Contains("Port manager Response is Empty", IO.File.ReadAllText(IO.Path.Combine(GetServicePath(), "debugmsg.txt")))

        ' When up-req is true, up-msg is shown and no VNC host is started.
        portManagerResponse = "<r><up-req>true</up-req><up-msg>Please update first</up-msg></r>"
        Assert.Equal("Please update first", MessageShownBy(Sub() MainForm.StartMeetingAfterGettingPorts()))
        Assert.Null(procInfoVncHost)
        Assert.False(IsHostMeetingInProgress)

        ' With pop-sh true, pop-msg is shown, but CanHostProceed still returns True and stores
        ' mt-pt as the meeting port.
        portManagerResponse = "<r><up-req>false</up-req><mt-pt>21999</mt-pt><pop-sh>true</pop-sh><pop-msg>Planned maintenance</pop-msg></r>"
        Dim proceeds As Object = Nothing
        Assert.Equal("Planned maintenance", MessageShownBy(Sub() proceeds = MainForm.CanHostProceed(True)))
        Assert.True(proceeds)
        Assert.Equal(21999, portRegisteredAtSSHServer)
    End Sub

    Public Sub MissingSSHSettingsAreNamed()
        MainWindow()
        SSHServer = ""
        SSHPort = ""
        portManagerResponse = "<r><up-req>false</up-req><mt-pt>21998</mt-pt></r>"
        Dim message As String = MessageShownBy(Sub() MainForm.StartMeetingAfterGettingPorts())
        Assert.Contains("Check UI or settings.ini file, SSHServer is missing", message)
        Assert.Contains("SSHPort is missing, using default 22", message)
        ' An empty SSHPort is replaced by 22, while an empty SSHServer stops the start.
        Assert.Equal("22", SSHPort)
        Assert.False(IsHostMeetingInProgress)
        ' Reloads the settings that were blanked above, so later tests see the real SSH values.
        LoadSettings()
    End Sub

    ''' <summary>
    ''' First line a TCP client reads at the port, tried for a few seconds while the VNC host starts.
    ''' The UI keeps running meanwhile, as for a user.
    ''' </summary>
    Private Function ReadGreeting(port As Integer) As String
        ' Each attempt connects on a pool thread while WaitFor pumps UI messages. A fault is kept
        ' as lastError and a read line ends the retries. Attempts go on for up to 10 s, and each
        ' read is limited to 2 s.
        Dim greeting As String = Nothing
        Dim lastError As Exception = Nothing
        WaitFor(Function()
                    Dim reading = Threading.Tasks.Task.Run(Function()
                                                               Using client As New Net.Sockets.TcpClient("127.0.0.1", port), reader As New IO.StreamReader(client.GetStream())
                                                                   client.ReceiveTimeout = 2000
                                                                   Return reader.ReadLine()
                                                               End Using
                                                           End Function)
                    WaitFor(Function() reading.IsCompleted)
                    If reading.IsFaulted Then lastError = reading.Exception.InnerException Else greeting = reading.Result
                    Return greeting IsNot Nothing
                End Function, 10000)
        If greeting Is Nothing Then Throw lastError
        Return greeting
    End Function
End Class
