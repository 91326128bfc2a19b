' Stands in for the VNC server the host starts (vnchost) and for the VNC viewer (vncviewer).
Module VncHostStandIn

    Private Password As String

    Sub Run(args() As String)
        Dim port = CInt(GetArg(args, "-rfbport", "5900"))
        Password = GetArg(args, "-passwd", "")
        ' The three input and transfer options are only logged here and are never applied.
        Log("vnchost", "started port=" & port & " filetransfer=" & GetArg(args, "-filetransfer", "") & " remoteinput=" & GetArg(args, "-remoteinput", "") &
            " localinput=" & GetArg(args, "-localinput", "") & " passwd=" & Password)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As Exception
            Log("vnchost", "cannot listen on port " & port & ": " & ex.Message)
            Environment.Exit(1)
        End Try
        ServeEachClient(listener, AddressOf Serve)
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                Dim s = client.GetStream()
                Dim r As New StreamReader(s, Encoding.ASCII)
                Dim w As New StreamWriter(s, Encoding.ASCII) With {.NewLine = vbLf, .AutoFlush = True}
                w.WriteLine("RFB 003.008")
                r.ReadLine()
                ' Unlike RFB 3.8, which negotiates security types and checks a DES challenge
                ' response, this reads the password as a plain text line, answers OK or FAIL and
                ' sends no screen data.
                If r.ReadLine() = Password Then
                    w.WriteLine("OK")
                    Log("vnchost", "viewer authenticated")
                Else
                    w.WriteLine("FAIL")
                    Log("vnchost", "viewer refused")
                End If
                Do While r.ReadLine() IsNot Nothing
                Loop
            End Using
        Catch
        End Try
    End Sub

End Module

Module VncViewerStandIn

    Sub Run(args() As String)
        Dim host = GetArg(args, "-host", "127.0.0.1")
        Dim port = GetArg(args, "-port", "5900")
        Try
            Using client As New TcpClient(host, CInt(port))
                Dim s = client.GetStream()
                Dim r As New StreamReader(s, Encoding.ASCII)
                Dim w As New StreamWriter(s, Encoding.ASCII) With {.NewLine = vbLf, .AutoFlush = True}
                Dim greeting = r.ReadLine()
                w.WriteLine("RFB 003.008")
                w.WriteLine(GetArg(args, "-passwd", ""))
                Dim answer = r.ReadLine()
                Report("connected " & host & ":" & port & " greeting=" & greeting & " auth=" & answer)
                Do While r.ReadLine() IsNot Nothing
                Loop
            End Using
        Catch ex As Exception
            Report("failed " & host & ":" & port & " " & ex.Message)
            Environment.Exit(1)
        End Try
    End Sub

    Private Sub Report(line As String)
        Log("vncviewer", line)
        Console.WriteLine(line)
    End Sub

End Module
