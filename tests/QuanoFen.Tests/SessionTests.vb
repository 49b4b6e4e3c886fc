' The jobs that talk to the radio service and the support site, through objSession and the forms
' that call it, against the stand-in that tests/run starts (reached through http_proxy).
Public Class SessionTests
    Private Const USER As String = "listener@example.com"
    Private Const PASSWORD As String = "radio123"

    ''' <summary>
    ''' Fails the test at once if the login is not accepted.
    ''' </summary>
    Private Shared Function LoggedIn() As objSession
        Dim session As New objSession
        Assert.Equal("YES", session.EstablishURIConnection(USER, PASSWORD))
        Return session
    End Function

    <Fact>
    Public Sub ALoginIsRefusedWithAWrongPasswordAndAcceptedOnRetry()
        Dim session As New objSession
        Assert.Equal("NO", session.EstablishURIConnection(USER, "wrong"))
        Assert.Equal("NO", session.EstablishURIConnection("nobody@example.com", PASSWORD))
        ' Spaces around the login ID are trimmed before it is sent, so this succeeds.
        Assert.Equal("YES", session.EstablishURIConnection(" " & USER & " ", PASSWORD))

        ' The password is posted in the request's body, not written in its address
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim strRequest As String = ""
        ' Accepts one connection and reads only the request line, then closes it, so the session
        ' gets no reply.
        Dim capture As Threading.Tasks.Task = Threading.Tasks.Task.Run(Sub()
                                                                            Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                                                                                strRequest = New StreamReader(client.GetStream()).ReadLine()
                                                                            End Using
                                                                        End Sub)
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' DefaultWebProxy is process-wide; pointing it at the listener routes the login request
        ' there.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            session.EstablishURIConnection(USER, PASSWORD)
            capture.Wait()
        Finally
            ' Restored even on failure, as every later request in the process uses it.
            Net.WebRequest.DefaultWebProxy = proxy
            listener.Stop()
        End Try
        ' Through a proxy the request line carries the full URL, so this shows the method is POST
        ' and no password appears in the address.
        Assert.StartsWith("POST http://xmro.xmradio.com/xstream/login_servlet.jsp HTTP/", strRequest)
    End Sub

    <Fact>
    Public Sub TheChannelListIsStoredAndNeitherASecondLoginNorAnUnreachableServiceChangesItsRowsOrEmailAddresses()
        FreshDatabase()
        Dim session As objSession = LoggedIn()
        session.ValidateChannels()
        Dim stored As List(Of String) = Rows("SELECT a.Channel_ID, a.Channel_Name, b.Category_Name, a.XL_Channel, a.Email_Address FROM xmodChannels a INNER JOIN xmodCategories b ON a.Category_ID = b.Category_ID ORDER BY a.Channel_ID")
        Assert.Equal({"6|The 60S|Decades|0|the60s@xm.example", "7|The 70S|Decades|0|the70s@xm.example", "8|The 80S|Decades|0|the80s@xm.example", _
                      "46|Top Tracks|Rock|0|toptracks@xm.example", "47|Fine Tuning|Rock|1|finetuning@xm.example", _
                      "70|Real Jazz|Jazz & Blues|0|realjazz@xm.example", "74|Blues & Roots|Jazz & Blues|0|bluesville@xm.example"}, stored)

        ' As if the list had been downloaded a week ago: a second login changes no channel row
        Dim db As New objDatabaseAccess
        ' Marks the emails as a week old; the second login below must still leave every row
        ' unchanged.
        db.ExecuteQuery("UPDATE xmodChannels SET Email_Last_Updated='" & Today.AddDays(-7).ToShortDateString() & "'")
        Dim before As List(Of String) = Rows("SELECT * FROM xmodChannels ORDER BY Channel_ID")
        LoggedIn().ValidateChannels()
        Assert.Equal(before, Rows("SELECT * FROM xmodChannels ORDER BY Channel_ID"))

        ' With the service unreachable nothing is parsed or stored, and the session logs in again afterwards
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Nothing listens on loopback port 1, so each request fails to connect.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            Assert.NotEqual("YES", session.EstablishURIConnection(USER, PASSWORD))
            session.ValidateChannels()
            ' With nothing received, parsing yields a single row for channel 0 filled with "Test"
            ' values.
            Assert.Equal({"0|Test Artist|Test Song|Test Album|Test Name|Test Description"}, Lines(session.ParseXMLData(session.DetermineChannelData("all"), True)))
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.Equal(before, Rows("SELECT * FROM xmodChannels ORDER BY Channel_ID"))
        ' Logs in again with the credentials kept from the earlier call, now that the proxy is
        ' restored.
        Assert.Equal("YES", session.RefreshConnection())
    End Sub

    <Fact>
    Public Sub NowPlayingIsParsedForEveryChannel()
        FreshDatabase()
        Dim session As objSession = LoggedIn()
        session.ValidateChannels()
        Dim dt As DataTable = session.ParseXMLData(session.DetermineChannelData("all"), True)
        ' One row per stored channel, in channel order.
        Assert.Equal({6, 7, 8, 46, 47, 70, 74}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("XM"))))
        Dim row7 As DataRow = dt.Select("XM = 7")(0)
        Assert.Equal("The 70S", row7("Name"))
        ' The song playing depends on the time, so any of the four for channel 7 is accepted.
        Assert.Contains(row7("Artist") & " - " & row7("Song"), {"Donna Summer - Hot Stuff", "Chic - Le Freak", "Blondie - Call Me", "Earth Wind & Fire - September"})
        ' An entity right after an unknown one is decoded too
        Assert.Equal("Kids' Stuff", New objValidations().CheckString("Kids&#9999;&#39; Stuff"))
    End Sub

    <Fact>
    Public Sub TheStreamAddressIsGivenToALoggedInSessionOnly()
        ' The stream address must use the port of the proxy named in the http_proxy environment
        ' variable.
        Dim intPort As Integer = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
        Assert.Equal("http://127.0.0.1:" & intPort & "/stream/ch46-low.asx", LoggedIn().EstablishChannelConnection(46, "low"))
        ' A session that never logged in gets "Failed".
        Assert.Equal("Failed", New objSession().EstablishChannelConnection(46, "low"))
        Dim session As objSession = LoggedIn()
        ' After CloseConnection the same session is refused as well.
        session.CloseConnection()
        Assert.Equal("Failed", session.EstablishChannelConnection(46, "low"))
    End Sub

    <Fact>
    Public Sub AnUpdateIsOffered()
        Dim dt As DataTable = New objSession().CheckForUpdates()
        Assert.Equal("1.1|12/01/2026|Presets fill the first free position;", _
                     dt.Rows(0)("Version_Number") & "|" & dt.Rows(0)("Release_Date") & "|" & dt.Rows(0)("Enhancements"))
        ' Repairs holds two entries, each ended by ";", so Split gives three pieces and the count
        ' is 3 - 1 = 2.
        Assert.Equal(2, Split(dt.Rows(0)("Repairs").ToString(), ";").Length - 1)
    End Sub

    <Fact>
    Public Sub TheTrackerImageIsServedForTheUser()
        ' Call is needed because a VB statement cannot begin with New.
        Call New objSession().RefreshTrackerImage("listener", "Listening to 'Hot Stuff' by Donna Summer")
        Dim request As Net.HttpWebRequest = Net.HttpWebRequest.Create("http://www.tracker-host.example/XModuleSite/tracker/listener_tracker.jpg")
        Using response As Net.WebResponse = request.GetResponse()
            Assert.Equal("image/jpeg", response.ContentType)
            Using img As Drawing.Image = Drawing.Image.FromStream(response.GetResponseStream())
                Assert.Equal(400, img.Width)
            End Using
        End Using
    End Sub

End Class
