' Stands in for the remote PC's file-transfer server. It serves the folder ROOT as a Windows-like PC
' with one drive "R:\" over the protocol described in src/FileTransfer.vb: one request per TCP
' connection, "COMMAND<TAB>password<TAB>path[<TAB>length]\n", answered by "OK [length]\n" plus
' payload or "ERR message\n".
Module FileServerStandIn

    Private root As String

    Public Sub Run(args() As String)
        Dim port = CInt(GetArg(args, "-port", "5951"))
        root = Path.GetFullPath(GetArg(args, "-root", Path.Combine(StateDir(), "ftroot")))
        Directory.CreateDirectory(root)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Log("ftserver", "listening on 127.0.0.1:" & port & ", root " & root)
        ServeEachClient(listener, AddressOf Serve)
    End Sub

    Private Sub Serve(c As TcpClient)
        Using c
            Dim s = c.GetStream()
            Dim parts = ReadLine(s).Split(ControlChars.Tab)
            Dim result As String
            Try
                result = Handle(parts, s)
            Catch ex As Exception
                result = "ERR " & ex.Message.Replace(vbLf, " ")
                Try
                    Reply(s, result)
                Catch
                End Try
            End Try
            Log("ftserver", String.Join(" ", parts.Where(Function(p, i) i <> 1)) &
                " (password " & If(parts.Length > 1 AndAlso parts(1) <> "", "present", "absent") & ") -> " & result)
        End Using
    End Sub

    Private Function Handle(parts() As String, s As NetworkStream) As String
        Dim cmd = parts(0).ToUpperInvariant()
        If parts.Length < 3 Then Throw New Exception("bad request")
        If cmd = "LIST" AndAlso parts(2) = "/" Then Return SendBytes(s, Encoding.UTF8.GetBytes("<drv>R:\</drv>"))
        Dim p = LocalPath(parts(2))
        Select Case cmd
            Case "LIST"
                Return SendBytes(s, Encoding.UTF8.GetBytes(DirXml(p)))
            Case "GET"
                Using f = File.OpenRead(p)
                    Return SendStream(s, f)
                End Using
            Case "GETZIP"
                Dim zip = Path.GetTempFileName()
                File.Delete(zip)
                Try
                    IO.Compression.ZipFile.CreateFromDirectory(p, zip)
                    Using f = File.OpenRead(zip)
                        Return SendStream(s, f)
                    End Using
                Finally
                    File.Delete(zip)
                End Try
            Case "PUT"
                Dim length = CLng(parts(3))
                Directory.CreateDirectory(Path.GetDirectoryName(p))
                Dim complete As Boolean
                Using f = File.Create(p)
                    Reply(s, "OK")
                    complete = ReceiveInto(s, f, length)
                End Using
                If Not complete Then
                    File.Delete(p)
                    Return "ERR connection closed before all bytes arrived, partial file removed"
                End If
            Case "DEL"
                If Not File.Exists(p) Then Throw New FileNotFoundException("no such file")
                File.Delete(p)
            Case "RMDIR"
                If p = root Then Throw New Exception("cannot remove the drive")
                Directory.Delete(p, True)
            Case "MKDIR"
                Directory.CreateDirectory(p)
            Case Else
                Throw New Exception("unknown command")
        End Select
        Reply(s, "OK")
        Return "OK"
    End Function

    ' "R:\a\b.txt" or "R:/a/b.txt" -> ROOT/a/b.txt
    Private Function LocalPath(remote As String) As String
        If Not remote.StartsWith("R:", StringComparison.OrdinalIgnoreCase) Then Throw New Exception("no such drive")
        Dim segs = remote.Substring(2).Split({"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
        ' On Windows, a path such as R:\a\..\b resolves to R:\b, but here any ".." segment is
        ' refused outright, and R: is the only drive.
        If segs.Contains("..") Then Throw New Exception("path leaves the drive")
        Return Path.Combine(root, String.Join(Path.DirectorySeparatorChar, segs))
    End Function

    Private Function DirXml(dir As String) As String
        Dim sb As New StringBuilder("<dir>")
        For Each d In Directory.GetDirectories(dir).OrderBy(Function(x) x, StringComparer.OrdinalIgnoreCase)
            sb.Append("<dr>" & Security.SecurityElement.Escape(Path.GetFileName(d)) & "</dr>")
        Next
        For Each f In Directory.GetFiles(dir).OrderBy(Function(x) x, StringComparer.OrdinalIgnoreCase)
            sb.Append("<fl sz=""" & New FileInfo(f).Length & """>" & Security.SecurityElement.Escape(Path.GetFileName(f)) & "</fl>")
        Next
        Return sb.Append("</dir>").ToString()
    End Function

    Private Function ReadLine(s As Stream) As String
        Dim line As New MemoryStream()
        Do
            Dim b = s.ReadByte()
            If b = -1 OrElse b = 10 Then Exit Do
            line.WriteByte(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(line.ToArray())
    End Function

    Private Sub Reply(s As Stream, line As String)
        Dim b = Encoding.UTF8.GetBytes(line & vbLf)
        s.Write(b, 0, b.Length)
    End Sub

    Private Function SendBytes(s As Stream, data() As Byte) As String
        Reply(s, "OK " & data.Length)
        s.Write(data, 0, data.Length)
        Return "OK " & data.Length
    End Function

    Private Function SendStream(s As Stream, f As Stream) As String
        Reply(s, "OK " & f.Length)
        f.CopyTo(s, 65536)
        Return "OK " & f.Length
    End Function

    Private Function ReceiveInto(s As Stream, f As Stream, length As Long) As Boolean
        Dim buf(65535) As Byte
        Dim done As Long = 0
        Do While done < length
            Dim r As Integer
            Try
                r = s.Read(buf, 0, CInt(Math.Min(buf.Length, length - done)))
            Catch ex As IOException
                Return False
            End Try
            If r <= 0 Then Return False
            f.Write(buf, 0, r)
            done += r
        Loop
        Return True
    End Function

End Module
