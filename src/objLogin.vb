Imports quanoFen.objDatabaseAccess
Imports quanoFen.objImportDBAccess
Imports System.Data.SqlClient
Public Class objLogin

    ''' <summary>
    ''' Login name that filters every per-user query. It is compared upper-cased on both sides, so
    ''' matching ignores case. Only the parameterized constructor sets it, first from the argument
    ''' and then from the stored row's spelling.
    ''' </summary>
    Private strLogin As String
    ''' <summary>
    ''' Last channel number. LastChannelAccessed changes it in memory only, because SetLastAccessed
    ''' takes the channel as an argument instead of reading this field.
    ''' </summary>
    Private intLastChannel As Integer
    Private dtLastLogin As Date
    Private strConnSpeed As String
    ''' <summary>
    ''' Playback volume read from the row, or 20 for a new user. It is exposed read-only, and
    ''' SetLastAccessed stores its own argument rather than this field.
    ''' </summary>
    Private intWMPVolume As Integer
    ''' <summary>
    ''' This Integer flag and those below hold 1 for on and 0 for off. The Boolean properties treat
    ''' only exactly 1 as True, so any other stored number reads as False.
    ''' </summary>
    Private intMinimizeOnStart As Integer
    Private intAlwaysOnTop As Integer
    Private intSongPopup As Integer
    Private strEmail As String
    Private strSMTP As String
    Private strOnlineMsg As String
    Private strOfflineMsg As String
    Private intTrackerEnabled As Integer
    Private intFeaturedNotify As Integer
    Private intNotifyMeEnabled As Integer
    Private intChannelFiltering As Integer
    Private intFilteringLocked As Integer
    Private intCheckForUpdates As Integer
    ''' <summary>
    ''' Popup duration. It stays 0 until the constructor sets it, which substitutes 2 for an empty
    ''' or zero stored value and uses 3 for a new user.
    ''' </summary>
    Private intDuration As Integer = 0
    ''' <summary>
    ''' Changed only through LoggingEnabled; none of the SQL in this class reads or writes it.
    ''' </summary>
    Private intLogging As Integer
    ''' <summary>
    ''' Highest archive ID from the last RetrieveMostRecentPlaylistArchiveID call, or 0 when there
    ''' is none or the query failed.
    ''' </summary>
    Private intArchiveID As Integer = 0
    ''' <summary>
    ''' Alarm time. When the stored column is empty it defaults to midnight at the start of the next
    ''' day.
    ''' </summary>
    Private dtAlarm As Date
    Private strAlarmCategory As String
    Private intAlarmChannel As Integer
    Private strProgramSchedule As String
    ''' <summary>
    ''' Filter password in its EncryptDecrypt-transformed form, as read by RetrieveFilteringPassword
    ''' or set through FilteringAccessCode. It is empty for a new user or when the lookup finds
    ''' nothing.
    ''' </summary>
    Private strAccessCode As String
    ''' <summary>
    ''' The shared reference lists (categories, full channels and explicit channels) are loaded by
    ''' the constructor. The per-user DataSets below stay Nothing until their own Retrieve method
    ''' runs.
    ''' </summary>
    Private dsCategoryList As DataSet
    Private dsPresets As DataSet
    Private dsNMList As DataSet
    Private dsFeaturedList As DataSet
    Private dsMemoryList As DataSet
    Private dsFullChannelsList As DataSet
    Private dsBlockedChannelsList As DataSet
    Private dsExplicitChannelsList As DataSet
    Private dsPlaylists As DataSet
    ''' <summary>
    ''' Class-level SQL buffer. Methods that declare their own strSQL local shadow it, so only the
    ''' methods without such a local write here.
    ''' </summary>
    Private strSQL As String
    ''' <summary>
    ''' Text of the most recent data-access error. Each method that copies DBAccess.ErrorMsg
    ''' overwrites it, so after a chain of calls only the last call's message remains.
    ''' </summary>
    Private strErrorMsg As String

    'CONSTRUCTORS
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Loads or creates the configuration for strLoginID. With a matching row it copies each column
    ''' into the fields, marks the login default when intDefault is 1, and stamps today's date.
    ''' Without one it inserts an authorized-user row and a configuration row with fixed defaults,
    ''' and sets the fields to match. Either way the category, channel and explicit channel lists
    ''' are loaded afterwards; the per-user lists are left for RefreshLists.
    ''' </summary>
    Public Sub New(ByVal strLoginID As String, ByVal strPassword As String, ByVal intDefault As Integer)
        Dim DBAccess As New objDatabaseAccess()
        Dim RSet As DataSet
        Dim strSQL As String

        ' The login is matched upper-cased on both sides, and single quotes in it are doubled so
        ' they stay inside the literal; for example ab'c becomes AB''C.
        strSQL = "SELECT Login_ID, Date_Last_Accessed, " & _
                    "Channel_Last_Accessed, Connection_Speed, Playback_Volume, " & _
                    "      Always_On_Top, Minimize_On_Start, Song_Popup_Enabled, Song_Popup_Duration, " & _
                    "      Alternate_Email, SMTP_Server, Check_For_Updates, " & _
                    "      Tracker_Offline_Msg, Tracker_Online_Msg, Tracker_Enabled, " & _
                    "      Featured_Artists_Enabled, Notify_Me_Enabled, Channel_Filtering_Enabled, Filtering_Locked, " & _
                    "      Awaken_Alarm_Time, Awaken_Category_Name, Awaken_Channel_ID " & _
                    "  FROM xmodUserConfiguration " & _
                    "  WHERE UCase(Login_ID)='" & Replace(strLoginID.ToUpper(), "'", "''") & "'"

        DBAccess.OpenDatabase()
        RSet = DBAccess.RetrieveRecords(strSQL)
        ' A failed lookup shows the error and leaves the constructor early, so no fields are set
        ' and none of the lists load.
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg <> "" Then
            MessageBox.Show("Error: " & strErrorMsg, "Class Error", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        strLogin = strLoginID
        ' The password argument is replaced by its transformed form here, so every later INSERT or
        ' UPDATE stores the transformed text.
        strPassword = EncryptDecrypt(strPassword)

        ' Only the first matching row is used.
        If RSet.Tables(0).Rows.Count > 0 Then
            strLogin = RSet.Tables(0).Rows(0).Item("Login_ID").ToString()
            ' Values come back as strings and are converted implicitly to the Integer or Date type
            ' of each field. Only some of the columns below are checked for empty before
            ' conversion.
            intLastChannel = RSet.Tables(0).Rows(0).Item("Channel_Last_Accessed").ToString()
            dtLastLogin = RSet.Tables(0).Rows(0).Item("Date_Last_Accessed").ToString()
            strConnSpeed = RSet.Tables(0).Rows(0).Item("Connection_Speed").ToString()
            intWMPVolume = RSet.Tables(0).Rows(0).Item("Playback_Volume").ToString()
            intAlwaysOnTop = RSet.Tables(0).Rows(0).Item("Always_On_Top").ToString()
            intMinimizeOnStart = RSet.Tables(0).Rows(0).Item("Minimize_On_Start").ToString()
            ' An empty column (a database null gives an empty ToString) falls back to the value in
            ' the Else branch, which here is 1, popups on.
            If RSet.Tables(0).Rows(0).Item("Song_Popup_Enabled").ToString() <> "" Then
                intSongPopup = RSet.Tables(0).Rows(0).Item("Song_Popup_Enabled").ToString()
            Else
                intSongPopup = 1
            End If
            ' A nonzero stored duration is kept, while empty or 0 becomes 2. For example, a stored
            ' 5 stays 5 and a stored 0 becomes 2.
            If RSet.Tables(0).Rows(0).Item("Song_Popup_Duration").ToString() <> "" Then
                If RSet.Tables(0).Rows(0).Item("Song_Popup_Duration").ToString() <> 0 Then
                    intDuration = RSet.Tables(0).Rows(0).Item("Song_Popup_Duration").ToString()
                Else
                    intDuration = 2
                End If
            Else
                intDuration = 2
            End If
            strEmail = RSet.Tables(0).Rows(0).Item("Alternate_Email").ToString()
            strSMTP = RSet.Tables(0).Rows(0).Item("SMTP_Server").ToString()
            If RSet.Tables(0).Rows(0).Item("Tracker_Enabled").ToString() <> "" Then
                intTrackerEnabled = RSet.Tables(0).Rows(0).Item("Tracker_Enabled").ToString()
            Else
                intTrackerEnabled = 0
            End If
            ' Double-quote characters are turned back into single quotes. UpdateUserConfig(2)
            ' stores messages with each single quote replaced by a double quote, so it's off is
            ' saved as it"s off and loads back as it's off.
            If RSet.Tables(0).Rows(0).Item("Tracker_Online_Msg").ToString() <> "" Then
                strOnlineMsg = Replace(RSet.Tables(0).Rows(0).Item("Tracker_Online_Msg").ToString(), """", "'")
            Else
                strOnlineMsg = "My XModule tracker is not yet configured."
            End If
            If RSet.Tables(0).Rows(0).Item("Tracker_Offline_Msg").ToString() <> "" Then
                strOfflineMsg = Replace(RSet.Tables(0).Rows(0).Item("Tracker_Offline_Msg").ToString(), """", "'")
            Else
                strOfflineMsg = "My XModule unit is currently off."
            End If
            If RSet.Tables(0).Rows(0).Item("Featured_Artists_Enabled").ToString() <> "" Then
                intFeaturedNotify = RSet.Tables(0).Rows(0).Item("Featured_Artists_Enabled").ToString()
            Else
                intFeaturedNotify = 1
            End If
            If RSet.Tables(0).Rows(0).Item("Notify_Me_Enabled").ToString() <> "" Then
                intNotifyMeEnabled = RSet.Tables(0).Rows(0).Item("Notify_Me_Enabled").ToString()
            Else
                intNotifyMeEnabled = 1
            End If
            If RSet.Tables(0).Rows(0).Item("Channel_Filtering_Enabled").ToString() <> "" Then
                intChannelFiltering = RSet.Tables(0).Rows(0).Item("Channel_Filtering_Enabled").ToString()
            Else
                intChannelFiltering = 1
            End If
            If RSet.Tables(0).Rows(0).Item("Filtering_Locked").ToString() <> "" Then
                intFilteringLocked = RSet.Tables(0).Rows(0).Item("Filtering_Locked").ToString()
            Else
                intFilteringLocked = 0
            End If
            ' With no stored alarm the default is midnight tomorrow: the next day's date is
            ' formatted with a 00:00:00 time and then converted back to a Date.
            If RSet.Tables(0).Rows(0).Item("Awaken_Alarm_Time").ToString() <> "" Then
                dtAlarm = RSet.Tables(0).Rows(0).Item("Awaken_Alarm_Time").ToString()
            Else
                dtAlarm = Format(Now.AddDays(1), "MM/dd/yyyy 00:00:00")
            End If
            ' The category name is taken as it is, even when empty.
            strAlarmCategory = RSet.Tables(0).Rows(0).Item("Awaken_Category_Name").ToString()
            If RSet.Tables(0).Rows(0).Item("Awaken_Channel_ID").ToString() <> "" Then
                intAlarmChannel = RSet.Tables(0).Rows(0).Item("Awaken_Channel_ID").ToString()
            Else
                intAlarmChannel = 0
            End If
            If RSet.Tables(0).Rows(0).Item("Check_For_Updates").ToString() <> "" Then
                intCheckForUpdates = RSet.Tables(0).Rows(0).Item("Check_For_Updates").ToString()
            Else
                intCheckForUpdates = 0
            End If
            ' Runs after strLogin holds the stored spelling, and fills strAccessCode from the
            ' authorized-users table.
            RetrieveFilteringPassword()
            ' Clearing every existing default flag before setting this login's flag leaves this
            ' login as the one marked default, with the transformed password saved beside it.
            If intDefault = 1 Then
                strSQL = "UPDATE xmodAuthorizedUsers SET Default_Login=0 WHERE Default_Login=1"
                DBAccess.ExecuteQuery(strSQL)
                strSQL = "UPDATE xmodAuthorizedUsers " & _
                            "SET Default_Login=1, Login_Password='" & Replace(strPassword.Trim, "'", "''") & "'" & _
                            "   WHERE UCase(Login_ID)='" & Replace(strLoginID.ToUpper(), "'", "''") & "'"
                DBAccess.ExecuteQuery(strSQL)
            End If
            ' Records today's date as the last access. The date goes into the SQL in its string
            ' form.
            strSQL = "UPDATE xmodUserConfiguration " & _
                        "   SET Date_Last_Accessed='" & Now.Date() & "'"
            strSQL = strSQL & "    WHERE UCase(Login_ID)='" & Replace(strLoginID.ToUpper(), "'", "''") & "'"
            DBAccess.ExecuteQuery(strSQL)
        Else
            ' No configuration row exists, so the authorized-user row is created first. When
            ' intDefault is 1 it is flagged default after every other default flag is cleared.
            If intDefault = 1 Then
                strSQL = "UPDATE xmodAuthorizedUsers SET Default_Login=0 WHERE Default_Login=1"
                DBAccess.ExecuteQuery(strSQL)
                strSQL = "INSERT INTO xmodAuthorizedUsers " & _
                            "(Login_ID, Login_Password, Default_Login)" & _
                            "   " & _
                            "VALUES('" & Replace(strLoginID, "'", "''") & "','" & Replace(strPassword.Trim, "'", "''") & "'," & intDefault & ")"

            Else
                strSQL = "INSERT INTO xmodAuthorizedUsers " & _
                            "(Login_ID, Login_Password)" & _
                            "   VALUES('" & Replace(strLoginID, "'", "''") & "','" & Replace(strPassword.Trim, "'", "''") & "')"
            End If
            ' Runs whichever authorized-user INSERT was built above, before strSQL is reused for
            ' the configuration row.
            DBAccess.ExecuteQuery(strSQL)
            ' Fixed defaults for a new user: channel 7, speed high, volume 20, always on top, not
            ' minimized, email set to the login, popups on for 3, update checks off, tracker off,
            ' featured off, notify-me on, filtering off and unlocked, and the alarm at tomorrow's
            ' midnight on category Decades, channel 7.
            strSQL = "INSERT INTO xmodUserConfiguration(Login_ID, " & _
                        "Date_Last_Accessed, Channel_Last_Accessed, " & _
                        "       Connection_Speed, Playback_Volume, Always_On_Top, Minimize_On_Start, " & _
                        "       Alternate_Email, Song_Popup_Enabled, Song_Popup_Duration, " & _
                        "       Check_For_Updates, Tracker_Enabled, " & _
                        "       Featured_Artists_Enabled, Notify_Me_Enabled, Channel_Filtering_Enabled, Filtering_Locked, " & _
                        "       Awaken_Alarm_Time, Awaken_Category_Name, Awaken_Channel_ID) " & _
                        " VALUES ('" & Replace(strLoginID, "'", "''") & "','" & DateTime.Now.Date() & "',7, " & _
                        "      'high', 20, 1, 0, " & _
                        "      '" & Replace(strLoginID, "'", "''") & "',1, 3, " & _
                        "      0, 0, " & _
                        "      0, 1, 0, 0, " & _
                        "      '" & Format(Now.AddDays(1), "MM/dd/yyyy 00:00:00") & "','Decades',7)"

            ' These assignments mirror the inserted values column for column, so the object
            ' matches the new row without reading it back. The one difference is dtLastLogin,
            ' which holds the full current time while the row stores only the date.
            strLogin = strLoginID
            intLastChannel = 7
            dtLastLogin = Now
            strConnSpeed = "high"
            intWMPVolume = 20
            intAlwaysOnTop = 1
            intMinimizeOnStart = 0
            intSongPopup = 1
            intDuration = 3
            strEmail = strLoginID
            strSMTP = ""
            strOfflineMsg = "My XModule unit is currently off."
            strOnlineMsg = "My XModule tracker is not yet configured."
            intCheckForUpdates = 0
            intTrackerEnabled = 0
            intFeaturedNotify = 0
            intNotifyMeEnabled = 1
            intChannelFiltering = 0
            intFilteringLocked = 0
            dtAlarm = Format(Now.AddDays(1), "MM/dd/yyyy 00:00:00")
            strAlarmCategory = "Decades"
            intAlarmChannel = 7

            ' A new user has no filter password yet.
            strAccessCode = ""
        End If
        ' In the new-user branch this runs the configuration INSERT. In the existing-user branch
        ' strSQL still holds the last-accessed UPDATE that already ran above.
        DBAccess.ExecuteQuery(strSQL)
        ' The reference lists load in both branches. The per-user lists do not, so callers use
        ' RefreshLists for presets, selections and blocked channels.
        RetrieveCategoriesList()
        RetrieveChannelsList()
        RetrieveExplicitChannelsList()
        RSet.Dispose()
        DBAccess = Nothing

    End Sub

    ''' <summary>
    ''' Writes the given channel and volume together with the in-memory popup, notification, tracker
    ''' and filtering flags, and stamps the current date and time. It is the only method here that
    ''' saves Channel_Filtering_Enabled and Filtering_Locked. It does not update intLastChannel or
    ''' intWMPVolume.
    ''' </summary>
    Public Sub SetLastAccessed(ByVal intchannel As Integer, ByVal intCurrVol As Integer)
        Dim DBAccess As New objDatabaseAccess()

        ' Integer flags are concatenated as bare numbers, and Now goes inside quotes in its string
        ' form.
        strSQL = "UPDATE xmodUserConfiguration SET " & _
            "Channel_Last_Accessed=" & intchannel.ToString() & _
            ", Playback_Volume=" & intCurrVol.ToString() & _
            ", Song_Popup_Enabled=" & intSongPopup.ToString() & _
            ", Song_Popup_Duration=" & intDuration.ToString() & _
            ", Notify_Me_Enabled=" & intNotifyMeEnabled & _
            ", Featured_Artists_Enabled=" & intFeaturedNotify & _
            ", Tracker_Enabled=" & intTrackerEnabled & _
            ", Channel_Filtering_Enabled=" & intChannelFiltering & _
            ", Filtering_Locked=" & intFilteringLocked & _
            ", Date_Last_Accessed='" & Now & _
            "' WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"


        DBAccess.OpenDatabase()
        DBAccess.ExecuteQuery(strSQL)
        DBAccess = Nothing

    End Sub


    ''' <summary>
    ''' Loads every category, ordered by Category_ID, into dsCategoryList for CategoryList. The list
    ''' is not filtered by user.
    ''' </summary>
    Public Sub RetrieveCategoriesList()
        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String

        'RETRIEVE CATEGORIES LIST FROM DATA STORE
        strSQL = "SELECT Category_ID, Category_Description, Category_Name " & _
                    " FROM xmodCategories ORDER BY Category_ID"

        DBAccess.OpenDatabase()
        dsCategoryList = DBAccess.RetrieveRecords(strSQL)
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Loads all channels with their category name. The inner join drops any channel whose
    ''' Category_ID has no matching category row.
    ''' </summary>
    Public Sub RetrieveChannelsList()
        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String

        'RETRIEVE CHANNELS LIST FROM DATA STORE
        strSQL = "SELECT a.Channel_ID, a.Channel_Name, b.Category_Name, a.Channel_Description, a.XL_Channel " & _
                    " FROM xmodChannels a" & _
                    " INNER JOIN xmodCategories b ON a.Category_ID = b.Category_ID" & _
                    " ORDER BY a.Channel_ID"

        DBAccess.OpenDatabase()
        dsFullChannelsList = DBAccess.RetrieveRecords(strSQL)
        DBAccess = Nothing

    End Sub

    ''' <summary>
    ''' Loads only channels with XL_Channel=1, ordered by category and then channel. The display
    ''' column is built from a fixed prefix, the channel ID and the channel name.
    ''' </summary>
    Public Sub RetrieveExplicitChannelsList()
        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String

        'RETRIEVE EXPLICIT CONTENT CHANNELS LIST FROM DATA STORE
        strSQL = "SELECT ('XM ' + CStr(a.Channel_ID) + ' - ' + a.Channel_Name) As Channel," & _
                    "        b.Category_Name As Genre, a.Channel_Description " & _
                    " FROM xmodChannels a" & _
                    " INNER JOIN xmodCategories b ON a.Category_ID = b.Category_ID" & _
                    " WHERE a.XL_Channel=1" & _
                    " ORDER BY b.Category_ID, a.Channel_ID"

        DBAccess.OpenDatabase()
        dsExplicitChannelsList = DBAccess.RetrieveRecords(strSQL)
        DBAccess = Nothing

    End Sub

    Private Sub AddToChannelsListing(ByVal chID As Integer, _
                                    ByVal chName As String, _
                                    ByVal chDesc As String, _
                                    ByVal chExplicit As Boolean, _
                                    ByVal catName As String, _
                                    ByVal chEmail As String)

    End Sub

    ''' <summary>
    ''' Maps a selection type name to its ID with a trimmed, case-insensitive match, so " notify_me"
    ''' finds NOTIFY_ME. It returns 0 when the stored ID is not numeric, and also when no row
    ''' matches because the local starts at 0.
    ''' </summary>
    Private Function DetermineSelectionTypeID(ByVal strTypeName As String) As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim RSet As DataSet
        Dim strSQL As String
        Dim intSelectionTypeID As Integer

        DBAccess.OpenDatabase()
        strSQL = "SELECT Selection_Type_ID FROM xmodSelectionTypes " & _
                    "WHERE UCase(Selection_Type_Name)='" & _
                                    Replace(strTypeName.Trim().ToUpper(), "'", "''") & "'"

        RSet = DBAccess.RetrieveRecords(strSQL)
        If Not RSet Is Nothing Then
            If RSet.Tables(0).Rows.Count > 0 Then
                If IsNumeric(RSet.Tables(0).Rows(0).Item("Selection_Type_ID").ToString()) Then
                    intSelectionTypeID = RSet.Tables(0).Rows(0).Item("Selection_Type_ID").ToString()
                Else
                    intSelectionTypeID = 0
                End If
            End If
        End If
        RSet.Dispose()
        DBAccess = Nothing

        Return intSelectionTypeID

    End Function

    ''' <summary>
    ''' Reads the stored filter password for strLogin into strAccessCode, in the transformed form it
    ''' was saved in. An error or a missing row gives an empty string.
    ''' </summary>
    Private Sub RetrieveFilteringPassword()
        Dim DBAccess As New objDatabaseAccess()
        Dim RSet As DataSet

        strSQL = "SELECT Filter_Password " & _
                "   FROM xmodAuthorizedUsers " & _
                "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"
        RSet = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Trim() = "" AndAlso Not RSet Is Nothing AndAlso RSet.Tables(0).Rows.Count > 0 Then
            strAccessCode = RSet.Tables(0).Rows(0).Item("Filter_Password").ToString()
        Else
            strAccessCode = ""
        End If
        If Not DBAccess Is Nothing Then
            DBAccess = Nothing
        End If
        If Not RSet Is Nothing Then
            RSet.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Saves strAccessCode as the login's filter password. On failure the message is left in
    ''' strErrorMsg and nothing is returned, so callers learn of it only from that field.
    ''' </summary>
    Private Sub UpdateFilteringAccessCode()
        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String

        DBAccess.OpenDatabase()
        strSQL = "UPDATE xmodAuthorizedUsers " & _
                   "   SET filter_password='" & Replace(strAccessCode, "'", "''") & "'" & _
                   "    WHERE UCase(login_id)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"

        DBAccess.ExecuteQuery(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            DBAccess = Nothing
            Exit Sub
        End If
        If Not DBAccess Is Nothing Then
            DBAccess = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Loads the user's presets with each channel's name, description and category, ordered by
    ''' Preset_Position. The inner joins drop presets whose channel or category is missing.
    ''' </summary>
    Private Sub RetrievePresetsList()
        Dim DBAccess As New objDatabaseAccess()

        strSQL = "SELECT a.Channel_ID, a.Preset_Position, d.Channel_Name, d.Channel_Description, d.Category_Name " & _
                    "   FROM xmodUserPresets a" & _
                    "    INNER JOIN (SELECT b.*, c.* " & _
                    "                  FROM xmodChannels b " & _
                    "                 INNER JOIN xmodCategories c ON (b.Category_ID=c.Category_ID)) d" & _
                    "                       ON (a.Channel_ID = d.Channel_ID)" & _
                    "    WHERE UCase(a.Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "    ORDER BY a.Preset_Position"

        dsPresets = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Loads the user's Notify_Me selections (artist, song and notified flag), sorted by artist and
    ''' then song. If the type name is not found, the filter uses ID 0.
    ''' </summary>
    Private Sub RetrieveNMList()
        Dim DBAccess As New objDatabaseAccess()
        Dim intSelectionTypeID As Integer

        intSelectionTypeID = DetermineSelectionTypeID("Notify_Me")
        strSQL = "SELECT Artist_Name As Artist, Song_Title As Song, Notified " & _
                    "   FROM xmodUserSelections " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString() & _
                    "    ORDER BY Artist_Name, Song_Title"

        dsNMList = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Loads the user's Featured_Artist selections with their Variation_A and Variation_B columns,
    ''' sorted by artist.
    ''' </summary>
    Private Sub RetrieveFeaturedList()
        Dim DBAccess As New objDatabaseAccess()
        Dim intSelectionTypeID As Integer

        intSelectionTypeID = DetermineSelectionTypeID("Featured_Artist")
        strSQL = "SELECT Artist_Name As Artist, Variation_A, Variation_B, Notified " & _
                    "   FROM xmodUserSelections " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString() & _
                    "    ORDER BY Artist_Name"

        dsFeaturedList = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Loads the user's Memory selections with artist, song and album, sorted by artist and then
    ''' song.
    ''' </summary>
    Private Sub RetrieveMemoryList()
        Dim DBAccess As New objDatabaseAccess()
        Dim intSelectionTypeID As Integer

        intSelectionTypeID = DetermineSelectionTypeID("Memory")
        strSQL = "SELECT Artist_Name As Artist, Song_Title As Song, Album_Title As Album " & _
                    "   FROM xmodUserSelections " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString() & _
                    "    ORDER BY Artist_Name, Song_Title"

        dsMemoryList = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Loads the user's blocked channels with the same display column as the explicit list plus the
    ''' XL_Channel flag, ordered by category and then channel.
    ''' </summary>
    Private Sub RetrieveBlockedChannelsList()
        Dim DBAccess As New objDatabaseAccess()
        Dim RSet As DataSet = Nothing

        strSQL = "SELECT ('XM ' + CStr(a.Channel_ID) + ' - ' + d.Channel_Name) As Channel," & _
                    "        d.Category_Name As Genre, d.Channel_Description," & _
                    "        d.XL_Channel" & _
                    " FROM xmodBlockedChannels a" & _
                    " INNER JOIN (SELECT b.*, c.Category_Name" & _
                    "                   FROM xmodChannels b" & _
                    "                  INNER JOIN xmodCategories c ON (b.Category_ID=c.Category_ID)) d" & _
                    "                       ON (a.Channel_ID = d.Channel_ID)" & _
                    " WHERE UCase(a.Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "' ORDER BY d.Category_ID, a.Channel_ID"

        DBAccess.OpenDatabase()
        dsBlockedChannelsList = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Reloads the five per-user lists in turn; archived playlists are loaded separately by
    ''' RetrievePlaylists. Each step overwrites strErrorMsg, so only the last step's error survives.
    ''' </summary>
    Public Sub RefreshLists()

        RetrievePresetsList()
        RetrieveNMList()
        RetrieveFeaturedList()
        RetrieveMemoryList()
        RetrieveBlockedChannelsList()

    End Sub

    ''' <summary>
    ''' Deletes all of the user's presets and reloads dsPresets. It returns 203 on a delete error
    ''' without reloading, and 0 otherwise.
    ''' </summary>
    Public Function ClearAllPresets() As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim intError As Integer
        Dim strSQL As String

        DBAccess.OpenDatabase()
        strSQL = "DELETE FROM xmodUserPresets " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"

        DBAccess.ExecuteQuery(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            DBAccess = Nothing
            Return 203
        End If

        intError = 0
        RetrievePresetsList()
        DBAccess = Nothing
        Return intError
    End Function

    ''' <summary>
    ''' Deletes every selection of the named type for the user and returns 209 on error. The type
    ''' lookup ignores case, but the reload below matches only the exact spellings Notify_Me,
    ''' Featured_Artist and Memory. For example, "memory" deletes the rows while dsMemoryList keeps
    ''' its old contents.
    ''' </summary>
    Public Function ClearAllSelections(ByVal strSelectionType As String) As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim intSelectionTypeID As Integer
        Dim intError As Integer
        Dim strSQL As String

        DBAccess.OpenDatabase()
        intSelectionTypeID = DetermineSelectionTypeID(strSelectionType)
        strSQL = "DELETE FROM xmodUserSelections " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString()

        DBAccess.ExecuteQuery(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            DBAccess = Nothing
            Return 209
        End If

        intError = 0
        Select Case strSelectionType
            Case "Notify_Me"
                RetrieveNMList()
            Case "Featured_Artist"
                RetrieveFeaturedList()
            Case "Memory"
                RetrieveMemoryList()
        End Select

        DBAccess = Nothing

        Return intError
    End Function

    ''' <summary>
    ''' Sets Notified back to 0 for all of the user's selections of one type. Errors are not
    ''' reported and no list is reloaded.
    ''' </summary>
    Public Sub ResetSelectionNotificationList(ByVal strSelectionType As String)
        Dim DBAccess As New objDatabaseAccess()
        Dim intSelectionTypeID As Integer

        intSelectionTypeID = DetermineSelectionTypeID(strSelectionType)
        strSQL = "UPDATE xmodUserSelections " & _
                    "   SET Notified = 0" & _
                    "    WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString()
        DBAccess.OpenDatabase()
        DBAccess.ExecuteQuery(strSQL)

        DBAccess = Nothing
    End Sub

    ''' <summary>
    ''' Marks matching selections as notified. The artist, and the song when given, are compared
    ''' upper-cased, with single quotes turned into double-quote characters, the same form
    ''' ImportPrevSelectionsList stores. Returns 211 if the update fails and 0 otherwise, including
    ''' when nothing matches.
    ''' </summary>
    Public Function ModifySelectionNotification(ByVal strSelectionType As String, _
                                    ByVal strArtist As String, _
                                    Optional ByVal strSong As String = "") As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim dsRecs As DataSet
        Dim intSelectionTypeID As Integer
        Dim intError As Integer
        Dim strSQL As String
        Dim strUPDSQL As String

        DBAccess.OpenDatabase()
        intSelectionTypeID = DetermineSelectionTypeID(strSelectionType)

        ' Counts matches first, so the UPDATE runs only when at least one row exists.
        strSQL = "SELECT COUNT(Login_ID) AS record_exists " & _
                    "   FROM xmodUserSelections " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    "        AND UCase(Artist_Name)='" & _
                        Replace(strArtist.ToUpper(), "'", """") & "'" & _
                    "        AND Selection_Type_ID=" & intSelectionTypeID.ToString()
        ' An empty song means matching by artist alone, so every song of that artist is marked.
        If strSong <> "" Then
            strSQL = strSQL & " AND UCase(Song_Title)='" & _
                Replace(strSong.ToUpper(), "'", """") & "'"
        End If
        dsRecs = DBAccess.RetrieveRecords(strSQL)
        If CInt(dsRecs.Tables(0).Rows(0).Item("record_exists").ToString()) > 0 Then
            strUPDSQL = "UPDATE xmodUserSelections " & _
                        "   SET Notified=1" & _
                        "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                        "        AND UCase(Artist_Name)='" & _
                            Replace(strArtist.ToUpper(), "'", """") & "'" & _
                        "        AND Selection_Type_ID=" & intSelectionTypeID.ToString()
            If strSong <> "" Then
                strUPDSQL = strUPDSQL & " AND UCase(Song_Title)='" & _
                    Replace(strSong.ToUpper(), "'", """") & "'"
            End If
            DBAccess.ExecuteQuery(strUPDSQL)
            If DBAccess.ErrorMsg.Length > 0 Then
                intError = 211
            Else
                intError = 0
            End If
        End If
        dsRecs.Dispose()

        DBAccess = Nothing

        Return intError
    End Function

    ''' <summary>
    ''' Writes one group of settings chosen by intWhich: 0 for general preferences and connection
    ''' speed, 1 for email and SMTP server, 2 for tracker messages and the enabled flag, 3 for alarm
    ''' time, category and channel. Any other value leaves the SET clause empty. Returns 205 when
    ''' the statement reports an error, else 0.
    ''' </summary>
    Public Function UpdateUserConfig(ByVal intWhich As Integer) As Integer
        Dim strSQL As String = ""
        Dim intError As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim strUpdSQL As String
        Dim strWhereSQL As String
        Dim strEmailValue As String
        Dim strSMTPValue As String
        Dim strOfflineValue As String
        Dim strOnlineValue As String

        DBAccess.OpenDatabase()
        strUpdSQL = "UPDATE xmodUserConfiguration "

        strWhereSQL = "  WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"
        Select Case intWhich
            Case 0
                strSQL = "SET Connection_Speed='" & Replace(strConnSpeed, "'", "''") & "', " & _
                      "      Always_On_Top=" & intAlwaysOnTop.ToString() & ", " & _
                      "       Minimize_On_Start=" & intMinimizeOnStart.ToString() & ", " & _
                      "       Song_Popup_Enabled=" & intSongPopup.ToString() & ", " & _
                      "       Song_Popup_Duration=" & intDuration.ToString() & ", " & _
                      "       Featured_Artists_Enabled=" & intFeaturedNotify.ToString() & ", " & _
                      "       Notify_Me_Enabled=" & intNotifyMeEnabled.ToString() & ", " & _
                      "       Check_For_Updates=" & intCheckForUpdates.ToString()
            Case 1
                ' Blank email or server text is stored as a single space rather than an empty
                ' string.
                strEmailValue = IIf(strEmail.Trim().Length > 0, strEmail, " ")
                strSMTPValue = IIf(strSMTP.Trim().Length > 0, strSMTP, " ")

                strSQL = "SET Alternate_Email='" & Replace(strEmailValue, "'", "''") & "', " & _
                            "   SMTP_Server='" & Replace(strSMTPValue, "'", "''") & "'"
            Case 2
                ' Blank messages are stored as one space. Single quotes become double-quote
                ' characters, which the constructor turns back into single quotes on load.
                strOfflineValue = IIf(strOfflineMsg.Trim().Length > 0, strOfflineMsg, " ")
                strOnlineValue = IIf(strOnlineMsg.Trim().Length > 0, strOnlineMsg, " ")

                strSQL = "SET Tracker_Offline_Msg='" & Replace(strOfflineValue, "'", """") & "', " & _
                            "   Tracker_Online_Msg='" & Replace(strOnlineValue, "'", """") & "', " & _
                            "   Tracker_Enabled=" & intTrackerEnabled.ToString()
            Case 3
                ' The alarm is written with Date.ToString, so its text follows the current
                ' culture's date format.
                strSQL = "SET Awaken_Alarm_Time='" & dtAlarm.ToString() & "', " & _
                            "   Awaken_Category_Name='" & Replace(strAlarmCategory, "'", "''") & "', " & _
                            "   Awaken_Channel_ID=" & intAlarmChannel.ToString()
        End Select
        ' The statement is assembled as the UPDATE, then the chosen SET clause, then the login
        ' filter.
        Dim strSQLFull As String = strUpdSQL & strSQL & strWhereSQL
        DBAccess.ExecuteQuery(strSQLFull)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            DBAccess = Nothing
            Return 205
        End If
        intError = 0
        DBAccess = Nothing

        Return intError
    End Function

    ''' <summary>
    ''' Disposes the five per-user DataSets. The category, channel, explicit channel and playlist
    ''' sets are not touched.
    ''' </summary>
    Public Sub Close()
        If Not dsPresets Is Nothing Then
            dsPresets.Dispose()
        End If
        If Not dsNMList Is Nothing Then
            dsNMList.Dispose()
        End If
        If Not dsMemoryList Is Nothing Then
            dsMemoryList.Dispose()
        End If
        If Not dsFeaturedList Is Nothing Then
            dsFeaturedList.Dispose()
        End If
        If Not dsBlockedChannelsList Is Nothing Then
            dsBlockedChannelsList.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Flips each character code across 128: codes below 128 gain 128 and the rest lose 128, so
    ''' running the function twice returns the original text. For example, A (65) becomes Chr(193),
    ''' and 193 comes back to 65. Asc and Chr work on the system ANSI code page.
    ''' </summary>
    Public Function EncryptDecrypt(ByVal Text As String) As String
        Dim i As Integer
        Dim strChar As String = ""

        For i = 1 To Len(Text)
            If Asc(Mid$(Text, i, 1)) < 128 Then
                strChar = CStr(Asc(Mid$(Text, i, 1)) + 128)
            ElseIf Asc(Mid$(Text, i, 1)) >= 128 Then
                strChar = CStr(Asc(Mid$(Text, i, 1)) - 128)
            End If
            ' Mid$ on the left side overwrites character i of the local copy in place. The string
            ' holding the computed code is converted back to a number for Chr.
            Mid$(Text, i, 1) = Chr(strChar)
        Next i

        ' Return the value to your variable
        Return Text
    End Function

    ''' <summary>
    ''' Removes every blocked channel for the user and reloads dsBlockedChannelsList. It returns 210
    ''' on a delete error, else 0.
    ''' </summary>
    Public Function ClearChannelFilters() As Integer
        Dim DBAccess As New objDatabaseAccess()
        Dim intError As Integer
        Dim strSQL As String

        DBAccess.OpenDatabase()
        strSQL = "DELETE FROM xmodBlockedChannels " & _
                    "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"

        DBAccess.ExecuteQuery(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            DBAccess = Nothing
            Return 210
        End If

        intError = 0
        RetrieveBlockedChannelsList()
        DBAccess = Nothing

        Return intError

    End Function

    ''' <summary>
    ''' Returns the highest Archive_ID across the whole archive table, not just this login's, and
    ''' stores it in intArchiveID. An empty table makes MAX return null, whose text is empty, giving
    ''' 0; an error also gives 0.
    ''' </summary>
    Public Function RetrieveMostRecentPlaylistArchiveID() As Integer

        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String = ""
        Dim RSet As DataSet = Nothing

        strSQL = "SELECT MAX(Archive_ID) FROM xmodPlaylistArchive"

        DBAccess.OpenDatabase()
        RSet = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Trim() = "" Then

            If RSet.Tables(0).Rows(0).Item(0).ToString().Trim() = "" Then
                intArchiveID = 0
            Else
                intArchiveID = RSet.Tables(0).Rows(0).Item(0).ToString()
            End If
        Else
            intArchiveID = 0
        End If

        If Not RSet Is Nothing Then
            RSet.Dispose()
        End If

        DBAccess = Nothing
        Return intArchiveID
    End Function

    ''' <summary>
    ''' Copies the user's earlier Memory or Notify_Me entries from the import source into
    ''' xmodUserSelections. It skips any entry that already exists for the same type, artist and
    ''' song, then reports the outcome in a message box and reloads the matching list. Notify_Me
    ''' rows flagged as featured artists are excluded.
    ''' </summary>
    Public Sub ImportPrevSelectionsList(ByVal strType As String)
        Dim ImportDBAccess As New objImportDBAccess()
        Dim strCheckSQL As String
        Dim strInsertSQL As String = ""
        Dim RsetXM As DataSet = Nothing
        Dim i As Integer
        Dim intSelectionTypeID As Integer = DetermineSelectionTypeID(strType)

        ' Type matching here ignores case, unlike the reload step in ClearAllSelections.
        Select Case strType.ToUpper()
            Case "MEMORY"
                strSQL = "SELECT Artist_Name, Song_Title, Album_Name " & _
                                    "   FROM xmMemory" & _
                                    "    WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                                    "    ORDER BY Artist_Name, Song_Title"
            Case "NOTIFY_ME"
                strSQL = "SELECT Artist_Name, Song_Title " & _
                                    "   FROM xmNotifyMe" & _
                                    "    WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                                    "      AND (Featured_Artist<>1 Or IsNull(Featured_Artist)=True)" & _
                                    "    ORDER BY Artist_Name, Song_Title"
        End Select
        ' The source is read through objImportDBAccess, not the main database object.
        RsetXM = ImportDBAccess.RetrieveRecords(strSQL)
        strErrorMsg = ImportDBAccess.ErrorMsg
        If strErrorMsg = "" Then
            If Not RsetXM Is Nothing Then
                Dim DBAccess As New objDatabaseAccess()
                Dim RsetDup As DataSet = Nothing
                DBAccess.OpenDatabase()
                For i = 0 To RsetXM.Tables(0).Rows.Count() - 1
                    ' The duplicate check compares artist and song upper-cased, with single quotes
                    ' turned into double-quote characters as in the insert, so a repeated import
                    ' finds the rows added earlier.
                    strCheckSQL = "SELECT COUNT(Login_ID) AS dupecount " & _
                                            "   FROM xmodUserSelections " & _
                                            "   WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                                            "        AND Selection_Type_ID=" & intSelectionTypeID.ToString & _
                                            "        AND UCase(Artist_Name)='" & Replace(RsetXM.Tables(0).Rows(i).Item("Artist_Name").ToString().ToUpper(), "'", """") & "'" & _
                                            "        AND UCase(Song_Title)='" & _
                                                Replace(RsetXM.Tables(0).Rows(i).Item("Song_Title").ToString().ToUpper(), "'", """") & "'"
                    RsetDup = DBAccess.RetrieveRecords(strCheckSQL)
                    If CInt(RsetDup.Tables(0).Rows(0).Item("dupecount").ToString()) = 0 Then
                        Select Case strType.ToUpper()
                            Case "MEMORY"
                                ' The source column Album_Name goes into Album_Title.
                                strInsertSQL = "INSERT INTO xmodUserSelections " & _
                                                            "(Login_ID, Artist_Name, Song_Title, Album_Title, Selection_Type_ID) " & _
                                                            " VALUES " & _
                                                            "('" & Replace(strLogin, "'", "''") & "','" & Replace(RsetXM.Tables(0).Rows(i).Item("Artist_Name").ToString(), "'", """") & "'," & _
                                                                    "'" & Replace(RsetXM.Tables(0).Rows(i).Item("Song_Title").ToString(), "'", """") & "'," & _
                                                                    "'" & Replace(RsetXM.Tables(0).Rows(i).Item("Album_Name").ToString(), "'", """") & "'," & _
                                                                    intSelectionTypeID.ToString & ")"
                            Case "NOTIFY_ME"
                                strInsertSQL = "INSERT INTO xmodUserSelections " & _
                                                            "(Login_ID, Artist_Name, Song_Title, Selection_Type_ID) " & _
                                                            " VALUES " & _
                                                            "('" & Replace(strLogin, "'", "''") & "','" & Replace(RsetXM.Tables(0).Rows(i).Item("Artist_Name").ToString(), "'", """") & "'," & _
                                                                    "'" & Replace(RsetXM.Tables(0).Rows(i).Item("Song_Title").ToString(), "'", """") & "'," & _
                                                                    intSelectionTypeID.ToString & ")"
                        End Select
                        DBAccess.ExecuteQuery(strInsertSQL)
                    End If
                Next
                If Not DBAccess Is Nothing Then
                    DBAccess = Nothing
                End If
                If Not RsetDup Is Nothing Then
                    RsetDup.Dispose()
                End If
            End If

        End If

        ' Success here means only that reading the source had no error, because the duplicate
        ' checks and inserts don't update strErrorMsg.
        If strErrorMsg = "" Then
            MessageBox.Show("All Selections have been imported successfully.", "Import Notification", MessageBoxButtons.OK)
        Else
            MessageBox.Show("The Selections could not be imported:" & vbNewLine & strErrorMsg, "Import Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Select Case strType.ToUpper()
            Case "MEMORY"
                RetrieveMemoryList()
            Case "NOTIFY_ME"
                RetrieveNMList()
        End Select
        If Not ImportDBAccess Is Nothing Then
            ImportDBAccess = Nothing
        End If
        If Not RsetXM Is Nothing Then
            RsetXM.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Loads the user's archived playlists with Expired=1, newest Start_Time first, together with
    ''' category and channel names, into dsPlaylists for ArchivedPlaylists.
    ''' </summary>
    Public Sub RetrievePlaylists()
        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String = ""
        strSQL = "SELECT a.Archive_ID, a.Playlist_Name, a.Channel_ID, a.Start_Time,  " & _
                    "    a.Duration, a.Expired, a.Login_ID, d.Category_Name, " & _
                    "     d.Channel_Name " & _
                    "  FROM xmodPlaylistArchive a" & _
                    " INNER JOIN (SELECT b.*, c.* " & _
                    "                  FROM xmodChannels b " & _
                    "                 INNER JOIN xmodCategories c ON (b.Category_ID=c.Category_ID)) d" & _
                    "                       ON (a.Channel_ID = d.Channel_ID) " & _
                    "  WHERE UCase(a.Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'" & _
                    " AND a.Expired=1" & _
                    "   ORDER BY a.Start_Time DESC"

        DBAccess.OpenDatabase()
        dsPlaylists = DBAccess.RetrieveRecords(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If Not DBAccess Is Nothing Then
            DBAccess = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Deletes the user's archived playlists: first the items of each archive by Archive_ID, then
    ''' the archive rows, so no items remain for removed archives. It stops with 211 at the first
    ''' failing delete, leaving archives already processed without items but still present. Returns
    ''' 0 on success and does not reload dsPlaylists.
    ''' </summary>
    Public Function DeleteAllArchivedPlaylists() As Integer

        Dim DBAccess As New objDatabaseAccess()
        Dim strSQL As String = ""
        Dim RSet As DataSet = Nothing
        DBAccess.OpenDatabase()
        Dim i As Integer

        strSQL = "SELECT Archive_ID FROM xmodPlaylistArchive" & _
                    "    WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"

        RSet = DBAccess.RetrieveRecords(strSQL)
        If Not RSet Is Nothing Then
            If RSet.Tables(0).Rows.Count() > 0 Then
                For i = 0 To RSet.Tables(0).Rows.Count() - 1
                    strSQL = "DELETE FROM xmodPlaylistItems " & _
                                "    WHERE Archive_ID=" & RSet.Tables(0).Rows(i).Item(0).ToString()

                    DBAccess.ExecuteQuery(strSQL)
                    strErrorMsg = DBAccess.ErrorMsg
                    If strErrorMsg.Length > 0 Then
                        If Not RSet Is Nothing Then
                            RSet.Dispose()
                        End If
                        DBAccess = Nothing
                        Return 211
                    End If
                Next
            End If
        End If

        strSQL = "DELETE FROM xmodPlaylistArchive" & _
                    "    WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper(), "'", "''") & "'"
        DBAccess.ExecuteQuery(strSQL)
        strErrorMsg = DBAccess.ErrorMsg
        If strErrorMsg.Length > 0 Then
            If Not RSet Is Nothing Then
                RSet.Dispose()
            End If
            DBAccess = Nothing
            Return 211
        End If

        Dim intReturnCode As Integer = 0
        If Not RSet Is Nothing Then
            RSet.Dispose()
        End If
        DBAccess = Nothing
        Return intReturnCode
    End Function

    ''' <summary>
    ''' Returns the rows flagged Default_Login=1 with their stored password, in the form
    ''' EncryptDecrypt gave it when the constructor saved it. An exception during the read is
    ''' caught, its error text is saved, and Nothing is returned.
    ''' </summary>
    Public Function RetrieveDefaultLogin() As DataSet
        Dim DBAccess As New objDatabaseAccess()
        Dim RSet As DataSet = Nothing

        strSQL = "SELECT Login_ID, Login_Password " & _
                 "  FROM xmodAuthorizedUsers   WHERE Default_Login=1"

        Try
            RSet = DBAccess.RetrieveRecords(strSQL)
        Catch
            strErrorMsg = DBAccess.ErrorMsg
        End Try

        RetrieveDefaultLogin = RSet
        DBAccess = Nothing
        If Not RSet Is Nothing Then
            RSet.Dispose()
        End If

    End Function

    'OBJECT PROPERTIES 
    Public ReadOnly Property LoginID() As String
        Get
            ' Read-only, so the login changes only by constructing a new object.
            Return strLogin
        End Get
    End Property

    Public Property LastChannelAccessed() As Integer
        Get
            Return intLastChannel
        End Get
        Set(ByVal Value As Integer)
            intLastChannel = Value
        End Set
    End Property

    Public Property LastLoginDate() As Date
        Get
            Return dtLastLogin
        End Get
        Set(ByVal Value As Date)
            dtLastLogin = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(0). The constructor gives new users high.
    ''' </summary>
    Public Property ConnectionSpeed() As String
        Get
            Return strConnSpeed
        End Get
        Set(ByVal Value As String)
            strConnSpeed = Value
        End Set
    End Property

    Public ReadOnly Property PlaybackVolume() As Integer
        Get
            Return intWMPVolume
        End Get
    End Property

    ''' <summary>
    ''' Stored as 1 or 0 and saved by UpdateUserConfig(0).
    ''' </summary>
    Public Property AlwaysOnTop() As Boolean
        Get
            If intAlwaysOnTop = 1 Then
                Return True
            Else
                Return False
            End If
        End Get

        Set(ByVal Value As Boolean)
            If Value Then
                intAlwaysOnTop = 1
            Else
                intAlwaysOnTop = 0
            End If
        End Set
    End Property

    Public Property MinimizeOnStart() As Boolean
        Get
            If intMinimizeOnStart = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intMinimizeOnStart = 1
            Else
                intMinimizeOnStart = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Saved by both UpdateUserConfig(0) and SetLastAccessed.
    ''' </summary>
    Public Property DisplaySongPopup() As Boolean
        Get
            If intSongPopup = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intSongPopup = 1
            Else
                intSongPopup = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted, and the fallback to 2 applies only when loading. A 0 set here is
    ''' saved as 0 and reads back as 2 on the next load.
    ''' </summary>
    Public Property SongPopupDuration() As Integer
        Get
            Return intDuration
        End Get
        Set(ByVal Value As Integer)
            intDuration = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(1), which writes a single space when the text is blank; SMTPServer
    ''' works the same way.
    ''' </summary>
    Public Property EmailAddress() As String
        Get
            Return strEmail
        End Get
        Set(ByVal Value As String)
            strEmail = Value
        End Set
    End Property

    Public Property SMTPServer() As String
        Get
            Return strSMTP
        End Get
        Set(ByVal Value As String)
            strSMTP = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(2) together with OnlineMessage and TrackerEnabled, with single
    ''' quotes stored as double-quote characters.
    ''' </summary>
    Public Property OfflineMessage() As String
        Get
            Return strOfflineMsg
        End Get
        Set(ByVal Value As String)
            strOfflineMsg = Value
        End Set
    End Property

    Public Property OnlineMessage() As String
        Get
            Return strOnlineMsg
        End Get
        Set(ByVal Value As String)
            strOnlineMsg = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(2) and by SetLastAccessed.
    ''' </summary>
    Public Property TrackerEnabled() As Boolean
        Get
            If intTrackerEnabled = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intTrackerEnabled = 1
            Else
                intTrackerEnabled = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(0) and by SetLastAccessed; NotifyMeEnabled is saved the same way.
    ''' </summary>
    Public Property FeaturedArtistEnabled() As Boolean
        Get
            If intFeaturedNotify = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intFeaturedNotify = 1
            Else
                intFeaturedNotify = 0
            End If
        End Set
    End Property

    Public Property NotifyMeEnabled() As Boolean
        Get
            If intNotifyMeEnabled = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intNotifyMeEnabled = 1
            Else
                intNotifyMeEnabled = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Saved only by SetLastAccessed, since UpdateUserConfig has no group that includes it.
    ''' </summary>
    Public Property ChannelFilteringEnabled() As Boolean
        Get
            If intChannelFiltering = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intChannelFiltering = 1
            Else
                intChannelFiltering = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like ChannelFilteringEnabled, saved only by SetLastAccessed.
    ''' </summary>
    Public Property ChannelFilteringLocked() As Boolean
        Get
            If intFilteringLocked = 1 Then
                Return True
            Else
                Return False
            End If
        End Get

        Set(ByVal Value As Boolean)
            If Value Then
                intFilteringLocked = 1
            Else
                intFilteringLocked = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(3) together with AlarmCategory and AlarmChannel.
    ''' </summary>
    Public Property AlarmTime() As Date
        Get
            Return dtAlarm
        End Get
        Set(ByVal Value As Date)
            dtAlarm = Value
        End Set
    End Property

    Public Property AlarmCategory() As String
        Get
            Return strAlarmCategory
        End Get
        Set(ByVal Value As String)
            strAlarmCategory = Value
        End Set
    End Property

    Public Property AlarmChannel() As Integer
        Get
            Return intAlarmChannel
        End Get
        Set(ByVal Value As Integer)
            intAlarmChannel = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved by UpdateUserConfig(0).
    ''' </summary>
    Public Property CheckForUpdates() As Boolean
        Get
            If intCheckForUpdates = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intCheckForUpdates = 1
            Else
                intCheckForUpdates = 0
            End If
        End Set
    End Property

    ''' <summary>
    ''' This property and the list properties below return the DataSet references themselves. Each
    ''' is Nothing until its loader runs; for example, PresetsList stays Nothing until RefreshLists
    ''' or ClearAllPresets.
    ''' </summary>
    Public ReadOnly Property CategoryList() As DataSet
        Get
            Return dsCategoryList
        End Get
    End Property

    Public ReadOnly Property PresetsList() As DataSet
        Get
            Return dsPresets
        End Get
    End Property

    Public ReadOnly Property MemoryItemsList() As DataSet
        Get
            Return dsMemoryList
        End Get
    End Property

    Public ReadOnly Property NMList() As DataSet
        Get
            Return dsNMList
        End Get
    End Property

    Public ReadOnly Property FeaturedArtistsList() As DataSet
        Get
            Return dsFeaturedList
        End Get
    End Property

    Public ReadOnly Property FullChannelsList() As DataSet
        Get
            Return dsFullChannelsList
        End Get
    End Property

    Public ReadOnly Property BlockedChannelsList() As DataSet
        Get
            Return dsBlockedChannelsList
        End Get
    End Property

    Public ReadOnly Property ExplicitChannelsList() As DataSet
        Get
            Return dsExplicitChannelsList
        End Get
    End Property

    Public ReadOnly Property ArchivedPlaylists() As DataSet
        Get
            Return dsPlaylists
        End Get
    End Property

    ''' <summary>
    ''' Set transforms the value with EncryptDecrypt and writes it at once through
    ''' UpdateFilteringAccessCode. Get returns the transformed text, so comparing a typed code
    ''' against it needs the same transform. Errors from the write are left in strErrorMsg.
    ''' </summary>
    Public Property FilteringAccessCode() As String
        Get
            Return strAccessCode
        End Get
        Set(ByVal Value As String)
            strAccessCode = EncryptDecrypt(Value)
            UpdateFilteringAccessCode()
        End Set
    End Property

    ''' <summary>
    ''' Kept in memory only; no method here stores it.
    ''' </summary>
    Public Property LoggingEnabled() As Boolean
        Get
            If intLogging = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                intLogging = 1
            Else
                intLogging = 0
            End If
        End Set
    End Property


End Class
