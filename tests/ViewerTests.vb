Public Class ViewerTests
    Public Sub ViewerSeesTheMeetingThroughTheTunnel()
        StartMeeting()
        ' Counting successful logins before and after lets the test ignore lines left in the log
        ' by earlier runs, so only an increase of exactly one counts.
        Dim viewed As Integer = CountLines("vncviewer.log", "auth=OK")
        ' Each of these inputs must be refused with the status message, and afterwards no viewer
        ' process may exist.
        For Each refused In {"", "Password", "000000000"}
            MainForm.TextViewPassword.Text = refused
            MainForm.ButtonViewPC.PerformClick()
            Assert.EndsWith("Please enter a valid meeting password.", MainForm.TextStatusBar.Text)
        Next
        Assert.Null(procInfoVncViewer)

        ' Copying the host's own password makes the viewer join the meeting that was just started.
        MainForm.TextViewPassword.Text = MainForm.TextRemotePassword.Text
        MainForm.ButtonViewPC.PerformClick()
        Assert.True(WaitFor(Function() CountLines("vncviewer.log", "auth=OK") = viewed + 1))
        Assert.Contains("greeting=RFB 003.008", LogText("vncviewer.log"))
        Assert.True(MainForm.FolderToolStripMenuItem.Available)
        MainForm.StopSharingMain(False)
    End Sub

    Public Sub NewViewFileRestartsTheSession()
        MainWindow()
        MainForm.TextViewPassword.Text = ""
        ' Writing this file triggers the restart, and the Finally block deletes it even when a
        ' wait fails, so later tests don't see it.
        IO.File.WriteAllText(IO.Path.Combine(GetAppPath(), "smvnview.dat"), "")
        Try
            Assert.True(WaitFor(Function() MainForm.TextBoxDebug.Text.Contains("Restarting Session")))
            Assert.True(WaitFor(Function() MainForm.TextStatusBar.Text.EndsWith("Please enter a valid meeting password.")))
        Finally
            IO.File.Delete(IO.Path.Combine(GetAppPath(), "smvnview.dat"))
        End Try
    End Sub

    Public Sub PresenterSwitchUsesTheSameMeeting()
        StartMeeting()
        Dim viewed As Integer = CountLines("vncviewer.log", "auth=OK")
        ' Switching to view a new presenter must reconnect exactly once, which shows up as one
        ' more auth=OK line.
        MainForm.ViewNewPresenterToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() CountLines("vncviewer.log", "auth=OK") = viewed + 1))

        Dim registrations As Integer = CountLines("web.log", "registered port " & portRegisteredAtSSHServer)
        ' Becoming presenter closes the viewer but keeps the host running, and registers the same
        ' port once more in web.log.
        MainForm.MakeMePresenterToolStripMenuItem.PerformClick()
        Assert.Null(procInfoVncViewer)
        Assert.False(procInfoVncHost.HasExited)
        Assert.True(WaitFor(Function() CountLines("web.log", "registered port " & portRegisteredAtSSHServer) = registrations + 1))
        MainForm.StopSharingMain(False)
    End Sub

    Public Sub ChatOpensTheMeetingsChatPage()
        MainWindow()
        MainForm.TextViewPassword.Text = "4242+4242"
        MainForm.ChatToolStripMenuItem.PerformClick()
        ' The plus sign in the password appears URL-encoded as %2B in the chat address passed to
        ' xdg-open.
        Assert.True(WaitFor(Function() LogText("xdg-open.log").Contains("/chat.php?as=1&ci=tordeno&ri=4242%2B4242&vr=3825")))
        Assert.Equal("Chat / Whiteboard", TordeNo.My.MyProject.Forms.FormTabOptions.TabPageChat.Text)
    End Sub
End Class
