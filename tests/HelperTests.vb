''' <summary>
''' Checks the shared helpers with the main window open: where LogMsg lines land, the XML, hash,
''' remote-setting and URL helpers, and the switch of UI texts when the language combo changes.
''' </summary>
Public Class HelperTests
    Public Sub LogLinesReachStatusBarDebugTabAndFile()
        MainWindow()
        ' Level 0 replaces the status bar text, with an HH:mm:ss prefix; level 1 leaves the status
        ' bar alone and goes to the debug tab. Both levels reach debugmsg.txt.
        LogMsg("status line", 0)
        Assert.Matches("^\d\d:\d\d:\d\d status line$", MainForm.TextStatusBar.Text)
        LogMsg("detail line", 1)
        Assert.EndsWith("status line", MainForm.TextStatusBar.Text)
        Assert.Contains("detail line", MainForm.TextBoxDebug.Text)
        Dim logFile As String = IO.File.ReadAllText(IO.Path.Combine(GetServicePath(), "debugmsg.txt"))
        Assert.Contains("status line", logFile)
        Assert.Contains("detail line", logFile)
    End Sub

    Public Sub WebHelpersReadTheRepliesOfTheWebService()
        MainWindow()
        Assert.Equal("21000", GetXMLValue("mt-pt", "<r><mt-pt>21000</mt-pt></r>"))
        ' A tag name that is longer than the one present yields "".
        Assert.Equal("", GetXMLValue("mt-pt-b", "<r><mt-pt>21000</mt-pt></r>"))
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", GetMd5Hash("abc"))
        Assert.Equal("0", GetRemoteSetting("googauth"))
        ' Port 1 refuses the connection; with the 5 s limit the helper returns "" instead of
        ' throwing.
        Assert.Equal("", GetDataFromURL1("http://127.0.0.1:1/", "GET", "", 5))
    End Sub

    Public Sub SecondLanguageChangesTheTexts()
        MainWindow()
        MainForm.ComboLang.SelectedIndex = 1
        Assert.Equal("de", selLang)
        Assert.Equal("PC ansehen", MainForm.ButtonViewPC.Text)
        Assert.Equal("Einstellungen", MainForm.TabPageSettings.Text)
        ' An unknown key returns the given fallback text.
        Assert.Equal("fallback", GetStrLocal("_NO_SUCH_KEY", "fallback"))
        MainForm.ComboLang.SelectedIndex = 0
        Assert.Equal("View PC", MainForm.ButtonViewPC.Text)
    End Sub
End Class
