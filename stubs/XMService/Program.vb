' Stand-in for the online radio service and the program's support site, which cannot be reached
' here. A small HTTP server on 127.0.0.1 (port from the command line, default 8642) that the
' program reaches unchanged through http_proxy: each request line carries the full URL, so it
' answers by host and path. Every answer is computed from the data files in Data\ beside it:
' accounts, the channel line-up, each channel's songs, the week's schedule and the latest version.
Imports System.Drawing
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Web

''' <summary>
''' Serves HTTP on the loopback address: Main accepts connections forever and hands each one to
''' Serve on a pool thread. Serve reads the request line, the headers and a body of Content-Length
''' characters. When the target is a bare path and a Host header is present, Serve builds a full URL
''' from it, then writes one reply and closes the connection. Answer picks the reply by host and
''' path, reading the Data files again on each request that needs them, and turns any exception into
''' a 500 reply that carries its message. Requests run at once, so dictSessions (used by Login,
''' end_session and PlayMedia) and dictTrackers are locked whenever they are used.
''' </summary>
Module Program

    Private intPort As Integer = 8642
    Private ReadOnly strData As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
    Private ReadOnly dictSessions As New Dictionary(Of String, String)
    Private ReadOnly dictTrackers As New Dictionary(Of String, Byte())
    Private ReadOnly objRandom As New Random

    Sub Main(ByVal args() As String)
        If args.Length > 0 Then intPort = CInt(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, intPort)
        listener.Start()
        Console.WriteLine("XMService listening on 127.0.0.1:" & intPort)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    ' The lines of a data file, comments and blank lines left out, each split at "|".
    Private Function Records(ByVal strFile As String) As List(Of String())
        Return File.ReadAllLines(Path.Combine(strData, strFile)) _
            .Where(Function(l) l.Trim <> "" AndAlso Not l.StartsWith("#")) _
            .Select(Function(l) l.Split("|"c)).ToList()
    End Function

    Private Class Reply
        Public Status As String = "200 OK"
        Public ContentType As String = "text/html"
        Public Body As Byte() = {}
        Public Cookies As New List(Of String)
        Public Sub New(Optional ByVal strBody As String = "")
            Body = Encoding.UTF8.GetBytes(strBody)
        End Sub
    End Class

    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim strRequest As String = reader.ReadLine()
            If strRequest Is Nothing Then Exit Sub
            Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim strLine As String = reader.ReadLine()
            Do While Not String.IsNullOrEmpty(strLine)
                Dim intColon As Integer = strLine.IndexOf(":"c)
                If intColon > 0 Then headers(strLine.Substring(0, intColon).Trim) = strLine.Substring(intColon + 1).Trim
                strLine = reader.ReadLine()
            Loop
            Dim body(If(headers.ContainsKey("Content-Length"), CInt(headers("Content-Length")), 0) - 1) As Char
            reader.ReadBlock(body, 0, body.Length)
            Dim strTarget As String = strRequest.Split(" "c)(1)
            If strTarget.StartsWith("/") AndAlso headers.ContainsKey("Host") Then strTarget = "http://" & headers("Host") & strTarget
            Dim objReply As Reply
            Try
                objReply = Answer(New Uri(strTarget), If(headers.ContainsKey("Cookie"), headers("Cookie"), ""), New String(body))
            Catch ex As Exception
                objReply = New Reply(ex.Message) With {.Status = "500 Internal Server Error"}
            End Try
            Console.WriteLine(strRequest & " -> " & objReply.Status)
            Dim head As New StringBuilder("HTTP/1.1 " & objReply.Status & vbCrLf)
            head.Append("Content-Type: " & objReply.ContentType & vbCrLf)
            head.Append("Content-Length: " & objReply.Body.Length & vbCrLf)
            For Each strCookie As String In objReply.Cookies
                head.Append("Set-Cookie: " & strCookie & vbCrLf)
            Next
            head.Append("Connection: close" & vbCrLf & vbCrLf)
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(head.ToString())
            stream.Write(bytes, 0, bytes.Length)
            stream.Write(objReply.Body, 0, objReply.Body.Length)
        End Using
    End Sub

    Private Function Answer(ByVal uri As Uri, ByVal strCookies As String, ByVal strBody As String) As Reply
        Dim query = HttpUtility.ParseQueryString(uri.Query)
        Select Case (uri.Host & uri.AbsolutePath).ToLower
            Case "xmro.xmradio.com/xstream/login_servlet.jsp"
                Dim form = HttpUtility.ParseQueryString(If(strBody <> "", strBody, uri.Query))
                Return Login(form("user_id"), form("pword"))
            Case "xmro.xmradio.com/xstream/end_session.jsp"
                SyncLock dictSessions
                    dictSessions.Remove(SessionOf(strCookies))
                End SyncLock
                Return New Reply("<html>session ended</html>")
            Case "player.xmradio.com/player/2ft/channel_data.jsp"
                Return New Reply(ChannelData())
            Case "player.xmradio.com/paddata/pad_data_servlet.jsp"
                Return New Reply(NowPlaying(DateTime.UtcNow))
            Case "player.xmradio.com/player/2ft/playmedia.jsp"
                Return PlayMedia(query("ch"), query("speed"), SessionOf(strCookies))
            Case "www.xmradio.com/onxm/this-week-on-xm.xmc"
                Return New Reply(Schedule(Date.ParseExact(query("day"), "MMddyyyy", System.Globalization.CultureInfo.InvariantCulture)))
            Case "www.support-site.example/xmodulesite/support/xmro_channel_emails.txt", _
                 "www.support-site.example/xmodulesite/support/xmro_channel_emails_christmas.txt"
                Return New Reply(String.Join("|", Records("channels.txt").Select(Function(c) c(1) & "-" & c(4)))) With {.ContentType = "text/plain"}
            Case "www.support-site.example/xmodulesite/support/quanofen_updates.asp"
                Return New Reply(Updates())
            Case "www.support-site.example/xmodulesite/support/generate_xmsb_tracker.asp"
                SyncLock dictTrackers
                    dictTrackers(query("user")) = TrackerImage(query("msg"))
                End SyncLock
                Return New Reply("<html>tracker updated</html>")
        End Select
        If uri.Host = "www.tracker-host.example" AndAlso uri.AbsolutePath.StartsWith("/XModuleSite/tracker/") AndAlso uri.AbsolutePath.EndsWith("_tracker.jpg") Then
            Dim strUser As String = uri.AbsolutePath.Substring(21, uri.AbsolutePath.Length - 33)
            SyncLock dictTrackers
                If dictTrackers.ContainsKey(strUser) Then Return New Reply() With {.ContentType = "image/jpeg", .Body = dictTrackers(strUser)}
            End SyncLock
        End If
        Return New Reply("<html>not found</html>") With {.Status = "404 Not Found"}
    End Function

    ' Two session cookies for the whole service when user_id and pword (posted, or in the address)
    ' match an account; otherwise a page without cookies, which the program takes as a refused login.
    Private Function Login(ByVal strUser As String, ByVal strPassword As String) As Reply
        If Not Records("accounts.txt").Any(Function(a) a(0).Equals(strUser, StringComparison.OrdinalIgnoreCase) AndAlso a(1) = strPassword) Then
            Return New Reply("<html>The login e-mail or password is not valid.</html>")
        End If
        Dim strSession As String = objRandom.Next().ToString("x8") & objRandom.Next().ToString("x8")
        SyncLock dictSessions
            dictSessions(strSession) = strUser
        End SyncLock
        Dim objReply As New Reply("<html>logged in</html>")
        objReply.Cookies.Add("JSESSIONID=" & strSession & "; Path=/; Domain=.xmradio.com")
        objReply.Cookies.Add("XMRO_USER=" & HttpUtility.UrlEncode(strUser) & "; Path=/; Domain=.xmradio.com")
        Return objReply
    End Function

    Private Function SessionOf(ByVal strCookies As String) As String
        For Each strCookie As String In strCookies.Split(";"c)
            If strCookie.Trim.StartsWith("JSESSIONID=") Then Return strCookie.Trim.Substring(11)
        Next
        Return ""
    End Function

    Private Function Text(ByVal str As String) As String
        Return str.Replace("&", "&amp;")
    End Function

    ' {nhood: "CATEGORY", channels: [{num: N, name: "…", desc: "…"}, …]}, one a category.
    Private Function ChannelData() As String
        Dim categories As New List(Of String)
        For Each group In Records("channels.txt").GroupBy(Function(c) c(0))
            categories.Add(" {nhood: """ & Text(group.Key.ToUpper) & """, channels: [" & vbLf & String.Join("," & vbLf, _
                group.Select(Function(c) "   {num: " & c(1) & ", name: """ & Text(c(2)) & """, desc: """ & Text(c(3)) & """}")) & "]}")
        Next
        Return "{channels: [" & vbLf & String.Join("," & vbLf, categories) & vbLf & "]}"
    End Function

    ' What each channel plays at that moment: it moves through its own songs, three minutes each.
    Private Function NowPlaying(ByVal dtNow As Date) As String
        Dim songs As List(Of String()) = Records("songs.txt")
        Dim lngSlot As Long = CLng(Math.Floor((dtNow - New Date(2000, 1, 1)).TotalMinutes / 3))
        Dim playing As New List(Of String)
        For Each channel As String() In Records("channels.txt")
            Dim own As List(Of String()) = songs.Where(Function(s) s(0) = channel(1)).ToList()
            Dim song As String() = If(own.Count > 0, own(CInt((lngSlot + CInt(channel(1))) Mod own.Count)), {channel(1), "XM Satellite Radio", channel(2), ""})
            playing.Add("{num: " & channel(1) & ", artist: """ & Text(song(1)) & """, song: """ & Text(song(2)) & """, album: """ & Text(song(3)) & """}")
        Next
        Return "{channels: [" & vbLf & String.Join("," & vbLf, playing) & vbLf & "]}"
    End Function

    ' The address of the channel's stream at that speed, for a logged-in session.
    Private Function PlayMedia(ByVal strChannel As String, ByVal strSpeed As String, ByVal strSession As String) As Reply
        SyncLock dictSessions
            If Not dictSessions.ContainsKey(strSession) Then Return New Reply("<html>Please log in to listen.</html>")
        End SyncLock
        If Not Records("channels.txt").Any(Function(c) c(1) = strChannel) Then Return New Reply("<html>No such channel.</html>")
        Return New Reply("<html><body>" & vbLf & "<OBJECT ID=""MediaPlayer"">" & vbLf & _
                         "<PARAM NAME=""FileName"" VALUE=""http://127.0.0.1:" & intPort & "/stream/ch" & strChannel & "-" & strSpeed & ".asx"">" & vbLf & _
                         "</OBJECT></body></html>")
    End Function

    ' That weekday's highlights.
    Private Function Schedule(ByVal dtDay As Date) As String
        Dim page As New StringBuilder("<html><body><h1>This week on XM</h1>" & vbLf)
        For Each item As String() In Records("schedule.txt").Where(Function(s) s(0) = dtDay.DayOfWeek.ToString())
            page.Append("<div class=""highlights_time"">" & item(1) & "<br /><a href="""">" & Text(item(2)) & "</a> on <a href="""">XM" & item(3) & _
                        "</a><br /><strong>" & Text(item(4)) & "</strong><br />" & Text(item(5)) & "</div>" & vbLf)
        Next
        Return page.Append("</body></html>").ToString()
    End Function

    ' The latest version in bracket tags, the repairs and enhancements numbered from 1.
    Private Function Updates() As String
        Dim page As New StringBuilder
        Dim counts As New Dictionary(Of String, Integer)
        For Each item As String() In Records("updates.txt")
            Dim strTag As String = item(0)
            If strTag = "REPAIRS" OrElse strTag = "ENHANCEMENTS" Then
                counts(strTag) = If(counts.ContainsKey(strTag), counts(strTag), 0) + 1
                strTag &= "_" & counts(strTag)
            End If
            page.Append("[" & strTag & "]" & item(1) & "[/" & strTag & "]" & vbLf)
        Next
        Return page.ToString()
    End Function

    ' The tracker: the message drawn into a JPEG.
    Private Function TrackerImage(ByVal strMsg As String) As Byte()
        Using bmp As New Bitmap(400, 40), g As Graphics = Graphics.FromImage(bmp), font As New Font(FontFamily.GenericSansSerif, 10), ms As New MemoryStream
            g.Clear(Color.FromArgb(40, 40, 48))
            g.DrawString(strMsg, font, Brushes.White, 6, 11)
            bmp.Save(ms, Imaging.ImageFormat.Jpeg)
            Return ms.ToArray()
        End Using
    End Function

End Module
