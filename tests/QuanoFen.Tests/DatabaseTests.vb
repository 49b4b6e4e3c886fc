' The jobs that keep their data in XMSB_User.mdb, through the program's own classes.
Public Class DatabaseTests
    Private Const DJ As String = "dj@example.com"

    <Fact>
    Public Sub FirstLoginCreatesTheUserAndALaterLoginReadsBackWhatLeavingSaved()
        FreshDatabaseWithChannels()
        Dim first As New objLogin(DJ, "pw", 0)
        ' A brand-new user, with channels 7, 8, 46 and 47 seeded, is expected to start on channel
        ' 7.
        Assert.Equal(7, first.LastChannelAccessed)
        ' The password column holds EncryptDecrypt("pw") rather than "pw", and the third
        ' constructor argument lands in Default_Login as 0.
        Assert.Equal({DJ & "|" & first.EncryptDecrypt("pw") & "|0"}, Rows("SELECT Login_ID, Login_Password, Default_Login FROM xmodAuthorizedUsers"))
        first.SetLastAccessed(46, 35)

        Dim later As New objLogin("DJ@Example.com", "pw", 0)
        Assert.Equal(DJ, later.LoginID)
        Assert.Equal(46, later.LastChannelAccessed)
        Assert.Equal(35, later.PlaybackVolume)
        Assert.Equal(Today, later.LastLoginDate.Date)
        ' Four rows, one for each channel seeded by FreshDatabaseWithChannels.
        Assert.Equal(4, later.FullChannelsList.Tables(0).Rows.Count)
        ' Two logins of the same user must leave a single configuration row, so the second login
        ' reads the row and does not insert another.
        Assert.Single(Rows("SELECT * FROM xmodUserConfiguration"))
    End Sub

    <Fact>
    Public Sub TheLastLoginSavedAsDefaultIsOfferedByTheLoginForm()
        FreshDatabaseWithChannels()
        ' All three logins pass 1 as the default flag; the third repeats "other" with a changed
        ' password.
        Dim first As New objLogin(DJ, "pw", 1)
        Dim other As New objLogin("other@example.com", "secret", 1)
        Dim again As New objLogin("other@example.com", "secret2", 1)

        ' Only one default survives, and it is the last one saved, with the password from the
        ' third login.
        Dim dsDefault As DataSet = New objLogin().RetrieveDefaultLogin()
        Assert.Equal(1, dsDefault.Tables(0).Rows.Count)
        Assert.Equal("other@example.com", dsDefault.Tables(0).Rows(0)(0))
        ' The stored password is passed through EncryptDecrypt again and yields "secret2", so the
        ' one method both encodes and decodes.
        Assert.Equal("secret2", first.EncryptDecrypt(dsDefault.Tables(0).Rows(0)(1).ToString()))
        Using frm As New frmLogin
            frm.Show()
            ' With a default login stored, the login form shows its gbDefault group naming that
            ' user.
            Assert.True(frm.Controls.Find("gbDefault", True)(0).Visible)
            Assert.Contains("other@example.com", frm.Controls.Find("lblDefault", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationIsSavedAndReadBack()
        FreshDatabaseWithChannels()
        Dim login As New objLogin(DJ, "pw", 0)
        login.ConnectionSpeed = "low"
        login.AlwaysOnTop = False
        login.SongPopupDuration = 5
        login.CheckForUpdates = True
        login.EmailAddress = "alt@example.com"
        login.SMTPServer = "smtp.example.com"
        login.OnlineMessage = "It's <s> by <a>"
        login.TrackerEnabled = True
        login.AlarmTime = New Date(2026, 12, 16, 7, 0, 0)
        login.AlarmCategory = "Rock"
        login.AlarmChannel = 46
        For intWhich As Integer = 0 To 3
            Assert.Equal(0, login.UpdateUserConfig(intWhich))
        Next

        Dim reloaded As New objLogin(DJ, "pw", 0)
        Assert.Equal("low", reloaded.ConnectionSpeed)
        Assert.False(reloaded.AlwaysOnTop)
        Assert.Equal(5, reloaded.SongPopupDuration)
        Assert.True(reloaded.CheckForUpdates)
        Assert.Equal("alt@example.com", reloaded.EmailAddress)
        Assert.Equal("smtp.example.com", reloaded.SMTPServer)
        Assert.Equal("It's <s> by <a>", reloaded.OnlineMessage)
        Assert.True(reloaded.TrackerEnabled)
        Assert.Equal(New Date(2026, 12, 16, 7, 0, 0), reloaded.AlarmTime)
        Assert.Equal("Rock", reloaded.AlarmCategory)
        Assert.Equal(46, reloaded.AlarmChannel)
    End Sub

    <Fact>
    Public Sub PresetsAreAddedMovedListedAndDeleted()
        FreshDatabaseWithChannels()
        Dim login As New objLogin(DJ, "pw", 0)
        Dim ch As New objChannel(7)
        Assert.Equal(0, ch.AddToPresets(7, DJ))
        ' Adding channel 7 a second time is refused with 104 and no new row.
        Assert.Equal(104, ch.AddToPresets(7, DJ))
        Assert.Equal(0, ch.AddToPresets(46, DJ))
        ' Moving position 1 to 2 is refused with 170, because position 2 already holds channel 46.
        Assert.Equal(170, ch.RepositionPreset(1, 2, DJ))
        Assert.Equal(0, ch.RepositionPreset(2, 5, DJ))
        ' Channel 8 takes position 2, freed by the move to 5, so a new preset fills the lowest
        ' free position.
        Assert.Equal(0, ch.AddToPresets(8, DJ))
        login.RefreshLists()
        ' Rows come back ordered by position as "channel|position|name|description|category": 7 at
        ' 1, 8 at 2, 46 at 5.
        Assert.Equal({"7|1|The 70S|Seventies hits|Decades", "8|2|The 80S|Eighties hits|Decades", "46|5|Top Tracks|Classic rock|Rock"}, _
                     Lines(login.PresetsList.Tables(0)))

        Assert.Equal(0, ch.DeleteFromPresets(1, DJ))
        Assert.Equal(0, ch.RepositionPreset(5, 31, DJ))
        Assert.Equal(109, ch.AddToPresets(47, DJ))
        ' Deleting position 1 removed channel 7, and the move from 5 to 31 was accepted.
        Assert.Equal({"8|2", "46|31"}, Rows("SELECT Channel_ID, Preset_Position FROM xmodUserPresets ORDER BY Preset_Position"))
    End Sub

    <Fact>
    Public Sub ChannelsAreBlockedListedAndUnblocked()
        FreshDatabaseWithChannels()
        Dim login As New objLogin(DJ, "pw", 0)
        ' Only channel 47, seeded with XL_Channel 1, appears, formatted "XM n -
        ' name|category|description".
        Assert.Equal({"XM 47 - Fine Tuning|Rock|Eclectic"}, Lines(login.ExplicitChannelsList.Tables(0)))
        Dim ch As New objChannel(7)
        Assert.Equal(0, ch.AddToBlockedChannelsList(47, DJ))
        ' Blocking the same channel twice is refused with 151.
        Assert.Equal(151, ch.AddToBlockedChannelsList(47, DJ))
        Assert.Equal(0, ch.AddToBlockedChannelsList(8, DJ))
        login.RefreshLists()
        ' Blocked rows are ordered by channel and end with the XL_Channel flag, 0 for 8 and 1 for
        ' 47.
        Assert.Equal({"XM 8 - The 80S|Decades|Eighties hits|0", "XM 47 - Fine Tuning|Rock|Eclectic|1"}, _
                     Lines(login.BlockedChannelsList.Tables(0)))
        ' Takes a comma-separated list of channel IDs with a trailing comma and removes both in
        ' one call.
        Assert.Equal(0, ch.DeleteFromBlockedChannels("8,47,", DJ))
        login.RefreshLists()
        Assert.Empty(login.BlockedChannelsList.Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub SelectionsAreAddedNotifiedResetAndDeleted()
        FreshDatabaseWithChannels()
        Dim login As New objLogin(DJ, "pw", 0)
        Dim sel As New objSelection
        Assert.Equal(0, sel.AddSelection(DJ, "MEMORY", "Guns N' Roses", "Patience", "Lies"))
        Assert.Equal(209, sel.AddSelection(DJ, "MEMORY", "GUNS N' ROSES", "patience", "Lies"))
        Assert.Equal(0, sel.AddSelection(DJ, "NOTIFY_ME", "Donna Summer", "Hot Stuff"))
        Assert.Equal(0, sel.AddSelection(DJ, "FEATURED_ARTIST", "Queen", "", "", "Queen + Adam Lambert", ""))
        Assert.Equal(209, sel.AddSelection(DJ, "FEATURED_ARTIST", "Queen"))
        login.RefreshLists()
        ' The stored artist reads back with its apostrophe turned into a double quote.
        Assert.Equal({"Guns N"" Roses|Patience|Lies"}, Lines(login.MemoryItemsList.Tables(0)))
        Assert.Equal({"Donna Summer|Hot Stuff|0"}, Lines(login.NMList.Tables(0)))
        Assert.Equal({"Queen|Queen + Adam Lambert||0"}, Lines(login.FeaturedArtistsList.Tables(0)))

        Assert.Equal(0, login.ModifySelectionNotification("Notify_Me", "Donna Summer", "Hot Stuff"))
        login.RefreshLists()
        Assert.Equal("1", login.NMList.Tables(0).Rows(0)("Notified").ToString())
        login.ResetSelectionNotificationList("Notify_Me")
        login.RefreshLists()
        Assert.Equal("0", login.NMList.Tables(0).Rows(0)("Notified").ToString())

        Assert.Equal(0, sel.DeleteSelection(DJ, "MEMORY", "Guns N' Roses", "Patience", "Lies"))
        Assert.Equal(0, sel.DeleteSelection(DJ, "FEATURED_ARTIST", "Queen"))
        login.RefreshLists()
        Assert.Empty(login.MemoryItemsList.Tables(0).Rows)
        Assert.Empty(login.FeaturedArtistsList.Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub SelectionsStopAtTheirLimit()
        FreshDatabaseWithChannels()
        Dim sel As New objSelection
        For i As Integer = 1 To 30
            Assert.Equal(0, sel.AddSelection(DJ, "FEATURED_ARTIST", "Artist " & i))
        Next
        ' Thirty featured artists are accepted and the thirty-first is refused with 208.
        Assert.Equal(208, sel.AddSelection(DJ, "FEATURED_ARTIST", "One Too Many"))
    End Sub

    <Fact>
    Public Sub PlaylistsAreCreatedLoggedListedAndDeleted()
        FreshDatabaseWithChannels()
        Dim login As New objLogin(DJ, "pw", 0)
        Dim pl As New objPlaylist With {.LoginID = DJ, .PlaylistName = "Morning", .PlaylistChannel = 7, .StartTime = Now, .Duration = 60}
        Assert.Equal(0, pl.AddPlaylist())
        ' AddPlaylist fills ArchiveID, which must equal the login's most recent archive ID.
        Assert.Equal(pl.ArchiveID, login.RetrieveMostRecentPlaylistArchiveID())
        ' The same name in other letter case is refused with 300, even on another channel.
        Assert.Equal(300, New objPlaylist With {.LoginID = DJ, .PlaylistName = "MORNING", .PlaylistChannel = 8}.AddPlaylist())
        pl.AddPlaylistItem(pl.ArchiveID, "Donna Summer", "Hot Stuff", "Bad Girls")
        pl.AddPlaylistItem(pl.ArchiveID, "Chic", "Le Freak", "C'est Chic")
        pl.UpdatePlaylistRecord()

        login.RetrievePlaylists()
        Dim archived As DataRow = login.ArchivedPlaylists.Tables(0).Rows(0)
        Assert.Equal("Morning|Decades|The 70S", archived("Playlist_Name") & "|" & archived("Category_Name") & "|" & archived("Channel_Name"))
        ' Built from the login and archive ID alone, this object loads the stored name and items
        ' in insertion order.
        Dim loaded As New objPlaylist(DJ, "", pl.ArchiveID)
        Assert.Equal("Morning", loaded.PlaylistName)
        Assert.Equal({"Donna Summer", "Chic"}, loaded.PlaylistItems.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("Artist").ToString()))

        Assert.Equal(0, loaded.DeletePlaylist())
        login.RetrievePlaylists()
        Assert.Empty(login.ArchivedPlaylists.Tables(0).Rows)
        ' A fresh playlist is added so that DeleteAllArchivedPlaylists has a row to remove.
        Assert.Equal(0, New objPlaylist With {.LoginID = DJ, .PlaylistName = "Evening", .PlaylistChannel = 8}.AddPlaylist())
        Assert.Equal(0, login.DeleteAllArchivedPlaylists())
        Assert.Empty(Rows("SELECT * FROM xmodPlaylistArchive"))
    End Sub

    <Fact>
    Public Sub ThePreviousVersionsMemoryAndNotifyMeItemsOfThisUserAreImported()
        FreshDatabaseWithChannels()
        ' Under Mono the program's C:\Program Files\XModule\XModuleDB.mdb is one file of that name
        Dim strOld As String = "C:\Program Files\XModule\XModuleDB.mdb"
        ' Removed first so that the tables below are created in an empty file.
        File.Delete(strOld)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & strOld)
            conn.Open()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand( _
                "CREATE TABLE xmMemory (Login_ID TEXT, Artist_Name TEXT, Song_Title TEXT, Album_Name TEXT);" & _
                "CREATE TABLE xmNotifyMe (Login_ID TEXT, Artist_Name TEXT, Song_Title TEXT, Featured_Artist INTEGER);" & _
                "INSERT INTO xmMemory VALUES ('DJ@example.com', 'Chic', 'Le Freak', 'C''est Chic'), ('other@example.com', 'Abba', 'SOS', 'Abba');" & _
                "INSERT INTO xmNotifyMe VALUES ('dj@example.com', 'Blondie', 'Call Me', NULL), ('dj@example.com', 'Queen', '', 1)," & _
                " ('dj@example.com', 'Heart', 'Barracuda', 0), ('other@example.com', 'Abba', 'SOS', NULL);", conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim login As New objLogin(DJ, "pw", 0)

        ' The Memory import shows exactly one dialog, captioned "Import Notification".
        Assert.Equal({"Import Notification"}, Dialogs(Sub() login.ImportPrevSelectionsList("Memory")))
        Dialogs(Sub() login.ImportPrevSelectionsList("Notify_Me"))
        Dialogs(Sub() login.ImportPrevSelectionsList("Notify_Me"))
        Assert.Equal({"Chic|Le Freak|C""est Chic"}, Lines(login.MemoryItemsList.Tables(0)))
        ' Rows with a NULL or 0 Featured_Artist are imported, the Queen row flagged 1 is left out,
        ' and each shows Notified 0.
        Assert.Equal({"Blondie|Call Me|0", "Heart|Barracuda|0"}, Lines(login.NMList.Tables(0)))
    End Sub

End Class
