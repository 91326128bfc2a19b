''' <summary>
''' Serves as the tray menu, sending each command to FormIxleVik. Loading this form shows
''' FormIxleVik. Every command handler except Exit calls MakeVisible first, so the main form is
''' restored and in front before FormIxleVik acts.
''' </summary>
Public Class FormTray


    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        ' End stops the process at once, without closing forms or disposing components, so the
        ' tray icon is removed first.
        NotifyIcon1.Dispose()
        End
    End Sub
    Private Sub FormTray_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormIxleVik.Show()

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click

        MakeVisible()
        FormIxleVik.ShowSettings()
    End Sub


    Private Sub IxleVikToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IxleVikToolStripMenuItem.Click


        MakeVisible()
        ' Toggles the menu item: with no host meeting in progress it starts hosting with an empty
        ' argument, otherwise it stops sharing.
        If IsHostMeetingInProgress = False Then
            FormIxleVik.StartHost("")
        Else
            FormIxleVik.StopSharingMain(False)
        End If

    End Sub

    Private Sub ShareAWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShareAWindowToolStripMenuItem.Click
        MakeVisible()
        ' PerformClick reuses the main form's own menu handler instead of duplicating its logic.
        FormIxleVik.ShareApplicationToolStripMenuItem.PerformClick()
    End Sub

    Private Sub ViewRemotePCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewRemotePCToolStripMenuItem.Click
        MakeVisible()
        FormIxleVik.OnViewButtonPressed()
    End Sub

    Public Sub MakeVisible()


        ' Restores a minimized window before raising it, since BringToFront alone leaves it
        ' minimized.
        FormIxleVik.WindowState = FormWindowState.Normal

        FormIxleVik.BringToFront()
        FormIxleVik.Show()

    End Sub


End Class
