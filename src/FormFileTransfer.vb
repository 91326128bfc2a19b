' Implements a two-pane file browser that lists local folders and drives, lists the remote
' computer's folders and drives, and moves, creates or deletes items on either side. Local
' listings come from System.IO, and remote listings are XML text that clsFileTransferClient
' returns; both are parsed into the two ListViews by the shared fill methods. Uploads and
' downloads run on one background thread held in fileTransferThread, and Timer1 polls that thread
' to show progress, then refreshes the destination pane and re-enables the controls. The
' TextBoxLocalDir and TextBoxRemoteDir text is the current path of each pane, and the value "/"
' means the drive list. The lastSelectedListView field decides which pane the shared context menu
' and the new, home and delete handlers act on.
Imports System.Xml
Imports System.ComponentModel
Imports System.IO

Public Class FormFileTransfer
    ''' <summary>
    ''' The single transfer thread that Timer1 watches; it is replaced on each upload or download
    ''' and set back to Nothing by Timer1 once it has finished.
    ''' </summary>
    Dim fileTransferThread As System.Threading.Thread
    Dim formFileProgress As New FormProgress()
    ''' <summary>
    ''' Client object that every listing, path helper, transfer and remote delete in this form goes
    ''' through; it must be assigned before the form loads, because Shown refreshes both panes
    ''' through it.
    ''' </summary>
    Public clsFileTransferClient As FileTransfer
    ''' <summary>
    ''' Wait form that is centred over this form on Load, updated with a connecting message in
    ''' Shown, and hidden once both panes have been refreshed.
    ''' </summary>
    Dim pleaseWaitForm As FormProgress = New FormProgress()
    ''' <summary>
    ''' Set to "UPLOAD" or "DOWNLOAD" when a transfer starts; Timer1 reads it after the thread ends
    ''' to decide which pane to refresh: the local pane after a download, and the remote pane
    ''' otherwise.
    ''' </summary>
    Dim transferType As String = "UPLOAD"
    ''' <summary>
    ''' Re-entrancy guard for Timer1_Tick, which calls Application.DoEvents and the directory
    ''' refreshes; without the guard, a tick handled inside DoEvents could run the same completion
    ''' work twice.
    ''' </summary>
    Dim timerIsBusy As Boolean = False

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click

    End Sub

    ''' <summary>
    ''' Controls start disabled and stay so until Shown has loaded the listings; the labels and the
    ''' two sets of three column headers are filled from localized strings looked up by key.
    ''' </summary>
    Private Sub FormFileTransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'initialize file transfer form 
        DisableFileTransferUI()
        LabelLocalComputer.Text = GetStrLocal("_VIEWER_LOCAL_COMP", "")
        LabelRemoteComputer.Text = GetStrLocal("_VIEWER_REMOTE_COMP", "")

        ColumnHeader1.Text = GetStrLocal("_VIEWER_FT_NAME", "")
        ColumnHeader2.Text = GetStrLocal("_VIEWER_FT_TYPE", "")
        ColumnHeader3.Text = GetStrLocal("_VIEWER_FT_SIZE", "")

        ColumnHeader4.Text = GetStrLocal("_VIEWER_FT_NAME", "")
        ColumnHeader5.Text = GetStrLocal("_VIEWER_FT_TYPE", "")
        ColumnHeader6.Text = GetStrLocal("_VIEWER_FT_SIZE", "")

        ShowFormInCenterOfParent(pleaseWaitForm, Me)
    End Sub

    ''' <summary>
    ''' Expects XML whose "dr" elements hold folder names and whose "fl" elements hold file names,
    ''' each "fl" with an "sz" size attribute; it works for both panes because RefreshLocalDir and
    ''' RefreshRemoteDir both pass the client's XML here.
    ''' </summary>
    Public Sub FillListWithDirectory(listViewToFill As ListView, dirListXML As String)
        'Load a string containing xml into an xmldocument
        'populate a listview
        Try
            ' Blank or whitespace-only input leaves the current list untouched. Because LoadXml
            ' runs before Clear, malformed XML is logged and also leaves the old rows in place.
            If Trim(dirListXML) <> "" Then
                Dim doc As New XmlDocument()
                doc.LoadXml(dirListXML)
                listViewToFill.Items.Clear()

                'always add parent dir container since we don't transfer this dir name
                Dim parentDirListViewItem = New ListViewItem("..")
                parentDirListViewItem.SubItems.Add("Parent")
                parentDirListViewItem.SubItems.Add("")
                parentDirListViewItem.StateImageIndex = 1
                listViewToFill.Items.Add(parentDirListViewItem)

                ' GetElementsByTagName searches the whole tree, so "dr" and "fl" elements are
                ' found at any depth; all folders are listed before all files, in document order.
                Dim dirItemsXML As XmlNodeList = doc.GetElementsByTagName("dr")

                For Each xmlItem In dirItemsXML
                    Dim itemName As String = xmlItem.InnerText()
                    Dim newListViewItem = New ListViewItem(itemName)
                    newListViewItem.SubItems.Add("Folder")
                    newListViewItem.SubItems.Add("")
                    newListViewItem.SubItems(0).ForeColor = Color.DarkGreen
                    newListViewItem.StateImageIndex = 1
                    listViewToFill.Items.Add(newListViewItem)
                Next

                Dim fileItemsXML As XmlNodeList = doc.GetElementsByTagName("fl")

                For Each xmlItem In fileItemsXML
                    Dim itemName As String = xmlItem.InnerText()
                    ' An "fl" element without an "sz" attribute makes GetNamedItem return Nothing,
                    ' so reading .Value throws; the Catch below logs the error and keeps the rows
                    ' added so far.
                    Dim itemSize As String = xmlItem.Attributes.GetNamedItem("sz").Value
                    Dim newListViewItem = New ListViewItem(itemName)
                    newListViewItem.SubItems.Add("File")
                    ' The raw size string is turned into display text by the client before it goes
                    ' into column 2.
                    newListViewItem.SubItems.Add(clsFileTransferClient.ChangeFileSizeToDisplay(itemSize))
                    newListViewItem.StateImageIndex = 1
                    listViewToFill.Items.Add(newListViewItem)
                Next
            End If
        Catch ex As Exception
            LogLocal("Error Loading " & ex.Message)
        End Try
    End Sub

    Private Sub ButtonRemoteRefresh_Click(sender As Object, e As EventArgs) Handles ButtonRemoteRefresh.Click
        ' Records the remote pane as the target, so that the menu opened under the button
        ' refreshes, navigates or deletes on the remote side.
        lastSelectedListView = "REMOTE"
        ContextMenuStrip1.Show(ButtonRemoteRefresh, New Point(0, ButtonRemoteRefresh.Height))
    End Sub

    ''' <summary>
    ''' Rebuilds the local pane from TextBoxLocalDir: an empty box is first normalised to "/", "/"
    ''' lists the machine's drives, and any other path is listed through the client as directory
    ''' XML.
    ''' </summary>
    Public Sub RefreshLocalDir()
        Dim listDirXML As String
        If Trim(TextBoxLocalDir.Text) = "" Then
            TextBoxLocalDir.Text = "/"
        End If
        If TextBoxLocalDir.Text = "/" Then
            'fill list with drives
            FillListWithDrives(ListViewLocal)
        Else
            listDirXML = clsFileTransferClient.ClientGetDirectoryXML(TextBoxLocalDir.Text)
            'fill with file list
            FillListWithDirectory(ListViewLocal, listDirXML)
        End If

        ' Lets the form repaint the new list before control returns, which matters when this is
        ' called from the delete loop or from Timer1.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Builds the drive list for the remote pane from XML text holding "drv" elements, each
    ''' element's inner text being a drive name.
    ''' </summary>
    Public Sub FillListWithDrives(listViewToFill As ListView, xmlString As String)
        'Load a string containing xml into an xmldocument
        'populate a listview
        Dim doc As New XmlDocument()
        ' Wrapping the input in a root element lets a sequence of sibling "drv" elements parse as
        ' one document; for an empty string this becomes "<root></root>", which parses without
        ' error and leaves the list unchanged. Parse errors are not caught here and reach the
        ' caller.
        doc.LoadXml("<root>" & xmlString & "</root>")
        Dim driveItemsXML As XmlNodeList
        If xmlString <> "" Then
            listViewToFill.Items.Clear()
            driveItemsXML = doc.GetElementsByTagName("drv")

            For Each xmlItem In driveItemsXML
                Dim itemName As String = xmlItem.innerText
                Dim newlistViewItem As New ListViewItem(itemName)
                newlistViewItem.SubItems.Add("Drive")
                newlistViewItem.SubItems.Add("")
                newlistViewItem.StateImageIndex = 1
                listViewToFill.Items.Add(newlistViewItem)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Local counterpart that lists DriveInfo.GetDrives; each Name already ends in a separator (for
    ''' example "C:\"), so it can be put straight into TextBoxLocalDir by the Drive branch of the
    ''' double-click handler.
    ''' </summary>
    Public Sub FillListWithDrives(listViewToFill As ListView)
        'populate a listview with the local drives
        listViewToFill.Items.Clear()
        Dim driveInfoList As DriveInfo() = DriveInfo.GetDrives()
        For Each driveItem In driveInfoList
            Dim itemName As String = driveItem.Name
            Dim newlistViewItem As New ListViewItem(itemName)
            newlistViewItem.SubItems.Add("Drive")
            newlistViewItem.SubItems.Add("")
            newlistViewItem.StateImageIndex = 1
            listViewToFill.Items.Add(newlistViewItem)
        Next
    End Sub


    ''' <summary>
    ''' Deletes the selected local rows after up to two confirmations: a count or name prompt, then
    ''' an extra warning if any folders are included. Folders are removed recursively, and the pane
    ''' is refreshed at the end.
    ''' </summary>
    Public Sub HandDelLocalFile()
        If ListViewLocal.SelectedItems.Count > 0 Then
            Dim SelectedItemsCount As Integer = ListViewLocal.SelectedItems.Count
            Dim allFilesToDelLocal = New List(Of String)

            For ind = 0 To SelectedItemsCount - 1
                Dim itemName As String = ListViewLocal.SelectedItems.Item(ind).Text
                Dim currentPath As String = TextBoxLocalDir.Text
                ' The current path gets a trailing separator from the client before the row name
                ' is appended, so "C:\Data" and row "a.txt" give "C:\Data\a.txt".
                currentPath = clsFileTransferClient.AddSlash(currentPath)

                itemName = currentPath & itemName
                ' Names that resolve to neither an existing file nor an existing folder, and the
                ' ".." parent row, are dropped before any prompt is shown.
                If File.Exists(itemName) Then
                    allFilesToDelLocal.Add(itemName)
                ElseIf Directory.Exists(itemName) And ListViewLocal.SelectedItems.Item(ind).Text <> ".." Then
                    allFilesToDelLocal.Add(itemName)
                End If
            Next

            If allFilesToDelLocal.Count = 0 Then
                LogLocal("No File Selected")
                Return
            End If

            Dim formDialogYesNo As DialogYesNo
            Dim deleteMsg As String

            ' A single item names the full path in the prompt; more than one item only gives the
            ' count. Cancelling either prompt returns before anything is deleted.
            If allFilesToDelLocal.Count = 1 Then
                deleteMsg = allFilesToDelLocal.Item(0)
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Delete 1 Local Object?" & vbNewLine & deleteMsg
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            If allFilesToDelLocal.Count > 1 Then
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Delete " & allFilesToDelLocal.Count & " Local Objects?"
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            Dim isDirSelectedToDel = False
            Dim numberofDirsSelected As Integer = 0

            ' Folders are counted again against the file system, not the list, so the warning
            ' reports only entries that still exist as directories at this point.
            For ind = 0 To allFilesToDelLocal.Count - 1
                If Directory.Exists(allFilesToDelLocal.Item(ind)) Then
                    isDirSelectedToDel = True
                    numberofDirsSelected = numberofDirsSelected + 1
                End If
            Next

            If isDirSelectedToDel Then
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Warning: You have selected some folders too." & vbNewLine & "Delete " & numberofDirsSelected & " Folders and its Contents?"
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            ' Uses the delete variant, which keeps the cancel button and progress bar hidden
            ' because this loop runs on the UI thread and has no progress to report.
            DisableFileTransferUIDuringDelete()

            For ind = 0 To allFilesToDelLocal.Count - 1
                Dim fileToDelLocal As String = allFilesToDelLocal.Item(ind)
                ' Shows a 1-based position, for example "2/5" while the second of five entries is
                ' being deleted.
                LabelFileCount.Text = ind + 1 & "/" & allFilesToDelLocal.Count

                ' Each entry is tested and deleted in its own Try, so one failure is logged and
                ' the loop goes on with the rest.
                If System.IO.File.Exists(fileToDelLocal) Then
                    Try
                        LogLocal("Deleting: " & fileToDelLocal)
                        System.IO.File.Delete(fileToDelLocal)
                    Catch ex As Exception
                        LogLocal("Error Deleting: " & fileToDelLocal)
                    End Try
                End If

                If System.IO.Directory.Exists(fileToDelLocal) Then
                    Try
                        LogLocal("Deleting: " & fileToDelLocal)
                        System.IO.Directory.Delete(fileToDelLocal, True)
                    Catch ex As Exception
                        LogLocal("Error Deleting: " & fileToDelLocal)
                    End Try
                End If
            Next

            'refresh local dir
            RefreshLocalDir()
            EnableFileTransferUI()

        Else
            LogLocal("Select File To Delete")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected remote rows through the client. Entries are classified by the column 1
    ''' text shown in the list rather than by asking the server, so "Parent" and "Drive" rows are
    ''' skipped.
    ''' </summary>
    Public Sub HandDelRemoteFile()
        If ListViewRemote.SelectedItems.Count > 0 Then
            Dim numberofDirsSelected As Integer = 0
            Dim SelectedItemsCount As Integer = ListViewRemote.SelectedItems.Count
            Dim allFilesToDel = New List(Of String())

            For ind = 0 To SelectedItemsCount - 1
                Dim itemName As String = ListViewRemote.SelectedItems.Item(ind).Text
                Dim itemType As String = ListViewRemote.SelectedItems.Item(ind).SubItems(1).Text

                Dim currentPath As String = TextBoxRemoteDir.Text
                currentPath = clsFileTransferClient.AddSlash(currentPath)

                itemName = currentPath & itemName

                If Trim(itemName) <> "" Then
                    If itemType = "File" Then
                        ' Each entry is a string array whose slot 0 is the kind ("FILE" or "DIR")
                        ' and whose slot 1 is the full remote path.
                        Dim newItemToDel = New String(2) {}
                        newItemToDel(0) = "FILE"
                        newItemToDel(1) = itemName
                        allFilesToDel.Add(newItemToDel)
                    ElseIf itemType = "Folder" Then
                        Dim newItemToDel = New String(2) {}
                        newItemToDel(0) = "DIR"
                        newItemToDel(1) = itemName
                        allFilesToDel.Add(newItemToDel)
                        numberofDirsSelected = numberofDirsSelected + 1
                    End If
                End If
            Next

            If allFilesToDel.Count = 0 Then
                LogLocal("No File Selected")
                Return
            End If

            Dim formDialogYesNo As DialogYesNo
            Dim deleteMsg As String

            ' Same confirmation order as the local delete: the name or count first, then a folder
            ' warning whenever any "Folder" rows were picked.
            If allFilesToDel.Count = 1 Then
                deleteMsg = allFilesToDel.Item(0)(1)
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Delete 1 Remote File?" & vbNewLine & deleteMsg
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            If allFilesToDel.Count > 1 Then
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Delete " & allFilesToDel.Count & " Remote Files?"
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            If numberofDirsSelected <> 0 Then
                formDialogYesNo = New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Warning: You have selected some folders too." & vbNewLine & "Delete " & numberofDirsSelected & " Folders and its Contents?"
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If
            End If

            DisableFileTransferUIDuringDelete()

            For ind = 0 To allFilesToDel.Count - 1
                Dim fileTypeToDel As String = allFilesToDel.Item(ind)(0)
                Dim fileToDel As String = allFilesToDel.Item(ind)(1)
                LabelFileCount.Text = ind + 1 & "/" & allFilesToDel.Count

                ' The client call's Boolean result only decides which debug line is written; a
                ' failed delete does not stop the loop or change the status bar beyond the
                ' "Deleting" line.
                If fileTypeToDel = "FILE" Then
                    LogLocal("Deleting File: " & fileToDel)
                    'delete remote file
                    If clsFileTransferClient.ClientDelRemoteFile(fileToDel) Then
                        ModUtil.LogDebug("Deleted File: " & fileToDel)
                    Else
                        ModUtil.LogDebug("Could not Delete File: " & fileToDel)
                    End If
                ElseIf fileTypeToDel = "DIR" Then
                    'delete remote folder
                    LogLocal("Deleting Remote Folder: " & fileToDel)
                    If clsFileTransferClient.ClientDelRemoteDir(fileToDel) Then
                        ModUtil.LogDebug("Deleted Remote Folder: " & fileToDel)
                    Else
                        ModUtil.LogDebug("Could not Delete Remote Folder: " & fileToDel)
                    End If
                End If

                ' Pumps UI messages between remote calls so the count label and status bar repaint
                ' during a long delete.
                System.Windows.Forms.Application.DoEvents()
            Next
            'refresh remote dir
            RefreshRemoteDir()
            EnableFileTransferUI()

        Else
            LogLocal("Select File To Delete")
        End If
    End Sub

    ''' <summary>
    ''' Returns the full local path of the first selected row, or an empty string when nothing is
    ''' selected; only the first row is used even if several are selected.
    ''' </summary>
    Public Function GetSelectedLocalFileNamePath()
        Dim itemName As String = ""
        If ListViewLocal.SelectedItems.Count > 0 Then
            Dim currentPath As String = TextBoxLocalDir.Text
            currentPath = clsFileTransferClient.AddSlash(currentPath)
            itemName = currentPath & ListViewLocal.SelectedItems.Item(0).Text
        End If
        Return itemName
    End Function

    ''' <summary>
    ''' Rebuilds the remote pane and returns True only if a listing was received, which Shown uses
    ''' to choose between the ready and error messages.
    ''' </summary>
    Public Function RefreshRemoteDir()
        Dim remoteDirListRefreshStatus As Boolean = False
        Try
            If Trim(TextBoxRemoteDir.Text) = "" Then
                TextBoxRemoteDir.Text = "/"
            End If
            Dim selectedDir As String = TextBoxRemoteDir.Text
            Dim garvalinServerXMLtext As String = ""

            DisableFileTransferUI()
            ' At "/" the reply is drive XML, and success also needs at least one drive row; for
            ' any other path, any non-empty reply counts as success, even if it produced no rows.
            If TextBoxRemoteDir.Text = "/" Then
                'if the remote dir is root /, then show all available drives
                garvalinServerXMLtext = clsFileTransferClient.ClientGetRemoteDirList(selectedDir)
                garvalinServerXMLtext = Trim(garvalinServerXMLtext)
                If garvalinServerXMLtext <> "" Then
                    FillListWithDrives(ListViewRemote, garvalinServerXMLtext)
                    If ListViewRemote.Items.Count > 0 Then
                        remoteDirListRefreshStatus = True
                    End If
                End If
            Else
                garvalinServerXMLtext = clsFileTransferClient.ClientGetRemoteDirList(selectedDir)
                If garvalinServerXMLtext <> "" Then
                    FillListWithDirectory(ListViewRemote, garvalinServerXMLtext)
                    remoteDirListRefreshStatus = True
                End If
            End If
        Catch ex As Exception
            LogLocal("Could not refresh Remote Directory")
            remoteDirListRefreshStatus = False
        End Try
        ' Controls are always re-enabled on exit. While a transfer thread is alive, Timer1
        ' disables them again on its next tick.
        EnableFileTransferUI()
        Return remoteDirListRefreshStatus
    End Function

    Private Sub ButtonLocalRefresh_Click(sender As Object, e As EventArgs) Handles ButtonLocalRefresh.Click
        lastSelectedListView = "LOCAL"
        ' Records the local pane as the target before opening the shared menu under the button.
        ContextMenuStrip1.Show(ButtonLocalRefresh, New Point(0, ButtonRemoteRefresh.Height))
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs)
        Dim itemSelectedText As String = ""
        If itemSelectedText.StartsWith("dr:") Then
            If Microsoft.VisualBasic.Right(TextBoxLocalDir.Text, 1) <> "\" Then
                TextBoxLocalDir.Text = TextBoxLocalDir.Text & "\"
            End If
            itemSelectedText = TextBoxLocalDir.Text & itemSelectedText.Replace("dr:", "") & "\"
            TextBoxLocalDir.Text = itemSelectedText
            RefreshLocalDir()
        End If
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Decides whether a transfer may go ahead and returns a Boolean in an Object. More than 10
    ''' selected rows give a prompt with the count; 2 to 10 rows give a general overwrite prompt; a
    ''' single row prompts only if a row with the same name is already in the destination list; no
    ''' selection returns True.
    ''' </summary>
    Public Function ContinueAndOverwrite(listViewSrc As ListView, listViewDest As ListView)
        'If the source file and destination file exist
        'prompt the use if s/he wants to overwrite the file
        Dim continueAndOverwriteResult As Boolean

        ' For example, 12 selected rows give "Do you want to transfer 12 files?" whether or not
        ' any of them exist at the destination.
        If listViewSrc.SelectedItems.Count > 10 Then
            Dim formDialogYesNo As New DialogYesNo()
            formDialogYesNo.LabelMessage.Text = "Do you want to transfer " & listViewSrc.SelectedItems.Count & " files?" & vbNewLine & "and Overwrite any existing destination files?"
            ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
            If formDialogYesNo.DialogResult = Windows.Forms.DialogResult.OK Then
                continueAndOverwriteResult = True
            Else
                continueAndOverwriteResult = False
            End If
        ElseIf listViewSrc.SelectedItems.Count > 1 Then
            Dim formDialogYesNo As New DialogYesNo()
            formDialogYesNo.LabelMessage.Text = "Overwrite any existing destination files?"
            ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
            If formDialogYesNo.DialogResult = Windows.Forms.DialogResult.OK Then
                continueAndOverwriteResult = True
            Else
                continueAndOverwriteResult = False
            End If
        ElseIf listViewSrc.SelectedItems.Count = 1 Then
            Dim itemName As String = listViewSrc.SelectedItems.Item(0).Text
            ' The check compares against the destination list as currently displayed, so it is
            ' only as current as that pane's last refresh.
            If DoesItemExist(listViewDest, itemName) Then
                Dim formDialogYesNo As New DialogYesNo()
                formDialogYesNo.LabelMessage.Text = "Overwrite existing destination file?" & vbNewLine & itemName
                ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
                If formDialogYesNo.DialogResult = Windows.Forms.DialogResult.OK Then
                    continueAndOverwriteResult = True
                Else
                    continueAndOverwriteResult = False
                End If
            Else
                continueAndOverwriteResult = True
            End If
        Else
            continueAndOverwriteResult = True
        End If
        Return continueAndOverwriteResult
    End Function

    ''' <summary>
    ''' Uploads the selected local rows. It expands folders into individual files on the UI thread,
    ''' then hands the whole list to the client on a new thread; Timer1 reports progress and
    ''' refreshes the remote pane when the thread ends.
    ''' </summary>
    Private Sub ButtonUpload_Click(sender As Object, e As EventArgs) Handles ButtonUpload.Click
        'get all selected local files and Upload to garvalin server
        clsFileTransferClient.cancelRunningProcess = False
        If ContinueAndOverwrite(ListViewLocal, ListViewRemote) <> False Then

            Try
                transferType = "UPLOAD"
                If ListViewLocal.SelectedItems.Count > 0 Then
                    ' Controls stay disabled from here until Timer1 sees the thread finish, or the list fails.
                    DisableFileTransferUI()

                    Dim selectedItemLen As Integer = ListViewLocal.SelectedItems.Count
                    'pack all files and folders into a list to be transferred
                    'each item in a list is string[0]= fullfilename string[1] Is A String containing new destination
                    Dim allFilesToTransferLocal As List(Of String()) = New List(Of String())

                    For i = 0 To selectedItemLen - 1
                        Dim itemName As String = ListViewLocal.SelectedItems.Item(i).Text
                        Dim currentPath As String = TextBoxLocalDir.Text
                        currentPath = clsFileTransferClient.AddSlash(currentPath)
                        itemName = currentPath & itemName
                        If System.IO.File.Exists(itemName) Then
                            ' Each entry is a string array whose slot 0 is the full local file
                            ' path and whose slot 1 is the remote folder it should land in; a
                            ' top-level file goes straight into the current remote folder.
                            Dim newItemToTransferLocal = New String(2) {}
                            newItemToTransferLocal(0) = itemName
                            newItemToTransferLocal(1) = TextBoxRemoteDir.Text
                            allFilesToTransferLocal.Add(newItemToTransferLocal)
                        ElseIf System.IO.Directory.Exists(itemName) And ListViewLocal.SelectedItems.Item(i).Text <> ".." Then
                            'if the selected item to be uploaded to GARVALIN is a directory, find all the files and folders
                            'below this directory and send all of those files and folders to the client
                            Dim allFiles As List(Of String) = clsFileTransferClient.GetFilesRecursive(itemName)

                            For Each fileName In allFiles
                                Dim newItemToTransferLocal = New String(2) {}
                                newItemToTransferLocal(0) = fileName
                                'get the remote directory of the current file
                                Dim dirSnipFromFileName As String = Replace(fileName, TextBoxLocalDir.Text, TextBoxRemoteDir.Text)
                                Dim fileNameDir As String = System.IO.Path.GetDirectoryName(dirSnipFromFileName)
                                newItemToTransferLocal(1) = fileNameDir
                                allFilesToTransferLocal.Add(newItemToTransferLocal)
                            Next
                        End If
                    Next
                    clsFileTransferClient.cancelRunningProcess = False
                    'create a new thread and use it to do the file transfer
                    fileTransferThread = New System.Threading.Thread(Sub() clsFileTransferClient.ClientSendFilesToGarvalinServer(allFilesToTransferLocal))
                    fileTransferThread.Start()
                Else
                    LogLocal("Please select a Local File")
                End If

            Catch ex As Exception
                ' If building the list throws, the controls disabled above are turned back on
                ' here, because no thread exists for Timer1 to watch.
                LogLocal("Error Performing Operation " & ex.Message)
                EnableFileTransferUI()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Downloads the selected remote rows into the current local folder. Unlike upload, folders are
    ''' sent as single "FOLDER" entries for the client to handle, rather than being expanded here.
    ''' </summary>
    Private Sub ButtonDownload_Click(sender As Object, e As EventArgs) Handles ButtonDownload.Click
        'get all selected files and download from and Save to dir specified in address bar
        clsFileTransferClient.cancelRunningProcess = False
        If ContinueAndOverwrite(ListViewRemote, ListViewLocal) <> False Then
            Try
                transferType = "DOWNLOAD"
                If ListViewRemote.SelectedItems.Count > 0 Then

                    Dim selectedItemLen As Integer = ListViewRemote.SelectedItems.Count
                    'pack all files and folders into a list to be transferred
                    'each item in a list is string[0]= fullfilename string[1] Is A String containing new destination
                    Dim allFilesToTransferRemote As List(Of String()) = New List(Of String())

                    For i = 0 To selectedItemLen - 1
                        Dim itemName As String = ListViewRemote.SelectedItems.Item(i).Text
                        Dim currentPath As String = TextBoxRemoteDir.Text
                        currentPath = clsFileTransferClient.AddSlash(currentPath)
                        itemName = currentPath & itemName
                        If ListViewRemote.SelectedItems.Item(i).SubItems(1).Text = "File" Then
                            ' Each entry has four slots: remote path, local destination folder,
                            ' current remote folder, and the kind ("FILE" or "FOLDER"). Rows whose
                            ' column 1 text is "Parent" or "Drive" are skipped.
                            Dim newItemToTransferRemote = New String(3) {}
                            newItemToTransferRemote(0) = itemName
                            newItemToTransferRemote(1) = TextBoxLocalDir.Text
                            'set the cwd on the garvalin server so we know where to look when zipping files
                            newItemToTransferRemote(2) = TextBoxRemoteDir.Text
                            'set the transfer type to file
                            newItemToTransferRemote(3) = "FILE"
                            allFilesToTransferRemote.Add(newItemToTransferRemote)
                        ElseIf ListViewRemote.SelectedItems.Item(i).SubItems(1).Text = "Folder" Then
                            Dim newItemToTransferRemote = New String(3) {}
                            newItemToTransferRemote(0) = itemName
                            newItemToTransferRemote(1) = TextBoxLocalDir.Text
                            'set the cwd on the garvalin server so we know where to look when zipping files
                            newItemToTransferRemote(2) = TextBoxRemoteDir.Text
                            'set the transfer type to folder
                            newItemToTransferRemote(3) = "FOLDER"
                            allFilesToTransferRemote.Add(newItemToTransferRemote)
                        End If
                    Next

                    'create a new thread and use it to do the file transfer
                    fileTransferThread = New System.Threading.Thread(Sub() clsFileTransferClient.ClientGetFilesFromServer(allFilesToTransferRemote))
                    fileTransferThread.Start()
                    ' Controls are disabled only after the thread has started; Timer1 keeps them
                    ' disabled on each tick while the thread is alive.
                    DisableFileTransferUI()
                    'add timer to check when transfer is ready and then refresh dir and enable all controls
                    'timer event will check to see if this thread is alive
                Else
                    LogLocal("Please select a Remote File")
                End If

            Catch ex As Exception
                LogLocal("Error Performing Operation " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match on the first-column text of each row; for example, "A.txt" does
    ''' not match "a.txt". It returns a Boolean in an Object.
    ''' </summary>
    Public Function DoesItemExist(listView As ListView, fileName As String)
        'loop through all items in ListView see if the fileName exist in this ListView
        Dim itemLen As Integer = listView.Items.Count
        For i = 0 To itemLen - 1
            If listView.Items.Item(i).Text = fileName Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub LogLocal(msg As String)
        ' Prefixes the current date and time, shows the message in the status bar, and writes the
        ' same text to the debug log.
        ToolStripStatusLabel2.Text = Now() & " " & msg
        LogDebug(ToolStripStatusLabel2.Text)
    End Sub

    Private Sub ListBox2_DoubleClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonLocalUp_Click(sender As Object, e As EventArgs) Handles ButtonLocalUp.Click

    End Sub

    ''' <summary>
    ''' Polls fileTransferThread. While it runs, the progress, rate, file count and current file
    ''' name that the client exposes are copied to the UI; once it has ended, the destination pane
    ''' is refreshed and the controls and progress bar are reset.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Not timerIsBusy Then
            timerIsBusy = True
            If fileTransferThread IsNot Nothing Then
                If fileTransferThread.IsAlive Then
                    ProgressBar1.Value = clsFileTransferClient.fileTransferProgress
                    ToolStripStatusLabel1.Text = clsFileTransferClient.fileTransferProgress & "% " & clsFileTransferClient.fileTransferRate & " Mbps"
                    ProgressBar1.Update()
                    LabelFileCount.Text = clsFileTransferClient.fileCountText
                    System.Windows.Forms.Application.DoEvents()
                    If clsFileTransferClient.fileTransferName <> "" Then
                        LogLocal("File " & clsFileTransferClient.fileTransferName)
                    End If
                    ' Re-disabling on every tick undoes any EnableFileTransferUI call made while
                    ' the transfer runs, for example by a directory refresh or by ButtonCancel.
                    DisableFileTransferUI()
                Else
                    ToolStripStatusLabel1.Text = clsFileTransferClient.fileTransferProgress & "% " & clsFileTransferClient.fileTransferRate & " Mbps"
                    ProgressBar1.Update()
                    LabelFileCount.Text = clsFileTransferClient.fileCountText
                    System.Windows.Forms.Application.DoEvents()
                    'transfer finished, refresh dir
                    If transferType = "DOWNLOAD" Then
                        RefreshLocalDir()
                    Else
                        RefreshRemoteDir()
                    End If
                    EnableFileTransferUI()
                    ProgressBar1.Value = 0
                    ' Clearing the reference sends later ticks to the idle branch, so this
                    ' completion work runs once per transfer.
                    fileTransferThread = Nothing
                End If
            Else
                ' In the idle state, any leftover progress value is cleared and "Complete" is
                ' logged; because the value is then 0, this happens only once.
                If ProgressBar1.Value <> 0 Then
                    ProgressBar1.Value = 0
                    LogLocal("Complete")
                End If
            End If
            timerIsBusy = False
        End If
    End Sub

    ''' <summary>
    ''' Same as DisableFileTransferUI, except that the cancel button and progress bar are hidden,
    ''' because deletes run on the UI thread and report only through LabelFileCount.
    ''' </summary>
    Public Sub DisableFileTransferUIDuringDelete()
        ButtonDownload.Enabled = False
        ButtonUpload.Enabled = False
        ButtonLocalUp.Enabled = False
        ButtonLocalRefresh.Enabled = False
        ButtonRemoteUp.Enabled = False
        ButtonRemoteRefresh.Enabled = False
        ButtonCancel.Visible = False
        ProgressBar1.Visible = False
        Dim iLen As Integer = ContextMenuStrip1.Items.Count - 1
        For i = 0 To iLen
            ContextMenuStrip1.Items(i).Enabled = False
        Next
    End Sub

    Public Sub DisableFileTransferUI()
        ButtonDownload.Enabled = False
        ButtonUpload.Enabled = False
        ButtonLocalUp.Enabled = False
        ButtonLocalRefresh.Enabled = False
        ButtonRemoteUp.Enabled = False
        ButtonRemoteRefresh.Enabled = False
        ' Showing the cancel button here is what makes a running transfer cancellable; every
        ' context menu item is disabled as well.
        ButtonCancel.Visible = True
        ProgressBar1.Visible = True
        Dim iLen As Integer = ContextMenuStrip1.Items.Count - 1
        For i = 0 To iLen
            ContextMenuStrip1.Items(i).Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' Turns every control back on and hides the cancel button and progress bar. The per-pane new
    ''' and delete toolstrip buttons are left to ChangeFileTransferUI.
    ''' </summary>
    Public Sub EnableFileTransferUI()
        ButtonDownload.Enabled = True
        ButtonUpload.Enabled = True
        ButtonLocalUp.Enabled = True
        ButtonLocalRefresh.Enabled = True
        ButtonRemoteUp.Enabled = True
        ButtonRemoteRefresh.Enabled = True
        ButtonCancel.Visible = False
        ProgressBar1.Visible = False
        For i = 0 To ContextMenuStrip1.Items.Count - 1
            ContextMenuStrip1.Items(i).Enabled = True
        Next
    End Sub

    Private Sub ListViewLocal_Click(sender As Object, e As EventArgs) Handles ListViewLocal.Click
        lastSelectedListView = "LOCAL"
        ChangeFileTransferUI()
    End Sub

    ''' <summary>
    ''' Opens the double-clicked row by its column 1 text: a folder goes one level down, the parent
    ''' row goes up (or to the drive list at the top of a drive), and a drive opens at its root.
    ''' </summary>
    Private Sub ListViewLocal_DoubleClick(sender As Object, e As EventArgs) Handles ListViewLocal.DoubleClick
        Dim itemSelectedText As String = ""
        itemSelectedText = ListViewLocal.SelectedItems.Item(0).Text
        'check if the selected item is a drive or folder
        If ListViewLocal.SelectedItems.Item(0).SubItems(1).Text = "Folder" Then
            If Microsoft.VisualBasic.Right(TextBoxLocalDir.Text, 1) <> "\" Then
                TextBoxLocalDir.Text = TextBoxLocalDir.Text & "\"
            End If
            ' Removes any "dr:" prefix from the name before appending, so "C:\Data\" with row
            ' "Pics" becomes "C:\Data\Pics\".
            itemSelectedText = TextBoxLocalDir.Text & itemSelectedText.Replace("dr:", "") & "\"
            TextBoxLocalDir.Text = itemSelectedText
            RefreshLocalDir()
        ElseIf ListViewLocal.SelectedItems.Item(0).SubItems(1).Text = "Parent" Then
            ' The trailing separator is removed first so that GetParentPath steps up one folder;
            ' when the parent is a drive, the pane goes back to "/" instead of showing the drive
            ' root.
            Dim parentDir As String = clsFileTransferClient.RemoveSlash(TextBoxLocalDir.Text)
            parentDir = clsFileTransferClient.GetParentPath(parentDir)
            If clsFileTransferClient.isDrive(parentDir) Then
                TextBoxLocalDir.Text = "/"
                RefreshLocalDir()
                Return
            End If
            ' If the computed parent does not exist locally, nothing changes and the pane stays
            ' where it is.
            If Directory.Exists(parentDir) Then
                TextBoxLocalDir.Text = clsFileTransferClient.AddSlash(parentDir)
                RefreshLocalDir()
                Return
            End If
        ElseIf ListViewLocal.SelectedItems.Item(0).SubItems(1).Text = "Drive" Then
            TextBoxLocalDir.Text = clsFileTransferClient.AddSlash(TextBoxLocalDir.Text)
            ' The drive row text (for example "C:\") becomes the whole path, replacing what the
            ' line above wrote.
            TextBoxLocalDir.Text = itemSelectedText
            RefreshLocalDir()
        End If
    End Sub

    Private Sub ListViewLocal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewLocal.SelectedIndexChanged
    End Sub

    Private Sub ListViewRemote_Click(sender As Object, e As EventArgs) Handles ListViewRemote.Click
        lastSelectedListView = "REMOTE"
        ChangeFileTransferUI()
    End Sub

    ''' <summary>
    ''' Remote counterpart of the local double-click; it only edits TextBoxRemoteDir and lets
    ''' RefreshRemoteDir fetch the listing.
    ''' </summary>
    Private Sub ListViewRemote_DoubleClick(sender As Object, e As EventArgs) Handles ListViewRemote.DoubleClick
        'when remote dir entry double clicked
        'check if its a folder, parent or drive
        Dim itemSelectedText As String = ""
        itemSelectedText = ListViewRemote.SelectedItems.Item(0).Text

        'check if the selected item is a drive or folder
        If ListViewRemote.SelectedItems.Item(0).SubItems(1).Text = "Folder" Then
            If Microsoft.VisualBasic.Right(TextBoxRemoteDir.Text, 1) <> "\" Then
                TextBoxRemoteDir.Text = TextBoxRemoteDir.Text & "\"
            End If
            itemSelectedText = TextBoxRemoteDir.Text & itemSelectedText.Replace("dr:", "") & "\"
            TextBoxRemoteDir.Text = itemSelectedText
            RefreshRemoteDir()
        ElseIf ListViewRemote.SelectedItems.Item(0).SubItems(1).Text = "Parent" Then
            Dim currentPath = clsFileTransferClient.RemoveSlash(TextBoxRemoteDir.Text)
            Dim parentPath = clsFileTransferClient.GetParentPath(currentPath)

            ' When GetParentPath returns its input unchanged, there is no higher folder, so the
            ' pane goes back to the "/" drive list.
            If parentPath = currentPath Then
                TextBoxRemoteDir.Text = "/"
                RefreshRemoteDir()
            Else
                TextBoxRemoteDir.Text = clsFileTransferClient.AddSlash(parentPath)
                RefreshRemoteDir()
            End If
        ElseIf ListViewRemote.SelectedItems.Item(0).SubItems(1).Text = "Drive" Then
            TextBoxRemoteDir.Text = clsFileTransferClient.AddSlash(TextBoxRemoteDir.Text)
            TextBoxRemoteDir.Text = itemSelectedText
            RefreshRemoteDir()
        End If

    End Sub

    'listView selectedChange/dblClick works ok when changing a selection using key-up
    'but causes many refreshes when using a mouse
    'using mouseClick event fixes this issue
    'problem is menu popups do not work with mouse click
    Private lastSelectedListView As String
    ''' <summary>
    ''' Both click and mouse-click handlers set the target pane and refresh the button states, so
    ''' either event leaves the menu state matching the pane last clicked.
    ''' </summary>
    Private Sub ListViewRemote_MouseClick(sender As Object, e As MouseEventArgs) Handles ListViewRemote.MouseClick
        lastSelectedListView = "REMOTE"
        ChangeFileTransferUI()
    End Sub

    Private Sub ListViewLocal_MouseClick(sender As Object, e As MouseEventArgs) Handles ListViewLocal.MouseClick
        lastSelectedListView = "LOCAL"
        ChangeFileTransferUI()
    End Sub

    ''' <summary>
    ''' Sets the new-folder and delete states for the target pane: both are off at "/" because
    ''' drives can't be created or deleted there; a selected folder turns delete on; and no
    ''' selection turns delete off.
    ''' </summary>
    Public Sub ChangeFileTransferUI()
        If lastSelectedListView = "REMOTE" Then
            If TextBoxRemoteDir.Text = "/" Then
                ContextMenuStrip1.Items("NewDirToolStripMenuItem").Enabled = False
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = False
                ToolStripButtonNewR.Enabled = False
                ToolStripButtonDeleteR.Enabled = False
            Else
                ContextMenuStrip1.Items("NewDirToolStripMenuItem").Enabled = True
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = True
                ToolStripButtonNewR.Enabled = True
                ToolStripButtonDeleteR.Enabled = True
            End If
            If ListViewRemote.SelectedItems.Count > 0 Then
                If ListViewRemote.SelectedItems.Item(0).SubItems(1).Text = "Folder" Then
                    ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = True
                    ToolStripButtonDeleteR.Enabled = True
                End If
            End If
            'if no item in remote listview is selected disable delete button on context menu
            If ListViewRemote.SelectedItems.Count() = 0 Then
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = False
                ToolStripButtonDeleteR.Enabled = False
                Return
            End If
        Else
            If TextBoxLocalDir.Text = "/" Then
                ContextMenuStrip1.Items("NewDirToolStripMenuItem").Enabled = False
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = False
                ToolStripButtonNew.Enabled = False
                ToolStripButtonDelete.Enabled = False
            Else
                ContextMenuStrip1.Items("NewDirToolStripMenuItem").Enabled = True
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = True
                ToolStripButtonNew.Enabled = True
                ToolStripButtonDelete.Enabled = True
            End If
            If ListViewLocal.SelectedItems.Count > 0 Then
                If ListViewLocal.SelectedItems.Item(0).SubItems(1).Text = "Folder" Then
                    ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = True
                    ToolStripButtonDelete.Enabled = True
                End If
            End If
            'if no item in local listview is selected disable delete button on context menu
            If ListViewLocal.SelectedItems.Count() = 0 Then
                ContextMenuStrip1.Items("DeleteToolStripMenuItem").Enabled = False
                ToolStripButtonDelete.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes whichever pane was last clicked or chosen through its refresh button.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        If lastSelectedListView = "LOCAL" Then
            RefreshLocalDir()
        Else
            RefreshRemoteDir()
        End If
    End Sub

    Private Sub GotoHomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GotoHomeToolStripMenuItem.Click
        HandleGotoHome()

    End Sub

    ''' <summary>
    ''' "Home" means the drive list: the target pane's path is set to "/" and reloaded.
    ''' </summary>
    Public Sub HandleGotoHome()
        If lastSelectedListView = "LOCAL" Then
            TextBoxLocalDir.Text = "/"
            RefreshLocalDir()
        Else
            TextBoxRemoteDir.Text = "/"
            RefreshRemoteDir()
        End If
    End Sub

    ''' <summary>
    ''' The shared menu item deletes on the pane recorded in lastSelectedListView.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If lastSelectedListView = "LOCAL" Then
            HandDelLocalFile()
        Else
            HandDelRemoteFile()
        End If
    End Sub

    Private Sub ListViewRemote_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewRemote.SelectedIndexChanged
    End Sub

    Private Sub TableLayoutPanel7_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel7.Paint

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ButtonDel_Click(sender As Object, e As EventArgs)
        HandDelRemoteFile()
    End Sub

    Private Sub NewDirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewDirToolStripMenuItem.Click
        HandleNewDirClick()
    End Sub

    ''' <summary>
    ''' Asks for a folder name and creates it under the current folder of the target pane. An empty
    ''' or cancelled input box returns an empty string and does nothing.
    ''' </summary>
    Public Sub HandleNewDirClick()
        If lastSelectedListView = "REMOTE" Then
            Dim newRemoteDir As String = InputBox("Enter New Remote Folder Name", "Remote Folder Name")
            If Trim(newRemoteDir) <> "" Then
                newRemoteDir = clsFileTransferClient.AddSlash(TextBoxRemoteDir.Text) & newRemoteDir
                ' The remote folder is created by the client, and the pane is reloaded only if the
                ' client reports success.
                If clsFileTransferClient.ClientMakeDirOnGarvalinServer(newRemoteDir) Then
                    RefreshRemoteDir()
                Else
                    LogLocal("Could not create Folder on Remote Computer")
                End If
            End If
        ElseIf lastSelectedListView = "LOCAL" Then
            Dim newLocalDir As String = InputBox("Enter New Local Folder Name", "Local Folder Name")
            If Trim(newLocalDir) <> "" Then
                newLocalDir = clsFileTransferClient.AddSlash(TextBoxLocalDir.Text) & newLocalDir
                Try
                    ' Errors from CreateDirectory are swallowed on purpose; success is judged by
                    ' the Directory.Exists check below, so a failure shows the status message
                    ' instead of an exception.
                    My.Computer.FileSystem.CreateDirectory(newLocalDir)
                Catch ex As Exception
                End Try
                If Directory.Exists(newLocalDir) Then
                    RefreshLocalDir()
                Else
                    LogLocal("Could not create Folder on Local Computer")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the item states just before the menu appears, so they match the current pane's
    ''' path and selection.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        'show a context menu
        ChangeFileTransferUI()
    End Sub

    ''' <summary>
    ''' After confirmation, sets the client's cancelRunningProcess flag and re-enables the controls
    ''' straight away. It does not wait for the thread; Timer1 disables the controls again on its
    ''' next tick if the thread is still alive.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Dim formDialogYesNo As New DialogYesNo()
        formDialogYesNo.LabelMessage.Text = "Cancel File Transfer?"
        ShowFormInCenterOfParentDialog(formDialogYesNo, Me)
        If formDialogYesNo.DialogResult = Windows.Forms.DialogResult.OK Then
            clsFileTransferClient.cancelRunningProcess = True
            ProgressBar1.Value = 0
            EnableFileTransferUI()
            LogLocal("User Cancelled")
        End If
    End Sub

    Private Sub ToolStripButtonNew_Click(sender As Object, e As EventArgs) Handles ToolStripButtonNew.Click
        lastSelectedListView = "LOCAL"
        HandleNewDirClick()
    End Sub

    Private Sub ToolStripButtonNewR_Click(sender As Object, e As EventArgs) Handles ToolStripButtonNewR.Click
        lastSelectedListView = "REMOTE"
        HandleNewDirClick()
    End Sub

    Private Sub ToolStripButtonHomeR_Click(sender As Object, e As EventArgs) Handles ToolStripButtonHomeR.Click
        lastSelectedListView = "REMOTE"
        HandleGotoHome()
    End Sub

    ''' <summary>
    ''' Acts on the remote selection directly, without changing lastSelectedListView.
    ''' </summary>
    Private Sub ToolStripButtonDeleteR_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDeleteR.Click
        HandDelRemoteFile()
    End Sub

    Private Sub ToolStripButtonHome_Click(sender As Object, e As EventArgs) Handles ToolStripButtonHome.Click
        lastSelectedListView = "LOCAL"
        HandleGotoHome()
    End Sub

    Private Sub ToolStripButtonRefresh_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefresh.Click
        RefreshLocalDir()
    End Sub

    Private Sub ToolStripButtonRefreshR_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRefreshR.Click
        RefreshRemoteDir()
    End Sub

    Private Sub ToolStripButtonDelete_Click(sender As Object, e As EventArgs) Handles ToolStripButtonDelete.Click
        HandDelLocalFile()
    End Sub

    Private Sub TextBoxRemoteDir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxRemoteDir.KeyPress
        ' Pressing Enter in the path box loads whatever path was typed, including "/" for the
        ' drive list.
        If e.KeyChar = ChrW(Keys.Return) Then
            RefreshRemoteDir()
        End If
    End Sub

    Private Sub TextBoxRemoteDir_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRemoteDir.KeyUp
    End Sub

    Private Sub TextBoxRemoteDir_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRemoteDir.TextChanged

    End Sub

    Private Sub TextBoxLocalDir_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBoxLocalDir.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            RefreshLocalDir()
        End If
    End Sub

    Private Sub TextBoxLocalDir_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLocalDir.TextChanged

    End Sub

    Private Sub LabelLocalComputer_Click(sender As Object, e As EventArgs) Handles LabelLocalComputer.Click

    End Sub

    ''' <summary>
    ''' Loads the local pane first, then the remote one, and reports ready or a general error
    ''' depending on RefreshRemoteDir's result. The wait form is hidden even when an exception is
    ''' caught.
    ''' </summary>
    Private Sub FormFileTransfer_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'each time this form is shown refresh Remote and local Dir lists
        LogLocal(GetStrLocal("_MSG_CONN", ""))
        LogDebug("Connect using port: " & clsFileTransferClient.defaultFTPort)
        Try
            RefreshLocalDir()
            pleaseWaitForm.SetMessage(GetStrLocal("_MSG_CONN", ""), 50)
            If RefreshRemoteDir() Then
                LogLocal(GetStrLocal("_READY", ""))
            Else
                LogLocal(GetStrLocal("_MSG_GN_ERR", ""))
            End If
        Catch ex As Exception
            LogDebug(ex.Message)
            LogLocal(ex.Message)
        End Try
        pleaseWaitForm.Hide()
    End Sub

    Private Sub BackgroundWorkerConnect_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerConnect.DoWork

    End Sub
End Class
