' Stands in for the product's web service (meeting ports, settings, login, PC list, uploads).

Module WebStandIn

    Private DataDir As String
    Private ReadOnly Meetings As New Dictionary(Of Integer, String)
    Private ReadOnly Sessions As New Dictionary(Of String, String)

    Sub Run(args() As String)
        Dim port = CInt(GetArg(args, "-port", "8470"))
        DataDir = GetArg(args, "-data", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "data"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Log("web", "listening on 127.0.0.1:" & port & " data=" & Path.GetFullPath(DataDir))
        Do
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Log("web", "error " & ex.Message)
                Try
                    ctx.Response.StatusCode = 500
                    ctx.Response.Close()
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Log("web", req.HttpMethod & " " & req.RawUrl)
        Dim qi = req.RawUrl.IndexOf("?"c)
        Dim q = HttpUtility.ParseQueryString(If(qi < 0, "", req.RawUrl.Substring(qi + 1)))
        Dim ini = ReadIni()
        Select Case req.Url.AbsolutePath.ToLowerInvariant()
            Case "/pm/getport.php" : Reply(ctx, GetPort(q, ini))
            Case "/pm/register.php" : Reply(ctx, Register(q))
            Case "/pm/stop.php" : Reply(ctx, StopMeeting(q))
            Case "/pm/find.php" : Reply(ctx, Find(q))
            Case "/pm/ok.php"
                Log("web", "keepalive")
                Reply(ctx, "OK")
            Case "/live/settings.php" : Reply(ctx, Setting(q, ini))
            Case "/live/login/index.php/home/verifylogin" : Reply(ctx, Login(ReadForm(req), ini))
            Case "/live/gauth.html" : Reply(ctx, GAuth(ReadForm(req), ini))
            Case "/live/pclist.php" : Reply(ctx, PcList(q))
            Case "/upload.php" : Reply(ctx, Upload(req, q))
            Case Else
                ctx.Response.StatusCode = 404
                Reply(ctx, "not found")
        End Select
    End Sub

    Private Sub Reply(ctx As HttpListenerContext, text As String)
        Dim b = Encoding.UTF8.GetBytes(text)
        ctx.Response.ContentType = "text/plain; charset=utf-8"
        ctx.Response.ContentLength64 = b.Length
        ctx.Response.OutputStream.Write(b, 0, b.Length)
        ctx.Response.Close()
    End Sub

    Private Function ReadIni() As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each line In File.ReadAllLines(Path.Combine(DataDir, "web.ini"))
            Dim t = line.Trim()
            Dim i = t.IndexOf("="c)
            If t.StartsWith("#") OrElse i < 1 Then Continue For
            d(t.Substring(0, i).Trim()) = t.Substring(i + 1).Trim()
        Next
        Return d
    End Function

    Private Function ReadForm(req As HttpListenerRequest) As NameValueCollection
        Using r As New StreamReader(req.InputStream, Encoding.UTF8)
            Return HttpUtility.ParseQueryString(r.ReadToEnd())
        End Using
    End Function

    Private Function GetPort(q As NameValueCollection, ini As Dictionary(Of String, String)) As String
        Dim minVer = CInt(ini("MinVersion"))
        Dim vr = q("vr")
        If IsNumeric(vr) AndAlso CDbl(vr) < minVer Then
            Return "<r><up-req>true</up-req><up-msg>A newer version (" & minVer & ") is required. Please update.</up-msg></r>"
        End If
        Dim port = CInt(ini("PortRangeStart"))
        Do While Meetings.ContainsKey(port) OrElse Not CanBind(port)
            port += 1
        Loop
        Meetings(port) = ""
        Log("web", "allocated port " & port)
        Return "<r><up-req>false</up-req><mt-pt>" & port & "</mt-pt><mt-pt-b>" & port & "</mt-pt-b><adt>" & ini("AutoDisconnectSecs") &
            "</adt><ur-5>https://ixlevik.example/thanks.html</ur-5><pps>auto</pps></r>"
    End Function

    Private Function CanBind(port As Integer) As Boolean
        Try
            Dim l As New TcpListener(IPAddress.Loopback, port)
            l.Start()
            l.Stop()
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Function Register(q As NameValueCollection) As String
        Dim port As Integer
        If Not Integer.TryParse(q("pt"), port) OrElse Not Meetings.ContainsKey(port) Then Return "<r><ok>0</ok></r>"
        Meetings(port) = If(q("pw"), "")
        Log("web", "registered port " & port)
        Return "<r><ok>1</ok></r>"
    End Function

    Private Function StopMeeting(q As NameValueCollection) As String
        Dim port As Integer
        If Not Integer.TryParse(q("pt"), port) OrElse Not Meetings.Remove(port) Then Return "<r><ok>0</ok></r>"
        Log("web", "stopped port " & port)
        Return "<r><ok>1</ok></r>"
    End Function

    Private Function Find(q As NameValueCollection) As String
        Dim pw = q("pw")
        For Each m In Meetings
            If m.Value <> "" AndAlso m.Value = pw Then
                Log("web", "found port " & m.Key)
                Return "<r><mt-pt>" & m.Key & "</mt-pt></r>"
            End If
        Next
        Return "<r><err>No meeting with this password</err></r>"
    End Function

    Private Function Setting(q As NameValueCollection, ini As Dictionary(Of String, String)) As String
        Dim v As String = Nothing
        If ini.TryGetValue(q("name") & "." & q("ci"), v) OrElse ini.TryGetValue(If(q("name"), ""), v) Then Return v
        Return ""
    End Function

    Private Function Login(f As NameValueCollection, ini As Dictionary(Of String, String)) As String
        Dim email = If(f("email"), "")
        Dim pass = If(f("pass"), "")
        Dim ci = If(f("ci"), "")
        Dim sig = Md5Hex(LCase(ci & "-YOUR_APP_SECRET-" & email & "-" & pass))
        Dim sid = ""
        If String.Equals(email, ini("AccountEmail"), StringComparison.OrdinalIgnoreCase) AndAlso pass = ini("AccountPass") AndAlso f("reqinappau") = sig Then
            sid = NewSid(email)
            Log("web", "login ok " & email)
        Else
            Log("web", "login refused " & email)
        End If
        Return Json(New Dictionary(Of String, String) From {{"ci", ci}, {"resp", If(sid = "", "loginfail", "loginok")}, {"sid", sid}})
    End Function

    Private Function GAuth(f As NameValueCollection, ini As Dictionary(Of String, String)) As String
        Dim sid = ""
        If f("gotp") = ini("AccountOtp") Then sid = NewSid(ini("AccountEmail"))
        Log("web", If(sid = "", "gauth refused", "gauth ok"))
        Return Json(New Dictionary(Of String, String) From {{"ci", If(f("ci"), "")}, {"gauth", If(sid = "", "0", "1")}, {"sid", sid}})
    End Function

    Private Function NewSid(email As String) As String
        Dim sid = Guid.NewGuid().ToString("N")
        Sessions(sid) = email
        Return sid
    End Function

    Private Function Md5Hex(s As String) As String
        Using md5 = System.Security.Cryptography.MD5.Create()
            Return String.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(s)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    Private Function Json(d As Dictionary(Of String, String)) As String
        Return New System.Web.Script.Serialization.JavaScriptSerializer().Serialize(d)
    End Function

    Private Function PcList(q As NameValueCollection) As String
        Dim email As String = Nothing
        If Not Sessions.TryGetValue(If(q("sid"), ""), email) Then Return "<pcs><err>login</err></pcs>"
        Dim sb As New StringBuilder("<pcs>")
        For Each line In File.ReadAllLines(Path.Combine(DataDir, "pcs.csv")).Skip(1)
            Dim c = line.Split(","c)
            If c.Length < 6 OrElse Not String.Equals(c(0).Trim(), email, StringComparison.OrdinalIgnoreCase) Then Continue For
            sb.Append("<pc><nm>" & X(c(1)) & "</nm><st>" & X(c(2)) & "</st><nt>" & X(c(3)) & "</nt><vr>" & X(c(4)) & "</vr><ls>" & X(c(5)) & "</ls></pc>")
        Next
        Log("web", "pclist " & email)
        Return sb.Append("</pcs>").ToString()
    End Function

    Private Function X(s As String) As String
        Return System.Security.SecurityElement.Escape(s.Trim())
    End Function

    Private Function Upload(req As HttpListenerRequest, q As NameValueCollection) As String
        Dim ri = q("ri")
        Dim body As Byte()
        Using ms As New MemoryStream()
            req.InputStream.CopyTo(ms)
            body = ms.ToArray()
        End Using
        Dim ct = If(req.ContentType, "")
        Dim bi = ct.IndexOf("boundary=", StringComparison.OrdinalIgnoreCase)
        If String.IsNullOrEmpty(ri) OrElse bi < 0 Then Return "<r><ok>0</ok></r>"
        Dim boundary = Encoding.ASCII.GetBytes("--" & ct.Substring(bi + 9).Split(";"c)(0).Trim().Trim(""""c))
        Dim crlf2 = Encoding.ASCII.GetBytes(vbCrLf & vbCrLf)
        Dim pos = IndexOf(body, boundary, 0)
        Do While pos >= 0
            Dim hEnd = IndexOf(body, crlf2, pos)
            If hEnd < 0 Then Exit Do
            Dim headers = Encoding.UTF8.GetString(body, pos, hEnd - pos)
            Dim dataStart = hEnd + 4
            Dim nextB = IndexOf(body, Encoding.ASCII.GetBytes(vbCrLf).Concat(boundary).ToArray(), dataStart)
            If nextB < 0 Then Exit Do
            Dim fi = headers.IndexOf("filename=""", StringComparison.OrdinalIgnoreCase)
            Dim name = ""
            If fi >= 0 Then
                name = headers.Substring(fi + 10)
                name = name.Substring(0, name.IndexOf(""""c))
                name = name.Substring(name.LastIndexOfAny({"/"c, "\"c}) + 1)
            End If
            If name <> "" Then
                Dim dir = Path.Combine(StateDir(), "uploads", ri)
                Directory.CreateDirectory(dir)
                Dim target = Path.Combine(dir, name)
                Using fs = File.Create(target)
                    fs.Write(body, dataStart, nextB - dataStart)
                End Using
                Log("web", "uploaded " & target & " " & (nextB - dataStart))
                Return "<r><ok>1</ok><fl>" & X(name) & "</fl></r>"
            End If
            pos = nextB + 2
        Loop
        Return "<r><ok>0</ok></r>"
    End Function

    Private Function IndexOf(hay As Byte(), needle As Byte(), start As Integer) As Integer
        For i = start To hay.Length - needle.Length
            Dim j = 0
            Do While j < needle.Length AndAlso hay(i + j) = needle(j)
                j += 1
            Loop
            If j = needle.Length Then Return i
        Next
        Return -1
    End Function

End Module
