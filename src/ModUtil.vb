''' <summary>
''' General helpers: logging, settings.ini and the string table, web calls, processes and forms.
''' </summary>
Public Module ModUtil

    ''' <summary>
    ''' The file transfer handler appends a query to this address, and OpenBrowser passes it through
    ''' WebURL, so a WebServer setting replaces its host.
    ''' </summary>
    Public Const URL_SHARED_FOLDER As String = "https://ixlevik.example/folder.php"
    Public Const URL_CHAT_ROOM As String = "https://ixlevik.example/chat.php"
    ''' <summary>
    ''' ReconnectSSH requests this path through the local end of the keep-alive forward, and any
    ''' non-empty reply counts as a working tunnel.
    ''' </summary>
    Public Const OK_TEST_SERVER_HOST_URI As String = "/pm/ok.php"
    ''' <summary>
    ''' Tag name of the auto disconnect time in the port manager reply.
    ''' </summary>
    Public Const AUTO_DISCONNECT_TIME As String = "adt"

    Public instanceMutex As Threading.Mutex
    ''' <summary>
    ''' settings.ini beside the program, read by LoadSettings and written by SaveUserSettings.
    ''' </summary>
    Public userSettings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' strings.txt: the [table] section for GetStr and one section per language for GetStrLocal.
    ''' </summary>
    Private stringTable As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Serializes appends to the debug log, because ConnectHostDelayed logs from its own thread
    ''' while the UI thread logs too.
    ''' </summary>
    Private ReadOnly logLock As New Object()

    ''' <summary>
    ''' This writes to controls of the default FormIxleVik instance, so it belongs on the UI thread;
    ''' background code such as ConnectHostDelayed calls LogDebug instead.
    ''' </summary>
    Public Sub LogMsg(msg As String, level As Integer)
        Dim line As String = Format(Now, "HH:mm:ss") & " " & msg
        ' Level 0 also goes to the status bar; level 1 is detail for the debug tab only.
        If level = 0 Then
            FormIxleVik.TextStatusBar.Text = line
        End If
        FormIxleVik.TextBoxDebug.AppendText(line & vbCrLf)
        ' The log file gets the message without the short time prefix, and LogDebug adds its own
        ' full date stamp.
        LogDebug(msg)
    End Sub

    Public Sub LogDebug(msg As String)
        Try
            ' Any failure to write the log is swallowed, so logging never raises. ButtonMonitor
            ' tails this same file.
            SyncLock logLock
                IO.File.AppendAllText(IO.Path.Combine(GetServicePath(), "debugmsg.txt"), Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & msg & vbCrLf)
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    Public Sub MsgBoxGarvalin(text As String)
        DialogGarvalinMsg.TextBox1.Text = Trim(text)
        ' The dialog is modal, so the caller waits here until it is closed.
        ShowFormInCenterOfParentDialog(DialogGarvalinMsg, FormIxleVik)
    End Sub

    ''' <summary>
    ''' Keys are stored as "section.key", and keys before any section have no prefix. For example,
    ''' "_MSG_WR_PASS = Wrong" under [en] is stored as "en._MSG_WR_PASS" with the value "Wrong". A
    ''' later duplicate overwrites an earlier one, and a missing file throws to the caller.
    ''' </summary>
    Public Function ReadIniFile(fileName As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim section As String = ""
        For Each line As String In IO.File.ReadAllLines(IO.Path.Combine(GetAppPath(), fileName))
            line = Trim(line)
            If line.StartsWith("[") And line.EndsWith("]") Then
                section = line.Substring(1, line.Length - 2) & "."
            ElseIf line.Contains("=") And Not line.StartsWith("#") Then
                ' The split is at the first "=", so "k=a=b" gives the key "k" and the value "a=b".
                values(section & Trim(line.Substring(0, line.IndexOf("=")))) = Trim(line.Substring(line.IndexOf("=") + 1))
            End If
        Next
        Return values
    End Function

    ''' <summary>
    ''' Reads settings.ini and strings.txt and sets the module values the meeting code reads.
    ''' </summary>
    Public Sub LoadSettings()
        ' Both dictionaries are replaced whole, so GetUserSetting, GetStr and GetStrLocal return
        ' "" or their default until this runs.
        userSettings = ReadIniFile("settings.ini")
        stringTable = ReadIniFile("strings.txt")
        SSHServer = GetUserSetting("SSHServer")
        SSHServerBak = SSHServer
        SSHUserName = GetUserSetting("SSHUserName")
        SSHPassword = GetUserSetting("SSHPassword")
        SSHPort = GetUserSetting("SSHPort")
        ci = GetUserSetting("ci")
        ' A missing key reads as "", so these flags are then False.
        FIXED_SERVER = GetUserSetting("FIXED_SERVER") = "True"
        P2PACTIVE = GetUserSetting("P2PACTIVE") = "True"
        srvVNCFilePathName = IO.Path.Combine(GetServicePath(), "TordeNoSrv.exe")
    End Sub

    ''' <summary>
    ''' A missing key returns "" rather than throwing, and the lookup ignores case.
    ''' </summary>
    Public Function GetUserSetting(name As String) As String
        If userSettings.ContainsKey(name) Then
            Return userSettings(name)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Section headers are not written back: a key read as "proxy.port" is saved as the line
    ''' "proxy.port=…", which ReadIniFile reads back under the same key, so the dictionary
    ''' round-trips. Comment lines are lost.
    ''' </summary>
    Public Sub SaveUserSettings()
        Dim lines As New List(Of String)
        For Each pair In userSettings
            lines.Add(pair.Key & "=" & pair.Value)
        Next
        IO.File.WriteAllLines(IO.Path.Combine(GetAppPath(), "settings.ini"), lines)
    End Sub

    ''' <summary>
    ''' This reads the [table] section whatever the language. GetStrLocal instead uses the section
    ''' named by selLang, which ComboLang changes.
    ''' </summary>
    Public Function GetStr(key As String) As String
        If stringTable.ContainsKey("table." & key) Then
            Return stringTable("table." & key)
        End If
        Return ""
    End Function

    Public Function GetStrLocal(key As String, defaultText As String) As String
        If stringTable.ContainsKey(selLang & "." & key) Then
            Return stringTable(selLang & "." & key)
        End If
        Return defaultText
    End Function

    Public Function GetRemoteSetting(name As String) As String
        ' A failed request gives "", because GetDataFromURL1 returns "" on any error.
        Return Trim(GetDataFromURL1("https://remote-support.example/live/settings.php?name=" & Uri.EscapeDataString(name) & "&ci=" & Uri.EscapeDataString(ci), "GET", "", 10))
    End Function

    ''' <summary>
    ''' Points the product's web hosts at the WebServer of settings.ini, when one is set.
    ''' </summary>
    Public Function WebURL(url As String) As String
        If GetUserSetting("WebServer") <> "" Then
            ' The anchored pattern replaces the scheme and a host ending in ".example" with the
            ' WebServer value and keeps the path and query. The localhost address that
            ' ReconnectSSH builds does not match, so it passes unchanged.
            Return Text.RegularExpressions.Regex.Replace(url, "^https?://[^/]+\.example", GetUserSetting("WebServer"))
        End If
        Return url
    End Function

    ''' <summary>
    ''' Returns the reply body, or "" when the request fails.
    ''' </summary>
    Public Function GetDataFromURL1(url As String, method As String, data As String, timeoutSecs As Long) As String
        Try
            Dim request As Net.HttpWebRequest = Net.WebRequest.Create(WebURL(url))
            request.Method = method
            ' The timeout is given in seconds, so 10 becomes 10000 ms.
            request.Timeout = CInt(timeoutSecs * 1000)
            If method = "POST" Then
                Dim body As Byte() = Text.Encoding.UTF8.GetBytes(data)
                request.ContentType = "application/x-www-form-urlencoded"
                request.ContentLength = body.Length
                Using requestStream = request.GetRequestStream()
                    requestStream.Write(body, 0, body.Length)
                End Using
            End If
            ' HttpWebRequest throws on error status codes, so those replies also end in the catch
            ' and return "".
            Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        Catch ex As Exception
            ' The logged address is the one passed in, before WebURL rewrote it.
            LogDebug("URL " & url & ": " & ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Posts the name/value rows of a 2-D array as a form; rows without a name are skipped.
    ''' </summary>
    Public Function PostRemoteValue(url As String, values(,) As String) As String
        Dim fields As New List(Of String)
        For row = 0 To values.GetUpperBound(0)
            ' A Nothing name compares equal to "" in VB, so rows with no name are skipped.
            ' Appending "" turns a Nothing value into "". For example, rows ("a","1"), ("","x")
            ' and ("b c",Nothing) post "a=1&b%20c=".
            If values(row, 0) <> "" Then
                fields.Add(Uri.EscapeDataString(values(row, 0)) & "=" & Uri.EscapeDataString(values(row, 1) & ""))
            End If
        Next
        Return GetDataFromURL1(url, "POST", String.Join("&", fields), 30)
    End Function

    Public Function GetXMLValue(tag As String, xml As String) As String
        ' Appending "" guards against Nothing. The lazy match returns the first occurrence, and
        ' Singleline lets it span lines, so ("ok", "<r><ok>1</ok></r>") returns "1". The tag is
        ' not regex-escaped.
        Dim found = Text.RegularExpressions.Regex.Match(xml & "", "<" & tag & ">(.*?)</" & tag & ">", Text.RegularExpressions.RegexOptions.Singleline)
        If found.Success Then
            Return found.Groups(1).Value
        End If
        Return ""
    End Function

    Public Function GetMd5Hash(input As String) As String
        Using md5 = Security.Cryptography.MD5.Create()
            ' The result is 32 lowercase hex characters of the UTF-8 bytes.
            Return BitConverter.ToString(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(input))).Replace("-", "").ToLower()
        End Using
    End Function

    ''' <summary>
    ''' Starts a program; procInfo receives the process. Returns False when it cannot start.
    ''' </summary>
    Public Function ExecCmd(exe As String, args As String, ByRef procInfo As Process, hidden As Boolean, wait As Boolean, dir As String) As Boolean
        ' With UseShellExecute off, exe must be a program, not a document or address. procInfo is
        ' set only on success. A caller passing GetProcessInfoEmpty() hands over a temporary, so
        ' the started process is not kept.
        Try
            Dim startInfo As New ProcessStartInfo(exe, args)
            startInfo.UseShellExecute = False
            startInfo.CreateNoWindow = hidden
            If dir <> "" Then
                startInfo.WorkingDirectory = dir
            End If
            procInfo = Process.Start(startInfo)
            If wait Then
                procInfo.WaitForExit()
            End If
            Return True
        Catch ex As Exception
            LogDebug("Cannot start " & exe & ": " & ex.Message)
            Return False
        End Try
    End Function

    Public Function GetProcessInfoEmpty() As Process
        Return Nothing
    End Function

    Public Sub TerminateGARVALINProcess(ByRef procInfo As Process)
        Try
            If procInfo IsNot Nothing AndAlso Not procInfo.HasExited Then
                procInfo.Kill()
                ' procInfo is cleared even when Kill fails, so later calls treat the process as
                ' gone.
                procInfo.WaitForExit(5000)
            End If
        Catch ex As Exception
            LogDebug("Terminate: " & ex.Message)
        End Try
        procInfo = Nothing
    End Sub

    Public Sub TerminateProcessByName(name As String)
        ' GetProcessesByName takes no extension, so "TordeNoSrv.exe" searches for "TordeNoSrv".
        ' Kill does not wait, which is why the desktop mode handler pauses afterwards.
        For Each running In Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(name))
            Try
                running.Kill()
            Catch ex As Exception
                LogDebug("Terminate " & name & ": " & ex.Message)
            End Try
        Next
    End Sub

    Public Sub StopService(name As String)
        Try
            Using service As New ServiceProcess.ServiceController(name)
                ' Stop requests the stop and returns without waiting. A missing service or a lack
                ' of rights is logged and ignored.
                service.Stop()
            End Using
        Catch ex As Exception
            LogDebug("Stop service " & name & ": " & ex.Message)
        End Try
    End Sub

    Public Function GetAppPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    Public Function GetServicePath() As String
        ' The debug log and TordeNoSrv.exe are therefore expected in the program folder.
        Return GetAppPath()
    End Function

    Public Function HasAdminPermissionsShowUI() As Boolean
        Dim principal As New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        If principal.IsInRole(Security.Principal.WindowsBuiltInRole.Administrator) Then
            Return True
        End If
        ' The message is shown here, so a caller only needs to exit on False.
        MsgBoxGarvalin("Please run as Administrator to use this option.")
        Return False
    End Function

    ''' <summary>
    ''' Waits while the UI keeps handling its messages.
    ''' </summary>
    Public Sub WaitNicely(ms As Integer)
        Dim waitUntil As Date = Now.AddMilliseconds(ms)
        While Now < waitUntil
            ' DoEvents lets other handlers, clicks included, run during the wait. The 10 ms sleep
            ' keeps this from spinning, so 1000 ms is roughly 100 passes.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub OpenBrowser(url As String)
        Try
            ' Only Win32Exception falls back to xdg-open, and any other error reaches the caller.
            Process.Start(WebURL(url))
        Catch ex As ComponentModel.Win32Exception
            ' Mono 6.8 on Linux no longer hands an address to xdg-open by itself.
            ExecCmd("xdg-open", """" & WebURL(url) & """", GetProcessInfoEmpty(), True, False, "")
        End Try
    End Sub

    Public Sub ShowFormInCenterOfParent(form As Form, parent As Form)
        CenterOnParent(form, parent)
        form.Show()
    End Sub

    Public Sub ShowFormInCenterOfParentDialog(form As Form, parent As Form)
        CenterOnParent(form, parent)
        ' ShowDialog blocks, so callers read DialogResult after it returns.
        ' ShowFormInCenterOfParent does not block.
        form.ShowDialog(parent)
    End Sub

    Private Sub CenterOnParent(form As Form, parent As Form)
        form.StartPosition = FormStartPosition.Manual
        ' Manual start position keeps this location when the form is shown. With Left 100, a
        ' parent width of 800 and a form width of 300, X = 100 + 500 \ 2 = 350.
        form.Location = New Point(parent.Left + (parent.Width - form.Width) \ 2, parent.Top + (parent.Height - form.Height) \ 2)
    End Sub
End Module
