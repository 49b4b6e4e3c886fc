Imports System
Imports System.Web
Imports System.Data
Imports System.Data.OleDb

Public Class objPlaylist
	'Purpose: Houses properties for a Playlist object and includes methods
	'         to obtain additional info

	'*************************************************************************************************
	' 	Properties Within this Class are:
	'            PlaylistName		Name of the Playlist
	'            ArchiveID			Playlist's ID (Primary Key from Database)
	'            PlaylistChannel	Channel's ID (Foreign Key from Database)
	'            PlaylistCategory   Category Name (not ID) of the playlist's channel
	'            StartTime			Playlist's Start Time
	'            Duration			Playlist's Length in Minutes
	'            Expired			Playlist's Status of Expired (boolean value)
	'            PlaylistItems      DataSet of All Artists, Songs & Albums in the Playlist

	'*************************************************************************************************
	' 	Public Methods Within this Class are:
	'			AddPlaylist	                        Adds a playlist to the database
	'           DeletePlaylist                      Deletes a playlist from the database
	'           DeleteExpiredPlaylists              Deletes a user's playlists older than 30 days
	'           AddPlaylistItem                     Adds an item to a playlist
	'           UpdatePlaylistRecord                Marks the playlist as expired


	'*************************************************************************************************
	' 	SubClasses Referenced in this Class are: 
	'       objDatabaseAccess    
	
	Private strSQL As String
    Private strErrorMsg As String

    Private strPName As String
    Private intPID As Integer
    Private intChannelID As Integer
    Private strCategoryName As String
    Private dtStart As Date
    Private intDuration As Integer
    Private intExpired As Integer
    Private strLogin As String
    Private dsItems As DataSet = Nothing


    Public Sub New()
        'Default constructor

    End Sub

    Public Sub New(ByVal strLogin As String, Optional ByVal strPlaylistName As String = "", Optional ByVal intArchiveID As Integer = 0)

        'construtor that takes a user's login info (or ID) and playlist name (optional) and retrieves the playlist info and its items
        Me.RetrievePlaylistInfo(strLogin, strPlaylistName, intArchiveID)

    End Sub

    Public Function AddPlaylist() As Integer

        'Purpose: Adds a playlist to the database
        Dim strCheck As String
        Dim strInsert As String
        Dim dsCheck As DataSet = Nothing
        Dim intDupeCount As Integer
        Dim intResult As Integer
        Dim rsAdd As New objDatabaseAccess
        Dim blnGO As Boolean = True

        strCheck = "SELECT COUNT(Login_ID) AS dupecount FROM xmodPlaylistArchive WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper, "'", "''") & "' AND Playlist_Name='" & Replace(strPName.ToString, "'", """") & "'"
        strInsert = "INSERT INTO xmodPlaylistArchive " & _
                    "(Login_ID, Playlist_Name, Channel_ID, Start_Time,  " & _
                    " Duration, Expired) " & _
                    "VALUES ('" & Replace(strLogin, "'", "''") & "','" & Replace(strPName, "'", """") & "'," & _
                    intChannelID.ToString & ",'" & dtStart.ToString & "'," & _
                    intDuration.ToString & "," & intExpired.ToString & ")"

        rsAdd.OpenDatabase()
        dsCheck = rsAdd.RetrieveRecords(strCheck)
        intDupeCount = dsCheck.Tables(0).Rows(0).Item("dupecount").ToString

        If intDupeCount > 0 Then
            intResult = 300          ' playlist name already exists for the user
            blnGO = False
        End If

        If blnGO Then
            rsAdd.ExecuteQuery(strInsert)
            If rsAdd.ErrorMsg.Length > 0 Then
                intResult = 301          'Playlist record not inserted
            Else
                intResult = 0
                'After success, retrieve the primary key value of this user's playlist of this name and store it in the playlist ID property
                strInsert = "SELECT Archive_ID FROM xmodPlaylistArchive WHERE UCase(Login_ID)=? AND Playlist_Name=?"
                dsCheck = rsAdd.RetrieveRecords(strInsert, strLogin.ToUpper, Replace(strPName, "'", """"))

                If Not dsCheck Is Nothing Then
                    If dsCheck.Tables(0).Rows.Count > 0 Then
                        intPID = dsCheck.Tables(0).Rows(0).Item(0).ToString
                    End If
                End If
            End If

        End If
        dsCheck.Dispose()
        rsAdd = Nothing
        Return intResult

    End Function

    Public Function DeletePlaylist() As Integer

        'Purpose: Deletes a playlist from the database
        Dim strDelete As String
        Dim rsDelete As New objDatabaseAccess

        rsDelete.OpenDatabase()


        strDelete = "DELETE FROM xmodPlaylistArchive   " & _
                    " WHERE UCase(Playlist_Name)='" & Replace(strPName.ToUpper, "'", """") & "'        " & _
                    "AND UCase(Login_ID)='" & Replace(strLogin.ToUpper, "'", "''") & "'"
        rsDelete.ExecuteQuery(strDelete)
        strErrorMsg = rsDelete.ErrorMsg

        If strErrorMsg.Length > 0 Then
            rsDelete = Nothing
            Return 302                  'Playlist record not deleted
        End If

        rsDelete = Nothing
        Return 0                   'deleted successfully

    End Function

    Public Function DeleteExpiredPlaylists() As Integer

        'deletes playlists that are at least 30 days past their start date
        'Purpose: Deletes playlist archive records for a user that
        '         are 30 days since their start time
        Dim strDelete As String
        Dim rsDelete As New objDatabaseAccess
        Dim dsDS As DataSet = Nothing
        rsDelete.OpenDatabase()
        Dim i As Integer


        strDelete = "SELECT Archive_ID FROM xmodPlaylistArchive  " & _
                    "  WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper, "'", "''") & "' " & _
                    "     AND Start_Time <= '" & Now.AddDays(-30).ToString & "'"

        dsDS = rsDelete.RetrieveRecords(strDelete)

        If Not dsDS Is Nothing Then
            If dsDS.Tables(0).Rows.Count > 0 Then

                For i = 0 To dsDS.Tables(0).Rows.Count - 1

                    strDelete = "DELETE FROM xmodPlaylistItems    " & _
                                "WHERE Archive_ID=" & dsDS.Tables(0).Rows(i).Item(0).ToString
                    rsDelete.ExecuteQuery(strDelete)
                    strErrorMsg = rsDelete.ErrorMsg
                    If strErrorMsg.Length > 0 Then
                        If Not (dsDS Is Nothing) Then dsDS.Dispose()
                        rsDelete = Nothing
                        Return 303
                    End If
                Next
            End If
        End If


        strDelete = "DELETE FROM xmodPlaylistArchive    " & _
                    "WHERE UCase(Login_ID)='" & Replace(strLogin.ToUpper, "'", "''") & "' " & _
                    "     AND Start_Time <= '" & Now.AddDays(-30).ToString & "'"
        rsDelete.ExecuteQuery(strDelete)
        strErrorMsg = rsDelete.ErrorMsg

        If strErrorMsg.Length > 0 Then
            If Not (dsDS Is Nothing) Then dsDS.Dispose()
            rsDelete = Nothing
            Return 303              'Playlist record(s) not deleted
        End If

        If Not (dsDS Is Nothing) Then dsDS.Dispose()
        rsDelete = Nothing
        Return 0

    End Function

    Public Sub AddPlaylistItem(ByVal intArchiveID As Integer, ByVal strArtist As String, ByVal strSong As String, ByVal strAlbum As String)

        'Purpose: Adds a playlist item (tied to an Artist, Song & Album) to the database
        Dim strInsert As String
        Dim rsAdd As New objDatabaseAccess

        strInsert = "INSERT INTO xmodPlaylistItems " & _
                    "(Archive_ID, Artist_Name, Song_Title, Album_Title, Playback_Time) " & _
                    "VALUES (" & intArchiveID.ToString & ",'" & Replace(strArtist, "'", """") & "','" & Replace(strSong, "'", """") & "','" & _
                    Replace(strAlbum, "'", """") & "','" & Now.ToString & "')"
        

        rsAdd.OpenDatabase()
        rsAdd.ExecuteQuery(strInsert)
        
        strErrorMsg = rsAdd.ErrorMsg

        If Not rsAdd Is Nothing Then rsAdd = Nothing

    End Sub

    Private Sub RetrievePlaylistInfo(ByVal strLoginID As String, Optional ByVal strName As String = "", Optional ByVal intID As Integer = 0)

        Dim strSelect As String = ""
        Dim rsItems As DataSet = Nothing
        Dim rsList As New objDatabaseAccess


        'Returns playlist information given the playlist name. Then, the Playlist items 
        'clipping information is retrieved for each playlist
        strSelect = "SELECT a.Archive_ID, a.Playlist_Name, a.Channel_ID, a.Start_Time, " & _
                    "     a.Duration, a.Expired, a.Login_ID, d.Category_Name, " & _
                    "     d.Channel_Name   " & _
                    "FROM xmodPlaylistArchive a INNER JOIN (SELECT b.*, c.* " & _
                    "                  FROM xmodChannels b " & _
                    "                 INNER JOIN xmodCategories c ON (b.Category_ID=c.Category_ID)) d " & _
                    "                      ON (a.Channel_ID = d.Channel_ID)  " & _
                    " WHERE UCase(a.Login_ID)='" & Replace(strLoginID.ToUpper, "'", "''") & "'"

        If Not strName.Trim = "" Then
            strSelect = strSelect & "       AND UCase(a.Playlist_Name)='" & Replace(strName.ToUpper, "'", """") & "'"
        End If

        If intID > 0 Then
            strSelect = strSelect & "       AND a.Archive_ID=" & intID.ToString
        End If

        rsList.OpenDatabase()

        rsItems = rsList.RetrieveRecords(strSelect)
        If Not rsItems Is Nothing Then
            If rsItems.Tables(0).Rows.Count > 0 Then
                intPID = rsItems.Tables(0).Rows(0).Item("Archive_ID").ToString
                strPName = rsItems.Tables(0).Rows(0).Item("Playlist_Name").ToString
                intChannelID = rsItems.Tables(0).Rows(0).Item("Channel_ID").ToString
                strCategoryName = rsItems.Tables(0).Rows(0).Item("Category_Name").ToString
                dtStart = Convert.ToDateTime(rsItems.Tables(0).Rows(0).Item("Start_Time").ToString)
                intDuration = rsItems.Tables(0).Rows(0).Item("Duration").ToString
                intExpired = rsItems.Tables(0).Rows(0).Item("Expired").ToString
                strLogin = rsItems.Tables(0).Rows(0).Item("Login_ID").ToString
            Else
                intPID = 0
                strPName = ""
                intChannelID = 0
                strCategoryName = ""
                dtStart = Convert.ToDateTime("1/1/2000 00:00:00")
                intDuration = 0
                intExpired = 1
                strLogin = ""
            End If

            'retrieve the playlist items with the playlist
            RetrievePlaylistItems(intPID)
        Else
            intPID = 0
            strPName = ""
            intChannelID = 0
            strCategoryName = ""
            dtStart = Convert.ToDateTime("1/1/2000 00:00:00")
            intDuration = 0
            intExpired = 1
            strLogin = ""
        End If


    End Sub

    Private Sub RetrievePlaylistItems(ByVal intID As Integer)

        Dim strSelect As String = ""

        Dim rsItems As New objDatabaseAccess
        'the playlist items (clipping information) for each user category

        strSelect = "SELECT Playback_Time As PlayTime, Artist_Name As Artist, Song_Title As Song, " & _
                    "     Album_Title As Album   " & _
                    "FROM xmodPlaylistItems  " & _
                    " WHERE Archive_ID=" & intID.ToString & _
                    "   ORDER BY Playback_Time"

        rsItems.OpenDatabase()
        dsItems = rsItems.RetrieveRecords(strSelect)
        strErrorMsg = rsItems.ErrorMsg


        If Not rsItems Is Nothing Then rsItems = Nothing

    End Sub

    Public Sub UpdatePlaylistRecord()

        Dim strUpdate As String
        Dim rsUpdate As New objDatabaseAccess

        strUpdate = "UPDATE xmodPlaylistArchive SET Expired=1 WHERE Archive_ID=" & intPID.ToString

        rsUpdate.OpenDatabase()
        rsUpdate.ExecuteQuery(strUpdate)
        strErrorMsg = rsUpdate.ErrorMsg

        If Not rsUpdate Is Nothing Then rsUpdate = Nothing

    End Sub

    Public ReadOnly Property ArchiveID() As Integer
        Get
            Return intPID
        End Get
    End Property

    Public Property LoginID() As String
        Get
            Return strLogin
        End Get
        Set(ByVal value As String)
            strLogin = value
        End Set
    End Property

    Public Property PlaylistName() As String
        Get
            Return strPName
        End Get
        Set(ByVal value As String)
            strPName = value
        End Set
    End Property

    Public Property PlaylistChannel() As Integer
        Get
            Return intChannelID
        End Get
        Set(ByVal value As Integer)
            intChannelID = value
        End Set
    End Property

    Public ReadOnly Property PlaylistCategory() As String
        Get
            Return strCategoryName
        End Get

    End Property

    Public Property StartTime() As Date
        Get
            Return dtStart
        End Get
        Set(ByVal value As Date)
            dtStart = value
        End Set
    End Property

    Public Property Duration() As Integer
        Get
            Return intDuration
        End Get
        Set(ByVal value As Integer)
            intDuration = value
        End Set
    End Property

    Public Property Expired() As Boolean
        Get
            If intExpired = 1 Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                intExpired = 1
            Else
                intExpired = 0
            End If
        End Set
    End Property

    Public ReadOnly Property PlaylistItems() As DataSet
        Get
            Return dsItems
        End Get
    End Property

End Class
