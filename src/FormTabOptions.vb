Imports System.Web

''' <summary>
''' Entering a tab rebuilds its page address and reopens the page only when that address changed.
''' </summary>
Public Class FormTabOptions


    ''' <summary>
    ''' Last address opened per tab, so an unchanged address is not reloaded.
    ''' </summary>
    Private lastSharedFolderURLL As String, lastChatURLL As String
    Public niceP As String
    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub WebBrowserFolder_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserFolder.DocumentCompleted


    End Sub

    Private Sub TabPageFolder_Click(sender As Object, e As EventArgs) Handles TabPageFolder.Click


    End Sub

    Private Sub TabPageFolder_Enter(sender As Object, e As EventArgs) Handles TabPageFolder.Enter
        OpenSharedFolderForViewer(niceP)


    End Sub

    Private Sub TabPageChat_Enter(sender As Object, e As EventArgs) Handles TabPageChat.Enter
        OpenChatPageForViewer(niceP)
    End Sub

    Public Sub OpenSharedFolderForViewer(Optional ByVal tempNp As String = "")
        ' An empty argument, including the default, falls back to the viewer password box on
        ' FormIxleVik.
        If tempNp = "" Then
            tempNp = FormIxleVik.TextViewPassword.Text
        End If

        Dim lastSharedFolderURL As String

        ' A running host meeting with a non-blank txtNicePassOrEmail wins over the viewer
        ' password.
        If IsHostMeetingInProgress And Trim(txtNicePassOrEmail) <> "" Then
            lastSharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(txtNicePassOrEmail) & "&vr=3825"
        ElseIf Trim(tempNp) <> "" And Trim(tempNp) <> "Password" Then
            lastSharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(tempNp) & "&vr=3825"
        Else
            lastSharedFolderURL = URL_SHARED_FOLDER & "?int=1&as=1&ci=" & ci & "&vr=3825"
            LogMsg("Meeting not yet started.", 0)
        End If

        If Me.lastSharedFolderURLL <> lastSharedFolderURL Then
            Me.lastSharedFolderURLL = lastSharedFolderURL

            ' The local loading page goes first; DoEvents lets it start before the remote request.
            WebBrowserFolder.Navigate(GetAppPath() & "/loading.html")
            Application.DoEvents()
            WebBrowserFolder.Navigate(lastSharedFolderURL)
        End If
    End Sub

    Public Sub OpenChatPageForViewer(Optional ByVal tempNp As String = "")
        If tempNp = "" Then
            tempNp = FormIxleVik.TextViewPassword.Text
        End If
        Dim lastChatURL As String

        If IsHostMeetingInProgress And Trim(txtNicePassOrEmail) <> "" Then
            lastChatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(txtNicePassOrEmail) & "&vr=3825"
        ElseIf Trim(tempNp) <> "" And Trim(tempNp) <> "Password" Then
            lastChatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&ri=" & Uri.EscapeDataString(tempNp) & "&vr=3825"
        Else
            lastChatURL = URL_CHAT_ROOM & "?as=1&ci=" & ci & "&vr=3825"
            LogMsg("Meeting not yet started.", 0)
        End If

        If Me.lastChatURLL <> lastChatURL Then
            Me.lastChatURLL = lastChatURL
            OpenBrowser(lastChatURL)
        End If
    End Sub
    Private Sub FormTabOptions_Load(sender As Object, e As EventArgs) Handles Me.Load
        TabPageChat.Text = GetStrLocal("_MNU_CHAT_WHITEBOARD", "")
        TabPageFolder.Text = GetStrLocal("_MNU_FOLDER", "")
    End Sub
End Class
