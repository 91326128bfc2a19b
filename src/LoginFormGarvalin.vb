' Signs the user in to a remote service, either with email and password or with a one-time 2FA
' code, depending on a remote setting that is fetched each time the form is shown. The Shown
' handler picks the mode and reveals the matching fields. OK then routes to one of the two login
' methods, which post form fields and parse the JSON reply into a string dictionary. On success a
' method stores sid, sets isLoggedIn, hides the login button on FormIxleVik and closes the form,
' so callers check IsLoginSessionValid afterwards.
Imports System.DirectoryServices.AccountManagement
Imports System.ServiceProcess
Imports System.Web
Imports System.Web.Script.Serialization

Public Class LoginFormGarvalin

    Public isLoggedIn As Boolean = False
    ''' <summary>
    ''' Declared without a type, so it is an Object; the Shown handler sets it and OK_Click reads it
    ''' to choose the login path.
    ''' </summary>
    Public is2FAEnabled = False
    Public sid As String = ""
    Public sidExpiry As Date

    ''' <summary>
    ''' Both login methods assign sid before checking the reply, so a rejected login can leave a
    ''' non-empty sid with isLoggedIn False; this check treats that as invalid.
    ''' </summary>
    Public Function IsLoginSessionValid()
        If sid <> "" And isLoggedIn = True Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Sub GarvalinEmailLogin()

        ToolStripStatusLabel1.Text = "Ready"
        ' Trimming makes whitespace-only input count as empty, so it is rejected below.
        Dim email As String = Trim(EmailTextBox2.Text)
        Dim pass As String = Trim(PasswordTextBox.Text)
        If email = "" Then
            ToolStripStatusLabel1.Text = "Invalid Email"
            EmailTextBox2.Focus()
            Exit Sub
        End If
        If pass = "" Then
            ToolStripStatusLabel1.Text = "Invalid Password"
            PasswordTextBox.Focus()
            Exit Sub
        End If

        ToolStripStatusLabel1.Text = "Validating..."
        LogDebug("Garvalin Login Validating...")

        ' Each row holds a field name in column 0 and its value in column 1, which is the layout
        ' passed to PostRemoteValue.
        Dim postValue(4, 2) As String
        postValue(0, 0) = "email"
        postValue(0, 1) = email
        postValue(1, 0) = "pass"
        postValue(1, 1) = pass
        postValue(2, 0) = "ci"
        postValue(2, 1) = ci
        ' The request hash joins ci, the app secret text, email and password with hyphens, then
        ' lowercases the result before MD5. Differences in letter case therefore never change the
        ' hash.
        Dim pretext As String = ci & "-YOUR_APP_SECRET" & "-" & email & "-" & pass
        pretext = GetMd5Hash(pretext.ToLower)
        postValue(3, 0) = "reqinappau"
        postValue(3, 1) = pretext
        Dim resp = PostRemoteValue("https://remote-support.example/live/login/index.php/home/verifylogin", postValue)

        Try

            Dim serializer As JavaScriptSerializer = New JavaScriptSerializer()
            ' A non-JSON reply or a missing key throws here; the empty Catch then falls through to
            ' the failure status at the end.
            Dim Response As Dictionary(Of String, String) = serializer.Deserialize(Of Dictionary(Of String, String))(resp)

            Dim QueryResponse As String = Response("ci")
            Dim QueryResponseResp As String = Response("resp")
            sid = Response("sid")

            ' Success needs the echoed ci, "loginok" and a sid of more than five characters; for
            ' example, "abc12" (length 5) is rejected.
            If QueryResponse = ci And QueryResponseResp = "loginok" And sid.Length > 5 Then

                If CheckBoxRememberEmail.Checked = True Then
                    My.Settings.GarvalinUserEmail = email
                    My.Settings.Save()
                Else
                    ' Stores "-" rather than an empty string so the Shown handler can tell an
                    ' explicit opt-out (box unchecked) from a setting that was never saved (box
                    ' checked, no email filled).
                    My.Settings.GarvalinUserEmail = "-"
                    My.Settings.Save()
                End If
                ToolStripStatusLabel1.Text = "Logged In"
                FormIxleVik.ButtonLoginToViewPCs.Hide()
                Me.Refresh()
                isLoggedIn = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' Reached on a rejected reply and on any exception.
        FormIxleVik.ButtonLoginToViewPCs.Show()
        ToolStripStatusLabel1.Text = "Error Check Login"
    End Sub

    Sub LogOut()
        isLoggedIn = False
        sid = ""
    End Sub
    Public Sub Garvalin2FALogin()
        Const pageURL As String = "https://remote-support.example/live/gauth.html"
        ToolStripStatusLabel1.Text = "Ready"

        Dim pass As String = Trim(PasswordTextBox.Text)

        ToolStripStatusLabel1.Text = "Validating..."
        LogDebug("Garvalin 2FA Validating...")

        ' Uses the same row layout; the code typed in PasswordTextBox goes under both "gotp" and
        ' "pass".
        Dim postValue(3, 2) As String
        postValue(0, 0) = "gotp"
        postValue(0, 1) = pass
        postValue(1, 0) = "pass"
        postValue(1, 1) = pass
        postValue(2, 0) = "ci"
        postValue(2, 1) = ci
        Dim resp = PostRemoteValue(pageURL, postValue)

        Try

            Dim serializer As JavaScriptSerializer = New JavaScriptSerializer()
            Dim Response As Dictionary(Of String, String) = serializer.Deserialize(Of Dictionary(Of String, String))(resp)

            Dim QueryResponse As String = Response("ci")
            Dim QueryResponseResp As String = Response("gauth")
            sid = Response("sid")

            ' The 2FA check needs "1" under "gauth" instead of "loginok".
            If QueryResponse = ci And QueryResponseResp = "1" And sid.Length > 5 Then
                ToolStripStatusLabel1.Text = "Logged In"
                FormIxleVik.ButtonLoginToViewPCs.Hide()
                Me.Refresh()
                isLoggedIn = True
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        FormIxleVik.ButtonLoginToViewPCs.Show()
        ToolStripStatusLabel1.Text = "Retry or Check Auth Code"
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        If is2FAEnabled Then
            Garvalin2FALogin()
        Else
            GarvalinEmailLogin()
        End If

    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Clears only the flag and leaves sid as it is, which is enough for IsLoginSessionValid to
        ' return False.
        isLoggedIn = False
        Me.Close()

    End Sub

    ''' <summary>
    ''' Hides every input field so that the Shown handler can reveal only the fields for the mode
    ''' chosen by the remote setting. AutoSize is turned off first so the fixed height of 30 is
    ''' kept.
    ''' </summary>
    Private Sub LoginFormGarvalin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EmailTextBox2.AutoSize = False
        EmailTextBox2.Height = 30
        PasswordTextBox.AutoSize = False
        PasswordTextBox.Height = 30
        EmailTextBox2.Hide()
        UsernameLabel.Hide()
        CheckBoxRememberEmail.Hide()
        PasswordLabel.Hide()
        PasswordTextBox.Hide()
    End Sub
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    Private Sub LoginFormGarvalin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim fmProgress As New FormProgress
        ShowFormInCenterOfParent(fmProgress, FormIxleVik)
        ' The progress bar is set to 25 before the remote fetch and to 100 after it, and then the
        ' progress form closes.
        fmProgress.ProgressBarViewer.Increment(25)
        Dim googAuthType = GetRemoteSetting("googauth")
        fmProgress.ProgressBarViewer.Increment(100)
        fmProgress.Close()

        If My.Settings.GarvalinUserEmail = "-" Then
            CheckBoxRememberEmail.Checked = False
        Else
            CheckBoxRememberEmail.Checked = True
        End If


        ' Any value other than "1", including an empty result, selects email and password mode.
        If googAuthType <> "1" Then
            is2FAEnabled = False
            EmailTextBox2.Show()
            UsernameLabel.Show()
            PasswordLabel.Text = "Password"
            PasswordLabel.Show()
            PasswordTextBox.Show()
            CheckBoxRememberEmail.Show()
        Else
            is2FAEnabled = True
            EmailTextBox2.Hide()
            UsernameLabel.Hide()
            PasswordLabel.Text = "2FA Auth Code"
            PasswordLabel.Show()
            PasswordTextBox.Show()
            CheckBoxRememberEmail.Hide()

        End If
        FormIxleVik.ButtonLoginToViewPCs.Show()

        ' Clearing sid on every show means a sid from an earlier session is never carried into
        ' this login attempt.
        sid = ""
        sidExpiry = Date.Now

        If My.Settings.GarvalinUserEmail <> "" And My.Settings.GarvalinUserEmail <> "-" Then
            EmailTextBox2.Text = My.Settings.GarvalinUserEmail
        End If


        ' Puts the cursor in the password or code box when there is no email to type, either
        ' because the form is in 2FA mode or because the email was filled in from settings.
        If is2FAEnabled Or EmailTextBox2.Text <> "" Then
            PasswordTextBox.Focus()
        Else
            EmailTextBox2.Focus()
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OpenBrowser("https://remote-support.example/live/login/index.php/home/login")
    End Sub
End Class
