' Entry point of the stand-ins for the outside programs TordeNo talks to; args(0) picks the role.
Module Program

    Private ReadOnly LogLock As New Object

    Sub Main(args() As String)
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: TordeNoStubs.exe web|vnchost|vncviewer|ftserver|p2phost|recorder [args]")
            Environment.Exit(2)
        End If
        Dim rest = args.Skip(1).ToArray()
        Select Case args(0).ToLowerInvariant()
            Case "web" : WebStandIn.Run(rest)
            Case "vnchost" : VncHostStandIn.Run(rest)
            Case "vncviewer" : VncViewerStandIn.Run(rest)
            Case "ftserver" : FileServerStandIn.Run(rest)
            Case "p2phost" : RecordStart("p2phost", rest)
            Case "recorder" : RecordStart("recorder", rest)
            Case Else
                Console.Error.WriteLine("unknown role " & args(0))
                Environment.Exit(2)
        End Select
    End Sub

    Public Function StateDir() As String
        Dim d = Environment.GetEnvironmentVariable("TORDENO_STATE")
        If String.IsNullOrEmpty(d) Then d = "/tmp/tordeno-state"
        Directory.CreateDirectory(d)
        Return d
    End Function

    Public Sub Log(name As String, line As String)
        Dim b = Encoding.UTF8.GetBytes(Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & line & vbLf)
        SyncLock LogLock
            ' Mono does not open for append atomically, so lock the file against other stand-in processes.
            Using fs As New FileStream(Path.Combine(StateDir(), name & ".log"), FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
                Do
                    Try
                        fs.Lock(0, 1)
                        Exit Do
                    Catch ex As IOException
                        Thread.Sleep(5)
                    End Try
                Loop
                fs.Seek(0, SeekOrigin.End)
                fs.Write(b, 0, b.Length)
            End Using
        End SyncLock
    End Sub

    Public Function GetArg(args() As String, name As String, def As String) As String
        For i = 0 To args.Length - 2
            If String.Equals(args(i), name, StringComparison.OrdinalIgnoreCase) Then Return args(i + 1)
        Next
        Return def
    End Function

    ''' <summary>
    ''' Accepts clients forever, each served on a thread of its own.
    ''' </summary>
    Public Sub ServeEachClient(listener As TcpListener, serve As Action(Of TcpClient))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ''' <summary>
    ''' The p2phost and recorder roles only log their arguments and then block forever, doing none
    ''' of the work of the programs they stand in for.
    ''' </summary>
    Sub RecordStart(role As String, args() As String)
        Log(role, "started: " & String.Join(" ", args))
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
