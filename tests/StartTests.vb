''' <summary>
''' Checks the start of the program: declining the EULA disposes the main form and accepting it
''' enables the controls, the tray menu opens the settings tab, and the splash screen centres itself
''' vertically in the screen's working area.
''' </summary>
Public Class StartTests
    Public Sub DeclineClosesTheWindowAndAcceptEnablesIt()
        ' A new instance rather than the default form, so disposing it leaves MainWindow's form
        ' usable.
        Dim declined As New FormIxleVik()
        declined.Show()
        Assert.Equal("IxleVik 3500", declined.Text)
        Assert.True(declined.SplitContainerEULA.Visible)
        Assert.False(declined.ButtonIxleVik.Enabled)
        declined.EulaCancel.PerformClick()
        Assert.True(declined.IsDisposed)

        Dim window = MainWindow()
        Assert.False(window.SplitContainerEULA.Visible)
        Assert.True(window.ButtonIxleVik.Enabled)
        Assert.True(window.TextViewPassword.Visible)
    End Sub

    Public Sub TraySettingsShowsTheSettingsTab()
        MainWindow()
        TordeNo.My.MyProject.Forms.FormTray.SettingsToolStripMenuItem.PerformClick()
        Assert.True(MainForm.TabOptions.Visible)
        Assert.Same(MainForm.TabPageSettings, MainForm.TabOptions.SelectedTab)
        Assert.True(MainForm.ClientSize.Height > MainForm.TabOptions.Bottom)
    End Sub

    Public Sub SplashIsCenteredOnTheScreenHeight()
        Dim splash As New SplashScreen()
        splash.CenterForm(splash)
        Dim area = Screen.PrimaryScreen.WorkingArea
        ' CInt rounds halves to even, e.g. (1080 − 301) / 2 = 389.5 gives 390.
        Assert.Equal(CInt((area.Height - splash.Height) / 2), splash.Top)
    End Sub
End Class
