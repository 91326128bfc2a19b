''' <summary>
''' Drives the file transfer window of a meeting from end to end. Each test opens the window through
''' OpenWindow, which points the remote pane at a new folder under the ftroot state directory and
''' the local pane at a new temp folder. The tests then write files to disk, refresh a pane, pick
''' rows with SelectOnly and press a button through Transfer. Transfer accepts the confirmation and
''' waits until the progress bar hides. Results are checked on disk, in the pane lists and in the
''' server log. The last test calls the path and size helpers of FileTransfer directly, without a
''' window.
''' </summary>
Public Class FileTransferTests
    ''' <summary>
    ''' The test runner builds a new instance for every test, so each test gets its own tick-stamped
    ''' folder name. The name is relative: it is created under the ftroot state directory and
    ''' addressed in the remote pane as R:\ plus the name.
    ''' </summary>
    Private ReadOnly remoteFolder As String = "t" & Now.Ticks
    Private ReadOnly localFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "tordeno-local-" & Now.Ticks)

    ''' <summary>
    ''' The File Transfer window of a meeting, both panes showing the given folders.
    ''' </summary>
    Private Function OpenWindow() As FormFileTransfer
        MainWindow()
        ' The view password has to be typed before the folder menu item is clicked.
        MainForm.TextViewPassword.Text = "515151515"
        MainForm.FolderToolStripMenuItem.PerformClick()
        Dim window = TordeNo.My.MyProject.Forms.FormFileTransfer
        ' The remote pane lists the R:\ row only once the transfer connection is up, so the wait
        ' allows for it up to the default 15 s.
        Assert.True(WaitFor(Function() window.ListViewRemote.Items.Cast(Of ListViewItem).Any(Function(item) item.Text = "R:\")))
        Assert.True(window.ListViewLocal.Items.Count > 0)
        ' Both folders are made after the window is up, then typed into the path boxes with a
        ' trailing backslash and refreshed, so each pane starts out empty.
        IO.Directory.CreateDirectory(IO.Path.Combine(StateFile("ftroot"), remoteFolder))
        IO.Directory.CreateDirectory(localFolder)
        window.TextBoxRemoteDir.Text = "R:\" & remoteFolder & "\"
        window.RefreshRemoteDir()
        window.TextBoxLocalDir.Text = localFolder & "\"
        window.RefreshLocalDir()
        Return window
    End Function

    ''' <summary>
    ''' Every row's Selected is set, not just the named ones, so rows left over from an earlier
    ''' selection are cleared. Names that have no row are ignored.
    ''' </summary>
    Private Sub SelectOnly(list As ListView, ParamArray names() As String)
        For Each item As ListViewItem In list.Items
            item.Selected = names.Contains(item.Text)
        Next
    End Sub

    Private Sub Transfer(window As FormFileTransfer, button As Button)
        ' The click runs inside WithDialogs so that the yes/no confirmation is accepted. The
        ' transfer counts as finished when the progress bar hides, with a 30 s limit.
        WithDialogs(Sub() button.PerformClick(), Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        Assert.True(WaitFor(Function() Not window.ProgressBar1.Visible, 30000))
    End Sub

    Public Sub FilesAndFoldersMoveBothWays()
        Dim window = OpenWindow()
        Dim remoteRoot As String = IO.Path.Combine(StateFile("ftroot"), remoteFolder)
        IO.File.WriteAllText(IO.Path.Combine(localFolder, "a.txt"), "first")
        IO.File.WriteAllText(IO.Path.Combine(localFolder, "b.txt"), "second")
        IO.Directory.CreateDirectory(IO.Path.Combine(localFolder, "sub"))
        IO.File.WriteAllText(IO.Path.Combine(localFolder, "sub", "c.txt"), "third")
        ' The new files only become rows after a refresh, and SelectOnly can only pick existing
        ' rows.
        window.RefreshLocalDir()
        SelectOnly(window.ListViewLocal, "a.txt", "b.txt", "sub")
        Transfer(window, window.ButtonUpload)
        Assert.Equal("second", IO.File.ReadAllText(IO.Path.Combine(remoteRoot, "b.txt")))
        Assert.Equal("third", IO.File.ReadAllText(IO.Path.Combine(remoteRoot, "sub", "c.txt")))
        Assert.Contains("sub", window.ListViewRemote.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))

        ' The local copies of sub and a.txt are removed, so the download has to recreate them from
        ' the remote side. b.txt stays local and is not selected.
        IO.Directory.Delete(IO.Path.Combine(localFolder, "sub"), True)
        IO.File.Delete(IO.Path.Combine(localFolder, "a.txt"))
        window.RefreshLocalDir()
        SelectOnly(window.ListViewRemote, "a.txt", "sub")
        Transfer(window, window.ButtonDownload)
        Assert.Equal("first", IO.File.ReadAllText(IO.Path.Combine(localFolder, "a.txt")))
        Assert.Equal("third", IO.File.ReadAllText(IO.Path.Combine(localFolder, "sub", "c.txt")))

        SelectOnly(window.ListViewRemote, "b.txt")
        WithDialogs(Sub() window.ToolStripButtonDeleteR.PerformClick(), Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        Assert.False(IO.File.Exists(IO.Path.Combine(remoteRoot, "b.txt")))
        Assert.DoesNotContain("b.txt", window.ListViewRemote.Items.Cast(Of ListViewItem).Select(Function(item) item.Text))

        ' Called directly with a remote-style path; it must return True and the folder must exist
        ' on disk.
        Assert.True(window.clsFileTransferClient.ClientMakeDirOnGarvalinServer("R:\" & remoteFolder & "\made"))
        Assert.True(IO.Directory.Exists(IO.Path.Combine(remoteRoot, "made")))
        window.Close()
        IO.Directory.Delete(remoteRoot, True)
        IO.Directory.Delete(localFolder, True)
    End Sub

    Public Sub ParentRowIsNeitherSentNorDeleted()
        Dim window = OpenWindow()
        Dim pane As String = IO.Path.Combine(localFolder, "pane")
        IO.File.WriteAllText(IO.Path.Combine(localFolder, "outside.txt"), "above the pane")
        IO.Directory.CreateDirectory(pane)
        IO.File.WriteAllText(IO.Path.Combine(pane, "p.txt"), "in the pane")
        window.TextBoxLocalDir.Text = pane & "\"
        window.RefreshLocalDir()
        ' The new-folder name is that of an existing file, so creating it fails and the window
        ' reports it in the status label.
        WithDialogs(Sub() window.ToolStripButtonNew.PerformClick(),
                    Sub(dialog)
                        dialog.Controls.OfType(Of TextBox)().First().Text = "p.txt"
                        dialog.AcceptButton.PerformClick()
                    End Sub)
        Assert.Contains("Could not create Folder on Local Computer", window.ToolStripStatusLabel2.Text)

        ' The ".." parent row is selected together with p.txt. Only p.txt may arrive, and the
        ' server log must hold no path that climbs above the remote folder.
        SelectOnly(window.ListViewLocal, "..", "p.txt")
        Transfer(window, window.ButtonUpload)
        Assert.Equal("in the pane", IO.File.ReadAllText(IO.Path.Combine(StateFile("ftroot"), remoteFolder, "p.txt")))
        Assert.DoesNotContain(remoteFolder & "/..", LogText("ftserver.log"))

        SelectOnly(window.ListViewLocal, "..", "p.txt")
        ' Deleting with ".." selected removes p.txt only; outside.txt in the parent folder must
        ' survive.
        WithDialogs(Sub() window.ToolStripButtonDelete.PerformClick(), Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        Assert.False(IO.File.Exists(IO.Path.Combine(pane, "p.txt")))
        Assert.True(IO.File.Exists(IO.Path.Combine(localFolder, "outside.txt")))
        ' VB's And evaluates both operands, so both the upload button and the first context-menu
        ' item are read.
        Assert.True(window.ButtonUpload.Enabled And window.ContextMenuStrip1.Items(0).Enabled)
        window.Close()
        IO.Directory.Delete(IO.Path.Combine(StateFile("ftroot"), remoteFolder), True)
        IO.Directory.Delete(localFolder, True)
    End Sub

    Public Sub CancelStopsALargeTransfer()
        Dim window = OpenWindow()
        Using big As New IO.FileStream(IO.Path.Combine(localFolder, "big.bin"), IO.FileMode.Create)
            ' 1536 × 1024 × 1024 = 1,610,612,736 bytes, large enough that the upload is still
            ' running when Cancel is pressed.
            big.SetLength(1536L * 1024 * 1024)
        End Using
        window.RefreshLocalDir()
        SelectOnly(window.ListViewLocal, "big.bin")
        window.ButtonUpload.PerformClick()
        ' Cancel waits until some progress is shown, so it interrupts a transfer that is under
        ' way.
        Assert.True(WaitFor(Function() window.ProgressBar1.Value > 0, 30000))
        WithDialogs(Sub() window.ButtonCancel.PerformClick(), Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        ' After the cancel, the bar must be both hidden and reset to 0.
        Assert.True(WaitFor(Function() Not window.ProgressBar1.Visible And window.ProgressBar1.Value = 0, 30000))
        ' The partial remote copy has to disappear as well, within the default 15 s.
        Assert.True(WaitFor(Function() Not IO.File.Exists(IO.Path.Combine(StateFile("ftroot"), remoteFolder, "big.bin"))))
        IO.Directory.Delete(IO.Path.Combine(StateFile("ftroot"), remoteFolder), True)
        IO.Directory.Delete(localFolder, True)
        window.Close()
    End Sub

    Public Sub PathsAndSizesFollowThePanesRules()
        Dim client As New FileTransfer("")
        Assert.Equal("R:\docs\", client.AddSlash("R:\docs"))
        Assert.Equal("R:\docs", client.RemoveSlash("R:\docs\"))
        ' The parent of a drive root stays the root itself, e.g. "R:" gives "R:"; Unix paths climb
        ' to "/".
        Assert.Equal("R:", client.GetParentPath("R:\docs"))
        Assert.Equal("R:", client.GetParentPath("R:"))
        Assert.Equal("/", client.GetParentPath("/tmp"))
        Assert.True(client.isDrive("/"))
        Assert.True(client.isDrive("C:\"))
        Assert.False(client.isDrive("R:\docs"))
        ' Sizes below 1024 stay in bytes; 1536 / 1024 = 1.5 gives "1.5 KB".
        Assert.Equal("512 B", client.ChangeFileSizeToDisplay(512))
        Assert.Equal("1.5 KB", client.ChangeFileSizeToDisplay(1536))
    End Sub
End Class
