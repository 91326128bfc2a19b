Partial Public Class FormIxleVik

    Private Sub FormIxleVik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The named mutex is created without taking ownership here.
        instanceMutex = New Threading.Mutex(False, "TordeNo")
        LoadSettings()
        hostStartProgress = New FormProgress()
        makeMePresenterMenu = MakeMePresenterToolStripMenuItem
        viewNewPresenterMenu = ViewNewPresenterToolStripMenuItem
        TabOptions.ContextMenuStrip = ContextMenuStripTabOptions
        TextRemotePassword.ContextMenuStrip = ContextMenuStripSharePassword
        ' Mono's TextBox brings its own menu, which would be shown instead of the strip.
        TextRemotePassword.ContextMenu = Nothing
        ' The designer's ".\" is not watched under Mono; the program's own folder is the same place.
        FileSystemWatcher1.Path = GetAppPath()
        Dim languageIndex As Integer = 0
        ' Language names are read as LN_0, LN_1, … up to the first index whose text is empty.
        ' SelectedIndex = 0 then needs at least LN_0 to exist.
        While GetStr("LN_" & languageIndex) <> ""
            ComboLang.Items.Add(GetStr("LN_" & languageIndex))
            languageIndex += 1
        End While
        ComboLang.SelectedIndex = 0

        ' The stored meeting choices are copied into the fields first, then shown in the check
        ' boxes, so any change handler that fires sees the fields already set.
        meetingFileTransferEnabled = My.Settings.MeetingFileTransferEnabled
        meetingRemoteInputEnabled = My.Settings.MeetingRemoteInputEnabled
        meetingLocalInputEnabled = My.Settings.MeetingLocalInputEnabled
        CheckBoxFileTransfer.Checked = meetingFileTransferEnabled
        CheckBoxRemoteInput.Checked = meetingRemoteInputEnabled
        CheckBoxLocalInput.Checked = meetingLocalInputEnabled

        ' The proxy fields come before the boxes, whose change handlers save and apply them.
        TextProxyServer.Text = GetUserSetting("ProxyServer")
        TextProxyPort.Text = GetUserSetting("ProxyPort")
        TextProxyUsername.Text = GetUserSetting("ProxyUser")
        TextProxyPass.Text = GetUserSetting("ProxyPass")
        CheckUseSocks.Checked = GetUserSetting("ProxySocks") = "True"
        OptionAuth1.Checked = GetUserSetting("ProxyAuthBasic") = "True"
        CheckEnableProxy.Checked = GetUserSetting("ProxyEnabled") = "True"
        ' P2PACTIVE is also written back by SaveProxySettings, so this box reflects the saved
        ' value.
        CheckUseP2PSrv.Checked = P2PACTIVE

        ' The EULA panel covers the tab area and is the only enabled part until it is accepted.
        SplitContainerEULA.SetBounds(0, TabOptions.Top, ButtonViewPC.Right, SplitContainerEULA.Height)
        ' Mirrors EulaOK's left margin on the right, so Cancel sits as far from the right edge as
        ' OK sits from the left.
        EulaCancel.Left = SplitContainerEULA.Width - EulaCancel.Width - EulaOK.Left
        SplitContainerEULA.Visible = True
        For Each part As Control In Controls
            ' Only the form's top-level controls are switched, and children follow their
            ' container. "Or" evaluates both sides here, which is harmless.
            part.Enabled = part Is SplitContainerEULA Or part Is StatusStrip1
        Next
        ' With the EULA panel visible and the tabs presumably hidden, FixFormSize sizes the window
        ' to the panel's bottom.
        FixFormSize()
    End Sub

    Sub EnableApplication()
        For Each part As Control In Controls
            ' Undoes the EULA lock by enabling every top-level control again, then shows the view
            ' controls.
            part.Enabled = True
        Next
        TextViewPassword.Show()
        ButtonViewPC.Show()
        LogMsg(GetStrLocal("_READY", ""), 0)
    End Sub

    Sub FixFormSize()
        If TabOptions.Visible Then
            ' Width is always ButtonViewPC.Right. Height follows the lowest visible panel, and the
            ' tab area takes precedence over the EULA panel.
            ClientSize = New Size(ButtonViewPC.Right, TabOptions.Bottom + StatusStrip1.Height)
        ElseIf SplitContainerEULA.Visible Then
            ClientSize = New Size(ButtonViewPC.Right, SplitContainerEULA.Bottom + StatusStrip1.Height)
        Else
            ResizeFormToDefault()
        End If
    End Sub

    Sub ResizeFormToDefault()
        ClientSize = New Size(ButtonViewPC.Right, ButtonIxleVik.Bottom + StatusStrip1.Height)
    End Sub

    Public Sub ShowSettings()
        TabOptions.SelectedTab = TabPageSettings
        TabOptions.Show()
        FixFormSize()
    End Sub

    Sub ShowFreeFooter()
        WebBrowserFreeFooter.Show()
        WebBrowserFreeFooter.BringToFront()
    End Sub

    Sub SetUILanguage()
        For Each part As Control In New Control() {ButtonIxleVik, ButtonChat, ButtonAllPCs, ButtonRecord, ButtonFolder, ButtonOptions, ButtonViewPC, ButtonStopSharing, CheckBoxRemoteInput, CheckBoxFileTransfer, CheckBoxLocalInput, CheckUseP2P, EulaOK, EulaCancel}
            ' The key is "_UI_" plus the control's name, e.g. "_UI_ButtonChat". The current text
            ' is the fallback when no translation exists.
            part.Text = GetStrLocal("_UI_" & part.Name, part.Text)
        Next
        TabPageSettings.Text = GetStrLocal("_UI_TabPageSettings", TabPageSettings.Text)
        TabPageViewService.Text = GetStrLocal("_UI_TabPageViewService", TabPageViewService.Text)
    End Sub

    Sub SaveProxySettings()
        userSettings("ProxyEnabled") = CStr(CheckEnableProxy.Checked)
        ' Server, port and user are trimmed, but the proxy password is stored as typed, so leading
        ' or trailing spaces in it are kept.
        userSettings("ProxyServer") = Trim(TextProxyServer.Text)
        userSettings("ProxyPort") = Trim(TextProxyPort.Text)
        userSettings("ProxyUser") = Trim(TextProxyUsername.Text)
        userSettings("ProxyPass") = TextProxyPass.Text
        userSettings("ProxySocks") = CStr(CheckUseSocks.Checked)
        userSettings("ProxyAuthBasic") = CStr(OptionAuth1.Checked)
        userSettings("P2PACTIVE") = CStr(P2PACTIVE)
        SaveUserSettings()
        ' Applying right after saving keeps the running web calls in line with what is stored.
        EnableDisableHttpProxy()
    End Sub

    ''' <summary>
    ''' Shows the proxy fields while the proxy is on, and routes the web calls through it.
    ''' </summary>
    Sub EnableDisableHttpProxy()
        GroupBox1.Visible = CheckEnableProxy.Checked
        ' A proxy is set only when it is enabled and a server is given. Otherwise the default
        ' proxy is cleared and web requests go direct.
        If CheckEnableProxy.Checked And Trim(TextProxyServer.Text) <> "" Then
            Dim proxy As New Net.WebProxy(If(CheckUseSocks.Checked, "socks://", "http://") & Trim(TextProxyServer.Text) & ":" & Val(TextProxyPort.Text))
            If OptionAuth1.Checked Then
                proxy.Credentials = New Net.NetworkCredential(Trim(TextProxyUsername.Text), TextProxyPass.Text)
            End If
            Net.WebRequest.DefaultWebProxy = proxy
        Else
            Net.WebRequest.DefaultWebProxy = Nothing
        End If
    End Sub

    Private Sub ButtonOptions_Click(sender As Object, e As EventArgs) Handles ButtonOptions.Click
        ContextMenuStripOptions.Show(ButtonOptions, New Point(0, ButtonOptions.Height))
    End Sub

    Private Sub PictureBoxShowMore_Click(sender As Object, e As EventArgs) Handles PictureBoxShowMore.Click
        ContextMenuStripShowMore.Show(PictureBoxShowMore, New Point(0, PictureBoxShowMore.Height))
    End Sub

    Private Sub ButtonIxleVik_Click(sender As Object, e As EventArgs) Handles ButtonIxleVik.Click
        StartHost("")
    End Sub

    Private Sub ButtonStopSharing_Click(sender As Object, e As EventArgs) Handles ButtonStopSharing.Click
        StopSharingMain(False)
    End Sub

    Private Sub ButtonViewPC_Click(sender As Object, e As EventArgs) Handles ButtonViewPC.Click
        OnViewButtonPressed()
    End Sub

    Private Sub ButtonAllPCs_Click(sender As Object, e As EventArgs) Handles ButtonAllPCs.Click
        TabOptions.SelectedTab = TabPageViewService
        TabOptions.Show()
        FixFormSize()
        RefreshServicePCList(False)
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click, ButtonShowSettings.Click
        ShowSettings()
    End Sub

    Private Sub ButtonShowReboot_Click(sender As Object, e As EventArgs) Handles ButtonShowReboot.Click
        GoToDefaultServiceTab()
    End Sub

    ''' <summary>
    ''' The meeting clock: counts the running host meeting's seconds into TextDuration and stops
    ''' sharing once the port manager's auto-disconnect time is reached.
    ''' </summary>
    Private Sub TimerSecs_Tick(sender As Object, e As EventArgs) Handles TimerSecs.Tick
        If Not IsHostMeetingInProgress Then
            Exit Sub
        End If
        ' Counting happens only while a host meeting runs. For example, 3725 seconds shows as
        ' 01:02:05, and hours above 99 take three digits.
        durationSecsTotal += 1
        durationHours = durationSecsTotal \ 3600
        durationMins = (durationSecsTotal \ 60) Mod 60
        durationSecs = durationSecsTotal Mod 60
        TextDuration.Text = Format(durationHours, "00") & ":" & Format(durationMins, "00") & ":" & Format(durationSecs, "00")
        ' An auto-disconnect time of 0 or less turns the limit off. Otherwise sharing stops on the
        ' first tick that reaches it.
        If autoDisconnectTimeSecs > 0 And durationSecsTotal >= autoDisconnectTimeSecs Then
            StopSharingMain(False)
        End If
    End Sub

    Private Sub ButtonLoginToViewPCs_Click(sender As Object, e As EventArgs) Handles ButtonLoginToViewPCs.Click
        ' The login dialog is modal. A successful login forces a reload because any list shown
        ' earlier belongs to no session.
        ShowFormInCenterOfParentDialog(LoginFormGarvalin, Me)
        If LoginFormGarvalin.isLoggedIn Then
            RefreshServicePCList(True)
        End If
    End Sub

    ''' <summary>
    ''' Asks for the user's consent, then for a meeting port, then starts the meeting.
    ''' </summary>
    Public Sub StartHost(meetingNum As String)
        Dim confirmation As New FormConfirmation()
        ShowFormInCenterOfParentDialog(confirmation, Me)
        ' Nothing starts, and no port is requested, unless the user allowed access in the
        ' confirmation dialog.
        If Not confirmation.allowAccess Then
            Exit Sub
        End If
        hostStartProgress.Reset1()
        ' The progress form is shown non-modally so this method can keep updating it and hide it
        ' when the start is done.
        ShowFormInCenterOfParent(hostStartProgress, Me)
        hostStartProgress.SetMessage(GetStrLocal("_MSG_CONN", ""), 10)
        ' The meeting number and the ci value are URL-escaped. The reply is kept in
        ' portManagerResponse, which the next call reads.
        portManagerResponse = GetDataFromURL1("https://meetinghost.example/pm/getport.php?ci=" & Uri.EscapeDataString(ci) & "&mn=" & Uri.EscapeDataString(meetingNum) & "&vr=3825", "GET", "", 20L)
        StartMeetingAfterGettingPorts()
        hostStartProgress.Hide()
    End Sub

    Public Sub StopSharingMain(silent As Boolean)
        ' The flag is cleared first, so the seconds timer stops counting and the host check timer
        ' is off before the processes and tunnel are torn down.
        IsHostMeetingInProgress = False
        TimerHostCheck.Enabled = False
        TerminateGARVALINProcess(procInfoVncHost)
        TerminateGARVALINProcess(procInfoP2PHost)
        CloseSSH(sshClient)
        ' The port is released at the server only when one was registered, so a stop without a
        ' running meeting makes no web call.
        If portRegisteredAtSSHServer > 0 Then
            GetDataFromURL1("https://meetinghost.example/pm/stop.php?pt=" & portRegisteredAtSSHServer & "&ci=" & Uri.EscapeDataString(ci), "GET", "", 10L)
        End If
        ' With silent set, the processes still stop, but the buttons and log are left unchanged.
        If Not silent Then
            UpdateUIOnStopClick()
            LogMsg(GetStrLocal("_MSG_STOPPED", ""), 0)
        End If
    End Sub

    Sub UpdateUIOnStopClick()
        ButtonStopSharing.Hide()
        TextRemotePassword.Hide()
        ' The password box is made editable and emptied so that the next meeting starts with a
        ' fresh value.
        TextRemotePassword.ReadOnly = False
        TextRemotePassword.Text = ""
        LabelUserCount.Hide()
        PictureBoxInviteUsers.Hide()
        makeMePresenterMenu.Enabled = False
        viewNewPresenterMenu.Enabled = False
    End Sub

    Sub BtnStopSharingShow()
        ButtonStopSharing.Show()
        TextRemotePassword.Show()
    End Sub

    Sub BtnStopSharingEnable()
        ButtonStopSharing.Enabled = True
    End Sub

    Sub BtnViewRemotePCEnable()
        ButtonViewPC.Enabled = True
        TextViewPassword.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the host's view of the running meeting: the viewer count and the invite icon.
    ''' </summary>
    Sub StartGarvalinView()
        LabelUserCount.Show()
        PictureBoxInviteUsers.Show()
    End Sub

    Sub UpdateVNCAndRestart()
        StartWinVNCAsService(hostkey)
        LogMsg(GetStrLocal("_MSG_CONN", "") & " VNC", 0)
    End Sub

    Sub UpdateUIForRunningASService()
        ButtonIxleVik.Enabled = Not runningAsService
        ButtonViewPC.Enabled = Not runningAsService
    End Sub

    Function CurrentMeetingPassword() As String
        If IsHostMeetingInProgress Then
            ' While hosting, the meeting password is the host's own. Otherwise it is the trimmed
            ' password typed for viewing.
            Return TextRemotePassword.Text
        End If
        Return Trim(TextViewPassword.Text)
    End Function

    ''' <summary>
    ''' Finds the meeting of the typed password, tunnels to its port and starts the VNC viewer there.
    ''' </summary>
    Public Sub OnViewButtonPressed()
        Dim viewPassword As String = Trim(TextViewPassword.Text)
        ' Empty input and the localized placeholder text both count as no password.
        If viewPassword = "" Or viewPassword = GetStrLocal("_MSG_LBL_PASS", "") Then
            LogMsg(GetStrLocal("_MSG_WR_PASS", ""), 0)
            Exit Sub
        End If
        ' The typed password is looked up at the server, and the port is read from the "mt-pt"
        ' element of the reply. An empty value means no such meeting.
        Dim meetingPort As String = GetXMLValue("mt-pt", GetDataFromURL1("https://meetinghost.example/pm/find.php?pw=" & Uri.EscapeDataString(viewPassword) & "&ci=" & Uri.EscapeDataString(ci), "GET", "", 20L))
        If meetingPort = "" Then
            LogMsg(GetStrLocal("_MSG_WR_PASS", ""), 0)
            Exit Sub
        End If
        LogMsg(GetStrLocal("_MSG_CONN", ""), 0)
        ' Any earlier viewer process and tunnel are closed first, so at most one viewer session
        ' runs at a time.
        TerminateGARVALINProcess(procInfoVncViewer)
        Try
            CloseSSH(viewerSshClient)
            viewerSshClient = New SshClient(SSHServer, CInt(SSHPort), SSHUserName, SSHPassword)
            viewerSshClient.Connect()
            ' Local port 0 lets the system pick a free port. BoundPort holds the chosen port once
            ' Start has run, and the viewer connects there.
            Dim viewForward As New ForwardedPortLocal("127.0.0.1", 0, "127.0.0.1", CUInt(meetingPort))
            viewerSshClient.AddForwardedPort(viewForward)
            viewForward.Start()
            ' A non-numeric port, SSH failure or failed start lands in the Catch, and the Folder
            ' and Chat menu items then stay as they were.
            ExecCmd(GetUserSetting("VNCViewer"), "-host 127.0.0.1 -port " & viewForward.BoundPort & " -passwd " & viewPassword, procInfoVncViewer, False, False, GetAppPath())
            FolderToolStripMenuItem.Visible = True
            ChatToolStripMenuItem.Visible = True
        Catch ex As Exception
            LogMsg(GetStrLocal("_MSG_GN_ERR", "") & " " & ex.Message, 0)
        End Try
    End Sub

    ''' <summary>
    ''' This PC presents again: its VNC host restarts and the meeting password points at it.
    ''' </summary>
    Sub MakeMePresenter()
        ' Leaving the viewer role first frees the viewer process and tunnel before this PC's own
        ' VNC host restarts.
        TerminateGARVALINProcess(procInfoVncViewer)
        CloseSSH(viewerSshClient)
        UpdateVNCAndRestart()
        ' The password is copied on the UI thread before the worker starts, so the worker never
        ' reads the text box from another thread.
        Dim password As String = TextRemotePassword.Text
        ' The registration runs on its own thread, so its delay does not block the UI.
        Dim registration As New Threading.Thread(Sub() ConnectHostDelayed(password))
        registration.Start()
    End Sub

    ''' <summary>
    ''' Views whoever presents now under this meeting's password.
    ''' </summary>
    Sub ViewNewPresenter()
        ' Copying the host password into the view box makes OnViewButtonPressed look up the same
        ' meeting and connect to its current presenter.
        TextViewPassword.Text = TextRemotePassword.Text
        OnViewButtonPressed()
    End Sub

    Sub HandleChatClick()
        ' The password is stored on the default FormTabOptions instance before the chat page
        ' opens, so the chat page works with the same meeting.
        FormTabOptions.nicePassword = CurrentMeetingPassword()
        FormTabOptions.Show()
        FormTabOptions.TabOptions.SelectedTab = FormTabOptions.TabPageChat
        FormTabOptions.OpenChatPageForViewer(FormTabOptions.nicePassword)
    End Sub

    Sub OpenFileTransferOfViewerById(password As String)
        ' Each call replaces the client with a new one bound to the given password.
        FormFileTransfer.clsFileTransferClient = New FileTransfer(password)
        FormFileTransfer.Show()
    End Sub

    ''' <summary>
    ''' Lists the logged-in account's service PCs: name, status, notes, version, last seen, options.
    ''' </summary>
    Public Sub RefreshServicePCList(force As Boolean)
        If Not LoginFormGarvalin.isLoggedIn Then
            ButtonLoginToViewPCs.Show()
            Exit Sub
        End If
        ' Without force, an already filled list is kept and no request is made.
        If Not force And DataGridView1.Rows.Count > 0 Then
            Exit Sub
        End If
        Dim pcList As New Xml.XmlDocument()
        ' A failed download or a reply that is not valid XML logs an error and leaves the previous
        ' rows untouched.
        Try
            pcList.LoadXml(GetDataFromURL1("https://remote-support.example/live/pclist.php?sid=" & LoginFormGarvalin.sid & "&ci=" & Uri.EscapeDataString(ci), "GET", "", 20L))
        Catch ex As Exception
            LogMsg(GetStrLocal("_MSG_GN_ERR", ""), 0)
            Exit Sub
        End Try
        ' Columns are created only once, on the first successful load, and reloads only replace
        ' the rows.
        If DataGridView1.Columns.Count = 0 Then
            DataGridView1.Columns.Add("PCName", "PC Name")
            DataGridView1.Columns.Add("Status", "Status")
            DataGridView1.Columns.Add("Notes", "Notes")
            DataGridView1.Columns.Add("Version", "Version")
            DataGridView1.Columns.Add("LastSeen", "Last Seen")
            DataGridView1.Columns.Add(New DataGridViewButtonColumn() With {.Name = "Options", .HeaderText = ""})
        End If
        DataGridView1.Rows.Clear()
        For Each pc As Xml.XmlNode In pcList.GetElementsByTagName("pc")
            ' Each <pc> element fills one row from its nm, st, nt, vr and ls children. The options
            ' cell starts empty.
            DataGridView1.Rows.Add(pc("nm").InnerText, pc("st").InnerText, pc("nt").InnerText, pc("vr").InnerText, pc("ls").InnerText, "")
        Next
        ' The central refresh button appears only when the account has no PCs to list.
        ButtonRefreshPCListCenter.Visible = DataGridView1.Rows.Count = 0
        LogMsg(DataGridView1.Rows.Count & " PCs", 0)
    End Sub

    Function UploadFileToMeeting(fileName As String) As Boolean
        Try
            Using client As New Net.WebClient()
                Dim reply As Byte() = client.UploadFile(WebURL("https://ixlevik.example/upload.php?ri=" & Uri.EscapeDataString(CurrentMeetingPassword()) & "&ci=" & Uri.EscapeDataString(ci)), "POST", fileName)
                ' Success requires the reply's "ok" element to equal "1". Any other reply, like an
                ' exception, falls through to the error message and False.
                If GetXMLValue("ok", System.Text.Encoding.UTF8.GetString(reply)) = "1" Then
                    LogMsg("Shared: " & IO.Path.GetFileName(fileName), 0)
                    Return True
                End If
            End Using
        Catch ex As Exception
            LogDebug("Upload: " & ex.Message)
        End Try
        LogMsg(GetStrLocal("_MSG_GN_ERR", ""), 0)
        Return False
    End Function

    Sub ShareFile()
        Using fileDialog As New OpenFileDialog()
            If fileDialog.ShowDialog(Me) = DialogResult.OK Then
                UploadFileToMeeting(fileDialog.FileName)
            End If
        End Using
    End Sub

    Sub CaptureScreen()
        Dim area As Rectangle = Screen.PrimaryScreen.Bounds
        Dim fileName As String = IO.Path.Combine(IO.Path.GetTempPath(), "ScreenShot_" & Format(Now, "yyyyMMdd_HHmmss") & ".png")
        ' Only the primary screen is captured. Both objects are disposed before the upload, so the
        ' PNG file is complete and closed when it is sent.
        Using shot As New Bitmap(area.Width, area.Height), canvas As Graphics = Graphics.FromImage(shot)
            canvas.CopyFromScreen(area.Location, Point.Empty, area.Size)
            shot.Save(fileName, Imaging.ImageFormat.Png)
        End Using
        UploadFileToMeeting(fileName)
    End Sub

    Sub LaunchRecording()
        ' Recordings go into the program folder under a timestamp name, e.g.
        ' Recording_20240131_142500.mp4, and the path is quoted below in case it contains spaces.
        Dim outputFile As String = IO.Path.Combine(GetAppPath(), "Recording_" & Format(Now, "yyyyMMdd_HHmmss") & ".mp4")
        If ExecCmd(GetUserSetting("Recorder"), "-o """ & outputFile & """", GetProcessInfoEmpty(), True, False, GetAppPath()) Then
            LogMsg("Recording: " & outputFile, 0)
        Else
            LogMsg(GetStrLocal("_MSG_GN_ERR", ""), 0)
        End If
    End Sub

    ''' <summary>
    ''' Opens the invite page for the running or the scheduled meeting, or a mail to send the link.
    ''' </summary>
    Sub InviteUsersViaWeb(scheduled As Boolean, byMail As Boolean)
        ' A scheduled invite uses the schedule password, and any other invite uses the running
        ' meeting's password.
        Dim password As String = If(scheduled, Trim(txtSchPassword.Text), CurrentMeetingPassword())
        Dim inviteLink As String = "https://ixlevik.example/invite.php?ri=" & Uri.EscapeDataString(password) & "&ci=" & Uri.EscapeDataString(ci)
        If byMail Then
            ' The whole link is escaped so that its own "?" and "&" stay inside the mail body.
            OpenBrowser("mailto:?subject=IxleVik&body=" & Uri.EscapeDataString(WebURL(inviteLink)))
        Else
            OpenBrowser(inviteLink)
        End If
    End Sub

    Sub GetActiveWindows()
        ListBoxActiveWindows.Items.Clear()
        For Each running In Process.GetProcesses()
            Try
                ' Processes without a main window have an empty title and are skipped. Reading a
                ' title can throw, for example for a process that has just exited, and such a
                ' process is ignored.
                If running.MainWindowTitle <> "" Then
                    ListBoxActiveWindows.Items.Add(running.MainWindowTitle)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
