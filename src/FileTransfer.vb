' Client of the remote PC's file-transfer server. One TCP connection per operation: the client
' sends "COMMAND<TAB>password<TAB>args...\n" (UTF-8), the server answers "OK [length]\n" followed
' by that many payload bytes, or "ERR message\n". PUT sends "PUT path length", waits for "OK",
' sends the bytes and waits for a final "OK". GETZIP returns the folder's contents as a zip.
Public Class FileTransfer
    ''' <summary>
    ''' The port comes from the "FTPort" user setting when the object is constructed. CInt throws
    ''' here if that setting is not numeric.
    ''' </summary>
    Public defaultFTPort As Integer = CInt(GetUserSetting("FTPort"))
    ''' <summary>
    ''' This flag is polled before each file and before each chunk, so setting it stops a run after
    ''' the chunk in progress. Nothing in this class resets it.
    ''' </summary>
    Public cancelRunningProcess As Boolean = False
    Public fileTransferProgress As Integer = 0
    Public fileTransferRate As Double = 0
    ''' <summary>
    ''' Shows the position in the current list, e.g. "3/10" while the third of ten entries is
    ''' handled.
    ''' </summary>
    Public fileCountText As String = ""
    Public fileTransferName As String = ""

    Private ReadOnly password As String
    ''' <summary>
    ''' Data is copied in 64 KiB reads, and progress and rate are refreshed once per read.
    ''' </summary>
    Private Const ChunkSize As Integer = 65536

    Public Sub New(password As String)
        Me.password = password
    End Sub

    Public Function AddSlash(path As String) As String
        If path.EndsWith("\") OrElse path.EndsWith("/") Then Return path
        Return path & "\"
    End Function

    Public Function RemoveSlash(path As String) As String
        ' The root "/" keeps its slash, so it never becomes an empty path. "C:\" becomes "C:" and
        ' "/home/x/" becomes "/home/x".
        If path <> "/" AndAlso (path.EndsWith("\") OrElse path.EndsWith("/")) Then
            Return path.Substring(0, path.Length - 1)
        End If
        Return path
    End Function

    Public Function GetParentPath(path As String) As String
        ' The last separator of either kind splits the path: "C:\a\b" gives "C:\a" and "C:\" gives
        ' "C:". A path with no separator is returned unchanged.
        Dim i = path.LastIndexOfAny({"\"c, "/"c})
        If i < 0 Then Return path
        ' For "/x" the separator is at index 0, and returning "/" keeps the root instead of an
        ' empty string.
        If i = 0 AndAlso path.StartsWith("/") Then Return "/"
        Return path.Substring(0, i)
    End Function

    Public Function isDrive(path As String) As Boolean
        ' "/", a bare letter drive such as "D:", and "D:\" (after its slash is removed) count as
        ' drives without asking the system.
        If path = "/" OrElse RemoveSlash(path) Like "[A-Za-z]:" Then Return True
        For Each d In IO.DriveInfo.GetDrives()
            If path = d.Name OrElse RemoveSlash(path) = RemoveSlash(d.Name) Then Return True
        Next
        Return False
    End Function

    Public Function ChangeFileSizeToDisplay(bytes As Long) As String
        Dim units = {"KB", "MB", "GB"}
        ' Sizes below 1024 are shown as whole bytes. Larger sizes are divided by 1024 until they
        ' drop below 1024 or reach GB, e.g. 1536 gives "1.5 KB" and 5,242,880 gives "5.0 MB".
        If bytes < 1024 Then Return bytes & " B"
        Dim size As Double = bytes / 1024
        Dim u = 0
        ' GB is the largest unit, so 2 TiB shows as "2048.0 GB".
        Do While size >= 1024 AndAlso u < units.Length - 1
            size /= 1024
            u += 1
        Loop
        ' The invariant culture always gives a dot as the decimal mark, whatever the user's
        ' locale.
        Return size.ToString("0.0", Globalization.CultureInfo.InvariantCulture) & " " & units(u)
    End Function

    Public Function ClientGetDirectoryXML(localDir As String) As String
        Try
            Dim doc As New Xml.XmlDocument()
            ' Builds <dir> with one <dr> per subfolder, then one <fl sz="bytes"> per file. Each
            ' group is sorted by name without regard to case, and each element holds only the last
            ' path segment.
            Dim root = doc.AppendChild(doc.CreateElement("dir"))
            Dim dirs = IO.Directory.GetDirectories(localDir)
            Dim files = IO.Directory.GetFiles(localDir)
            Array.Sort(dirs, StringComparer.OrdinalIgnoreCase)
            Array.Sort(files, StringComparer.OrdinalIgnoreCase)
            For Each d In dirs
                root.AppendChild(doc.CreateElement("dr")).InnerText = FileNameOf(d)
            Next
            For Each f In files
                Dim fl = doc.CreateElement("fl")
                fl.SetAttribute("sz", New IO.FileInfo(f).Length.ToString())
                fl.InnerText = FileNameOf(f)
                root.AppendChild(fl)
            Next
            Return doc.OuterXml
        Catch ex As Exception
            LogDebug("Cannot list " & localDir & ": " & ex.Message)
            ' Any failure, such as a missing or unreadable folder, yields an empty string, so
            ' callers cannot tell it apart from a successful empty answer.
            Return ""
        End Try
    End Function

    Public Function GetFilesRecursive(dir As String) As List(Of String)
        Return IO.Directory.GetFiles(dir, "*", IO.SearchOption.AllDirectories).ToList()
    End Function

    Public Function ClientGetRemoteDirList(dir As String) As String
        Try
            Using c = Request("LIST", dir)
                Dim s = c.GetStream()
                ' The "OK length" reply sizes the buffer. A length of 0 gives an empty array and
                ' an empty result. A length above Integer.MaxValue makes CInt throw, and the
                ' method then returns "".
                Dim data(CInt(ReadStatus(s)) - 1) As Byte
                Dim got = 0
                ' Reads may return fewer bytes than asked, so the loop keeps reading until the
                ' announced length has arrived, and an early close throws.
                Do While got < data.Length
                    Dim r = s.Read(data, got, data.Length - got)
                    If r <= 0 Then Throw New IO.EndOfStreamException()
                    got += r
                Loop
                Return Text.Encoding.UTF8.GetString(data)
            End Using
        Catch ex As Exception
            LogDebug("Remote list failed for " & dir & ": " & ex.Message)
            Return ""
        End Try
    End Function

    Public Sub ClientSendFilesToGarvalinServer(list As List(Of String()))
        For i = 0 To list.Count - 1
            If cancelRunningProcess Then Exit For
            Dim localPath = list(i)(0)
            ' Each entry holds the local file at index 0 and the remote target folder at index 1.
            ' The file keeps its local name on the remote side.
            Dim remotePath = AddSlash(list(i)(1)) & FileNameOf(localPath)
            fileCountText = (i + 1) & "/" & list.Count
            fileTransferName = FileNameOf(localPath)
            Try
                Using f = IO.File.OpenRead(localPath)
                    Using c = Request("PUT", remotePath, f.Length.ToString())
                        Dim s = c.GetStream()
                        ' The first status is the server's go-ahead after the PUT header. Only
                        ' after it are the file bytes sent.
                        ReadStatus(s)
                        If CopyWithProgress(f, s, f.Length) Then
                            ' The final OK is awaited only when every byte was sent. After a
                            ' cancel the connection is simply closed by Using.
                            ReadStatus(s)
                            LogDebug("Uploaded " & localPath & " to " & remotePath)
                        End If
                    End Using
                End Using
            Catch ex As Exception
                ' A failed file is logged and the loop moves on to the next entry, so one bad file
                ' does not stop the batch.
                LogDebug("Upload failed for " & localPath & ": " & ex.Message)
            End Try
        Next
        FinishTransfer()
    End Sub

    Public Sub ClientGetFilesFromServer(list As List(Of String()))
        For i = 0 To list.Count - 1
            If cancelRunningProcess Then Exit For
            Dim remotePath = list(i)(0)
            ' RemoveSlash first, so a folder path such as "/data/logs/" still yields the name
            ' "logs".
            Dim name = FileNameOf(RemoveSlash(remotePath))
            Dim isFolder = list(i)(3) = "FOLDER"
            Dim localPath = AddSlash(list(i)(1)) & name
            ' A folder arrives as a zip written to a temporary file and is unpacked afterwards. A
            ' file is written straight to its final local path.
            Dim target = If(isFolder, IO.Path.GetTempFileName(), localPath)
            ' GetTempFileName has already created the temporary file, so for a folder there is
            ' something to delete even if the request fails.
            Dim created = isFolder
            Dim complete = False
            fileCountText = (i + 1) & "/" & list.Count
            fileTransferName = name
            Try
                Using c = Request(If(isFolder, "GETZIP", "GET"), remotePath)
                    Dim s = c.GetStream()
                    Dim length = ReadStatus(s)
                    Using f = IO.File.Create(target)
                        ' For a plain file, "created" turns True only once File.Create has
                        ' succeeded. An existing local file is therefore never deleted when the
                        ' request fails before that point.
                        created = True
                        complete = CopyWithProgress(s, f, length)
                    End Using
                End Using
                If complete AndAlso isFolder Then Unzip(target, localPath)
                If complete Then LogDebug("Downloaded " & remotePath & " to " & localPath)
            Catch ex As Exception
                ' Any failure, including one in Unzip, marks the entry incomplete so that the
                ' cleanup below runs.
                complete = False
                LogDebug("Download failed for " & remotePath & ": " & ex.Message)
            End Try
            ' The temporary zip is always removed. A plain file is removed only when incomplete
            ' (cancelled or failed), so no partial file is left behind. Errors while deleting are
            ' ignored.
            If created AndAlso (isFolder OrElse Not complete) Then
                Try
                    IO.File.Delete(target)
                Catch ex As Exception
                End Try
            End If
        Next
        FinishTransfer()
    End Sub

    Public Function ClientDelRemoteFile(path As String) As Boolean
        Return SimpleCommand("DEL", path)
    End Function

    Public Function ClientDelRemoteDir(path As String) As Boolean
        Return SimpleCommand("RMDIR", path)
    End Function

    Public Function ClientMakeDirOnGarvalinServer(path As String) As Boolean
        Return SimpleCommand("MKDIR", path)
    End Function

    Private Function FileNameOf(path As String) As String
        Return path.Substring(path.LastIndexOfAny({"\"c, "/"c}) + 1)
    End Function

    ''' <summary>
    ''' Returns True only when the server's status line starts with "OK". Connection errors and
    ''' "ERR" replies are logged and return False.
    ''' </summary>
    Private Function SimpleCommand(command As String, path As String) As Boolean
        Try
            Using c = Request(command, path)
                ReadStatus(c.GetStream())
            End Using
            Return True
        Catch ex As Exception
            LogDebug(command & " failed for " & path & ": " & ex.Message)
            Return False
        End Try
    End Function

    Private Function Request(ParamArray parts() As String) As Net.Sockets.TcpClient
        ' Each call opens a new connection. The caller owns the returned client and disposes it,
        ' which ends the operation.
        Dim c As New Net.Sockets.TcpClient(SSHServer, defaultFTPort)
        ' Header layout: command, password, then each argument, separated by tabs and ended by a
        ' line feed, e.g. "GET<TAB>pw<TAB>/tmp/a.txt\n".
        Dim header = parts(0) & vbTab & password
        For i = 1 To parts.Length - 1
            header &= vbTab & parts(i)
        Next
        Dim b = Text.Encoding.UTF8.GetBytes(header & vbLf)
        c.GetStream().Write(b, 0, b.Length)
        Return c
    End Function

    ' Reads one status line. "OK [length]" returns the length (0 if none), anything else throws.
    Private Function ReadStatus(s As IO.Stream) As Long
        ' The line is read one byte at a time so that no payload bytes after the line feed are
        ' taken from the stream. CopyWithProgress then starts exactly at the payload.
        Dim line As New IO.MemoryStream()
        Do
            Dim b = s.ReadByte()
            ' End of stream also ends the line, so a connection closed without a reply gives an
            ' empty line and the throw below.
            If b = -1 OrElse b = 10 Then Exit Do
            line.WriteByte(CByte(b))
        Loop
        Dim reply = Text.Encoding.UTF8.GetString(line.ToArray())
        If Not reply.StartsWith("OK") Then Throw New Exception("Server answered: " & reply)
        ' "OK 1234" gives 1234 and "OK" gives 0. Trim also drops a trailing carriage return.
        ' Non-numeric text makes CLng throw.
        Dim rest = reply.Substring(2).Trim()
        Return If(rest = "", 0, CLng(rest))
    End Function

    ' Returns False when cancelled before all bytes were copied.
    Private Function CopyWithProgress(src As IO.Stream, dst As IO.Stream, length As Long) As Boolean
        Dim buf(ChunkSize - 1) As Byte
        Dim done As Long = 0
        Dim sw = Stopwatch.StartNew()
        fileTransferProgress = 0
        fileTransferRate = 0
        Do While done < length
            If cancelRunningProcess Then
                LogDebug("Transfer cancelled: " & fileTransferName)
                Return False
            End If
            ' Never asks for more than the bytes still due, so the copy stops exactly at the
            ' announced length and never reads into whatever follows.
            Dim r = src.Read(buf, 0, CInt(Math.Min(buf.Length, length - done)))
            If r <= 0 Then Throw New IO.EndOfStreamException("Connection closed early")
            dst.Write(buf, 0, r)
            done += r
            ' Integer percentage, e.g. 3000 of 8000 bytes gives 37.
            fileTransferProgress = CInt(done * 100 \ length)
            ' The rate is in megabits per second: bytes × 8 / 1000 per elapsed millisecond. For
            ' example, 1,000,000 bytes in 800 ms gives 10.
            If sw.ElapsedMilliseconds > 0 Then fileTransferRate = Math.Round(done * 8 / 1000 / sw.ElapsedMilliseconds, 2)
        Loop
        fileTransferProgress = 100
        Return True
    End Function

    ' Unpacks the zip of a remote folder so that destDir\... holds its contents.
    Private Sub Unzip(zipPath As String, destDir As String)
        IO.Directory.CreateDirectory(destDir)
        Using z = IO.Compression.ZipFile.OpenRead(zipPath)
            For Each entry In z.Entries
                ' Zip names use "/", which is turned into "\" below destDir. Entries ending in a
                ' separator are folder entries and only create that folder.
                Dim target = destDir & "\" & entry.FullName.Replace("/", "\")
                If target.EndsWith("\") Then
                    IO.Directory.CreateDirectory(target)
                Else
                    IO.Directory.CreateDirectory(GetParentPath(target))
                    ' The parent folder is created first because entries may come without their
                    ' folder entries. Existing files are overwritten.
                    IO.Compression.ZipFileExtensions.ExtractToFile(entry, target, True)
                End If
            Next
        End Using
    End Sub

    Private Sub FinishTransfer()
        ' After a cancel the progress value is left where the transfer stopped rather than jumping
        ' to 100.
        If Not cancelRunningProcess Then fileTransferProgress = 100
        fileTransferName = ""
    End Sub
End Class
