''' <summary>
''' Meeting state and the meeting actions: host key, SSH tunnel, VNC host, P2P helper, registration.
''' </summary>
Public Module ModIxleVik

    Public Const LATEST_AVAILABLE_VERSION As Integer = 3825

    Public IsHostMeetingInProgress As Boolean = False
    Public portManagerResponse As String = ""
    Public autoDisconnectTimeSecs As Integer = 0
    Public exitURL As String = ""
    Public programMightBeRunning As Boolean = False
    Public p2pSrv As String = ""
    Public P2PACTIVE As Boolean = False
    Public FIXED_SERVER As Boolean = False
    Public SSHServer As String = ""
    Public SSHServerBak As String = ""
    Public SSHUserName As String = ""
    Public SSHPassword As String = ""
    Public SSHPort As String = ""
    Public portRegisteredAtSSHServer As Integer = 0
    Public portRegisteredAtSSHServerBak As Integer = 0
    ''' <summary>
    ''' Local end of the SSH forward to the server side's keep-alive page.
    ''' </summary>
    Public portToTestSSHServer As Integer = 0
    Public wosServer As String = ""
    Public hostkey As String = ""
    Public nicePasswordEnabled As Boolean = False
    Public txtNicePassOrEmail As String = ""
    Public ci As String = ""
    Public selLang As String = "en"
    Public serviceViewer As Boolean = False
    Public runningInWinServiceMode As Boolean = False
    Public runningAsService As Boolean = False
    Public runningInDesktopMode As Boolean = False
    Public rtServiceForceStopped As Boolean = False
    Public srvVNCFilePathName As String = ""
    Public durationSecsTotal As Integer = 0
    Public durationHours As Integer = 0
    Public durationMins As Integer = 0
    Public durationSecs As Integer = 0
    Public meetingFileTransferEnabled As Boolean = True
    Public meetingRemoteInputEnabled As Boolean = True
    Public meetingLocalInputEnabled As Boolean = True
    Public procInfoVncHost As Process
    Public procInfoP2PHost As Process
    Public procInfoVncViewer As Process
    ''' <summary>
    ''' The host's tunnel and the viewer's tunnel; a PC can hold both during a presenter switch.
    ''' </summary>
    Public sshClient As SshClient
    Public viewerSshClient As SshClient

    Public Sub GenerateHostKey()
        hostkey = CStr(New Random().Next(100000000, 999999999))
    End Sub

    Public Sub SetSSHServer(name As String, fixedServer As Boolean)
        SSHServer = name
        FIXED_SERVER = fixedServer
    End Sub

    ''' <summary>
    ''' Connects to the SSH server, forwards the meeting port there to the local VNC host and a local
    ''' port to the server side's keep-alive. True only when the keep-alive answers through it.
    ''' </summary>
    Public Function ReconnectSSH() As Boolean
        Try
            CloseSSH(sshClient)
            sshClient = New SshClient(SSHServer, CInt(SSHPort), SSHUserName, SSHPassword)
            sshClient.Connect()
            Dim vncForward As New ForwardedPortRemote("127.0.0.1", CUInt(portRegisteredAtSSHServer), "127.0.0.1", CUInt(GetUserSetting("VNCPort")))
            sshClient.AddForwardedPort(vncForward)
            vncForward.Start()
            Dim webServer As New Uri(GetUserSetting("WebServer"))
            Dim keepAliveForward As New ForwardedPortLocal("127.0.0.1", 0, webServer.Host, CUInt(webServer.Port))
            sshClient.AddForwardedPort(keepAliveForward)
            keepAliveForward.Start()
            portToTestSSHServer = CInt(keepAliveForward.BoundPort)
            Return GetDataFromURL1("http://localhost:" & portToTestSSHServer & OK_TEST_SERVER_HOST_URI & "?seq=0", "GET", "", 10L) <> ""
        Catch ex As Exception
            LogDebug("SSH: " & ex.Message)
            Return False
        End Try
    End Function

    Public Sub CloseSSH(ByRef client As SshClient)
        Try
            If client IsNot Nothing Then
                client.Dispose()
            End If
        Catch ex As Exception
            LogDebug("SSH close: " & ex.Message)
        End Try
        client = Nothing
    End Sub

    ''' <summary>
    ''' Starts the VNC host with the meeting password and the meeting's file and input flags.
    ''' </summary>
    Public Sub StartWinVNCAsService(key As String)
        TerminateGARVALINProcess(procInfoVncHost)
        Dim args As String = "-rfbport " & GetUserSetting("VNCPort") & " -passwd " & key &
            " -filetransfer " & If(meetingFileTransferEnabled, "1", "0") &
            " -remoteinput " & If(meetingRemoteInputEnabled, "1", "0") &
            " -localinput " & If(meetingLocalInputEnabled, "1", "0")
        ExecCmd(GetUserSetting("VNCHost"), args, procInfoVncHost, True, False, GetAppPath())
    End Sub

    Public Sub StartP2PHost(key As String, server As String)
        TerminateGARVALINProcess(procInfoP2PHost)
        ExecCmd(GetUserSetting("P2PHost"), "-key " & key & " -server " & server, procInfoP2PHost, True, False, GetAppPath())
    End Sub

    ''' <summary>
    ''' Runs on its own thread: registers the running meeting's password and port with the web service.
    ''' </summary>
    Public Sub ConnectHostDelayed(password As String)
        Threading.Thread.Sleep(1000)
        Dim reply As String = GetDataFromURL1("https://meetinghost.example/pm/register.php?pt=" & portRegisteredAtSSHServer & "&pw=" & Uri.EscapeDataString(password) & "&ci=" & Uri.EscapeDataString(ci), "GET", "", 20L)
        LogDebug("Meeting registered: " & GetXMLValue("ok", reply))
    End Sub

    Public Sub StartAsRealTimeService()
        If Not ExecCmd(srvVNCFilePathName, "", GetProcessInfoEmpty(), True, False, GetServicePath()) Then
            runningAsService = False
        End If
    End Sub
End Module
