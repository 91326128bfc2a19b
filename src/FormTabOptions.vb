' Builds shared-folder and chat-room URLs from either the host's txtNicePassOrEmail value or a
' viewer password, and opens them when the matching tab is entered. The folder page loads in the
' embedded WebBrowserFolder after a local loading page, while the chat page goes to OpenBrowser.
' Each open method remembers the last URL it used, so entering a tab again with unchanged inputs
' opens nothing.
Imports System.Web

Public Class FormTabOptions


    ''' <summary>
    ''' Start as Nothing, which string comparison treats like "", so the first call always opens its
    ''' non-empty URL.
    ''' </summary>
    Private lastSharedFolderURL As String, lastChatURL As String
    ''' <summary>
    ''' Passed to both open methods on tab entry; left empty, they read the viewer password box
    ''' instead.
    ''' </summary>
    Public nicePassword As String
    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub WebBrowserFolder_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserFolder.DocumentCompleted


    End Sub

    Private Sub TabPageFolder_Click(sender As Object, e As EventArgs) Handles TabPageFolder.Click


    End Sub

    Private Sub TabPageFolder_Enter(sender As Object, e As EventArgs) Handles TabPageFolder.Enter
        OpenSharedFolderForViewer(nicePassword)


    End Sub

    Private Sub TabPageChat_Enter(sender As Object, e As EventArgs) Handles TabPageChat.Enter
        OpenChatPageForViewer(nicePassword)
    End Sub

    Public Sub OpenSharedFolderForViewer(Optional ByVal password As String = "")
        ' An empty argument, including the default, falls back to the viewer password box on
        ' FormIxleVik.
        If password = "" Then
            password = FormIxleVik.TextViewPassword.Text
        End If

        Dim sharedFolderURL As String

        ' A host meeting with a nonblank txtNicePassOrEmail wins over any password argument.
        If IsHostMeetingInProgress And Trim(txtNicePassOrEmail) <> "" Then
            sharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(txtNicePassOrEmail) & "&vr=3825"
        ElseIf Trim(password) <> "" And Trim(password) <> "Password" Then
            sharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(password) & "&vr=3825"
        Else
            sharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&vr=3825"
            LogMsg("Meeting not yet started.", 0)
        End If

        ' Entering the tab twice with the same inputs yields an identical URL, so the second call
        ' navigates nowhere.
        If Me.lastSharedFolderURL <> sharedFolderURL Then
            Me.lastSharedFolderURL = sharedFolderURL

            ' DoEvents lets the loading page be processed before the slower real navigation
            ' starts.
            WebBrowserFolder.Navigate(GetAppPath() & "/loading.html")
            Application.DoEvents()
            WebBrowserFolder.Navigate(sharedFolderURL)
        End If
    End Sub

    Public Sub OpenChatPageForViewer(Optional ByVal password As String = "")
        If password = "" Then
            password = FormIxleVik.TextViewPassword.Text
        End If
        Dim chatURL As String

        ' Same selection order as the folder method; this URL has no int parameter.
        If IsHostMeetingInProgress And Trim(txtNicePassOrEmail) <> "" Then
            chatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(txtNicePassOrEmail) & "&vr=3825"
        ElseIf Trim(password) <> "" And Trim(password) <> "Password" Then
            chatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(password) & "&vr=3825"
        Else
            chatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&vr=3825"
            LogMsg("Meeting not yet started.", 0)
        End If

        If Me.lastChatURL <> chatURL Then
            Me.lastChatURL = chatURL
            OpenBrowser(chatURL)
        End If
    End Sub
    Private Sub FormTabOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Tab captions come from localized strings with an empty default.
        TabPageChat.Text = GetStrLocal("_MNU_CHAT_WHITEBOARD", "")
        TabPageFolder.Text = GetStrLocal("_MNU_FOLDER", "")
    End Sub
End Class
