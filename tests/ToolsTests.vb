''' <summary>
''' Exercises the main window's tools: screenshots and shared files landing in the meeting's uploads
''' folder, the recorder being started, the big buttons opening pages or tabs, the share-link menu,
''' drawing on the screen overlay, and proxy and P2P settings being saved across a close and reopen.
''' External effects are checked through lines counted in recorder.log and xdg-open.log before and
''' after an action, so that earlier runs don't count. Real mouse clicks and Escape keys go through
''' xdotool. The recorders that get started are ended with EndRecorders.
''' </summary>
Public Class ToolsTests
    Public Sub ScreenShotAndFileAreSharedWithTheMeeting()
        MainWindow()
        MainForm.TextViewPassword.Text = "626262626"
        ' The uploads folder is keyed by the view password typed just above.
        Dim uploads As String = StateFile(IO.Path.Combine("uploads", "626262626"))
        MainForm.ToolStripMenuItem5.PerformClick()
        Assert.True(IO.Directory.GetFiles(uploads, "ScreenShot_*.png").Length > 0)

        Dim sharedFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "sharedFile-" & Now.Ticks & ".txt")
        IO.File.WriteAllText(sharedFile, "for the meeting")
        WithDialogs(Sub() MainForm.ToolStripMenuItem4.PerformClick(),
                    Sub(dialog)
                        ' Descendants walks the whole control tree, because the file dialog's
                        ' editable combo box and Open button sit inside containers.
                        Dim parts = Descendants(dialog)
                        parts.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = sharedFile
                        parts.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
                    End Sub)
        Assert.Equal("for the meeting", IO.File.ReadAllText(IO.Path.Combine(uploads, IO.Path.GetFileName(sharedFile))))
    End Sub

    Public Sub RecordStartsTheRecorder()
        MainWindow()
        ' The count taken before the click means that only new "started" lines can satisfy the
        ' wait.
        Dim starts As Integer = CountLines("recorder.log", "started")
        MainForm.ToolStripMenuItem1.PerformClick()
        Assert.True(WaitFor(Function() CountLines("recorder.log", "started: -o") > starts))
        ' The recorder processes are ended here because the program keeps no handle to them.
        EndRecorders()
    End Sub

    Public Sub BigButtonsRunTheirActions()
        MainWindow()
        ' The tab is hidden first, so that the All PCs button making it visible can be observed.
        MainForm.TabOptions.Hide()
        MainForm.ButtonAllPCs.PerformClick()
        Assert.True(MainForm.TabOptions.Visible)
        Assert.Same(MainForm.TabPageViewService, MainForm.TabOptions.SelectedTab)

        MainForm.TextViewPassword.Text = "535353535"
        MainForm.ButtonChat.PerformClick()
        Assert.True(WaitFor(Function() LogText("xdg-open.log").Contains("/chat.php?as=1&ci=tordeno&ri=535353535")))
        Dim starts As Integer = CountLines("recorder.log", "started: -o")
        ' Folder page openings are counted before the clicks, because earlier runs' lines stay in
        ' the log.
        Dim folders As Integer = LogText("xdg-open.log").Split(ChrW(10)).Count(Function(line) line.EndsWith("/folder.php?as=1&ci=tordeno"))
        MainForm.ButtonRecord.PerformClick()
        MainForm.ButtonFolder.PerformClick()
        Assert.True(WaitFor(Function() CountLines("recorder.log", "started: -o") > starts))
        Assert.True(WaitFor(Function() LogText("xdg-open.log").Split(ChrW(10)).Count(Function(line) line.EndsWith("/folder.php?as=1&ci=tordeno")) > folders))
        EndRecorders()
    End Sub

    Public Sub ShareLinkIsCopiedAndMailed()
        StartMeeting()
        Dim password As String = MainForm.TextRemotePassword.Text
        ' A right-click on the password opens the share-link menu; Escape ends any other menu, which
        ' would hold the test in its own loop.
        Using escape As New Timer() With {.Interval = 3000}
            ' Escape is sent every 3 s while the test waits, closing any other menu that would
            ' block the right-click.
            AddHandler escape.Tick, Sub() Process.Start("xdotool", "key Escape").WaitForExit()
            escape.Start()
            ' "3" is the right mouse button in xdotool.
            ClickAt(MainForm.TextRemotePassword, New Point(10, 5), "3")
            Assert.True(WaitFor(Function() MainForm.ContextMenuStripSharePassword.Visible, 2000))
        End Using
        Dim copyItem = MainForm.CopyShareLinkToClipboardToolStripMenuItem
        Assert.True(copyItem.Visible And MainForm.ShareLinkEmailToolStripMenuItem.Visible)
        ' Left-clicks 20 px into the copy item, at its vertical middle, in menu coordinates.
        ClickAt(MainForm.ContextMenuStripSharePassword, New Point(copyItem.Bounds.X + 20, copyItem.Bounds.Y + copyItem.Bounds.Height \ 2), "1")
        Assert.True(WaitFor(Function() Clipboard.GetText() = "https://ixlevik.example/?k=" & password))
        MainForm.ShareLinkEmailToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() LogText("xdg-open.log").Contains("/invite.php?ri=" & password & "&ci=tordeno")))
        ' Ends the meeting that StartMeeting began.
        MainForm.StopSharingMain(False)
    End Sub

    Public Sub DrawingLeavesALineUntilCleared()
        MainWindow()
        MainForm.ButtonDraw.PerformClick()
        Dim draw = TordeNo.My.MyProject.Forms.FormDraw
        Dim control = TordeNo.My.MyProject.Forms.FormDrawControl
        Assert.True(draw.Visible And control.Visible)
        ' A press at (100,100) and a drag to (300,100) draw a line whose middle is (200,100), the
        ' pixel checked next.
        Invoke(draw, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
        Invoke(draw, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 300, 100, 0))
        Assert.Equal(Color.Red.ToArgb(), PixelAt(draw, 200, 100))
        control.ButtonClear.PerformClick()
        Assert.NotEqual(Color.Red.ToArgb(), PixelAt(draw, 200, 100))
        control.ButtonClose.PerformClick()
        Assert.True(draw.IsDisposed And control.IsDisposed)
    End Sub

    Public Sub ProxyAndP2PSettingsSurviveARestart()
        MainWindow().ShowSettings()
        MainForm.TextProxyServer.Text = "127.0.0.1"
        MainForm.TextProxyPort.Text = "3128"
        MainForm.TextProxyUsername.Text = "proxyuser"
        MainForm.OptionAuth1.Checked = True
        MainForm.CheckEnableProxy.Checked = True
        Assert.True(MainForm.GroupBox1.Visible)
        ' Enabling the proxy sets the process-wide default proxy at once.
        Assert.Equal(New Uri("http://127.0.0.1:3128/"), CType(Net.WebRequest.DefaultWebProxy, Net.WebProxy).Address)
        MainForm.CheckUseP2PSrv.Checked = True
        ' Turning on the P2P service box also sets P2PACTIVE and checks CheckUseP2P.
        Assert.True(P2PACTIVE And MainForm.CheckUseP2P.Checked)
        Invoke(MainForm.PictureBoxCloseSettings, "OnClick", EventArgs.Empty)

        MainForm.Close()
        ' P2PACTIVE is cleared so that the reopened window has to restore the P2P box from what
        ' was saved.
        P2PACTIVE = False
        MainWindow().ShowSettings()
        Assert.Equal("3128", MainForm.TextProxyPort.Text)
        Assert.Equal("proxyuser", MainForm.TextProxyUsername.Text)
        Assert.True(MainForm.OptionAuth1.Checked And MainForm.CheckEnableProxy.Checked And MainForm.CheckUseP2PSrv.Checked)

        MainForm.CheckEnableProxy.Checked = False
        MainForm.CheckUseP2PSrv.Checked = False
        ' Disabling the proxy clears the default proxy to Nothing.
        Assert.Null(Net.WebRequest.DefaultWebProxy)
    End Sub

    Private Function Descendants(parent As Control) As List(Of Control)
        ' Depth-first: each control comes before its own children.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(part) {part}.Concat(Descendants(part))).ToList()
    End Function

    Private Function PixelAt(window As Form, x As Integer, y As Integer) As Integer
        Using picture As New Bitmap(window.Width, window.Height)
            ' The bitmap has the form's size, so x and y are taken relative to the drawn form.
            window.DrawToBitmap(picture, New Rectangle(0, 0, window.Width, window.Height))
            Return picture.GetPixel(x, y).ToArgb()
        End Using
    End Function
End Class
