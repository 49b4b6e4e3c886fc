''' <summary>
''' The report of one archived playlist: its items (parameter ArchiveID) with the playlist's name
''' and its channel, in the order they were logged.
''' </summary>
Public Class rptPlaylistItems
    Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public Sub New()
        Dim schema As New PlaylistItems
        With schema
            Title = "Playlist"
            RecordTable = .xmodPlaylistItems.TableName
            Links.Add({Field(.xmodPlaylistItems.ARCHIVE_IDColumn), Field(.xmodPlaylistArchive.ARCHIVE_IDColumn)})
            Links.Add({Field(.xmodPlaylistArchive.CHANNEL_IDColumn), Field(.xmodChannels.CHANNEL_IDColumn)})
            Fields.Add({"Playlist", Field(.xmodPlaylistArchive.PLAYLIST_NAMEColumn)})
            Fields.Add({"Channel", Field(.xmodChannels.CHANNEL_NAMEColumn)})
            Fields.Add({"Played", Field(.xmodPlaylistItems.PLAYBACK_TIMEColumn)})
            Fields.Add({"Artist", Field(.xmodPlaylistItems.ARTIST_NAMEColumn)})
            Fields.Add({"Song", Field(.xmodPlaylistItems.SONG_TITLEColumn)})
            Fields.Add({"Album", Field(.xmodPlaylistItems.ALBUM_TITLEColumn)})
            RecordSelection = "[" & Field(.xmodPlaylistItems.ARCHIVE_IDColumn) & "] = {?ArchiveID}"
            SortOrder = "[" & Field(.xmodPlaylistItems.ITEM_IDColumn) & "]"
        End With
    End Sub

End Class
