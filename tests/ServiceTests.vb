''' <summary>
''' Tests the PC-list service tab. LoginStatuses logs in through the login dialog, collecting the
''' status text of each attempt, which fills DataGridView1 with the account's PCs. RowOf finds a row
''' by its version column. MessageOfCellClick sends real mouse events to a cell and returns what the
''' opened dialog shows. Other tests switch the global account id ci to reach the two-factor and
''' invalid-account paths, then set it back.
''' </summary>
Public Class ServiceTests
    ''' <summary>
    ''' Logs in through the login button with the stand-in's account; the grid then lists its PCs.
    ''' </summary>
    Private Function LoginStatuses() As List(Of String)
        ' The statuses are filled by the dialog handler, which runs on the timer while the login
        ' form is modal.
        Dim statuses As New List(Of String)
        MainWindow().ShowSettings()
        MainForm.TabOptions.SelectedTab = MainForm.TabPageViewService
        WithDialogs(Sub() MainForm.ButtonLoginToViewPCs.PerformClick(),
                    Sub(dialog)
                        Dim login = TryCast(dialog, LoginFormGarvalin)
                        ' The handler gets every visible modal form on each tick. It acts only on
                        ' a login form whose email field is shown, so other forms and the
                        ' two-factor step are left alone.
                        If login Is Nothing OrElse Not login.EmailTextBox2.Visible Then Exit Sub
                        ' Three attempts in a row: an empty email, a wrong password, then the
                        ' right one. LoginListsTheAccountsPCs expects "Invalid Email", "Error
                        ' Check Login" and "Logged In".
                        For Each attempt In {({"", "x"}), ({"user@tordeno.test", "wrong"}), ({"user@tordeno.test", "secret123"})}
                            login.EmailTextBox2.Text = attempt(0)
                            login.PasswordTextBox.Text = attempt(1)
                            login.OK.PerformClick()
                            statuses.Add(login.ToolStripStatusLabel1.Text)
                        Next
                    End Sub)
        Return statuses
    End Function

    Private Function RowOf(version As String) As DataGridViewRow
        ' Column 3 holds the installed version; First throws when no row has it.
        Return MainForm.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(row) CStr(row.Cells(3).Value) = version)
    End Function

    ''' <summary>
    ''' A mouse click on the cell while another row is the selected one, as a user clicks.
    ''' </summary>
    Private Function MessageOfCellClick(row As DataGridViewRow, column As Integer) As String
        Dim shown As String = ""
        Dim grid = MainForm.DataGridView1
        grid.ClearSelection()
        ' Selects the following row so the clicked row is unselected, as for a fresh user click;
        ' Mod wraps around, e.g. with 3 rows a click on row 2 selects row 0.
        grid.Rows((row.Index + 1) Mod grid.Rows.Count).Selected = True
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, row.Index, False)
        ' The press lands at the centre of the cell's display rectangle, in grid coordinates.
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        WithDialogs(Sub()
                        ' OnMouseDown and OnMouseUp are protected, so they are reached through
                        ' reflection; together they count as a click in the grid.
                        Invoke(grid, "OnMouseDown", press)
                        Invoke(grid, "OnMouseUp", press)
                    End Sub,
                    Sub(dialog)
                        ' Each dialog type yields its own text and is then closed. A click that
                        ' opens no dialog returns "".
                        If TypeOf dialog Is DialogNotes Then
                            shown = dialog.Text & "|" & CType(dialog, DialogNotes).TextBoxNotes.Text
                        ElseIf TypeOf dialog Is DialogGarvalinMsg Then
                            shown = CType(dialog, DialogGarvalinMsg).TextBox1.Text
                        ElseIf TypeOf dialog Is DialogPCOptions Then
                            shown = dialog.Text
                        End If
                        dialog.Close()
                    End Sub)
        Return shown
    End Function

    Public Sub LoginListsTheAccountsPCs()
        Assert.Equal({"Invalid Email", "Error Check Login", "Logged In"}, LoginStatuses())
        Assert.False(MainForm.ButtonLoginToViewPCs.Visible)
        Assert.Equal(3, MainForm.DataGridView1.Rows.Count)
        Assert.Equal("Options", MainForm.DataGridView1.Columns(5).Name)
        Assert.True(TordeNo.My.MyProject.Forms.LoginFormGarvalin.IsLoginSessionValid())
    End Sub

    Public Sub CellClicksOpenTheirDialogs()
        LoginStatuses()
        ' The row with version 3790 is the one the asserts expect to be offered 3825.
        Dim oldPC = RowOf("3790")
        Dim message As String = MessageOfCellClick(oldPC, 3)
        Assert.Contains("PC Name: " & CStr(oldPC.Cells(0).Value), message)
        Assert.Contains("Installed Version: 3790", message)
        Assert.Contains("Available Version: 3825", message)
        ' A PC already on 3825 opens no dialog from the version cell.
        Assert.Equal("", MessageOfCellClick(RowOf("3825"), 3))
        ' The notes dialog title is "Notes : " plus the PC name and version, and its text box
        ' holds column 2.
        Assert.Equal("Notes : " & CStr(oldPC.Cells(0).Value) & " : 3790|" & CStr(oldPC.Cells(2).Value), MessageOfCellClick(oldPC, 2))
        ' Column 5, named Options, opens a dialog titled with the PC name and version.
        Assert.Equal(CStr(oldPC.Cells(0).Value) & " : 3790", MessageOfCellClick(oldPC, 5))
    End Sub

    Public Sub TwoFactorAccountAsksForTheCode()
        MainWindow().ShowSettings()
        MainForm.TabOptions.SelectedTab = MainForm.TabPageViewService
        ' After logging out and refreshing, the login button has to reappear before it can be
        ' clicked.
        TordeNo.My.MyProject.Forms.LoginFormGarvalin.LogOut()
        MainForm.ButtonRefreshPCList.PerformClick()
        Assert.True(MainForm.ButtonLoginToViewPCs.Visible)
        ' Switches to the two-factor account and restores ci before the asserts, so a failed
        ' assert does not carry the switch into later tests.
        ci = "tordeno2fa"
        Dim label As String = ""
        WithDialogs(Sub() MainForm.ButtonLoginToViewPCs.PerformClick(),
                    Sub(dialog)
                        Dim login = TryCast(dialog, LoginFormGarvalin)
                        If login Is Nothing OrElse Not login.PasswordTextBox.Visible Then Exit Sub
                        ' The visibility is appended as "False": the code step relabels the
                        ' password field and hides the email field.
                        label = login.PasswordLabel.Text & "|" & login.EmailTextBox2.Visible
                        login.PasswordTextBox.Text = "246810"
                        login.OK.PerformClick()
                    End Sub)
        ci = "tordeno"
        Assert.Equal("2FA Auth Code|False", label)
        Assert.True(TordeNo.My.MyProject.Forms.LoginFormGarvalin.isLoggedIn)
    End Sub

    Public Sub DesktopModeNeedsAValidAccountAndTheService()
        MainWindow()
        ci = "ixlevik"
        Assert.Equal("Invalid account. Please contact support@ixlevik.example", MessageShownBy(Sub() Invoke(MainForm, "ButtonDesktopMode_Click", Nothing, EventArgs.Empty)))
        ci = "tordeno"
        ' Stopping a running desktop mode makes the next click offer to start it.
        runningInDesktopMode = True
        WithDialogs(Sub() Invoke(MainForm, "ButtonDesktopMode_Click", Nothing, EventArgs.Empty), Sub(dialog) CType(dialog, DialogYesNo).OK_Button.PerformClick())
        Dim message As String = ""
        WithDialogs(Sub() Invoke(MainForm, "ButtonDesktopMode_Click", Nothing, EventArgs.Empty),
                    Sub(dialog)
                        If TypeOf dialog Is DialogYesNo Then CType(dialog, DialogYesNo).OK_Button.PerformClick()
                        ' In a single-line If, statements joined by colons all belong to the Then
                        ' part, so the dialog closes only when it is a message dialog.
                        If TypeOf dialog Is DialogGarvalinMsg Then message = CType(dialog, DialogGarvalinMsg).TextBox1.Text : dialog.Close()
                    End Sub)
        ' Whether the service is missing or admin rights are, depends on the machine, so either
        ' message is accepted.
        Assert.Contains(message, {"Install the service and then use this option.", "Please run as Administrator to use this option."})
        Assert.False(runningInDesktopMode)
    End Sub
End Class
