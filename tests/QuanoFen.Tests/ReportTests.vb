' The PDF reports of frmReportGenerator, on data kept through the program's own classes.
Public Class ReportTests
    Private Const DJ As String = "dj@example.com"

    ''' <summary>
    ''' Deletes the PDF first, so the file read back must have been written by this run.
    ''' </summary>
    Private Shared Function ReportText(ByVal strRpt As String, ByVal strFile As String, Optional ByVal playlist As objPlaylist = Nothing, Optional ByVal strLogin As String = DJ) As String
        Dim strPdf As String = Path.Combine(Application.StartupPath, "Playlists", "dj", strFile)
        File.Delete(strPdf)
        Using frm As New frmReportGenerator With {.strLogin = strLogin, .strRpt = strRpt, .playlistObj = playlist}
            ' Dialogs closes any message box the form shows while it builds the report.
            Dialogs(Sub() frm.Show())
        End Using
        ' ISO-8859-1 maps each byte to one character, so PDF bytes can be searched as text.
        Return File.ReadAllText(strPdf, Text.Encoding.GetEncoding("ISO-8859-1"))
    End Function

    <Fact>
    Public Sub APlaylistReportListsThatPlaylistsItemsWithItsChannel()
        FreshDatabaseWithChannels()
        Dim first As New objPlaylist With {.LoginID = DJ, .PlaylistName = "Morning", .PlaylistChannel = 7, .StartTime = Now, .Duration = 60}
        first.AddPlaylist()
        first.AddPlaylistItem(first.ArchiveID, "Donna Summer", "Hot Stuff", "Bad Girls")
        Dim other As New objPlaylist With {.LoginID = DJ, .PlaylistName = "Rock", .PlaylistChannel = 46, .StartTime = Now, .Duration = 60}
        other.AddPlaylist()
        other.AddPlaylistItem(other.ArchiveID, "Heart", "Barracuda (Live)", "Little Queen")

        Dim strPdf As String = ReportText("Playlist", "Rock Playlist.pdf", New objPlaylist(DJ, "", other.ArchiveID))
        Assert.StartsWith("%PDF-1.4", strPdf)
        Assert.Contains("(Rock | Top Tracks | ", strPdf)
        ' Parentheses inside the title are escaped with backslashes, as PDF literal strings need.
        Assert.Contains(" | Heart | Barracuda \(Live\) | Little Queen) '", strPdf)
        Assert.DoesNotContain("Donna Summer", strPdf)
    End Sub

    <Fact>
    Public Sub ASelectionsReportListsOnlyThatUsersSelectionsOfThatType()
        FreshDatabaseWithChannels()
        Dim sel As New objSelection
        sel.AddSelection(DJ, "NOTIFY_ME", "Blondie", "Call Me")
        sel.AddSelection(DJ, "MEMORY", "Chic", "Le Freak", "C'est Chic")
        sel.AddSelection("djane@example.com", "NOTIFY_ME", "Abba", "SOS")

        Dim strPdf As String = ReportText("Notify_Me_Selections", "My NotifyMe Selections.pdf")
        ' The album is empty, so the line ends in "| )".
        Assert.Contains("(Notify_Me | Blondie | Call Me | ) '", strPdf)
        Assert.DoesNotContain("Chic", strPdf)
        Assert.DoesNotContain("Abba", strPdf)

        ' A login that is a plain name, with no "@", gets its report too
        Assert.StartsWith("%PDF-1.4", ReportText("Notify_Me_Selections", "My NotifyMe Selections.pdf", strLogin:="dj"))
    End Sub

    <Fact>
    Public Sub TheMemoryReportWindowStaysOpenWhenItsPdfCannotBeShown()
        Try
            FreshDatabase()
            ' Logs in through the real form, then opens memory management from the Smart Bar's
            ' menu.
            LogIn("listener@example.com", "radio123").cMenuMemorySubB.PerformClick()
            Dim frm As frmManageMemory = Application.OpenForms.OfType(Of frmManageMemory).Single()
            ' One notification dialog is expected when the PDF cannot be shown, and the report
            ' window must then still be visible.
            Assert.Equal({"Report Generation Notification"}, Dialogs(Sub() frm.btnPrint.PerformClick()))
            Assert.True(Application.OpenForms.OfType(Of frmReportGenerator).Single().Visible)
        Finally
            ' The forms stay open after a failure too, so they are closed here in every case.
            CloseForms()
        End Try
    End Sub

End Class
