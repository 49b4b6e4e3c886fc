Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.Web

Public Class objSession

    Private objHTTPRequest As HttpWebRequest
    Private objHTTPResponse As HttpWebResponse
    Private objCookieJar As New System.Net.CookieContainer
    Private dbObj As New objDatabaseAccess
    Private strTargetURI As String
    Private strPostData As String
    Private bPostData() As Byte
    Private strError As String
    Private strXMLData As String
    Private strPwd As String
    Private strLogin As String

    Public Function EstablishURIConnection(ByVal loginEmail As String, ByVal loginPwd As String) As String

        'Variables
        '   Local
        Dim strStatus As String
        Dim objException As Net.WebException

        'Begin process logic
        '   Save certain variables to class scope for RefreshURIConnection
        '       to use if needed later
        Me.strTargetURI = "http://xmro.xmradio.com/xstream/login_servlet.jsp"
        Me.strLogin = loginEmail
        Me.strPwd = loginPwd

        '   Set the post-request data string
        Me.strPostData = _
            "confcode=&user_id=" & HttpUtility.UrlEncode(loginEmail.Trim) & _
            "&pword=" & HttpUtility.UrlEncode(loginPwd.Trim) & _
            "&submit.x=4&submit.y=11&userForward=default"

        '   Set the request: the post data goes in its body, not in the address
        Me.objHTTPRequest = Net.HttpWebRequest.Create(strTargetURI)
        Me.objHTTPRequest.Method = "POST"
        Me.objHTTPRequest.ContentType = "application/x-www-form-urlencoded"
        Me.bPostData = System.Text.Encoding.ASCII.GetBytes(Me.strPostData)

        '   Initialize the cookie jar (a new one after a failed connection left none)
        If Me.objCookieJar Is Nothing Then Me.objCookieJar = New System.Net.CookieContainer
        Me.objHTTPRequest.CookieContainer = Me.objCookieJar

        Try
            '   Send the post data
            Using objStream As Stream = Me.objHTTPRequest.GetRequestStream()
                objStream.Write(Me.bPostData, 0, Me.bPostData.Length)
            End Using

            '   Execute the request
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()

            '   Check the returned cookie count
            '       2 = successful; otherwise a problem occurred.
            If Me.objCookieJar.Count > 1 Then
                strStatus = "YES"
            Else
                strStatus = "NO"
            End If
        Catch objException
            '   There was an error during connection, to test on
            '       minimize IIS/.net issues
            Me.objHTTPRequest = Nothing
            Me.objHTTPResponse = Nothing
            Me.objCookieJar = Nothing
            strStatus = objException.Message.ToString
        End Try

        '   Close objects
        If Me.objHTTPResponse IsNot Nothing Then
            Me.objHTTPResponse.Close()
        End If

        'Return
        Return strStatus
    End Function
    Public Function DetermineChannelData(ByVal strChannel As String) As String

        'Variables
        '   Local
        Dim strStatus As String
        Dim objReader As StreamReader
        Dim objException As Net.WebException
        Dim strGetvars As String

        'Begin process logic

        '   Build the request parameters
        If strChannel.ToUpper.Trim = "ALL" Then
            strGetvars = "all_channels=TRUE"
        Else
            strGetvars = "channel=" & strChannel.Trim
        End If
        strGetvars &= "&remote=true&rnd=25"
        Me.objHTTPRequest = Net.HttpWebRequest.Create("http://player.xmradio.com/padData/pad_data_servlet.jsp?" & strGetvars)
        Me.objHTTPRequest.CookieContainer = Me.objCookieJar
        Me.objHTTPRequest.PreAuthenticate = True

        '   Get the response
        Try
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()
        Catch objException
            'There was an error during connection, to test on
            'minimize IIS/.net issues
            strStatus = objException.Message.ToString
            GoTo Cleanup
        End Try

        '   Read the response
        objReader = New StreamReader(Me.objHTTPResponse.GetResponseStream)

        '   Get the data
        strStatus = objReader.ReadToEnd()

        '   Close the stream objects
        objReader.Close()
        objReader = Nothing

        '   Close the request
        Me.objHTTPResponse.Close()

Cleanup:
        'Return
        Return strStatus
    End Function

    Public Function ParseXMLData(ByVal strXMLData As String, ByVal blnAllChannels As Boolean) As DataTable

        'Variables
        '   Local
        Dim intStartPos As Integer
        Dim intEndPos As Integer
        Dim dsChannelNameDesc As New DataSet
        Dim intInstr As Integer
        Dim intEndInstr As Integer
        Dim intFieldCounter As Integer
        Dim blnNoMoreRecords As Boolean
        Dim strTag As String
        Dim strTmpString As String

        'Objects
        '   Local
        Dim dtXMLData As DataTable
        Dim dcolTmp As DataColumn
        Dim objChannel As objChannel
        Dim drowTmp As DataRow
        Dim objValidations As New objValidations

        'Begin process logic

        '   Initialize Objects
        dtXMLData = New DataTable
        objChannel = New objChannel
        blnNoMoreRecords = False

        '   Set up an XM column for pushbutton binding
        '       in the chart.
        dcolTmp = New DataColumn("XM", Type.GetType("System.Int32"))
        dtXMLData.Columns.Add(dcolTmp)

        '   Add columns data columns needed for table
        dcolTmp = New DataColumn("Artist", Type.GetType("System.String"))
        dtXMLData.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Song", Type.GetType("System.String"))
        dtXMLData.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Album", Type.GetType("System.String"))
        dtXMLData.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Name", Type.GetType("System.String"))
        dtXMLData.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Desc", Type.GetType("System.String"))
        dtXMLData.Columns.Add(dcolTmp)

        '   Insert dummy record to initialize the table
        drowTmp = dtXMLData.NewRow
        drowTmp.Item(0) = 0
        drowTmp.Item(1) = "Test Artist"
        drowTmp.Item(2) = "Test Song"
        drowTmp.Item(3) = "Test Album"
        drowTmp.Item(4) = "Test Name"
        drowTmp.Item(5) = "Test Description"
        dtXMLData.Rows.Add(drowTmp)

        '   Add another new row to set up for the flow
        drowTmp = dtXMLData.NewRow

        If Not blnAllChannels Then
        Else

            '   Begin parsing the XML data
            '       Format: num, artist, song, album
            strTag = "num:"
            intStartPos = 1
            Do Until blnNoMoreRecords

                '   Get the start pos
                intInstr = InStr(intStartPos, strXMLData, strTag)
                If intInstr = 0 Then Exit Do

                'Get the data pos
                intEndInstr = InStr(intInstr, strXMLData, ":")

                '   Get the end pos
                If strTag = "album:" Then
                    intEndPos = InStr(intEndInstr + 1, strXMLData, "}")
                Else
                    intEndPos = InStr(intEndInstr + 1, strXMLData, ",")
                End If

                '   Set the data
                strTmpString = strXMLData.Substring(intEndInstr, intEndPos - intEndInstr - 1).Trim

                '   Strip off the quotes for everything other than the channel #
                If strTag <> "num:" Then
                    Dim tmpPos As Integer
                    tmpPos = InStr(strTmpString, Chr(34))
                    If tmpPos > 0 Then
                        strTmpString = strTmpString.Substring(tmpPos)
                    End If
                    tmpPos = InStrRev(strTmpString, Chr(34))
                    If tmpPos > 0 Then
                        strTmpString = strTmpString.Substring(0, tmpPos - 1)
                    End If
                End If

                'Validate the string to remove the black characters present
                'in the XML
                drowTmp.Item(intFieldCounter) = objValidations.CheckString(strTmpString)

                If intFieldCounter = 3 Then
                    '   Get channel name and description
                    dsChannelNameDesc = objChannel.DetermineNameDesc(CInt(drowTmp.Item(0).ToString))
                    If dsChannelNameDesc.Tables(0).Rows.Count > 0 Then
                        drowTmp.Item(4) = dsChannelNameDesc.Tables(0).Rows(0).Item("Channel_Name").ToString
                        drowTmp.Item(5) = dsChannelNameDesc.Tables(0).Rows(0).Item("Channel_Description").ToString
                    Else
                        drowTmp.Item(4) = ""
                        drowTmp.Item(5) = ""
                    End If

                    '   End of record set
                    dtXMLData.Rows.Add(drowTmp)

                    'Remove 200 banner records if any exist
                    If drowTmp.Item(0).ToString = "200" Then
                        dtXMLData.Rows(dtXMLData.Rows.Count - 1).Delete()
                    End If

                    '   Reset counters
                    intFieldCounter = 0
                    strTag = "num:"
                    intStartPos = InStr(intEndPos + 1, strXMLData, "{")

                    '   Perform new row setup, or end loop
                    If intStartPos > 0 Then
                        drowTmp = dtXMLData.NewRow
                    End If
                Else
                    '   Go to next field
                    Select Case strTag
                        Case "num:"
                            strTag = "artist:"
                        Case "artist:"
                            strTag = "song:"
                        Case "song:"
                            strTag = "album:"
                        Case "album:"
                            strTag = "num:"
                    End Select
                    intStartPos = intEndPos
                    intFieldCounter += 1
                End If

                '   Determine if last record has been processed
                '       in the case that no more records exist
                If intStartPos = 0 Then
                    blnNoMoreRecords = True
                End If
            Loop
        End If

        'Remove first fake record if data is retrieved
        If dtXMLData.Rows.Count > 1 Then
            dtXMLData.Rows(0).Delete()
        End If

        'Return
        ParseXMLData = dtXMLData

Cleanup:
        'Cleanup
        dcolTmp.Dispose()
        drowTmp = Nothing
        dtXMLData.Dispose()
        dsChannelNameDesc.Dispose()
        objValidations = Nothing

    End Function
    Public Function EstablishChannelConnection(ByVal intChannel As Integer, ByVal strSpeed As String) As String

        'Variables
        '   Local
        Dim objReader As StreamReader
        Dim objException As Net.WebException
        Dim strRequestURI As String

        'Begin process logic

        '   Build the request & establish connection
        strRequestURI = "http://player.xmradio.com/player/2ft/playMedia.jsp?ch=" & _
                         intChannel.ToString & "&speed=" & strSpeed
        Me.objHTTPRequest = Net.HttpWebRequest.Create(strRequestURI)
        Me.objHTTPRequest.CookieContainer = Me.objCookieJar
        Me.objHTTPRequest.PreAuthenticate = True

        '   Get the response
        Try
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()
        Catch objException
            'There was an error during connection, to test on
            'minimize IIS/.net issues
            Me.strError = objException.Message.ToString
            EstablishChannelConnection = Me.strError
            GoTo Cleanup
        End Try

        '   Read the response
        objReader = New StreamReader(Me.objHTTPResponse.GetResponseStream)

        '   Get the string
        EstablishChannelConnection = ParseStreamURL(objReader.ReadToEnd())

        '   Close objects
        objReader.Close()
        objReader = Nothing

        Me.objHTTPResponse.Close()

Cleanup:
    End Function
    Public Function ParseStreamURL(ByVal strData As String) As String
        'Parses the long data string for the url

        Dim intPos As Integer
        intPos = InStr(1, strData, "<PARAM NAME=" & Chr(34) & "FileName" & Chr(34) & " VALUE=" & Chr(34))

        If intPos > 0 Then
            Dim strPieces() As String
            strPieces = Split(strData, "<PARAM NAME=" & Chr(34) & "FileName" & Chr(34) & " VALUE=" & Chr(34))
            If UBound(strPieces) > 0 Then
                strPieces = Split(strPieces(1), Chr(34) & ">")
                ParseStreamURL = strPieces(0)
            Else
                strError = "Failed"
                Return strError
            End If
        Else
            strError = "Failed"
            Return strError
        End If

    End Function

    Public Function CloseConnection() As String

        'Variables
        '   Local
        Dim objException As Net.WebException

        'Begin process logic

        '   Set the cookie container
        Me.objHTTPRequest = Net.HttpWebRequest.Create("http://xmro.xmradio.com/xstream/end_session.jsp?")
        Me.objHTTPRequest.CookieContainer = Me.objCookieJar
        Me.objHTTPRequest.PreAuthenticate = True

        '   Perform close process
        Try
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()
        Catch objException
            'There was an error during connection, to test on
            'minimize IIS/.net issues
            CloseConnection = objException.Message.ToString
            GoTo Cleanup
        End Try

        '   Set the return status to success
        CloseConnection = ""

        Me.objHTTPResponse.Close()

Cleanup:

    End Function

    Public Sub Dispose()

        'Begin process logic
        Me.objHTTPRequest = Nothing
        Me.objHTTPResponse = Nothing
        Me.objCookieJar = Nothing

    End Sub
    Public Function RefreshConnection() As String

        'Begin process logic
        RefreshConnection = EstablishURIConnection(strLogin, strPwd)

    End Function

    Public Sub RefreshTrackerImage(ByVal loginStr As String, ByVal strMsg As String)

        'Variables
        '   Local
        Dim strParams As String
        Dim objHttpWebRequest As HttpWebRequest
        Dim objHttpWebResponse As HttpWebResponse
        Dim objException As Net.WebException

        'Begin process logic

        'Replace any double quotes in msg to single quotes
        '   for ROWs
        strMsg = Replace(strMsg, Chr(34), "'")

        'Build the post data
        strParams = "msg=" & HttpUtility.UrlEncode(strMsg.Trim) & "&user=" & HttpUtility.UrlEncode(loginStr)

        'Establish the web connection with the post data
        objHttpWebRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/generate_XMSB_tracker.asp?" & strParams)

        Try
            'Fetch the response
            objHttpWebResponse = objHttpWebRequest.GetResponse()

            'Close the connection
            objHttpWebResponse.Close()
        Catch objException

        End Try

        'Dispose of objects
        objHttpWebResponse = Nothing
        objHttpWebRequest = Nothing

    End Sub
    Public Function RetrieveMasterChannelsList() As String

        'Variables
        '   Local
        Dim strData As String
        Dim objReader As StreamReader
        Dim objException As Net.WebException

        'Begin process logic
        '   Set the cookie container
        Me.objHTTPRequest = Net.HttpWebRequest.Create("http://player.xmradio.com/player/2ft/channel_data.jsp")
        Me.objHTTPRequest.CookieContainer = Me.objCookieJar
        Me.objHTTPRequest.PreAuthenticate = True

        '   Retrieve the string
        Try
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()
        Catch objException
            'There was an error during connection, to test on
            'minimize IIS/.net issues
            strData = objException.Message.ToString
            GoTo Cleanup
        End Try

        objReader = New StreamReader(Me.objHTTPResponse.GetResponseStream)

        '   Get the string
        strData = objReader.ReadToEnd()

        '   Close objects
        objReader.Close()
        objReader = Nothing

        Me.objHTTPResponse.Close()

Cleanup:
        'Return
        Return strData

    End Function

    Public Sub ValidateChannels()

        'Variables
        '   Local
        Dim strData As String
        Dim intStartPos As Integer
        Dim intDataEndPos As Integer
        Dim intDataStartPos As Integer
        Dim intNumPos As Integer
        Dim intNamePos As Integer
        Dim intEndPos As Integer
        Dim intTmp As Integer
        Dim intTmpEnd As Integer
        Dim intXLChannel As Integer
        Dim strStartTag As String
        Dim strCategory As String
        Dim strChannel As String
        Dim strChCategory As String
        Dim strChannelName As String
        Dim strChannelDesc As String
        Dim strChannelID As String
        Dim objDB As New objDatabaseAccess
        Dim strSQL As String
        Dim dsChannelCheck As DataSet
        Dim dsCategoryCheck As DataSet
        Dim dsCategories As DataSet
        Dim dsLastUpdate As DataSet
        Dim dtLastUpdate As Date
        Dim objValidations As New objValidations

        'Begin process logic
        dsChannelCheck = Nothing
        dsCategoryCheck = Nothing
        dsCategories = Nothing

        'Retrieve the channels data
        strData = RetrieveMasterChannelsList()

        'Begin processing (an error text holds no category)
        intStartPos = InStr(strData, "nhood:")
        Do While intStartPos > 0
            'Get the category
            strStartTag = "nhood:"

            'Get the category ending tag
            intDataStartPos = InStr(intStartPos, strData, strStartTag) + 8
            intDataEndPos = InStr(intDataStartPos, strData, Chr(34) & ",")

            'Get the channel data
            strCategory = Mid(strData, intDataStartPos, intDataEndPos - intDataStartPos).Trim
            strCategory = Replace(strCategory, "'", Chr(34))
            strCategory = objValidations.CheckString(strCategory)
            strCategory = StrConv(strCategory, VbStrConv.ProperCase)

            'Check if there is already a category in the database
            Call objDB.OpenDatabase()
            strSQL = "SELECT COUNT(Category_Name) AS cat_count " & _
                     "   FROM xmodCategories " & _
                     "   WHERE UCase(Category_Name)='" & strCategory.ToUpper & "'"
            dsCategoryCheck = objDB.RetrieveRecords(strSQL)

            'Insert the category, if there is no record
            If CInt(dsCategoryCheck.Tables(0).Rows(0).Item("cat_count").ToString) = 0 Then
                strSQL = "INSERT INTO xmodCategories (category_name) " & _
                         "VALUES ('" & strCategory & "')"
                Call objDB.ExecuteQuery(strSQL)
            End If

            'Get the category ID
            strSQL = "SELECT Category_ID FROM xmodCategories WHERE UCase(Category_Name)='" & strCategory.ToUpper & "'"
            dsCategories = objDB.RetrieveRecords(strSQL)
            strChCategory = dsCategories.Tables(0).Rows(0).Item("Category_ID").ToString

            'Setup to process the channel data
            intStartPos = InStr(intDataStartPos, strData, strStartTag)
            If intStartPos > 0 Then
                Do While intDataStartPos <= intStartPos
                    'Get the channel number
                    intNumPos = InStr(intDataStartPos, strData, "num:") + 5
                    intDataEndPos = InStr(intNumPos, strData, ",")
                    strChannelID = Mid(strData, intNumPos, intDataEndPos - intNumPos).Trim
                    strChannelID = Integer.Parse(strChannelID, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    'Get the channel name
                    intNamePos = InStr(InStr(intNumPos, strData, ","), strData, "name:") + 7
                    intEndPos = InStr(intNamePos, strData, Chr(34) & ",")
                    strChannel = Mid(strData, intNamePos, intEndPos - intNamePos)
                    strChannel = objValidations.CheckString(Replace(Replace(strChannel, "- XL", "").Trim, "'", Chr(34)))

                    'Check if the channel exists
                    Call objDB.OpenDatabase()
                    strSQL = "SELECT COUNT(a.Channel_ID) AS ch_count " & _
                             "   FROM xmodChannels a " & _
                             "   INNER JOIN xmodCategories b ON a.Category_ID = b.Category_ID " & _
                             "   WHERE a.Channel_ID=" & strChannelID & _
                             "      AND UCase(b.Category_Name)='" & strCategory.ToUpper & "'" & _
                             "      AND UCase(a.Channel_Name)='" & strChannel.ToUpper & "'"
                    dsChannelCheck = objDB.RetrieveRecords(strSQL)

                    'Insert the channel if it isn't already present
                    If CInt(dsChannelCheck.Tables(0).Rows(0).Item("ch_count").ToString) = 0 Then
                        'The channel key has been changed by XMRO,
                        'a channel with the same name exists, the way
                        'the program is working right now the previous
                        'channel will keep getting pulled each time,
                        'so we need to delete it from the db here
                        '.   UserPresets
                        strSQL = "DELETE FROM xmodUserPresets WHERE Channel_ID=" & strChannelID
                        objDB.ExecuteQuery(strSQL)

                        '.   Channel
                        strSQL = "DELETE FROM xmodChannels WHERE Channel_ID=" & strChannelID
                        objDB.ExecuteQuery(strSQL)

                        intTmp = InStr(intNumPos, strData, "name:") + 7
                        intTmpEnd = InStr(intTmp, strData, Chr(34) & ",")
                        strChannelName = Mid(strData, intTmp, intTmpEnd - intTmp)
                        strChannelName = Replace(strChannelName, "'", Chr(34)).Trim

                        strChannelName = objValidations.CheckString(strChannelName)

                        'Set the XL channel
                        If InStr(strChannelName.ToUpper, "- XL") > 0 Then
                            intXLChannel = 1
                        Else
                            intXLChannel = 0
                        End If

                        'Remove the extraneous stuff from name
                        strChannelName = Replace(strChannelName, "- XL", "").Trim

                        'Capitalize the channel name as it may contain
                        'two names separated by two spaces
                        strChannelName = StrConv(strChannelName, VbStrConv.ProperCase)

                        strSQL = "INSERT INTO xmodChannels " & _
                                 " (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) " & _
                                 "VALUES (" & _
                                    strChannelID & "," & _
                                    "'" & strChannelName & "'," & _
                                    strChCategory & "," & _
                                    intXLChannel.ToString & "," & _
                                    "'"

                        intTmp = InStr(intNumPos, strData, "desc:") + 7
                        intTmpEnd = InStr(intTmp + 1, strData, Chr(34))
                        strChannelDesc = Mid(strData, intTmp, intTmpEnd - intTmp)
                        strChannelDesc = Replace(strChannelDesc, "'", Chr(34)).Trim
                        strChannelDesc = Replace(strChannelDesc, "}", "").Trim
                        strChannelDesc = Replace(strChannelDesc, "]", "").Trim
                        strChannelDesc = objValidations.CheckString(strChannelDesc)

                        strSQL = strSQL & strChannelDesc & "')"
                        Call objDB.ExecuteQuery(strSQL)

                    End If

                    intDataStartPos = InStr(intNumPos, strData, "num:")
                Loop
            Else
                Do While intDataStartPos <> 0
                    'Get the channel number
                    intNumPos = InStr(intDataStartPos, strData, "num:") + 5
                    intDataEndPos = InStr(intNumPos, strData, ",")
                    strChannelID = Mid(strData, intNumPos, intDataEndPos - intNumPos).Trim
                    strChannelID = Integer.Parse(strChannelID, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    'Get the channel name
                    intNamePos = InStr(InStr(intNumPos, strData, ","), strData, "name:") + 7
                    intEndPos = InStr(intNamePos, strData, Chr(34) & ",")
                    strChannel = Mid(strData, intNamePos, intEndPos - intNamePos)
                    strChannel = objValidations.CheckString(Replace(Replace(strChannel, "'", Chr(34)).Trim, "- XL", "").Trim)

                    'Check if the channel exists
                    Call objDB.OpenDatabase()
                    strSQL = "SELECT COUNT(a.Channel_ID) AS ch_count " & _
                             "   FROM xmodChannels a " & _
                             "   INNER JOIN xmodCategories b ON a.Category_ID = b.Category_ID " & _
                             "   WHERE a.Channel_ID=" & strChannelID & _
                             "      AND UCase(b.Category_Name)='" & strCategory.ToUpper & "'" & _
                             "      AND UCase(a.Channel_Name)='" & strChannel.ToUpper & "'"
                    dsChannelCheck = objDB.RetrieveRecords(strSQL)

                    'Insert the channel if it isn't already present
                    If CInt(dsChannelCheck.Tables(0).Rows(0).Item("ch_count").ToString) = 0 Then
                        '.   Channel
                        strSQL = "DELETE FROM xmodChannels WHERE Channel_ID=" & strChannelID
                        objDB.ExecuteQuery(strSQL)

                        intTmp = InStr(intNumPos, strData, "name:") + 7
                        intTmpEnd = InStr(intTmp, strData, Chr(34) & ",")
                        strChannelName = Mid(strData, intTmp, intTmpEnd - intTmp)
                        strChannelName = Replace(strChannelName, "'", Chr(34)).Trim

                        strChannelName = objValidations.CheckString(strChannelName)

                        'Set the XL channel
                        If InStr(strChannelName.ToUpper, "- XL") > 0 Then
                            intXLChannel = 1
                        Else
                            intXLChannel = 0
                        End If

                        'Remove the extraneous stuff from name
                        strChannelName = Replace(strChannelName, "- XL", "").Trim

                        'Capitalize the channel name as it may contain
                        'two names separated by two spaces
                        strChannelName = StrConv(strChannelName, VbStrConv.ProperCase)

                        strSQL = "INSERT INTO xmodChannels " & _
                                 " (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) " & _
                                 "VALUES (" & _
                                    strChannelID & "," & _
                                    "'" & strChannelName & "'," & _
                                    strChCategory & "," & _
                                    intXLChannel.ToString & "," & _
                                    "'"

                        intTmp = InStr(intNumPos, strData, "desc:") + 7
                        intTmpEnd = InStr(intTmp + 1, strData, Chr(34))
                        strChannelDesc = Mid(strData, intTmp, intTmpEnd - intTmp)
                        strChannelDesc = Replace(strChannelDesc, "'", Chr(34)).Trim
                        strChannelDesc = Replace(strChannelDesc, "}", "").Trim
                        strChannelDesc = Replace(strChannelDesc, "]", "").Trim
                        strChannelDesc = objValidations.CheckString(strChannelDesc)

                        strSQL = strSQL & strChannelDesc & "')"
                        Call objDB.ExecuteQuery(strSQL)

                    End If

                    intDataStartPos = InStr(intNumPos, strData, "num:")
                Loop
            End If
            intDataStartPos = intStartPos

            If intDataStartPos > 0 Then
                intStartPos = InStr(intDataStartPos, strData, "nhood:")
            End If
        Loop

        'Remove empty categories
        strSQL = "DELETE FROM xmodCategories " & _
                 "    WHERE Category_ID NOT IN " & _
                 "(SELECT DISTINCT Category_ID FROM xmodChannels)"
        objDB.ExecuteQuery(strSQL)

        'Check for one month past any email address update
        strSQL = "SELECT Min(Email_Last_Updated) As Last_Updated " & _
                 " FROM xmodChannels "
        dsLastUpdate = objDB.RetrieveRecords(strSQL)
        If Not dsLastUpdate Is Nothing Then
            If dsLastUpdate.Tables(0).Rows.Count > 0 Then
                dtLastUpdate = CDate(dsLastUpdate.Tables(0).Rows(0).Item("Last_Updated").ToString)
                'Update email addresses for channels
                If Now.Date > dtLastUpdate.AddMonths(1) Then
                    Call UpdateChannelEmails()
                End If
            End If
        End If

        'Dispose of objects
        objDB = Nothing
        objValidations = Nothing
        If Not dsChannelCheck Is Nothing Then
            dsChannelCheck.Dispose()
        End If
        If Not dsCategoryCheck Is Nothing Then
            dsCategoryCheck.Dispose()
        End If
        If Not dsCategories Is Nothing Then
            dsCategories.Dispose()
        End If
        If Not dsLastUpdate Is Nothing Then
            dsLastUpdate.Dispose()
        End If

    End Sub
    Public Function RetrieveXMProgrammingSchedule(ByVal strDate As String) As String

        'Variables
        '   Local
        Dim strData As String
        Dim objReader As StreamReader
        Dim objException As Net.WebException

        'Begin process logic
        ' Request format: "http://www.xmradio.com/onxm/this-week-on-xm.xmc?day=1"
        '   Establish the connection/request
        Me.objHTTPRequest = Net.HttpWebRequest.Create("http://www.xmradio.com/onxm/this-week-on-xm.xmc?day=" & strDate)

        '   Retrieve the string
        Try
            Me.objHTTPResponse = Me.objHTTPRequest.GetResponse()
        Catch objException
            'There was an error during connection, to test on
            'minimize IIS/.net issues
            Me.strError = objException.Message.ToString
            strData = Me.strError
            GoTo Cleanup
        End Try

        objReader = New StreamReader(Me.objHTTPResponse.GetResponseStream)

        '   Get the string
        strData = objReader.ReadToEnd()

        '   Close objects
        objReader.Close()
        objReader = Nothing

        Me.objHTTPResponse.Close()

Cleanup:
        'Return
        Return strData

    End Function

    Private Sub UpdateChannelEmails()

        'Variables
        '   Local
        Dim objReader As StreamReader
        Dim objHTTPRequest As HttpWebRequest = Nothing
        Dim objHTTPResponse As HttpWebResponse = Nothing
        Dim intPosEnd As Integer
        Dim intCount As Integer
        Dim intRowCount As Integer

        'Objects
        '   Class
        Dim dbObj As objDatabaseAccess
        Dim objLogin As objLogin
        '   Local
        Dim dsChannels As DataSet

        'Begin process logic

        'Retrieve the updated channel email list from the support website
        'This should always be checked for the channels
        'and/or email addresses have been swapped out for a
        'new ID
        If Month("01-02-03") = 1 Then
            If Now.Date >= CDate("11/24/" & Now.Date.Year.ToString) And _
               Now.Date <= CDate("12/26/" & Now.Date.Year.ToString) Then
                '   Set the http to christmas file
                objHTTPRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/XMRO_Channel_Emails_Christmas.txt")
            Else
                '   Set the http
                objHTTPRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/XMRO_Channel_Emails.txt")
            End If
        ElseIf Month("01-02-03") = 2 Then
            If Now.Date >= CDate("24/11/" & Now.Date.Year.ToString) And _
               Now.Date <= CDate("26/12/" & Now.Date.Year.ToString) Then
                '   Set the http to christmas file
                objHTTPRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/XMRO_Channel_Emails_Christmas.txt")
            Else
                '   Set the http
                objHTTPRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/XMRO_Channel_Emails.txt")
            End If
        End If

        'Get response
        Try
            objHTTPResponse = objHTTPRequest.GetResponse()
        Catch objE As WebException
            'Error during execution
            If Not objHTTPResponse Is Nothing Then
                objHTTPResponse.Close()
            End If
            objHTTPResponse = Nothing
            objHTTPRequest = Nothing
            Exit Sub
        End Try

        'Retrieve the string
        objReader = New StreamReader(objHTTPResponse.GetResponseStream)
        Dim strData As String = objReader.ReadToEnd

        '   Retrieve the current channel list
        objLogin = New objLogin
        Call objLogin.RetrieveChannelsList()
        dsChannels = objLogin.FullChannelsList

        dbObj = New objDatabaseAccess()
        'Update all the channels last update date
        Dim strSQL As String
        strSQL = "UPDATE xmodChannels SET Email_Last_Updated='" & Now.Date.ToShortDateString & "'"
        Call dbObj.ExecuteQuery(strSQL)

        Dim strEmailData() As String = strData.Split("|"c)
        Dim strChannelID As String
        Dim strChannelEmail As String
        For intCount = strEmailData.GetLowerBound(0) To strEmailData.GetUpperBound(0)
            'The data is in order with reference to their Internal Name
            intPosEnd = InStr(strEmailData(intCount), "-")
            strChannelID = Mid(strEmailData(intCount), 1, intPosEnd - 1).Trim
            strChannelEmail = Mid(strEmailData(intCount), intPosEnd + 1).Trim

            'Match the ID
            For intRowCount = 0 To dsChannels.Tables(0).Rows.Count - 1
                If dsChannels.Tables(0).Rows(intRowCount).Item("Channel_ID").ToString.Trim = strChannelID Then
                    strSQL = "UPDATE xmodChannels SET Email_Address='" & Replace(strChannelEmail, "'", "''") & "', " & _
                             "   Email_Last_Updated='" & Now.Date.ToShortDateString & "'" & _
                             "    WHERE Channel_ID=" & strChannelID
                    Call dbObj.ExecuteQuery(strSQL)
                    Exit For
                End If
            Next
        Next

        'Match the ID
        'Update the email address
        'Mark the day updated in xmodChannels.Email_Last_Updated

Cleanup:
        'Dispose of objects
        If Not objLogin Is Nothing Then
            objLogin = Nothing
        End If
        If Not dsChannels Is Nothing Then
            dsChannels.Dispose()
        End If
        If Not dbObj Is Nothing Then
            dbObj.CloseDatabase()
            dbObj = Nothing
        End If
        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If
        If Not objHTTPResponse Is Nothing Then
            objHTTPResponse.Close()
            objHTTPResponse = Nothing
        End If
        If Not objHTTPRequest Is Nothing Then
            objHTTPRequest = Nothing
        End If

    End Sub

    Public Function CheckForUpdates() As DataTable

        'Begin process logic

        'Variables
        Dim objHTTPRequest As HttpWebRequest
        Dim objHTTPResponse As HttpWebResponse = Nothing
        Dim objReader As StreamReader
        Dim dtVersionInfo As DataTable
        Dim drowVersion As DataRow = Nothing
        Dim dcolTmp As DataColumn
        Dim strPieces() As String
        Dim strData As String
        Dim strVersionNumber As String
        Dim strReleaseDate As String
        Dim strRepairs As String
        Dim strEnhancements As String
        Dim strCurrentVersion As String

        'Get the version info from server
        '.   Create datatable
        dtVersionInfo = New DataTable("VersionInfo")

        '.   Add the column definitions
        dcolTmp = New DataColumn("Version_Number", Type.GetType("System.String"))
        dtVersionInfo.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Release_Date", Type.GetType("System.String"))
        dtVersionInfo.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Repairs", Type.GetType("System.String"))
        dtVersionInfo.Columns.Add(dcolTmp)
        dcolTmp = New DataColumn("Enhancements", Type.GetType("System.String"))
        dtVersionInfo.Columns.Add(dcolTmp)

        '.   Request the server info code page
        Try
            'Establish the download file location
            objHTTPRequest = Net.HttpWebRequest.Create("http://www.support-site.example/XModuleSite/support/QuanoFen_Updates.asp")

            'Fetch the response
            objHTTPResponse = objHTTPRequest.GetResponse()
        Catch ex As WebException
            'Close the connection
            If Not objHTTPResponse Is Nothing Then
                objHTTPResponse.Close()
            End If
            objHTTPResponse = Nothing
            objHTTPRequest = Nothing
            CheckForUpdates = Nothing
            Exit Function
        End Try

        '.   Retrieve the data and store it
        strReleaseDate = ""
        strRepairs = ""
        strEnhancements = ""
        strVersionNumber = ""
        objReader = New StreamReader(objHTTPResponse.GetResponseStream)
        strData = objReader.ReadToEnd

        '.   Get the version number
        strCurrentVersion = My.Application.Info.Version.ToString
        strPieces = Split(strData, "[VERSION]")
        strVersionNumber = Mid(strPieces(1), 1, InStr(strPieces(1), "[/VERSION]") - 1)

        '.   Perform the version check
        If New Version(strCurrentVersion) < New Version(strVersionNumber) Then
            Dim intCount As Integer
            Dim strTemp As String

            'Get the release date
            strReleaseDate = ""
            strRepairs = ""
            strEnhancements = ""
            strTemp = "temp"
            intCount = 0
            strPieces = Split(strData, "[RELEASE_DATE]")
            strReleaseDate = Mid(strPieces(1), 1, InStr(strPieces(1), "[/RELEASE_DATE]") - 1)

            'Get the repairs data
            Do While strTemp.Trim.Length > 0
                intCount += 1
                strPieces = Split(strData, "[REPAIRS_" & intCount.ToString & "]")
                If strPieces.GetLength(0) <= 1 Then
                    Exit Do
                End If
                strTemp = Mid(strPieces(1), 1, InStr(strPieces(1), "[/REPAIRS_" & intCount.ToString & "]") - 1)
                If strTemp.Trim.Length > 0 Then
                    strRepairs = strRepairs & strTemp & ";"
                End If
            Loop

            'Get the enhancements data
            strTemp = "temp"
            intCount = 0
            Do While strTemp.Trim.Length > 0
                intCount += 1
                strPieces = Split(strData, "[ENHANCEMENTS_" & intCount.ToString & "]")
                If strPieces.GetLength(0) <= 1 Then
                    Exit Do
                End If
                strTemp = Mid(strPieces(1), 1, InStr(strPieces(1), "[/ENHANCEMENTS_" & intCount.ToString & "]") - 1)
                If strTemp.Trim.Length > 0 Then
                    strEnhancements = strEnhancements & strTemp & ";"
                End If
            Loop

            '.   Updates available
            drowVersion = dtVersionInfo.NewRow
            drowVersion.Item(0) = strVersionNumber
            drowVersion.Item(1) = strReleaseDate
            drowVersion.Item(2) = strRepairs
            drowVersion.Item(3) = strEnhancements
            dtVersionInfo.Rows.Add(drowVersion)
        End If

        'Return
        CheckForUpdates = dtVersionInfo

        'Dispose of objects
        If Not dtVersionInfo Is Nothing Then
            dtVersionInfo.Dispose()
        End If
        If Not drowVersion Is Nothing Then
            drowVersion = Nothing
        End If
        If Not dcolTmp Is Nothing Then
            dcolTmp.Dispose()
        End If
        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If
        If Not objHTTPResponse Is Nothing Then
            objHTTPResponse.Close()
            objHTTPResponse = Nothing
        End If
        If Not objHTTPRequest Is Nothing Then
            objHTTPRequest = Nothing
        End If

    End Function

    Public ReadOnly Property ErrorMsg() As String
        Get
            ErrorMsg = Me.strError
        End Get
    End Property

End Class
