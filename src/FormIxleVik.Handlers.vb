' Event handlers for the main window. Menu items, buttons, check boxes and the PC grid call shared
' helpers that pick the start tab, swap which panel fills the main tab page, open browser pages
' and change meeting permissions. The three meeting permission boxes follow one pattern. During a
' host meeting a Yes/No dialog must be accepted first; then the box is flipped, the matching flag
' and saved setting are written, and the meeting is restarted. Desktop mode starts by stopping the
' helper service and its processes, then launching the real-time service from this window, and it
' is stopped again through flags.
Imports System.IO
Imports TordeNo.ModIxleVik
Imports TordeNo.ModUtil

Partial Public Class FormIxleVik
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Designer component container; Dispose below releases it when the form is disposed with
  ''' disposing True.
  ''' </summary>
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' The Handles clauses below need these fields to be declared WithEvents.
  ''' </summary>
  Friend WithEvents CheckBoxLocalInput As CheckBox
  Friend WithEvents CheckBoxFileTransfer As CheckBox
  Friend WithEvents CheckBoxRemoteInput As CheckBox
  Friend WithEvents CheckUseP2PSrv As CheckBox
  Friend WithEvents CheckUseP2P As CheckBox
  Friend WithEvents ButtonDesktopMode As Button
  Friend WithEvents DataGridView1 As DataGridView

  ''' <summary>
  ''' One handler serves both the menu item and the folder button. It moves to the default tab
  ''' first, then opens the shared-folder page with ci appended as a query value.
  ''' </summary>
  Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click, ButtonFolder.Click
    '"File Transfer"
    GoToDefaultServiceTab()
    OpenBrowser(URL_SHARED_FOLDER + "?as=1&ci=" + ci)
  End Sub


  ''' <summary>
  ''' The start tab comes from the saved user setting "isr": exactly "1" selects the reboot page,
  ''' and any other value selects the view-service page.
  ''' </summary>
  Sub GoToDefaultServiceTab()
    If (GetUserSetting("isr") = "1") Then
      TabOptions.SelectedTab = TabPageReboot
    Else
      TabOptions.SelectedTab = TabPageViewService
    End If
  End Sub

  Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
    '"Send File"
    GoToDefaultServiceTab()
    ShareFile()
  End Sub

  Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, ButtonRecord.Click, RecordToolStripMenuItem.Click
    '"Record Screen"
    GoToDefaultServiceTab()
    LaunchRecording()
  End Sub

  Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click, ScreenShotToolStripMenuItem1.Click
    GoToDefaultServiceTab()
    CaptureScreen()
  End Sub

  Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
    '"Settings"
    ShowSettingsTabAsMain()
  End Sub

  ''' <summary>
  ''' TabPageAll shows one view at a time. Controls.Clear detaches what it held without disposing
  ''' it, so the settings panel and the options split container can be swapped back and forth and
  ''' reused. Docking to Fill after re-parenting makes the view fill the page.
  ''' </summary>
  Sub ShowSettingsTabAsMain()
    TabPageAll.Controls.Clear()
    TabPageAll.Controls.Add(Panel1)
    Panel1.Dock = DockStyle.Fill
  End Sub

  Sub ShowOptionsTabAsMain()
    TabPageAll.Controls.Clear()
    TabPageAll.Controls.Add(SplitContainer3)
    SplitContainer3.Dock = DockStyle.Fill
  End Sub

  Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click, DebugReportToolStripMenuItem.Click, ButtonShowHelp.Click
    ShowOptionsTabAsMain()
  End Sub

  Private Sub CheckWinRDP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckWinRDP.CheckedChanged
  End Sub

  Private Sub SplitContainer1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Paint
  End Sub

  Private Sub PanelTopColor_Paint(sender As Object, e As PaintEventArgs) Handles PanelTopColor.Paint
  End Sub

  Private Sub ComboLang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboLang.SelectedIndexChanged
    ' The language code is looked up by list position. For example, index 2 reads key "LN_2",
    ' trimmed into selLang, before SetUILanguage reapplies the texts, so the combo items must keep
    ' the order of the LN_ keys.
    selLang = Trim(GetStr("LN_" + CStr(ComboLang.SelectedIndex)))
    LogMsg(ComboLang.Text, 0)
    SetUILanguage()
  End Sub


  Private Sub ShareApplicationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShareApplicationToolStripMenuItem.Click, ToolStripMenuItemShowApp.Click, ButtonShowShareRegion.Click
    TabOptions.SelectedTab = TabPageShareApplication
    TabOptions.Show()
    FixFormSize()
  End Sub


  Private Sub FolderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FolderToolStripMenuItem.Click
    Dim viewPassword As String
    viewPassword = Trim(TextViewPassword.Text)
    ' The box counts as empty when it is blank or still holds the localized _MSG_LBL_PASS text; in
    ' that case only the localized _MSG_WR_PASS message is logged.
    If (viewPassword <> "" And viewPassword <> GetStrLocal("_MSG_LBL_PASS", "")) Then
      OpenFileTransferOfViewerById(viewPassword)
    Else
      LogMsg(GetStrLocal("_MSG_WR_PASS", ""), 0)
    End If
  End Sub

  Private Sub CommentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommentToolStripMenuItem.Click
    ' Nothing happens when the saved "turl" setting is empty.
    Dim chatUrl As String = GetUserSetting("turl")
    If (chatUrl <> "") Then
      OpenBrowser(chatUrl)
    End If
  End Sub

  Private Sub ChatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChatToolStripMenuItem.Click, ButtonChat.Click, ToolStripMenuItem2.Click, ButtonShowChat.Click
    HandleChatClick()
  End Sub

  Sub HandleScreenDraw()
    FormDraw.Show()
    ' Centers the draw-control window over this form. The / operator yields a Double that is
    ' rounded when stored in an Integer. For example, a form width of 800 and a control width of
    ' 301 give 499 / 2 = 249.5, stored as 250 (rounding to even), plus DesktopBounds.Left.
    Dim posX As Integer = DesktopBounds.Left + (Me.Width - FormDrawControl.Width) / 2
    Dim posY As Integer = DesktopBounds.Top + (Me.Height - FormDrawControl.Height) / 2
    ' FormDraw is shown first because it is passed as owner here, and an owned form stays in front
    ' of its owner.
    FormDrawControl.Show(FormDraw)
    FormDrawControl.SetDesktopLocation(posX, posY)
  End Sub


  Private Sub ButtonDraw_Click(sender As Object, e As EventArgs) Handles ButtonDraw.Click
    HandleScreenDraw()
  End Sub

  Sub HandScreenShotClick()
    ' The capture runs only when the dialog closes with OK; any other result skips it.
    Dim msg = New DialogYesNo()
    msg.LabelMessage.Text = GetStrLocal("_SEND_SCREEN_SHOT", "")
    ShowFormInCenterOfParentDialog(msg, Me)
    If (msg.DialogResult = DialogResult.OK) Then
      CaptureScreen()
    End If
  End Sub

  Private Sub ButtonSaveSettings_Click(sender As Object, e As EventArgs) Handles ButtonSaveSettings.Click
    SaveProxySettings()
  End Sub


  Private Sub CheckEnableProxy_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEnableProxy.CheckedChanged
    ' An active proxy forces HTTP on and locks the box. Turning the proxy off clears HTTP and
    ' unlocks it, so HTTP is never left checked and disabled. EnableDisableHttpProxy then applies
    ' the resulting state.
    If (CheckEnableProxy.Checked) Then
      CheckUseHttp.Checked = True
      CheckUseHttp.Enabled = False
    Else
      CheckUseHttp.Checked = False
      CheckUseHttp.Enabled = True
    End If
    EnableDisableHttpProxy()


  End Sub


  Private Sub EulaOK_Click(sender As Object, e As EventArgs) Handles EulaOK.Click
    ' The EULA area is hidden and the form resized before EnableApplication runs. Cancel below
    ' closes the form without enabling anything.
    SplitContainerEULA.Visible = False
    FixFormSize()
    EnableApplication()
  End Sub

  Private Sub EulaCancel_Click(sender As Object, e As EventArgs) Handles EulaCancel.Click
    Me.Close()
  End Sub

  Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs)
  End Sub

  Private Sub CheckBoxLocalInput_CheckedChanged(sender As Object, e As EventArgs)
  End Sub

  Private Sub CheckBoxRemoteInput_CheckedChanged_1(sender As Object, e As EventArgs)
  End Sub

  Private Sub CheckBoxFileTransfer_CheckedChanged(sender As Object, e As EventArgs)
  End Sub

  Private Sub ToolStripMenuItemFullControl_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemFullControl.Click
    ' Setting Checked from code raises CheckedChanged but not Click, so the confirmation in the
    ' Click handlers below is not asked; the meeting flags, saved settings and restart follow here.
    If (ToolStripMenuItemFullControl.Checked) Then
      CheckBoxRemoteInput.Checked = True
      CheckBoxFileTransfer.Checked = True
    Else
      CheckBoxRemoteInput.Checked = False
      CheckBoxFileTransfer.Checked = False
    End If
    ' The flags are read back from the boxes after they are set and saved with one Save call; a
    ' restart happens only during a host meeting.
    meetingRemoteInputEnabled = CheckBoxRemoteInput.Checked
    meetingFileTransferEnabled = CheckBoxFileTransfer.Checked
    My.Settings.MeetingRemoteInputEnabled = meetingRemoteInputEnabled
    My.Settings.MeetingFileTransferEnabled = meetingFileTransferEnabled
    My.Settings.Save()
    If (IsHostMeetingInProgress = True) Then
      UpdateVNCAndRestart()
    End If
  End Sub

  ''' <summary>
  ''' Cancelling the warning leaves the box, the flag and the saved setting unchanged. The box is
  ''' flipped only after the warning is accepted, or directly when no host meeting is running.
  ''' </summary>
  Private Sub CheckBoxFileTransfer_Click(sender As Object, e As EventArgs) Handles CheckBoxFileTransfer.Click
    If (IsHostMeetingInProgress = True) Then
      Dim msg = New DialogYesNo()
      msg.LabelMessage.Text = GetStrLocal("_MSG_DISCON", "")
      ShowFormInCenterOfParentDialog(msg, Me)
      If (msg.DialogResult = DialogResult.Cancel) Then
        Exit Sub
      End If
    End If
    If (CheckBoxFileTransfer.Checked) Then
      CheckBoxFileTransfer.Checked = False
    Else
      CheckBoxFileTransfer.Checked = True
    End If
    ' The flag mirrors the box's new state, so it must be written after the flip; writing it
    ' earlier would save the old value.
    If (CheckBoxFileTransfer.Checked) Then
      meetingFileTransferEnabled = True
    Else
      meetingFileTransferEnabled = False
    End If
    My.Settings.MeetingFileTransferEnabled = meetingFileTransferEnabled
    My.Settings.Save()
    ' During a host meeting the new permission is applied through UpdateVNCAndRestart; outside one
    ' it is only saved.
    If (IsHostMeetingInProgress = True) Then
      UpdateVNCAndRestart()
    End If


  End Sub

  Private Sub CheckBoxRemoteInput_Click(sender As Object, e As EventArgs) Handles CheckBoxRemoteInput.Click

    ' Same confirm, flip, save and restart sequence as the file-transfer box, here for remote
    ' input.
    If (IsHostMeetingInProgress = True) Then
      Dim msg = New DialogYesNo()
      msg.LabelMessage.Text = GetStrLocal("_MSG_DISCON", "")
      ShowFormInCenterOfParentDialog(msg, Me)
      If (msg.DialogResult = DialogResult.Cancel) Then
        Exit Sub
      End If
    End If
    If (CheckBoxRemoteInput.Checked) Then
      CheckBoxRemoteInput.Checked = False
    Else
      CheckBoxRemoteInput.Checked = True
    End If
    If (CheckBoxRemoteInput.Checked) Then
      meetingRemoteInputEnabled = True
    Else
      meetingRemoteInputEnabled = False
    End If
    My.Settings.MeetingRemoteInputEnabled = meetingRemoteInputEnabled
    My.Settings.Save()
    If (IsHostMeetingInProgress = True) Then
      UpdateVNCAndRestart()
    End If

  End Sub

  ''' <summary>
  ''' Same sequence for local input. The full-control menu item above does not touch this box; it
  ''' sets only remote input and file transfer.
  ''' </summary>
  Private Sub CheckBoxLocalInput_Click(sender As Object, e As EventArgs) Handles CheckBoxLocalInput.Click
    If (IsHostMeetingInProgress = True) Then
      Dim msg = New DialogYesNo()
      msg.LabelMessage.Text = GetStrLocal("_MSG_DISCON", "")
      ShowFormInCenterOfParentDialog(msg, Me)
      If (msg.DialogResult = DialogResult.Cancel) Then
        Exit Sub
      End If
    End If
    If (CheckBoxLocalInput.Checked) Then
      CheckBoxLocalInput.Checked = False
    Else
      CheckBoxLocalInput.Checked = True
    End If

    If (CheckBoxLocalInput.Checked) Then
      meetingLocalInputEnabled = True
    Else
      meetingLocalInputEnabled = False
    End If
    My.Settings.MeetingLocalInputEnabled = meetingLocalInputEnabled
    My.Settings.Save()
    If (IsHostMeetingInProgress = True) Then
      UpdateVNCAndRestart()
    End If

  End Sub

  Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter
  End Sub

  Private Sub SystemTrayToolStripMenuItem_Click(sender As Object, e As EventArgs)
  End Sub

  Private Sub ContextMenuStripSharePassword_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
  End Sub

  Private Sub CopyShareLinkToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyShareLinkToClipboardToolStripMenuItem.Click
    ' The link is the fixed page with the remote password text as the k query value. Clipboard
    ' access can throw, for example while another process holds the clipboard, and that failure is
    ' only logged.
    Dim shareLink As String = "https://ixlevik.example/?k=" + TextRemotePassword.Text
    Try
      Clipboard.SetText(shareLink)
    Catch ex As Exception

      LogMsg("Error with Clipboard", 0)
    End Try
  End Sub

  Private Sub ShareLinkEmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShareLinkEmailToolStripMenuItem.Click
    InviteUsersViaWeb(False, False)
  End Sub

  Private Sub WebBrowserEULA_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserEULA.DocumentCompleted
  End Sub

  Private Sub MakeMePresenterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MakeMePresenterToolStripMenuItem.Click
    MakeMePresenter()
  End Sub

  Private Sub ViewNewPresenterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewNewPresenterToolStripMenuItem.Click
    ViewNewPresenter()
  End Sub


  Private Sub PictureBoxCloseSettings_Click(sender As Object, e As EventArgs) Handles PictureBoxCloseSettings.Click
    Dim swh As Boolean = False
    ' Proxy settings are saved every time the settings page is closed. With serviceViewer True the
    ' default service tab is selected, and ShowFreeFooter runs in both cases.
    SaveProxySettings()


    If (serviceViewer = True) Then
      'navigate to a tab ...
      GoToDefaultServiceTab()
    Else
      If (TabOptions.Visible And swh) Then
        TabOptions.Hide()
        ResizeFormToDefault()
      End If
    End If
    ShowFreeFooter()
  End Sub

  Private Sub AnnotationDrawOnScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnnotationDrawOnScreenToolStripMenuItem.Click
    HandleScreenDraw()
  End Sub

  Private Sub AnnotationDrawOnScreenToolStripMenuItem_Click_1(sender As Object, e As EventArgs)
    HandleScreenDraw()
  End Sub

  Private Sub ListBoxActiveWindows_SelectedIndexChanged(sender As Object, e As EventArgs)
  End Sub

  Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
    GetActiveWindows()
  End Sub

  ''' <summary>
  ''' The server P2P box drives P2PACTIVE and copies its state into the plain P2P box, then saves
  ''' proxy settings so the choice persists.
  ''' </summary>
  Private Sub CheckUseP2PSrv_CheckedChanged(sender As Object, e As EventArgs) Handles CheckUseP2PSrv.CheckedChanged


    If (CheckUseP2PSrv.Checked) Then
      P2PACTIVE = True
      CheckUseP2P.Checked = True
    Else
      P2PACTIVE = False
      CheckUseP2P.Checked = False
    End If
    SaveProxySettings()

  End Sub

  Private Sub ToolStripMenuItemOptShareFile_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemOptShareFile.Click
    GoToDefaultServiceTab()
    ShareFile()
  End Sub

  Private Sub TextBoxServicePassword_TextChanged(sender As Object, e As EventArgs) Handles TextBoxServicePassword.TextChanged


  End Sub

  Private Sub ButtonMonitor_Click(sender As Object, e As EventArgs) Handles ButtonMonitor.Click
    ' Opens PowerShell on debugmsg.txt in the service folder. Get-Content with -Wait keeps
    ' printing lines as they are appended, until that window is closed.
    Dim ploc As String = "powershell"

    Dim pspath As String = GetServicePath()

    Dim args As String = "get-content '" + pspath + "\debugmsg.txt' -wait"

    ExecCmd(ploc, args, GetProcessInfoEmpty, True, False, "")


  End Sub

  Private Sub ButtonDesktopModeHelp_Click(sender As Object, e As EventArgs) Handles ButtonDesktopModeHelp.Click
    OpenBrowser("https://ixlevik.example/service/faq/desktop-mode.html")
  End Sub

  Private Sub ButtonDesktopMode_Click(sender As Object, e As EventArgs) Handles ButtonDesktopMode.Click
    ' When ci equals this literal, the handler stops with a message before showing any dialog.
    If (ci = "ixlevik") Then
      MsgBoxGarvalin("Invalid account. Please contact support@ixlevik.example")
      Exit Sub
    End If
    ' runningInDesktopMode picks the branch: True offers to stop, False offers to start.
    If (runningInDesktopMode) Then
      'stop it
      Dim msg = New DialogYesNo()
      msg.LabelMessage.Text = "Stop Desktop Mode?"

      ShowFormInCenterOfParentDialog(msg, Me)
      If (msg.DialogResult = DialogResult.OK) Then
        ' Stopping works through flags and button state alone; this branch ends no process or
        ' service.
        rtServiceForceStopped = True
        runningAsService = False
        ButtonDesktopMode.Enabled = True
        runningInDesktopMode = False
        ButtonDesktopMode.Enabled = True
        ButtonDesktopMode.Text = "Run in Desktop Mode"
        LogMsg("Service in Desktop Mode stopped", 0)
      End If
    Else

      Dim msg = New DialogYesNo()
      msg.LabelMessage.Text = "Run in Desktop Mode?" + vbNewLine + "Continue if Install Service has not worked on your PC."
      ShowFormInCenterOfParentDialog(msg, Me)
      If (msg.DialogResult = DialogResult.OK) Then
        ' Starting requires admin rights, since a False result from HasAdminPermissionsShowUI
        ' aborts, and an existing file at srvVNCFilePathName.
        If (HasAdminPermissionsShowUI() = False) Then
          Exit Sub
        End If
        If (IO.File.Exists(srvVNCFilePathName) = False) Then
          LogMsg("Install the service and then use this option.", 0)
          MsgBoxGarvalin("Install the service and then use this option.")
          Exit Sub

        End If
        ' The button is disabled while starting, so a second click cannot begin another start. The
        ' helper service is stopped and given a second, then both processes are ended by name and
        ' another second passes, so the old instances are gone before the real-time service
        ' starts.
        ButtonDesktopMode.Enabled = False
        ButtonDesktopMode.Text = "Starting ..."
        ModUtil.StopService("GARVALINHelper")
        ModUtil.WaitNicely(1000)
        ModUtil.TerminateProcessByName("GARVALINHelper.exe")
        ModUtil.TerminateProcessByName("TordeNoSrv.exe")
        ModUtil.WaitNicely(1000)
        runningAsService = True
        UpdateUIForRunningASService()
        Try
          ' A failure to turn power saving off is swallowed and does not stop the start.
          PowerManager.PowerSaveOff()
        Catch ex As Exception

        End Try

        rtServiceForceStopped = False
        ModIxleVik.StartAsRealTimeService()
        ModUtil.WaitNicely(1000)
        ' runningAsService is checked again one second after StartAsRealTimeService. Only if it is
        ' still True does the button become a stop button and runningInDesktopMode get set;
        ' otherwise the button stays disabled, showing "Starting ...".
        If (runningAsService = True) Then

          ButtonDesktopMode.Enabled = True
          ButtonDesktopMode.Text = "Stop Desktop Mode"
          LogMsg("Service started in Desktop Mode", 0)

          MsgBoxGarvalin("Service started in Desktop Mode, keep this window open or minimized.")
          runningInDesktopMode = True
        End If


      End If
    End If
  End Sub

  Private Sub ToolStripMenuItemDesktopMode_Click(sender As Object, e As EventArgs)

  End Sub

  Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
  End Sub

  Private Sub ButtonRefreshPCList_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPCList.Click


    RefreshServicePCList(True)
  End Sub

  Private Sub ContextMenuStripPCOptions_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs)
  End Sub

  Private Sub TextBoxNoPC_TextChanged(sender As Object, e As EventArgs)

  End Sub

  Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
    Dim deviceId As Object
    Dim deviceIdVersion As Object
    Dim notesVal As Object


    ' Header clicks arrive with RowIndex -1 and are ignored.
    If (e.RowIndex < 0) Then
      Exit Sub
    End If

    ' Values come from the clicked row (under Mono the click comes before the row is selected).
    ' Column 0 holds the PC name, 2 the notes, 3 the version and 5 the options button.
    deviceId = Me.DataGridView1.Rows(e.RowIndex).Cells(0).Value
    deviceIdVersion = Me.DataGridView1.Rows(e.RowIndex).Cells(3).Value

    If (e.ColumnIndex = 2) Then
      notesVal = Me.DataGridView1.Rows(e.RowIndex).Cells(2).Value

      ' DialogNotes and DialogPCOptions are used through their default form instances and shown
      ' modally, with the grid as owner.
      DialogNotes.TextBoxNotes.Text = notesVal
      DialogNotes.Text = "Notes : " & deviceId & " : " & deviceIdVersion
      DialogNotes.ShowDialog(DataGridView1)

    End If
    If (e.ColumnIndex = 3) Then
      ' For the version column, the message appears only when LATEST_AVAILABLE_VERSION compares
      ' greater than the row's version value; an equal or higher row shows nothing.
      If (LATEST_AVAILABLE_VERSION > deviceIdVersion) Then
        Dim msgline As String
        msgline = "A newer version is available" + vbNewLine + vbNewLine
        msgline = msgline + "PC Name: " & deviceId & vbNewLine
        msgline = msgline + "Installed Version: " & deviceIdVersion & vbNewLine
        msgline = msgline + "Available Version: " + CStr(LATEST_AVAILABLE_VERSION) + vbNewLine + vbNewLine
        msgline = msgline + "You can remotely login and install the latest from your account." + vbNewLine
        DialogGarvalinMsg.TextBox1.Text = msgline
        ShowFormInCenterOfParentDialog(DialogGarvalinMsg, Me)
      End If
    End If

    If (e.ColumnIndex = 5) Then
      'options has been selected
      DialogPCOptions.Text = deviceId & " : " & deviceIdVersion
      DialogPCOptions.ShowDialog(DataGridView1)
    End If
  End Sub

  Private Sub DataGridView1_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
    ' Only body cells of the Options column are custom-painted; RowIndex >= 0 skips the header
    ' row, which keeps its default drawing.
    If ((DataGridView1.Columns(e.ColumnIndex).Name = "Options") And (e.RowIndex >= 0)) Then
      e.Paint(e.CellBounds, DataGridViewPaintParts.All)

      ' The icon is offset from the cell's center by its size divided by 1.5. For example, a
      ' 40-pixel-wide cell and an 18-pixel icon give 20 - 12 = 8, so it is drawn 8 pixels right of
      ' the cell's left edge.
      e.Graphics.DrawImage(My.Resources.baseline_settings_silver4_18dp, CInt(e.CellBounds.Width / 2 - My.Resources.baseline_settings_silver4_18dp.Width / 1.5) + e.CellBounds.X, CInt(e.CellBounds.Height / 2 - My.Resources.baseline_settings_silver4_18dp.Height / 1.5) + e.CellBounds.Y)

      ' Handled = True stops the grid from painting the cell again over the icon.
      e.Handled = True
    End If

  End Sub

  Private Sub ContextMenuStripTabOptions_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripTabOptions.Opening

  End Sub

  Private Sub ButtonRefreshPCListCenter_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPCListCenter.Click
    RefreshServicePCList(True)
  End Sub

  Private Sub LinkLabelPCHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPCHelp.LinkClicked
    OpenBrowser("https://ixlevik.example/feedback.html")
  End Sub

  Private Sub FileSystemWatcher1_Changed(sender As Object, e As FileSystemEventArgs)


  End Sub

  Private Sub FileSystemWatcher1_Created(sender As Object, e As FileSystemEventArgs) Handles FileSystemWatcher1.Created
    ' A newly created smvnview.dat restarts viewing through OnViewButtonPressed, but only when no
    ' host meeting is running; other created files are ignored.
    If ((IsHostMeetingInProgress = False) And (e.Name = "smvnview.dat")) Then
      LogMsg("Restarting Session", 0)
      Me.OnViewButtonPressed()
    End If


  End Sub

  Private Sub FormIxleVik_LocationChanged(sender As Object, e As EventArgs)

  End Sub

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Base disposal sits in Finally, so it still runs if disposing the components throws.
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub
End Class
