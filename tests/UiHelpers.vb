''' <summary>
''' Drives the program as a user would: the main window opened by the tray form, modal dialogs
''' answered as they appear, and the stand-ins' logs read back.
''' </summary>
Public Module UiHelpers
    Public ReadOnly Property MainForm As FormIxleVik
        Get
            Return TordeNo.My.MyProject.Forms.FormIxleVik
        End Get
    End Property

    ''' <summary>
    ''' The main window as the program starts it (the tray form's Load shows it), EULA accepted.
    ''' </summary>
    Public Function MainWindow() As FormIxleVik
        If TordeNo.My.MyProject.Forms.FormTray.Visible Then
            MainForm.Show()
        Else
            TordeNo.My.MyProject.Forms.FormTray.Show()
            Assert.True(WaitFor(Function() MainForm.Visible))
        End If
        If MainForm.SplitContainerEULA.Visible Then
            MainForm.EulaOK.PerformClick()
        End If
        Return MainForm
    End Function

    Public Function WaitFor(condition As Func(Of Boolean), Optional timeoutMs As Integer = 15000) As Boolean
        Dim waitUntil As Date = Now.AddMilliseconds(timeoutMs)
        While Not condition() And Now < waitUntil
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Runs action; every modal dialog it opens is handed to answer, which closes or fills it.
    ''' </summary>
    Public Sub WithDialogs(action As Action, answer As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal And f.Visible).ToList()
                                       answer(dialog)
                                   Next
                                   timer.Start()
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Text of the program's message dialog shown while action runs ("" when none opened).
    ''' </summary>
    Public Function MessageShownBy(action As Action) As String
        Dim shown As String = ""
        WithDialogs(action, Sub(dialog)
                                If TypeOf dialog Is DialogGarvalinMsg Then
                                    shown &= CType(dialog, DialogGarvalinMsg).TextBox1.Text
                                    dialog.Close()
                                End If
                            End Sub)
        Return shown
    End Function

    Public Function StateFile(name As String) As String
        Return IO.Path.Combine(If(Environment.GetEnvironmentVariable("TORDENO_STATE"), "/tmp/tordeno-state"), name)
    End Function

    Public Function LogText(name As String) As String
        Return If(IO.File.Exists(StateFile(name)), IO.File.ReadAllText(StateFile(name)), "")
    End Function

    Public Function CountLines(logName As String, part As String) As Integer
        Return LogText(logName).Split(ChrW(10)).Count(Function(line) line.Contains(part))
    End Function

    ''' <summary>
    ''' Starts sharing as the user does: the start button, then Allow in the confirmation; returns
    ''' once the web service knows the meeting.
    ''' </summary>
    Public Sub StartMeeting()
        MainWindow()
        Dim registered As Integer = CountLines("web.log", "registered port")
        WithDialogs(Sub() MainForm.ButtonIxleVik.PerformClick(),
                    Sub(dialog)
                        If TypeOf dialog Is FormConfirmation Then CType(dialog, FormConfirmation).Button1.PerformClick()
                    End Sub)
        Assert.True(IsHostMeetingInProgress, MainForm.TextStatusBar.Text)
        Assert.True(WaitFor(Function() CountLines("web.log", "registered port") > registered))
    End Sub

    ''' <summary>
    ''' A real click of the X server's mouse at a point of the control ("1" left, "3" right).
    ''' </summary>
    Public Sub ClickAt(target As Control, where As Point, button As String)
        Dim onScreen As Point = target.PointToScreen(where)
        Process.Start("xdotool", "mousemove " & onScreen.X & " " & onScreen.Y & " click " & button).WaitForExit()
    End Sub

    ''' <summary>
    ''' Ends the recorder stand-ins that the program started: it keeps no handle of its own to them.
    ''' </summary>
    Public Sub EndRecorders()
        For Each running In Process.GetProcesses()
            Dim commandLine As String = ""
            Try
                commandLine = IO.File.ReadAllText("/proc/" & running.Id & "/cmdline")
            Catch ex As Exception
            End Try
            If commandLine.Contains("TordeNoStubs.exe" & ChrW(0) & "recorder") Then running.Kill()
        Next
    End Sub

    Public Sub Invoke(target As Object, handler As String, ParamArray args() As Object)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub
End Module
