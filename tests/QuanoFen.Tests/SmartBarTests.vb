' The Smart Bar as a user drives it: frmLogin hands over to frmController, which plays through the
' service stand-in that tests/run starts.
Public Class SmartBarTests
    Private Const USER As String = "listener@example.com"
    Private Const PASSWORD As String = "radio123"

    <Fact>
    Public Sub ANewUserLandsOnTheSmartBarPlayingChannel7WithItsSong()
        Try
            FreshDatabase()
            Dim bar As frmController = LogIn(USER, PASSWORD)
            ' The label is checked for its "Now Playing:  " prefix, with two spaces, along with
            ' the player status, so the song fields read below are filled before the asserts.
            Assert.True(WaitFor(Function() bar.wmPlayer.status = "Playing" AndAlso bar.lblNowPlaying.Text.StartsWith("Now Playing:  ")))
            Assert.Equal(7, bar.channelObj.ChannelID)
            Assert.EndsWith("/stream/ch7-high.asx", bar.wmPlayer.URL)
            Assert.Contains(bar.selectionObj.SongTitle, bar.lblNowPlaying.Text)
            Assert.NotEqual("", bar.selectionObj.SongTitle)
        Finally
            ' CloseForms sits in Finally, so it runs even when an assertion above throws.
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheProgramScheduleShowsThePickedWeekday()
        Try
            FreshDatabase()
            Dim bar As frmController = LogIn(USER, PASSWORD)
            bar.cMenuProgrammingSubB.PerformClick()
            ' Single throws if no schedule window, or more than one, is open, so this also checks
            ' that the menu item opened exactly one.
            Dim schedule As frmProgramSchedule = Application.OpenForms.OfType(Of frmProgramSchedule).Single()
            schedule.cboWeekdays.SelectedIndex = 0
            ' The grid's DataSource is a BindingSource wrapping a DataTable. Assert.Equal compares
            ' the two sequences element by element, so the order of the rows matters as well as
            ' their content.
            Assert.Equal({"Jazz|70|XM70: Morning Jazz|9:00am|Two hours of standards.", "Rock|46|XM46: Lunch & Rock|12:00pm|Classic rock at midday."}, _
                         Lines(CType(CType(schedule.gridSchedule.DataSource, BindingSource).DataSource, DataTable)))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub ANotifyMeAlertTakesTheUserToTheChannelPlayingTheSong()
        Try
            Dim bar As frmController = PlayingBar()
            ' NowOn returns the row for channel 46 from the feed the bar has just refreshed, so
            ' the selection below names a song that is actually on air there.
            Dim playing As DataRow = NowOn(bar, 46)
            ' NOTIFY_ME takes an artist and a song, and 0 is the result the test expects from a
            ' successful add.
            Assert.Equal(0, bar.selectionObj.AddSelection(USER, "NOTIFY_ME", playing("Artist").ToString(), playing("Song").ToString()))
            ' The selection was written through selectionObj, so loginObj's lists are reloaded for
            ' the bar to match against the new entry.
            bar.loginObj.RefreshLists()

            ' The first lambda waits for the bar to reach channel 46. The second is applied to
            ' each dialog that opens; here it presses Go To on the popup, which is what moves the
            ' bar.
            Dim alerts As List(Of String) = Dialogs(Sub() WaitFor(Function() bar.channelObj.ChannelID = 46), _
                                                    Sub(frm) CType(frm, frmPopupSelection).btnGoTo.PerformClick())
            Assert.Equal({"NotifyMe!"}, alerts)
            Assert.Equal(46, bar.channelObj.ChannelID)
            Assert.EndsWith("/stream/ch46-high.asx", bar.wmPlayer.URL)
            ' On a fresh database this NOTIFY_ME entry is the only one, so it is row 0, and going
            ' to the channel sets its Notified column to 1.
            Assert.Equal(1, CInt(bar.loginObj.NMList.Tables(0).Rows(0)("Notified")))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AFeaturedArtistAlertClosedLeavesTheChannelAsItIs()
        Try
            Dim bar As frmController = PlayingBar()
            Dim playing As DataRow = NowOn(bar, 70)
            ' FEATURED_ARTIST takes only the artist. The feature is switched on before the lists
            ' are reloaded.
            Assert.Equal(0, bar.selectionObj.AddSelection(USER, "FEATURED_ARTIST", playing("Artist").ToString()))
            bar.loginObj.FeaturedArtistEnabled = True
            bar.loginObj.RefreshLists()

            ' strChannel stays "" until the handler copies the popup's channel label, and that is
            ' the moment the wait watches for.
            Dim strChannel As String = ""
            Dim alerts As List(Of String) = Dialogs(Sub() WaitFor(Function() strChannel <> ""), _
                Sub(frm)
                    strChannel = CType(frm, frmPopupSelection).lblChannel.Text
                    CType(frm, frmPopupSelection).btnClose.PerformClick()
                End Sub)
            Assert.Equal({"Featured Artist"}, alerts)
            Assert.Equal("XM 70: Real Jazz", strChannel)
            ' Closing the popup, rather than pressing Go To, leaves the bar on the channel 7 a new
            ' user starts on.
            Assert.Equal(7, bar.channelObj.ChannelID)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub ALockedChannelFilterOpensOnlyWithItsAccessCodeAfterANewLogin()
        Try
            FreshDatabase()
            Dim bar As frmController = LogIn(USER, PASSWORD)
            bar.loginObj.ChannelFilteringEnabled = True
            bar.loginObj.ChannelFilteringLocked = True
            bar.loginObj.FilteringAccessCode = "abc123"
            bar.loginObj.SetLastAccessed(7, 20)
            ' The settings are made on the first session's loginObj, and this session is closed,
            ' so the second LogIn must read them back.
            CloseForms()

            bar = LogIn(USER, PASSWORD)
            ' There are three tries. The empty and the wrong code each bring a second dialog,
            ' "Invalid Filtering Access Code", and only "abc123" gets through.
            For Each strCode As String In {"", "wrong", "abc123"}
                Dim captions As List(Of String) = Dialogs(Sub() bar.btnBlocked.PerformClick(), _
                    Sub(frm)
                        If TypeOf frm Is frmInputbox Then CType(frm, frmInputbox).txtEntry.Text = strCode
                        ' The input box gets the code and OK; any other dialog, which here is the
                        ' error message, is simply closed.
                        If TypeOf frm Is frmInputbox Then CType(frm, frmInputbox).btnOK.PerformClick() Else frm.Close()
                    End Sub)
                Assert.Equal(If(strCode = "abc123", {"Enter Access Code"}, {"Enter Access Code", "Invalid Filtering Access Code"}), captions)
            Next
            ' Exactly one filtering manager is open, so the two refused tries opened none.
            Assert.Single(Application.OpenForms.OfType(Of frmManageFiltering))

            ' The hidden hard disable takes the account's password, not just the key combination
            For Each strPassword As String In {"wrong", PASSWORD}
                ' Raise calls the form's protected OnKeyDown with Ctrl+Alt+Shift+R, the key
                ' combination the hidden disable listens for.
                Dim captions As List(Of String) = Dialogs(Sub() Raise(bar, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Alt Or Keys.Shift Or Keys.R)), _
                    Sub(frm)
                        If TypeOf frm Is frmInputbox Then CType(frm, frmInputbox).txtEntry.Text = strPassword
                        ' Dialogs that are not input boxes are dismissed through their OK button.
                        If TypeOf frm Is frmInputbox Then CType(frm, frmInputbox).btnOK.PerformClick() Else frm.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                    End Sub)
                ' Both passwords produce three dialogs. Only the lock flag tells them apart:
                ' "wrong" leaves the filter locked, and the account password clears the lock.
                Assert.Equal(3, captions.Count)
                Assert.Equal(strPassword = "wrong", bar.loginObj.ChannelFilteringLocked)
            Next
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AwakenSettingsSavedInTheConfigurationAreShownThereAfterANewLogin()
        Try
            FreshDatabase()
            Dim cfg As frmConfiguration = OpenConfiguration(LogIn(USER, PASSWORD))
            cfg.tabCtrl.SelectedTab = cfg.tabAwaken
            cfg.cboCategory.Text = "Rock"
            ' The channel is matched by the item's value, 46, not by its display text.
            cfg.cboChannel.SelectedItem = cfg.cboChannel.Items.Cast(Of ExtendedComboboxItem).Single(Function(i) i.ItemValue = 46)
            ' 7.5 hours after midnight today gives an alarm time of 7:30.
            cfg.dtTime.Value = Today.AddHours(7.5)
            Assert.Equal({"User Configuration Notification"}, Dialogs(Sub() cfg.btnSave.PerformClick()))
            CloseForms()

            Dim bar As frmController = LogIn(USER, PASSWORD)
            Assert.Equal(46, bar.loginObj.AlarmChannel)
            ' Opening the configuration on the new login must raise no dialog at all.
            Assert.Empty(Dialogs(Sub() cfg = OpenConfiguration(bar)))
            ' Only the time of day is compared, because the date part depends on when the value
            ' was set.
            Assert.Equal(New TimeSpan(7, 30, 0), cfg.dtTime.Value.TimeOfDay)
            Assert.Equal("Rock", cfg.cboCategory.Text)
            Assert.Equal(46, CType(cfg.cboChannel.SelectedItem, ExtendedComboboxItem).ItemValue)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AwakenSleepsUntilTheAlarmTimeThenPlaysTheAlarmChannel()
        Try
            Dim bar As frmController = PlayingBar()
            bar.loginObj.AlarmChannel = 46
            ' The alarm is 12 hours and 2 seconds ahead. Pressing Awaken puts the tray text into
            ' Awaken mode, and the player stays stopped through the 4-second wait.
            bar.loginObj.AlarmTime = Now.AddHours(12).AddSeconds(2)
            bar.btnAwaken.PerformClick()
            Assert.Equal("QuanoFen (Awaken Mode Enabled)", bar.NotifyIcon2.Text)
            Assert.False(WaitFor(Function() bar.wmPlayer.status = "Playing", 4))

            ' No tick lands in the alarm second: the next one fires it
            bar.loginObj.AlarmTime = Now.AddSeconds(1)
            ' Sleeping 2.5 seconds lets the clock pass AlarmTime before playback is checked.
            Threading.Thread.Sleep(2500)
            Assert.True(WaitFor(Function() bar.wmPlayer.status = "Playing"))
            Assert.Equal(46, bar.channelObj.ChannelID)
            Assert.EndsWith("/stream/ch46-high.asx", bar.wmPlayer.URL)

            ' An alarm on the channel that was playing plays it again
            bar.loginObj.AlarmTime = Now.AddSeconds(2)
            bar.btnAwaken.PerformClick()
            ' Pressing Awaken stops the stream at once, even though the alarm channel is the one
            ' that was playing.
            Assert.Equal("Stopped", bar.wmPlayer.status)
            Assert.True(WaitFor(Function() bar.wmPlayer.status = "Playing"))
            Assert.Equal(46, bar.channelObj.ChannelID)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub APlaylistRecordsTheSongsOfItsChannel()
        Try
            Dim bar As frmController = PlayingBar()
            bar.cMenuPlaylistSubA.PerformClick()
            Dim frm As frmPlaylist = Application.OpenForms.OfType(Of frmPlaylist).Single()
            frm.txtName.Text = "Rock Hour"
            frm.cboCategory.SelectedItem = frm.cboCategory.Items.Cast(Of ExtendedComboboxItem).Single(Function(i) i.ItemText = "Rock")
            ' Index 0 picks the first duration offered.
            frm.cboDuration.SelectedIndex = 0
            Assert.Equal({"Playlist Management Notification"}, Dialogs(Sub() frm.btnApply.PerformClick()))
            ' The Rock playlist records channel 46, the same Rock channel used in the other tests.
            Assert.Equal(46, bar.playlistObj.PlaylistChannel)
            ' Logging is switched on after Apply returns, so it is polled for rather than asserted
            ' at once.
            Assert.True(WaitFor(Function() bar.loginObj.LoggingEnabled))

            Dim playing As DataRow = NowOn(bar, 46)
            ' A new objPlaylist is built on each poll from the archive ID, and the wait ends when
            ' the archive holds exactly one item.
            Assert.True(WaitFor(Function() New objPlaylist(USER, "", bar.playlistObj.ArchiveID).PlaylistItems.Tables(0).Rows.Count = 1))
            Dim item As DataRow = New objPlaylist(USER, "", bar.playlistObj.ArchiveID).PlaylistItems.Tables(0).Rows(0)
            ' Artist and song are joined on both sides, so a mismatch in either field fails the
            ' assert.
            Assert.Equal(playing("Artist") & " - " & playing("Song"), item("Artist") & " - " & item("Song"))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub BypassLoginLogsInWithTheSavedDefaultLoginAndLeavesNoLoginWindow()
        FreshDatabase()
        Dim saved As New objLogin(USER, PASSWORD, 1)
        ' InternalCommandLine is a nonpublic instance property of the Visual Basic application
        ' model. Setting it makes the application's command line read "/bypasslogin".
        Dim commandLine = GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        commandLine.SetValue(Global.QuanoFen.My.MyProject.Application, New ObjectModel.ReadOnlyCollection(Of String)({"/bypasslogin"}))
        Try
            ' A Windows Forms synchronization context is installed on the test thread before the
            ' login form is shown, so work posted back to it runs through the message loop.
            Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
            Dim frm As New frmLogin
            frm.Show()
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of frmController).Any()))
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of frmController).Single().wmPlayer.status = "Playing"))
            ' The login form is still there but hidden once the bar has taken over.
            Assert.False(frm.Visible)
        Finally
            ' The command line is reset to Nothing so that later tests do not inherit
            ' "/bypasslogin".
            commandLine.SetValue(Global.QuanoFen.My.MyProject.Application, Nothing)
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub SongPopupAndMinimizeOnStartSavedInTheConfigurationHoldAfterANewLogin()
        Try
            FreshDatabase()
            Dim cfg As frmConfiguration = OpenConfiguration(LogIn(USER, PASSWORD))
            cfg.chkSongPopup.Checked = True
            cfg.cboDuration.Text = "5"
            cfg.chkMinimizeOnStart.Checked = True
            Assert.Equal({"User Configuration Notification"}, Dialogs(Sub() cfg.btnSave.PerformClick()))
            CloseForms()

            Dim bar As frmController = LogIn(USER, PASSWORD)
            ' With minimize on start, the bar comes up hidden and the tray's restore item becomes
            ' available. Dialogs takes care of any popup raised during startup.
            Dialogs(Sub() Assert.True(WaitFor(Function() Not bar.Visible AndAlso bar.cMenuSysTraySubA.Available)))
            bar.cMenuSysTraySubA.PerformClick()
            Assert.True(bar.Visible)
            Assert.Empty(Dialogs(Sub() cfg = OpenConfiguration(bar)))
            Assert.Equal("5", cfg.cboDuration.Text)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AHiddenBarShowsTheSongPopupAndComesBackFromTheTray()
        Try
            Dim bar As frmController = PlayingBar()
            bar.loginObj.DisplaySongPopup = True
            bar.btnHide.PerformClick()
            Assert.False(bar.Visible)
            Assert.True(bar.cMenuSysTraySubA.Available)

            ' The song changes while the bar is hidden
            bar.selectionObj.SongTitle = "An earlier song"
            ' The title is faked to an earlier song so that the refresh sees a change.
            ' blnInducePlayback is cleared before RefreshPlayback, as NowOn also does.
            bar.blnInducePlayback = False
            ' While the bar is hidden, the changed song brings exactly one dialog, "Now Playing".
            Assert.Equal({"Now Playing"}, Dialogs(Sub()
                                                      bar.RefreshPlayback(bar.channelObj.ChannelID)
                                                      WaitFor(Function() bar.selectionObj.SongTitle <> "An earlier song")
                                                  End Sub))

            bar.cMenuSysTraySubA.PerformClick()
            Assert.True(bar.Visible)
            bar.btnHide.PerformClick()
            Assert.False(bar.Visible)
            ' Double-clicking the tray icon also restores the bar, and the restore menu item
            ' becomes unavailable again.
            Raise(bar.NotifyIcon2, "OnDoubleClick", EventArgs.Empty)
            Assert.True(bar.Visible)
            Assert.False(bar.cMenuSysTraySubA.Available)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheSongOnTheBarGivesNoAlertAndAnEmptyFeaturedArtistIsRefused()
        Try
            Dim bar As frmController = PlayingBar()
            NowOn(bar, 7)
            ' Both selections name the song playing on the bar's own channel 7.
            Assert.Equal(0, bar.selectionObj.AddSelection(USER, "NOTIFY_ME", bar.selectionObj.ArtistName, bar.selectionObj.SongTitle))
            Assert.Equal(0, bar.selectionObj.AddSelection(USER, "FEATURED_ARTIST", bar.selectionObj.ArtistName))
            bar.loginObj.FeaturedArtistEnabled = True
            bar.loginObj.RefreshLists()
            ' The condition never holds, so this waits the full 8 seconds, and no alert may appear
            ' in that time.
            Assert.Empty(Dialogs(Sub() WaitFor(Function() False, 8)))

            bar.btnFeatured.PerformClick()
            Dim frm As frmManageFeatured = Application.OpenForms.OfType(Of frmManageFeatured).Single()
            ' A new row with no artist is added, so Save must refuse it.
            frm.btnAdd.PerformClick()
            Assert.Equal({"Invalid Artist Name"}, Dialogs(Sub() frm.btnSave.PerformClick()))
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheFilteringWindowSurvivesItsListEmptiedAndSwitchedToDefault()
        Try
            FreshDatabase()
            Dim bar As frmController = LogIn(USER, PASSWORD)
            ' The default list (47) with a channel added to it: all of it is shown, and 46 is not offered again
            Assert.Equal(0, New objChannel().AddToBlockedChannelsList(47, USER))
            Assert.Equal(0, New objChannel().AddToBlockedChannelsList(46, USER))
            bar.loginObj.RefreshLists()
            bar.btnBlocked.PerformClick()
            Dim frm As frmManageFiltering = Application.OpenForms.OfType(Of frmManageFiltering).Single()
            Assert.Equal(2, frm.cboFilterType.SelectedIndex)
            Assert.Equal(2, frm.gridFiltered.Rows.Count)
            frm.cboCategory.Text = "Rock"
            ' Every Rock channel is already on the list, so none is left to offer.
            Assert.Empty(frm.cboChannel.Items)

            ' All rows are selected and removed, and Dialogs handles any prompt the removal
            ' raises.
            frm.gridFiltered.SelectAll()
            Dialogs(Sub() frm.btnRemove.PerformClick())
            Assert.Equal(0, frm.gridFiltered.Rows.Count)
            Dialogs(Sub() frm.btnChangeType.PerformClick())
            frm.cboFilterType.SelectedIndex = 1
            ' DoEvents lets the grid reload for the new filter type before its rows are counted.
            Application.DoEvents()
            ' After the switch to type 1, the grid shows exactly as many rows as the explicit
            ' channels list holds.
            Assert.Equal(bar.loginObj.ExplicitChannelsList.Tables(0).Rows.Count, frm.gridFiltered.Rows.Count)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub AChannelOfTheLineUpThatTheSongListLacksPlaysWithNoSongFromTheBarOrAPreset()
        Try
            Dim bar As frmController = PlayingBar()
            ' Channel 99 is written straight into xmodChannels, so it is in the channel line-up
            ' but absent from the song feed.
            Call New objDatabaseAccess().ExecuteQuery("INSERT INTO xmodChannels (Channel_ID, Channel_Name, Category_ID, XL_Channel, Channel_Description) VALUES (99, 'Off Air', 1, 0, 'Not on now')")
            bar.blnInducePlayback = False
            bar.RefreshPlayback(99)
            ' The refresh on 99 must end with an empty title and the worker idle.
            Assert.True(WaitFor(Function() bar.selectionObj.SongTitle = "" AndAlso Not bar.BackgroundWorker1.IsBusy))

            Assert.Equal(0, New objChannel().AddToPresets(99, USER))
            bar.loginObj.RefreshLists()
            bar.cMenuPresetsSubB.PerformClick()
            Dim frm As frmManagePresets = Application.OpenForms.OfType(Of frmManagePresets).Single()
            ' Clicking the first preset picture selects the only preset, which is channel 99, and
            ' Load tunes the bar to it.
            Raise(frm.pct1, "OnClick", EventArgs.Empty)
            frm.btnLoad.PerformClick()
            Assert.Equal(99, bar.channelObj.ChannelID)
            Assert.Equal("", bar.selectionObj.SongTitle)
            ' The song refresh timer keeps running on a channel that has no song.
            Assert.True(bar.tmrRefreshSongInfo.Enabled)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub ABlockedChannelIsRefusedInWhatsOnAndTheSongsKeepRefreshing()
        Try
            Dim bar As frmController = PlayingBar()
            Assert.Equal(0, New objChannel().AddToBlockedChannelsList(46, USER))
            bar.loginObj.ChannelFilteringEnabled = True
            bar.loginObj.RefreshLists()
            bar.btnWhatsOn.PerformClick()
            Dim frm As frmWhatsOn = Application.OpenForms.OfType(Of frmWhatsOn).Single()
            ' The row whose first cell is 46 is selected, the channel blocked just above.
            frm.gridWhatsOn.Rows.Cast(Of DataGridViewRow).Single(Function(r) CInt(r.Cells(0).Value) = 46).Selected = True
            Assert.Equal({"Blocked Channel Notification"}, Dialogs(Sub() Raise(frm.gridWhatsOn, "OnDoubleClick", EventArgs.Empty)))
            ' The refused double-click leaves the bar on channel 7, and the song refresh timer
            ' still runs.
            Assert.Equal(7, bar.channelObj.ChannelID)
            Assert.True(bar.tmrRefreshSongInfo.Enabled)
        Finally
            CloseForms()
        End Try
    End Sub

    <Fact>
    Public Sub TheHelpButtonHandsTheHelpFileToTheViewer()
        Dim strViewer As String = Path.Combine(Path.GetTempPath(), "quanofen-help-viewer")
        Dim strSeen As String = strViewer & ".txt"
        ' Any old result is removed so that it cannot satisfy the wait below.
        File.Delete(strSeen)
        ' The script stands in for the help viewer: it writes its working directory joined to its
        ' first argument into strSeen.
        File.WriteAllText(strViewer, "#!/bin/sh" & vbLf & "echo ""$PWD/$1"" > " & strSeen & vbLf)
        Process.Start("chmod", "+x " & strViewer).WaitForExit()
        ' chmod makes the script executable, and MONO_HELP_VIEWER points the help launch at it.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", strViewer)
        Try
            FreshDatabase()
            LogIn(USER, PASSWORD).btnHelp.PerformClick()
            ' The wait ends only once the script has run and written a non-empty path.
            Assert.True(WaitFor(Function() File.Exists(strSeen) AndAlso File.ReadAllText(strSeen).Trim <> ""))
            Dim strFile As String = File.ReadAllText(strSeen).Trim
            Assert.Equal("QuanoFen_Help.chm", Path.GetFileName(strFile))
            ' The path handed to the viewer must name QuanoFen_Help.chm and point to a file that
            ' exists.
            Assert.True(File.Exists(strFile))
        Finally
            ' The variable is cleared so that later tests do not inherit the fake viewer.
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
            CloseForms()
        End Try
    End Sub

    ' A new user on a fresh database, logged in and playing.
    Private Shared Function PlayingBar() As frmController
        FreshDatabase()
        Dim bar As frmController = LogIn(USER, PASSWORD)
        ' Alerts and playlists need a stream that is playing, so the helper waits for playback
        ' before returning the bar.
        Assert.True(WaitFor(Function() bar.wmPlayer.status = "Playing"))
        Return bar
    End Function

    ' What the channel plays now, and for a while yet; the bar refreshes its own list, as it does
    ' every 30 seconds, so that its alerts and logging see the same songs.
    Private Shared Function NowOn(ByVal bar As frmController, ByVal intChannel As Integer) As DataRow
        AwayFromASongChange()
        ' Any refresh already running finishes before a new one is started.
        WaitFor(Function() Not bar.BackgroundWorker1.IsBusy)
        bar.blnInducePlayback = False
        ' The bar refreshes its own current channel, not intChannel, so that its own list is
        ' current.
        bar.RefreshPlayback(bar.channelObj.ChannelID)
        WaitFor(Function() Not bar.BackgroundWorker1.IsBusy) ' the session serves one request at a time
        ' The "all" feed is parsed and the row for intChannel is taken. Indexing at (0) throws if
        ' that channel is not in the feed.
        Return bar.connObj.ParseXMLData(bar.connObj.DetermineChannelData("all"), True).Select("XM = " & intChannel)(0)
    End Function

    Private Shared Function OpenConfiguration(ByVal bar As frmController) As frmConfiguration
        bar.btnConfig.PerformClick()
        ' Single throws unless exactly one configuration window is open after the button is
        ' pressed.
        Return Application.OpenForms.OfType(Of frmConfiguration).Single()
    End Function

End Class
