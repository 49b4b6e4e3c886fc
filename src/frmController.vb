''' <summary>
''' Runs the main bar window: it streams one channel through the embedded player, shows the current
''' artist and song on the bar and in the tray, and opens one docked dialog at a time. Channel
''' changes go through RefreshPlayback, which records the previous channel and starts a background
''' fetch of every channel's current selection. When the fetch completes, InitiatePlayback stores
''' the table in dtWhatsOn, updates selectionObj, reconnects the stream when needed, and pushes
''' fresh data to the open dialog, the tracker and the playlist log. Timers drive the rest: the song
''' refresh, the ticker scroll, NotifyUser's popups, the playlist logging window, a one-time update
''' check and the Awaken alarm, which PrepareAlarm and DisableAlarm switch on and off. loginObj is
''' created first in Load because almost everything reads it. connObj is never assigned in this
''' class, so it must be set before the form is used.
''' </summary>
Public Class frmController
    ' Login user data
    Public strUserID As String
    ''' <summary>
    ''' strUserID, strPass and intDefault are read only by the objLogin constructor in Load, so they
    ''' must be set before the form loads.
    ''' </summary>
    Public strPass As String
    Public intDefault As Integer = 0
    ''' <summary>
    ''' Channel tuned before the current one, and the target of Quick-Jump. InitiatePlayback also
    ''' compares against it to decide whether to reconnect the stream, so 0 (no previous channel)
    ''' always forces a reconnect.
    ''' </summary>
    Public intLastChannel As Integer

    'Indication for channel playback execution
    Public blnInducePlayback As Boolean

    ' Selection data
    Private dtWhatsOn As New DataTable

    ' Data for Now Playing scrolling
    Private blnScroll1Done As Boolean
    ''' <summary>
    ''' Current ticker frame: the full text shifted and padded with underscores, which are turned
    ''' into spaces only for display. Because Trim keeps underscores, a frame that has fully
    ''' scrolled out is still not treated as empty.
    ''' </summary>
    Private strScrollText As String
    ''' <summary>
    ''' Full text the ticker last started to scroll. InitiatePlayback sets it to the previous
    ''' selection's text, so the ticker restarts only when the song has really changed.
    ''' </summary>
    Public strPrevInfo As String

    ''' <summary>
    ''' Session used for stream URLs, channel data, tracker images and update checks. It is not
    ''' assigned here, so the creator of the form must set it before the first fetch completes.
    ''' </summary>
    Public connObj As objSession
    Public loginObj As objLogin
    ''' <summary>
    ''' Artist, song and album of the tuned channel's selection. InitiatePlayback creates it when it
    ''' is first needed, and the same object is shared with the Now Playing dialog.
    ''' </summary>
    Public selectionObj As objSelection
    ''' <summary>
    ''' Holds the tuned channel number. The first RefreshPlayback creates it, and later changes
    ''' update ChannelID in place, so dialogs holding the reference see the change.
    ''' </summary>
    Public channelObj As objChannel
    ''' <summary>
    ''' Playlist being recorded. Every use checks it for Nothing because this class never creates
    ''' it.
    ''' </summary>
    Public playlistObj As objPlaylist

    ''' <summary>
    ''' Selection shown before the latest InitiatePlayback. DisplayPopup compares against it so the
    ''' popup appears only for a new song.
    ''' </summary>
    Private prevArtist As String
    Private prevSong As String
    ''' <summary>
    ''' Last artist and song written to the playlist log, so a refresh that repeats the same song
    ''' adds no duplicate item.
    ''' </summary>
    Private prevLogArtist As String
    Private prevLogSong As String
    ''' <summary>
    ''' False while Load runs, so the SizeChanged/VisibleChanged handler does not call Show before
    ''' setup has finished.
    ''' </summary>
    Dim blnIsLoaded As Boolean
    ''' <summary>
    ''' True while Awaken mode waits for the alarm. In that mode a tray double-click shows the alarm
    ''' details instead of restoring the bar.
    ''' </summary>
    Private blnAwakenOn As Boolean
    ''' <summary>
    ''' Time of the previous alarm check. tmrAwaken_Tick fires when the alarm moment falls between
    ''' this time and now.
    ''' </summary>
    Private dtAwakenChecked As Date

    ''' <summary>
    ''' Comma-separated "[SONG]" tokens, upper-cased, for featured-artist songs already announced.
    ''' The reset timer clears it so a song can be announced again later.
    ''' </summary>
    Private strFANSong As String

    'Dialog management variables
    Public blnActiveChild As Boolean        'Whether a dialog is currently loaded
    ''' <summary>
    ''' Type name of the open dialog, matched by the Select Case blocks in the Move handler and in
    ''' InitiatePlayback. It has meaning only while blnActiveChild is True.
    ''' </summary>
    Public strWhichChild As String
    Private childFormNP As frmNowPlaying
    Private childFormWO As frmWhatsOn
    Private childFormPS As frmProgramSchedule
    Private childFormMP As frmManagePresets
    Private childFormMF As frmManageFeatured
    Private childFormMM As frmManageMemory
    Private childFormNM As frmManageNotifyMe
    Private childFormMB As frmManageFiltering
    Private childFormUC As frmConfiguration
    Private childformML As frmPlaylist
    Private childformMA As frmManagePlaylists
    Private childformCG As frmChannelGuide
    ''' <summary>
    ''' Offset from the bar's top-left corner, and the size, used to place the open dialog. Each
    ''' open handler sets them, and the Move handler applies them again on every bar move.
    ''' </summary>
    Private intLeftAdjust As Integer
    Private intTopAdjust As Integer
    Private intChildWidth As Integer
    Private intChildHeight As Integer

    ' Mouse movement data
    Private mouse_offset As Point

    ''' <summary>
    ''' MouseDown is wired here by hand because its handler has no Handles clause. Without it the
    ''' drag offset would stay at (0,0), and dragging would jump the bar's corner under the pointer.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf frmController_MouseDown
    End Sub

    Private Sub frmController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnIsLoaded = False
        blnAwakenOn = False

        ' Load image-specific Region within form to ignore background color
        LoadRegion(My.Resources.Main_Interface, Color.FromArgb(64, 0, 64))

        ' Initialize Notification region
        NotifyIcon2.Visible = True
        NotifyIcon2.Text = "XModule"
        NotifyIcon2.ContextMenuStrip = cMenuSysTray
        cMenuSysTraySubA.Visible = False

        ' Adjust Smart Bar location & dimensions
        Dim primaryScreenArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Centres the bar on the primary working area using the form's width at this moment. For
        ' example, a working width of 1920 and a form width of 745 gives 960 − 372.5 = 587.5,
        ' which Integer conversion rounds to even, giving 588.
        Dim x As Integer = (primaryScreenArea.Width / 2) - (Me.Width / 2)
        Dim y As Integer = 2
        Me.SetBounds(x, y, 745, 62)

        ' Set Login object
        loginObj = New objLogin(strUserID, strPass, intDefault)
        ' The on-top flag, volume, first channel and timer choices below all come from loginObj,
        ' so it must exist and have its lists loaded first.
        loginObj.RefreshLists()
        TopMost = loginObj.AlwaysOnTop

        ' Initialize Media Player settings
        wmPlayer.settings.autoStart = False
        ' autoStart is off above, so assigning a URL does not start the stream; InitiatePlayback
        ' calls play itself. The track bar takes the player's volume so the two start in
        ' agreement.
        wmPlayer.settings.volume = loginObj.PlaybackVolume
        tBarVolume.Value = wmPlayer.settings.volume

        'Initialize data for Featured Artists notification
        strFANSong = ""

        ' Initialize data for playback
        blnInducePlayback = True
        ' The ticker starts in its scrolled-out state with an empty frame. blnInducePlayback is
        ' True, and the first RefreshPlayback sets intLastChannel to 0, so the first completed
        ' fetch connects the stream.
        blnScroll1Done = True
        strPrevInfo = ""
        strScrollText = ""
        ' Starts the first background fetch. The stream connects only when that fetch completes,
        ' through InitiatePlayback.
        RefreshPlayback(loginObj.LastChannelAccessed)

        ' Initialize logging data
        prevLogArtist = ""
        prevLogSong = ""
        ' In this class only DisableAlarm turns the logging timer back on. tmrLogging_Tick then
        ' sets LoggingEnabled from the playlist's time window.
        tmrLogging.Enabled = False
        loginObj.LoggingEnabled = False

        'Determine whether an older version of XModule was previously installed
        CheckForPreviousVersion()

        ' Initialize TimerEvents
        tmrNotifyMeReset.Interval = 360000
        tmrNotifyMeReset.Enabled = True

        ' Every 30 seconds the song information is refreshed without reconnecting the stream; see
        ' the tick handler.
        tmrRefreshSongInfo.Interval = 30000
        tmrRefreshSongInfo.Enabled = True

        ' Set only after the timers have started, so SizeChanged/VisibleChanged events raised
        ' earlier in Load never call Show.
        blnIsLoaded = True

        If loginObj.CheckForUpdates Then
            ' Fires once: the tick handler disables the timer before querying, so the update check
            ' runs a single time, one minute after load.
            tmrCheckForUpdates.Interval = 60000
            tmrCheckForUpdates.Enabled = True
        End If

        ' Once the bar is up, Minimize On Start sends it to the tray as the Hide button does
        If loginObj.MinimizeOnStart Then BeginInvoke(New MethodInvoker(Sub() btnHide_Click(btnHide, EventArgs.Empty)))
    End Sub

    ''' <summary>
    ''' Keeps the open dialog docked. Each case places it at the bar's location plus the offsets and
    ''' size stored when it opened; for example, a bar at (588, 2) with offsets 250/31 puts the
    ''' dialog at (838, 33). The case strings must match the strWhichChild values set by the open
    ''' handlers.
    ''' </summary>
    Private Sub frmController_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If blnActiveChild Then
            Select Case strWhichChild
                Case "frmPlaylist"
                    childformML.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManagePlaylists"
                    childformMA.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmNowPlaying"
                    childFormNP.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmWhatsOn"
                    childFormWO.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManageFiltering"
                    childFormMB.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmChannelGuide"
                    childformCG.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmProgramSchedule"
                    childFormPS.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManagePresets"
                    childFormMP.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManageFeatured"
                    childFormMF.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManageMemory"
                    childFormMM.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmManageNotifyMe"
                    childFormNM.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
                Case "frmConfiguration"
                    childFormUC.SetBounds(Me.Location.X + intLeftAdjust, Me.Location.Y + intTopAdjust, intChildWidth, intChildHeight)
            End Select
        End If
    End Sub

    Private Sub frmController_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt+Shift+R clears the filtering lock once the account password is confirmed.
        ' Alt+P, Alt+M and Alt+N add the current channel or selection to Presets, Memory or
        ' NotifyMe!, and Alt+V shows the version. In the combined test, = binds tighter than And,
        ' so KeyCode = R is evaluated before the Boolean Ands.
        Dim dlgResponse As DialogResult

        ' ^%+r -- Disables password protection for Channel filtering
        If e.Control And e.Alt And e.Shift And e.KeyCode = Keys.R Then
            dlgResponse = MessageBox.Show("This command will disable password protection for Channel filtering." & ControlChars.CrLf & "Do you wish to proceed?", "Channel Filtering Hard Disable", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If dlgResponse = DialogResult.OK Then
                ' Only the account holder may: the password is checked by the service in a session of its own
                If New objSession().EstablishURIConnection(loginObj.LoginID, frmInputbox.InputBox("Enter the password of this account:", "Channel Filtering Hard Disable", "")) <> "YES" Then
                    MessageBox.Show("Invalid password entered - Access denied.", "Channel Filtering Hard Disable", MessageBoxButtons.OK)
                    Exit Sub
                End If
                ' Clearing both the lock and the stored code makes btnBlocked_Click open the
                ' filters window without asking for a code.
                loginObj.ChannelFilteringLocked = False
                loginObj.FilteringAccessCode = ""
                MessageBox.Show("Done. Thanks for using XModule!", "Channel Filtering Hard Disable", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Sub
            End If
        End If

        If e.Alt And e.KeyCode = Keys.P Then AddToPresets()
        If e.Alt And e.KeyCode = Keys.M Then AddToMemory()
        If e.Alt And e.KeyCode = Keys.N Then AddToNotifyMe()
        If e.Alt And e.KeyCode = Keys.V Then MessageBox.Show("QuanoFen Version No.: " & My.Application.Info.Version.ToString, "QuanoFen Version Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Handles both size and visibility changes, so hiding the bar by any path also makes the tray
    ''' restore item (cMenuSysTraySubA) visible. blnIsLoaded blocks the Show branch while Load is
    ''' still running.
    ''' </summary>
    Private Sub frmController_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged, Me.VisibleChanged
        'Smart Bar & Menu interactions for minimized mode; a hidden bar counts as minimized
        If Me.WindowState = FormWindowState.Minimized OrElse Not Visible Then
            Me.Hide()
            cMenuSysTraySubA.Visible = True
        Else
            If blnIsLoaded Then Me.Show()
            cMenuSysTraySubA.Visible = False
        End If
    End Sub

    Private Sub frmController_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        'Moved code here as title bar is skipped
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Example: the bar was grabbed at (100, 20) and the pointer is now at screen (600,
            ' 50), so the location becomes (500, 30).
            Dim newLocation As Point = Control.MousePosition
            newLocation.Offset(Me.mouse_offset.X, Me.mouse_offset.Y)
            Me.Location = newLocation
        End If
    End Sub

    Private Sub frmController_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Record where the bar was grabbed, so that MouseMove keeps that point under the pointer
        mouse_offset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub btnResumePlayback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResumePlayback.Click
        ' The status is matched as text. InStr returns 0 when "PLAYING" is absent, so play is
        ' called for any other status.
        If InStr(wmPlayer.status.ToUpper, "PLAYING") > 0 Then Exit Sub
        wmPlayer.Ctlcontrols.play()
    End Sub

    Private Sub btnStopPlayback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopPlayback.Click
        If InStr(wmPlayer.status.ToUpper, "STOPPED") > 0 Then Exit Sub
        wmPlayer.Ctlcontrols.stop()
    End Sub

    Private Sub btnMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMute.Click
        ' Two stacked buttons act as one toggle. The visible button shows the action that is
        ' available, and the other is brought to the front when the state flips.
        wmPlayer.settings.mute = True

        btnMute.Visible = False
        btnMute.SendToBack()
        btnMuteOff.Visible = True
        btnMuteOff.BringToFront()
    End Sub

    Private Sub btnMuteOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuteOff.Click
        wmPlayer.settings.mute = False

        btnMuteOff.Visible = False
        btnMuteOff.SendToBack()
        btnMute.Visible = True
        btnMute.BringToFront()
    End Sub

    Private Sub btnQuickJump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickJump.Click
        ' Initiate Quick-Jump if there's a last channel to go to
        If intLastChannel = 0 Then
            Exit Sub
        Else
            ' The refresh timer is stopped here and turned back on at the end of InitiatePlayback.
            ' The jump reuses the cached dtWhatsOn, so no fetch is needed.
            tmrRefreshSongInfo.Enabled = False
            Dim tempChannel As Integer
            tempChannel = intLastChannel
            ' The two channels swap. On 20 with 45 stored, playback moves to 45 and 20 is stored,
            ' so a second press goes back. Because intLastChannel now holds the old channel,
            ' InitiatePlayback sees a different target and reconnects.
            intLastChannel = channelObj.ChannelID
            blnInducePlayback = True
            InitiatePlayback(dtWhatsOn, tempChannel)
        End If
    End Sub

    Private Sub btnPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaylist.Click
        ' The menu opens at the centre of the button; the Double products are converted to Integer
        ' for the Point.
        Dim mspot As New System.Drawing.Point(btnPlaylist.Width * 0.5, btnPlaylist.Height * 0.5)
        cMenuPlaylist.Show(btnPlaylist, mspot)
    End Sub

    Private Sub btnNowPlaying_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNowPlaying.Click
        ' Only one docked dialog at a time. Every open handler exits while blnActiveChild is set;
        ' otherwise it sets the flag, the type name and the placement values before showing its
        ' form.
        If blnActiveChild = True Then Exit Sub
        ' dtWhatsOn stays empty until the first background fetch completes, so this dialog cannot
        ' open before then.
        If dtWhatsOn.Rows.Count < 1 Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmNowPlaying"
        intChildWidth = 479
        intChildHeight = 116
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormNP = New frmNowPlaying
        childFormNP.intParentLeft = Me.Location.X
        childFormNP.intParentTop = Me.Location.Y
        ' The dialog gets the same channel and selection objects. While it stays open,
        ' InitiatePlayback assigns them again and calls RefreshSelectionInfo.
        childFormNP.channelObj = Me.channelObj
        childFormNP.selectionObj = Me.selectionObj
        childFormNP.myParent = Me
        childFormNP.Show()
    End Sub

    Private Sub btnWhatsOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhatsOn.Click
        If blnActiveChild = True Then Exit Sub
        If dtWhatsOn.Rows.Count < 1 Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmWhatsOn"
        intChildWidth = 479
        intChildHeight = 323
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormWO = New frmWhatsOn
        childFormWO.intParentLeft = Me.Location.X
        childFormWO.intParentTop = Me.Location.Y
        childFormWO.channelObj = Me.channelObj
        childFormWO.connObj = Me.connObj
        childFormWO.loginObj = Me.loginObj
        ' dtSource is the same table object as dtWhatsOn. InitiatePlayback replaces dtWhatsOn on
        ' each refresh and pushes the new table here.
        childFormWO.dtSource = dtWhatsOn
        childFormWO.myParent = Me
        childFormWO.Show()
    End Sub

    Private Sub btnBlocked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlocked.Click
        If blnActiveChild = True Then Exit Sub

        Dim strEntry As String
        ' A code is asked for only when filtering is both enabled and locked; otherwise the window
        ' opens directly.
        If loginObj.ChannelFilteringEnabled Then
            If loginObj.ChannelFilteringLocked Then
                strEntry = frmInputbox.InputBox("Enter the Access Code to open the Channel Filters Management Window:", "Enter Access Code", "")
                If loginObj.FilteringAccessCode <> "" Then
                    If strEntry.Trim = "" Then
                        MessageBox.Show("No Access Code provided - Access denied.", "Invalid Filtering Access Code", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                    ' The stored code is kept in EncryptDecrypt form, so the entry is passed
                    ' through EncryptDecrypt before it is compared; a blank entry is refused
                    ' before that step.
                    If loginObj.EncryptDecrypt(strEntry) <> loginObj.FilteringAccessCode Then
                        MessageBox.Show("Invalid Access Code entered - Access denied.", "Invalid Filtering Access Code", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                Else
                    ' Use case only happens when an error occurs during initialization
                    MessageBox.Show("Invalid Access Code entered - Access denied.", "Invalid Filtering Access Code", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
        End If

        blnActiveChild = True
        strWhichChild = "frmManageFiltering"
        intChildWidth = 479
        intChildHeight = 345
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormMB = New frmManageFiltering
        childFormMB.intParentLeft = Me.Location.X
        childFormMB.intParentTop = Me.Location.Y
        childFormMB.loginObj = Me.loginObj
        childFormMB.myParent = Me
        childFormMB.Show()
    End Sub

    Private Sub btnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchedule.Click
        Dim mspot As New System.Drawing.Point(btnSchedule.Width * 0.5, btnSchedule.Height * 0.5)
        cMenuProgramming.Show(btnSchedule, mspot)
    End Sub

    Private Sub btnPresets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPresets.Click
        Dim mspot As New System.Drawing.Point(btnPresets.Width * 0.5, btnPresets.Height * 0.5)
        cMenuPresets.Show(btnPresets, mspot)
    End Sub

    Private Sub btnFeatured_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFeatured.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmManageFeatured"
        intChildWidth = 479
        intChildHeight = 355
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormMF = New frmManageFeatured
        childFormMF.intParentLeft = Me.Location.X
        childFormMF.intParentTop = Me.Location.Y
        childFormMF.loginObj = Me.loginObj
        childFormMF.myParent = Me
        childFormMF.Show()
    End Sub

    Private Sub btnMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMemory.Click
        Dim mspot As New System.Drawing.Point(btnMemory.Width * 0.5, btnMemory.Height * 0.5)
        cMenuMemory.Show(btnMemory, mspot)
    End Sub

    Private Sub btnNotifyMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotifyMe.Click
        Dim mspot As New System.Drawing.Point(btnNotifyMe.Width * 0.5, btnNotifyMe.Height * 0.5)
        cMenuNotifyMe.Show(btnNotifyMe, mspot)
    End Sub

    Private Sub btnAwaken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAwaken.Click
        PrepareAlarm()
    End Sub

    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmConfiguration"
        intChildWidth = 479
        intChildHeight = 286
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormUC = New frmConfiguration
        childFormUC.intParentLeft = Me.Location.X
        childFormUC.intParentTop = Me.Location.Y
        childFormUC.loginObj = Me.loginObj
        childFormUC.myParent = Me
        childFormUC.Show()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, "QuanoFen_Help.chm")
    End Sub

    ''' <summary>
    ''' Acts only from the normal state. Minimizing also raises SizeChanged, which hides the bar and
    ''' shows the tray restore item.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Minimized
            Me.Hide()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnExit.Click
        CloseQuanoFen()
    End Sub

    Private Sub NotifyIcon2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon2.DoubleClick
        ' In Awaken mode the double-click opens the alarm details window instead, so the bar stays
        ' hidden until DisableAlarm shows it.
        If Not blnAwakenOn Then
            If WindowState = FormWindowState.Minimized OrElse Not Visible Then
                Me.Show()
                WindowState = FormWindowState.Normal
            Else
                Me.Activate()
            End If
        Else
            Dim tmpObj As New frmAlarmInfo
            tmpObj.loginObj = loginObj
            tmpObj.Show()
        End If
    End Sub


#Region " Timer Events "
    Private Sub tmrAwaken_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAwaken.Tick
        ' Fires once the clock has passed the alarm second since the previous tick (or since Awaken began)
        Dim dtAlarm As Date = dtAwakenChecked.Date + New TimeSpan(loginObj.AlarmTime.Hour, loginObj.AlarmTime.Minute, loginObj.AlarmTime.Second)
        ' A target at or before the previous check belongs to the next day, so a moment that has
        ' already passed is not fired. Example: check at 06:59:59.6, alarm at 07:00:00; the target
        ' stays today, and the tick at 07:00:00.6 fires.
        If dtAlarm <= dtAwakenChecked Then dtAlarm = dtAlarm.AddDays(1)
        dtAwakenChecked = Now
        If dtAlarm <= dtAwakenChecked Then
            'The following code was added to prevent the alarm initiated channel from being grayed-out from the WhatsOn Display
            intLastChannel = channelObj.ChannelID
            ' The alarm is raised through DisableAlarm, which leaves Awaken mode and tunes the
            ' alarm channel with playback forced.
            DisableAlarm(loginObj.AlarmChannel)
        End If
    End Sub

    Private Sub tmrNotifyMe_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNotifyMe.Tick
        ' User Notificaiton Handling
        NotifyUser()
    End Sub

    Private Sub tmrNotifyMeReset_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNotifyMeReset.Tick
        'Cleanup for Notify_Me & Featured Artist data
        loginObj.ResetSelectionNotificationList("Notify_Me")
        loginObj.ResetSelectionNotificationList("Featured_Artist")                  'Added to refresh list of songs to trigger FeaturedArtist message
        strFANSong = ""                                                             'Added to refresh local list of FeaturedArtist songs displayed
    End Sub

    Private Sub tmrRefreshSongInfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefreshSongInfo.Tick
        ' False makes this refresh update only the displayed song and the dialogs;
        ' InitiatePlayback then skips reconnecting the stream.
        blnInducePlayback = False
        RefreshPlayback(channelObj.ChannelID)
    End Sub

    Private Sub tmrRefreshTimeout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRefreshTimeout.Tick
        ' Guarded because connObj is set from outside this class.
        If Not (connObj Is Nothing) Then connObj.RefreshConnection()
    End Sub

    Private Sub tmrNowPlayingScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNowPlayingScroll.Tick
        ' Runs every 100 ms. Phase one (blnScroll1Done False) drops the first character each tick
        ' and pads the right with underscores until only underscores remain. Phase two grows the
        ' text from the right, showing the first n+1 characters padded on the left. Example for
        ' "Now": "ow_", "w__", "___", "__N", "_No", "Now", and then phase one starts again.
        Dim strCompleteInfo As String, intFullLen As Integer

        ' While the player is not playing, its status text is shown instead and the scroll state
        ' is left unchanged.
        If Not wmPlayer.status.ToUpper.Contains("PLAYING") Then
            lblNowPlaying.Text = wmPlayer.status
        Else
            strCompleteInfo = "Now Playing:  " & selectionObj.ArtistName & " - " & selectionObj.SongTitle

            intFullLen = strCompleteInfo.Length
            System.Windows.Forms.Application.DoEvents()

            If strCompleteInfo = strPrevInfo Then
                ' "If" condition triggers when existing info is still in display
                ' "Else" condition triggers when a new selection is to be displayed
            Else
                strPrevInfo = strCompleteInfo
                blnScroll1Done = False
                strScrollText = strCompleteInfo
            End If

            If strScrollText Is Nothing Then strScrollText = ""
            If blnScroll1Done = True Then
                ' The count of characters already shown is found by turning underscores into
                ' spaces and trimming the left; one more character is then taken and padded on the
                ' left to full length.
                If strScrollText.Trim <> "" Then strScrollText = strCompleteInfo.Substring(0, Replace(strScrollText, "_", " ").TrimStart.Length + 1).PadLeft(intFullLen, "_")
                If InStr(strScrollText, "_") = 0 Then
                    blnScroll1Done = False
                Else
                    blnScroll1Done = True
                End If
            Else
                If strScrollText.Trim <> "" Then
                    ' Shifts the frame one character left. The frame keeps its full length, so a
                    ' frame of only underscores marks the end of phase one.
                    strScrollText = strScrollText.Substring(1).PadRight(intFullLen, "_")
                    If Replace(strScrollText, "_", " ").Trim.Length = 0 Then
                        blnScroll1Done = True
                    Else
                        blnScroll1Done = False
                    End If
                Else                        ' Prepares the scroll text when displaying new song
                    strScrollText = strCompleteInfo
                    blnScroll1Done = False
                End If
            End If

            ' Underscores become spaces only in the label; the stored frame keeps them for the
            ' Trim checks above.
            lblNowPlaying.Text = Replace(strScrollText, "_", " ")
        End If
    End Sub

    Private Sub tmrLogging_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLogging.Tick
        If Not playlistObj Is Nothing Then
            ' Logging is on only within the playlist's window, from StartTime to StartTime plus
            ' Duration minutes; for example, 20:00 with 60 gives 20:00 to 21:00 inclusive. After
            ' the window the record is saved on each tick, and before it logging stays off.
            If playlistObj.StartTime <= Now Then
                If playlistObj.StartTime.AddMinutes(playlistObj.Duration) >= Now Then
                    loginObj.LoggingEnabled = True
                Else
                    loginObj.LoggingEnabled = False
                    playlistObj.UpdatePlaylistRecord()
                End If
            Else
                loginObj.LoggingEnabled = False
            End If
        End If
    End Sub
#End Region

    Private Sub tBarVolume_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBarVolume.ValueChanged
        ' Handles Volue adjustments initated by the Volume bar
        wmPlayer.settings.volume = tBarVolume.Value
    End Sub

    ''' <summary>
    ''' The first returned row supplies the version, the release date and two semicolon-separated
    ''' lists for the details text.
    ''' </summary>
    Private Sub tmrCheckForUpdates_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCheckForUpdates.Tick
        ' Variables
        Dim dtUpdates As DataTable = Nothing

        'Disable timer- as multiple obtainments of update info is ineffective
        tmrCheckForUpdates.Enabled = False

        If Not connObj Is Nothing Then
            dtUpdates = connObj.CheckForUpdates()

            If (Not dtUpdates Is Nothing) AndAlso (dtUpdates.Rows.Count > 0) Then
                Dim i As Integer
                Dim fUpdates As New frmUpdates
                Dim enHold As String() = Split(dtUpdates.Rows(0).Item("Enhancements").ToString, ";")
                Dim rpHold As String() = Split(dtUpdates.Rows(0).Item("Repairs").ToString, ";")

                fUpdates.strDetails = "Available Version: " & ControlChars.Tab & dtUpdates.Rows(0).Item("Version_Number").ToString & ControlChars.CrLf & _
                    "Current Version: " & My.Application.Info.Version.ToString & ControlChars.CrLf & _
                    "Release Date: " & dtUpdates.Rows(0).Item("Release_Date").ToString & ControlChars.CrLf & _
                    "New Features: "
                ' The last piece of each split is skipped. For example, "A;B;" splits into "A",
                ' "B" and an empty piece, so A and B are listed.
                For i = enHold.GetLowerBound(0) To enHold.GetUpperBound(0) - 1
                    fUpdates.strDetails &= ControlChars.CrLf & "              " & ControlChars.Tab & "-- " & enHold(i)
                Next
                fUpdates.strDetails &= ControlChars.CrLf & "Fixes: "
                For i = rpHold.GetLowerBound(0) To rpHold.GetUpperBound(0) - 1
                    fUpdates.strDetails &= ControlChars.CrLf & "       " & ControlChars.Tab & "-- " & rpHold(i)
                Next
                fUpdates.ShowDialog(Me)
            End If
        End If
    End Sub

#Region " Background Worker Events "
    ''' <summary>
    ''' Runs on a worker thread and only fetches the table. All object and UI updates happen in
    ''' RunWorkerCompleted, which the worker raises on the thread that started it.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        e.Result = RetrieveRefreshedInfo()
    End Sub

    ''' <summary>
    ''' InitiatePlayback gets no channel here, so it uses channelObj.ChannelID as it stands at
    ''' completion. A channel change requested while the worker was busy is therefore still applied
    ''' by this run.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        'Use the returned value from the other thread to initiate the playback
        If e.Error Is Nothing Then InitiatePlayback(e.Result) ' a failed retrieval waits for the next refresh
    End Sub

    ''' <summary>
    ''' Fetches every channel's current selection, so one table serves the bar, What's On, presets
    ''' and NotifyUser.
    ''' </summary>
    Private Function RetrieveRefreshedInfo() As DataTable
        ' Admin Mode doesn't need this line because the ChannelDetails & WhatsOn share the same table
        Return connObj.ParseXMLData(connObj.DetermineChannelData("all"), True)
    End Function
#End Region

    ''' <summary>
    ''' The first call creates channelObj and stores no previous channel. Later calls store the old
    ''' channel in intLastChannel only when it changes: going from 20 to 45 stores 20, while a
    ''' refresh of 45 keeps it. While the worker is busy the request is not queued, but the running
    ''' fetch still ends in InitiatePlayback, which reads the updated ChannelID.
    ''' </summary>
    Public Sub RefreshPlayback(ByVal intChannel As Integer)
        If channelObj Is Nothing Then
            intLastChannel = 0
            channelObj = New objChannel(intChannel)
        Else
            If intChannel <> channelObj.ChannelID Then
                intLastChannel = channelObj.ChannelID
                channelObj.ChannelID = intChannel
            End If
        End If

        ' Only initiate the worker if it's not already busy.
        If BackgroundWorker1.IsBusy = False Then BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Order matters. The last channel and volume are saved, and the tracker and playlist are
    ''' updated while connObj is still open; only then is the connection closed. The tray icon is
    ''' hidden and disposed before End, which stops the process at once without further form events.
    ''' </summary>
    Private Sub CloseQuanoFen()
        loginObj.SetLastAccessed(channelObj.ChannelID, tBarVolume.Value)
        loginObj.ResetSelectionNotificationList("Notify_Me")
        loginObj.ResetSelectionNotificationList("Featured_Artist")                  ' Added to eliminate duplicate accumulations in the database

        If loginObj.TrackerEnabled Then UpdateTrackerImage(loginObj.OfflineMessage)

        If Not playlistObj Is Nothing Then playlistObj.UpdatePlaylistRecord()
        connObj.CloseConnection()
        NotifyIcon2.Visible = False
        NotifyIcon2.Icon = Nothing
        NotifyIcon2.Dispose()

        loginObj.Close()
        loginObj = Nothing
        channelObj = Nothing

        connObj.Dispose()

        End
    End Sub

    ''' <summary>
    ''' Shows the popup only while the bar is minimized or hidden, and only when the artist or song
    ''' differs from the one saved before the latest InitiatePlayback. ShowDialog blocks, so the
    ''' caller waits until the popup closes.
    ''' </summary>
    Private Sub DisplayPopup()
        ' Handles initiating the popup display dialog
        If WindowState = FormWindowState.Minimized OrElse Not Visible Then
            If prevArtist.Trim <> selectionObj.ArtistName.Trim Or prevSong <> selectionObj.SongTitle.Trim Then
                Dim tmpPopup As New frmPopupSelection
                tmpPopup.caller = ""
                tmpPopup.strA = selectionObj.ArtistName.Trim
                tmpPopup.strS = selectionObj.SongTitle.Trim
                tmpPopup.strCh = "XM " & channelObj.ChannelID & ": " & channelObj.ChannelName
                tmpPopup.intDuration = loginObj.SongPopupDuration
                tmpPopup.TopMost = True
                tmpPopup.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub NotifyUser()
        Dim notify_list As DataSet
        Dim tmplist As DataSet
        Dim drow, i, j, totSelections As Integer
        Dim cArtist, cSong As String
        Dim tmpPopupDialog As New frmPopupSelection

        ' InitiatePlayback restarts this timer at six seconds, so the next check follows the next
        ' completed refresh, jump or alert playback.
        tmrNotifyMe.Enabled = False

        ' The above code sequence allows for the NotifyMe! dialog to be displayed for as long as needed without posing the risk of multiple popups coming up
        notify_list = loginObj.NMList
        tmplist = loginObj.FeaturedArtistsList
        ' Each row of dtWhatsOn is one channel's current selection, so both lists are checked
        ' against every channel, not only the tuned one.
        totSelections = dtWhatsOn.Rows.Count

        ' Message notifications for both selections (that are playing) added to the NotifyMe! and Featured Artist lists
        For drow = 0 To totSelections - 1
            ' The playing values are upper-cased. List values are upper-cased, trimmed, and have
            ' double quotes turned back into apostrophes, which reverses the swap this class
            ' applies before writing playlist items.
            cArtist = dtWhatsOn.Rows(drow).Item("Artist").ToString.ToUpper
            cSong = dtWhatsOn.Rows(drow).Item("Song").ToString.ToUpper

            'Handles Featured Artists notifiers
            If loginObj.FeaturedArtistEnabled Then
                ' A featured artist matches on its name, on either variation, or when the name
                ' appears anywhere inside the playing artist, so "ARTIST" also matches "ARTIST AND
                ' FRIENDS". strFANSong suppresses songs already announced.
                For i = 0 To tmplist.Tables(0).Rows.Count - 1 ' Featured Artist list
                    'Modified to eliminate notifications when viewing a Featured Artist selection whose song is already being displayed 
                    If cArtist.Length > 0 And InStr(strFANSong, "[" & cSong & "]") = 0 And (Replace(tmplist.Tables(0).Rows(i).Item("Artist").ToString.ToUpper.Trim, """", "'") = cArtist Or _
                        Replace(tmplist.Tables(0).Rows(i).Item("Variation_A").ToString.ToUpper.Trim, """", "'") = cArtist Or Replace(tmplist.Tables(0).Rows(i).Item("Variation_B").ToString.ToUpper.Trim, """", "'") = cArtist Or _
                        InStr(cArtist, Replace(tmplist.Tables(0).Rows(i).Item("Artist").ToString.ToUpper.Trim, """", "'")) > 0) Then

                        If selectionObj.ArtistName.ToUpper = cArtist And selectionObj.SongTitle.ToUpper = cSong Then
                            Exit For            ' Modified - if the song that is playing is also being viewed in the smart bar
                        Else
                            tmpPopupDialog.caller = "Featured"
                            tmpPopupDialog.strA = cArtist           ' User defined alternate spellings if necessary
                            tmpPopupDialog.strS = cSong
                            tmpPopupDialog.strCh = "XM " & dtWhatsOn.Rows(drow).Item("XM").ToString & ": " & dtWhatsOn.Rows(drow).Item("Name").ToString
                            tmpPopupDialog.TopMost = True
                            tmpPopupDialog.ShowDialog(Me)

                            ' The song is recorded after the popup closes, whatever the answer, so
                            ' it is not announced again until the six-minute reset.
                            If strFANSong.Trim.Length > 0 Then strFANSong &= ","
                            strFANSong &= "[" & cSong & "]"

                            If tmpPopupDialog.blnResponse Then
                                ' Prepares execution to Initiate Playback on Channel on which Featured Artist is playing
                                Dim blnExecute As Boolean = True

                                ' Checks for any Channel Filtering applied on the Channel item
                                Dim currTbl As DataTable = loginObj.BlockedChannelsList.Tables(0)
                                If loginObj.ChannelFilteringEnabled Then
                                    Dim filtStr As String, intFilterCh As Integer
                                    For z As Integer = 0 To currTbl.Rows.Count - 1 Step 1
                                        filtStr = currTbl.Rows(z).Item("Channel").ToString
                                        ' Blocked entries are text with a three-character prefix.
                                        ' The number is taken from index 3 up to the first hyphen:
                                        ' "CH 20 - Rock" gives "20 ", which trims to 20.
                                        intFilterCh = filtStr.Substring(3, (filtStr.IndexOf("-") - 3)).Trim
                                        'The current selection happens to be playing on one of the blocked Channels.
                                        If CInt(dtWhatsOn.Rows(drow).Item("XM").ToString) = intFilterCh Then
                                            Me.Cursor = Cursors.Default
                                            MessageBox.Show("Sorry - The channel playing the selection has been blocked from access." & ControlChars.CrLf & "Refer to the Channel Filtering window to manage blocked channels.", _
                                                "Blocked Channel Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            blnExecute = False
                                            Exit For
                                        End If
                                    Next
                                End If
                                'Execute playback to the channel where the song is playing
                                If blnExecute Then
                                    ' Storing the tuned channel makes InitiatePlayback see a
                                    ' different target and reconnect, and lets Quick-Jump return
                                    ' to it.
                                    intLastChannel = channelObj.ChannelID
                                    blnInducePlayback = True
                                    InitiatePlayback(dtWhatsOn, CInt(dtWhatsOn.Rows(drow).Item("XM").ToString))
                                End If
                            End If
                        End If
                    End If
                Next
            End If

            If loginObj.NotifyMeEnabled Then
                For i = 0 To notify_list.Tables(0).Rows.Count - 1 ' NotifyMe! list
                    ' An entry alerts only on an exact artist and song match with Notified equal
                    ' to 0, so it fires once until the list is reset.
                    If Replace(notify_list.Tables(0).Rows(i).Item("Artist").ToString.ToUpper.Trim, """", "'") = cArtist And _
                            Replace(notify_list.Tables(0).Rows(i).Item("Song").ToString.ToUpper.Trim, """", "'") = cSong And _
                            CInt(notify_list.Tables(0).Rows(i).Item("Notified").ToString.ToUpper.Trim) = 0 Then
                        'This alert has NOT yet been seen

                        If selectionObj.ArtistName.ToUpper = cArtist And selectionObj.SongTitle.ToUpper = cSong Then
                            Exit For        ' Modified - if the song that is playing is also being viewed in the smart bar
                        Else
                            tmpPopupDialog.caller = "Notify"
                            tmpPopupDialog.strA = cArtist           ' User defined alternate spellings if necessary
                            tmpPopupDialog.strS = cSong
                            tmpPopupDialog.strCh = "XM " & dtWhatsOn.Rows(drow).Item("XM").ToString & ": " & dtWhatsOn.Rows(drow).Item("Name").ToString
                            tmpPopupDialog.TopMost = True
                            tmpPopupDialog.ShowDialog(Me)

                            ' Notify user of selection information using Popup dialog
                            j = loginObj.ModifySelectionNotification("Notify_Me", notify_list.Tables(0).Rows(i).Item("Artist").ToString, notify_list.Tables(0).Rows(i).Item("Song").ToString)
                            If j > 0 Then
                                Dim error_string As String = ""
                                Select Case j
                                    Case 211
                                        error_string = "The attempt to update the NotifyMe! selection failed.  Please try again."
                                End Select

                                MessageBox.Show(error_string, "NotifyMe! Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                ' This next statement is necessary so the local list of items isn't overwritten by prior Viewing/Playing of such selection
                                ' Otherwise, even if the Notification event is updated in the database, if the user selects to "Play the song", then the selection gets added to the local list again and reappears (once again) as an active NotifyMe! selection
                                loginObj.RefreshLists()
                            End If

                            If tmpPopupDialog.blnResponse Then
                                'The user chose to see the selection in Smart Bar.  Check for Channel Filtering rules to see if access is permitted.
                                Dim blnExecute As Boolean = True

                                ' Checks for any Channel Filtering applied on the Channel item
                                Dim currTbl As DataTable = loginObj.BlockedChannelsList.Tables(0)
                                If loginObj.ChannelFilteringEnabled Then
                                    Dim filtStr As String, intFilterCh As Integer
                                    For z As Integer = 0 To currTbl.Rows.Count - 1 Step 1
                                        filtStr = currTbl.Rows(z).Item("Channel").ToString
                                        intFilterCh = filtStr.Substring(3, (filtStr.IndexOf("-") - 3)).Trim
                                        'The current selection happens to be playing on one of the blocked Channels.
                                        If CInt(dtWhatsOn.Rows(drow).Item("XM").ToString) = intFilterCh Then
                                            Me.Cursor = Cursors.Default
                                            MessageBox.Show("Sorry - The channel playing the selection has been blocked from access." & ControlChars.CrLf & "Refer to the Channel Filtering window to manage blocked channels.", _
                                                "Blocked Channel Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                            blnExecute = False
                                            Exit For
                                        End If
                                    Next
                                End If
                                'Execute playback to the channel where the song is playing
                                If blnExecute Then
                                    intLastChannel = channelObj.ChannelID
                                    blnInducePlayback = True
                                    InitiatePlayback(dtWhatsOn, CInt(dtWhatsOn.Rows(drow).Item("XM").ToString))
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next

        ' Release the declared objects from memory after use
        If Not notify_list Is Nothing Then notify_list.Dispose()
        If Not tmplist Is Nothing Then tmplist.Dispose()
        If Not tmpPopupDialog Is Nothing Then tmpPopupDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Called from the worker completion with the fresh table and no channel, or from jumps and
    ''' alerts with the cached table and a target. A target of 0 keeps the tuned channel; any other
    ''' value retunes channelObj first.
    ''' </summary>
    Public Sub InitiatePlayback(ByVal dt As DataTable, Optional ByVal intSelChannel As Integer = 0)
        If intSelChannel = 0 Then
            intSelChannel = channelObj.ChannelID
        Else
            channelObj.ChannelID = intSelChannel
        End If
        dtWhatsOn = dt

        Dim i As Integer
        ' Finds the row for the channel. If no row matches, i ends at Rows.Count (3 rows and no
        ' match leave i = 3), and the selection is blanked below.
        For i = 0 To dtWhatsOn.Rows.Count - 1 Step 1
            If CInt(dtWhatsOn.Rows(i).Item("XM").ToString) = intSelChannel Then Exit For
        Next

        ' Initiate the ticker strip
        If tmrNowPlayingScroll.Enabled = False Then
            tmrNowPlayingScroll.Interval = 100
            tmrNowPlayingScroll.Enabled = True
        End If

        ' Check whether or not to display the PopUp window
        If selectionObj Is Nothing Then selectionObj = New objSelection
        ' The previous selection is kept for DisplayPopup's comparison. strPrevInfo gets its text
        ' so that the ticker restarts only for a different song.
        prevArtist = selectionObj.ArtistName
        prevSong = selectionObj.SongTitle
        If prevArtist Is Nothing Then prevArtist = ""
        If prevSong Is Nothing Then prevSong = ""
        strPrevInfo = "Now Playing:  " & selectionObj.ArtistName & " - " & selectionObj.SongTitle

        'Change Selection information & then playback (none known for a channel missing from the table)
        If i < dtWhatsOn.Rows.Count Then
            selectionObj.ArtistName = dtWhatsOn.Rows(i).Item("Artist").ToString
            selectionObj.SongTitle = dtWhatsOn.Rows(i).Item("Song").ToString
            selectionObj.AlbumTitle = dtWhatsOn.Rows(i).Item("Album").ToString
        Else
            selectionObj.ArtistName = "" : selectionObj.SongTitle = "" : selectionObj.AlbumTitle = ""
        End If

        If blnInducePlayback Then
            ' If playback is to be performed reset the channel source for the player
            If intSelChannel <> intLastChannel Then
                wmPlayer.URL = connObj.EstablishChannelConnection(intSelChannel, loginObj.ConnectionSpeed)
                wmPlayer.Ctlcontrols.play()
            End If
        End If

        ' Initiate Pop Up Window selection notification
        If loginObj.DisplaySongPopup Then DisplayPopup()
        ' Turned back on here because Quick-Jump and PrepareAlarm turn it off.
        If tmrRefreshSongInfo.Enabled = False Then tmrRefreshSongInfo.Enabled = True

        ' Initiate refresh for visible child menu
        If blnActiveChild = True Then
            Select Case strWhichChild
                Case "frmNowPlaying"
                    childFormNP.channelObj = Me.channelObj
                    childFormNP.selectionObj = Me.selectionObj
                    childFormNP.RefreshSelectionInfo()
                Case "frmWhatsOn"
                    childFormWO.channelObj = Me.channelObj
                    childFormWO.connObj = Me.connObj
                    childFormWO.loginObj = Me.loginObj
                    childFormWO.dtSource = dtWhatsOn
                    childFormWO.RefreshGridInfo()
                Case "frmManagePresets"
                    childFormMP.dtSource = dtWhatsOn
            End Select
        End If

        ' Updates the Tracker image, if enabled
        If loginObj.TrackerEnabled Then UpdateTrackerImage(loginObj.OnlineMessage)

        ' Initiate when to do a notification check
        tmrNotifyMe.Interval = 6000
        ' Six seconds after each playback update NotifyUser runs once, and NotifyUser stops this
        ' timer itself.
        tmrNotifyMe.Enabled = True

        'Logging Addition
        If tmrLogging.Enabled And loginObj.LoggingEnabled Then
            If Not playlistObj Is Nothing Then     'Modified so playback does not fail upon the initiation of a NotifyMe! alert
                For i = 0 To dtWhatsOn.Rows.Count - 1
                    If CInt(dtWhatsOn.Rows(i).Item("XM").ToString) = playlistObj.PlaylistChannel Then
                        If prevLogArtist <> dtWhatsOn.Rows(i).Item("Artist").ToString Or prevLogSong <> dtWhatsOn.Rows(i).Item("Song").ToString Then
                            playlistObj.AddPlaylistItem(playlistObj.ArchiveID, Replace(dtWhatsOn.Rows(i).Item("Artist").ToString, "'", """"), Replace(dtWhatsOn.Rows(i).Item("Song").ToString, "'", """"), Replace(dtWhatsOn.Rows(i).Item("Album").ToString, "'", """"))
                            prevLogArtist = dtWhatsOn.Rows(i).Item("Artist").ToString
                            prevLogSong = dtWhatsOn.Rows(i).Item("Song").ToString
                        End If
                        Exit For
                    End If
                Next
            End If
        End If

        ' Update the Smart Bar
        lblNowPlaying.Text = "Now Playing:  " & selectionObj.ArtistName & " - " & selectionObj.SongTitle
        SetSystrayIconTooltip()
    End Sub

    ''' <summary>
    ''' Collects every channel number from the full list and plays one chosen at a random index.
    ''' With an empty list nothing happens.
    ''' </summary>
    Private Sub LoadRandomChannel()
        Dim randomSeq As Integer
        Dim arrSel() As Integer = {0}
        Dim channel_list As DataSet
        Dim i As Integer

        loginObj.RetrieveChannelsList()
        channel_list = loginObj.FullChannelsList
        If channel_list.Tables(0).Rows.Count > 0 Then
            ReDim arrSel(channel_list.Tables(0).Rows.Count - 1)

            For i = 0 To channel_list.Tables(0).Rows.Count - 1
                arrSel.SetValue(CInt(channel_list.Tables(0).Rows(i).Item("Channel_ID").ToString), i)
            Next
            Dim tmpRandom As New objRandomizer
            ' The range passed is the array's bounds, 0 to count − 1.
            randomSeq = tmpRandom.GenerateInt32(arrSel.GetLowerBound(0), arrSel.GetUpperBound(0))
            intLastChannel = channelObj.ChannelID
            ' Both flags are set before the call so that the fetch started by RefreshPlayback ends
            ' in a reconnect.
            blnInducePlayback = True
            RefreshPlayback(arrSel(randomSeq))

            If Not tmpRandom Is Nothing Then tmpRandom = Nothing
            If Not channel_list Is Nothing Then channel_list.Dispose()
        End If
    End Sub

    Private Sub AddToPresets()
        ' Handles additions for the Presets collections
        Dim i As Integer = channelObj.AddToPresets(channelObj.ChannelID, loginObj.LoginID)            ' Channel ID to be added to presets

        ' A positive return is an error code: 103 for failure, 104 for a duplicate and 109 for the
        ' limit. On success the lists are reloaded, and an open presets window lays out its
        ' presets again.
        If i > 0 Then
            Dim ret_message As String = ""
            Select Case i
                Case 103
                    ret_message = "The attempt to add the selected channel as a preset has failed.  Please try again."
                Case 104
                    ret_message = "The current channel already exists as a preset.  Request aborted."
                Case 109
                    ret_message = "Sorry - you have reached the limit of Presets allowed."
            End Select
            MessageBox.Show(ret_message, "Presets Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            loginObj.RefreshLists()
            ' Update child form object if it's loaded
            If blnActiveChild = True AndAlso strWhichChild = "frmManagePresets" AndAlso Not childFormMP Is Nothing Then childFormMP.SetPresetPositions()
            MessageBox.Show("The channel was added successfully.", "Presets Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub AddToMemory()
        ' Handles additions to the Memory collections
        Dim Artist As String
        Dim Song As String
        Dim Album As String

        Artist = selectionObj.ArtistName
        Song = selectionObj.SongTitle               ' It is advisable to add at least the Artist name for this selection
        Album = selectionObj.AlbumTitle

        ' A non-blank artist is required, and one fixed generic artist string, compared upper-case
        ' and trimmed, is refused.
        If Artist.Trim.Length = 0 Then
            MessageBox.Show("No Artist information available to add to ""Memory"" Selections.", "Invalid Song Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Artist.ToUpper.Trim = "XM SATELLITE RADIO" Then
            MessageBox.Show("Artist information for the current selection is generic; it will not be added to ""Memory"".", "Invalid Song Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim i As Integer = selectionObj.AddSelection(loginObj.LoginID, "MEMORY", Artist, Song, Album, "", "")

        ' Codes 208, 209 and 210 mean limit, duplicate and failure. On success the lists reload
        ' and an open Memory window refreshes its grid.
        If i > 0 Then
            Dim ret_message As String = ""
            Select Case i
                Case 208
                    ret_message = "Sorry - the limit of Memory selections allowed has been reached."
                Case 209
                    ret_message = "The current selection information already exists as a Memory selection."
                Case 210
                    ret_message = "The attempt to add the Artist/Song/Album information as a Memory selection failed.  Please try again."
            End Select

            MessageBox.Show(ret_message, "Memory Addition Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            loginObj.RefreshLists()
            ' Update child form object if it's loaded
            If blnActiveChild = True AndAlso strWhichChild = "frmManageMemory" AndAlso Not childFormMM Is Nothing Then childFormMM.RefreshGridInfo()
            MessageBox.Show("The Selection information was added successfully.", "Memory Addition Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub AddToNotifyMe()
        ' Handles additions to the NotifyMe! collections
        Dim Artist As String
        Dim Song As String

        Artist = selectionObj.ArtistName
        Song = selectionObj.SongTitle               ' It is advisable to add at least the Artist name for this selection

        ' Same checks and codes as AddToMemory, stored under NOTIFY_ME without the album.
        ' NotifyUser later matches the artist and song exactly.
        If Artist.Trim.Length = 0 Then
            MessageBox.Show("No Artist information available to add to ""NotifyMe!"" Selections.", "Invalid Song Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Artist.ToUpper.Trim = "XM SATELLITE RADIO" Then
            MessageBox.Show("Artist information for the current selection is generic; it will not be added to ""NotifyMe!"".", "Invalid Song Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim i As Integer = selectionObj.AddSelection(loginObj.LoginID, "NOTIFY_ME", Artist, Song, "", "", "")

        If i > 0 Then
            Dim ret_message As String = ""
            Select Case i
                Case 208
                    ret_message = "Sorry - the limit of NotifyMe! selections allowed has been reached."
                Case 209
                    ret_message = "The current selection information already exists as a NotifyMe! selection."
                Case 210
                    ret_message = "The attempt to add the Artist/Song information as a NotifyMe! selection failed.  Please try again."
            End Select

            MessageBox.Show(ret_message, "NotifyMe! Addition Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            loginObj.RefreshLists()
            ' Update child form object if it's loaded
            If blnActiveChild = True AndAlso strWhichChild = "frmManageNotifyMe" AndAlso Not childFormNM Is Nothing Then childFormNM.RefreshGridInfo()
            MessageBox.Show("The Selection information was added successfully.", "NotifyMe! Addition Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Sub UpdateTrackerImage(ByVal strMessage As String)
        Dim intCharLoc As Integer

        ' Fills the placeholders <s>, <a>, <chid> and <chname> in the configured message, turning
        ' apostrophes into double quotes.
        strMessage = Replace(strMessage, "<s>", Replace(selectionObj.SongTitle, "'", """"))
        strMessage = Replace(strMessage, "<a>", Replace(selectionObj.ArtistName, "'", """"))
        strMessage = Replace(strMessage, "<chid>", "XM " & channelObj.ChannelID.ToString)
        strMessage = Replace(strMessage, "<chname>", Replace(channelObj.ChannelName, "'", """"))

        ' Appending "@" guarantees a match. "name@host" gives position 5, so Mid returns "name",
        ' and a login with no "@" is used whole.
        intCharLoc = InStr(loginObj.LoginID & "@", "@")
        connObj.RefreshTrackerImage(Mid(loginObj.LoginID, 1, intCharLoc - 1).Trim, strMessage)
    End Sub

    ''' <summary>
    ''' NotifyIcon.Text has a fixed length limit and throws when it is exceeded. Text over 55
    ''' characters falls back to the song alone, then to the channel line; for example, a
    ''' 30-character artist and a 30-character song give 63 characters, so only the song is shown.
    ''' </summary>
    Public Sub SetSystrayIconTooltip()
        Dim strTooltip As String = selectionObj.ArtistName & " - " & selectionObj.SongTitle
        strTooltip = Replace(strTooltip, "&", "&&&")      'Works to correctly display the string without the trailing letter following the & symbol not being underlined

        With NotifyIcon2
            ' Updates the Systray Icon ToolTip with the currently playing song
            If strTooltip.Trim.Length > 55 Then
                If Replace(selectionObj.SongTitle.Trim, "&", "&&&").Length < 55 Then
                    .Text = Replace(selectionObj.SongTitle.Trim, "&", "&&&")
                Else
                    .Text = "Now Playing - XM" & channelObj.ChannelID & ": " & Replace(channelObj.ChannelName.Trim, "&", "&&&")
                End If
            Else
                .Text = strTooltip
            End If

        End With
    End Sub

    ''' <summary>
    ''' An alarm channel of 0 means Awaken is not configured. Otherwise every periodic timer stops,
    ''' the playlist is saved, the stream stops, the connection closes and the bar hides. The tray
    ''' icon and menu are then swapped, and a one-second check starts. DisableAlarm reverses these
    ''' steps.
    ''' </summary>
    Private Sub PrepareAlarm()
        If loginObj.AlarmChannel = 0 Then
            MessageBox.Show("The Awaken feature has not yet been configured. Please adjust the Awaken settings within the User Configuration menu to enable the feature.", "Awaken Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Disable scheduled processes
        tmrRefreshSongInfo.Enabled = False
        tmrNotifyMe.Enabled = False
        tmrNotifyMeReset.Enabled = False
        tmrRefreshTimeout.Enabled = False
        tmrNowPlayingScroll.Enabled = False

        If Not playlistObj Is Nothing Then playlistObj.UpdatePlaylistRecord()
        tmrLogging.Enabled = False

        wmPlayer.Ctlcontrols.stop()
        connObj.CloseConnection()

        'Minimize the Controller menu and hide the application from the user
        Me.WindowState = FormWindowState.Minimized
        Me.Hide()

        'Change Notification Icon and observe the change
        NotifyIcon2.Icon = New System.Drawing.Icon(Application.StartupPath & "\AwakenIcon.ico")
        NotifyIcon2.Text = "QuanoFen (Awaken Mode Enabled)"
        NotifyIcon2.ContextMenuStrip = cMenuAwaken

        'Initialize Timer event
        tmrAwaken.Interval = 1000   ' 1 second intervals
        ' Using now as the baseline means an alarm time already past today waits until tomorrow.
        dtAwakenChecked = Now
        tmrAwaken.Enabled = True

        blnAwakenOn = True      'Set indicator
    End Sub

    ''' <summary>
    ''' Leaves Awaken mode. It restores the normal icon and menu, refreshes the connection, tunes
    ''' intCh with playback forced and shows the bar. The timers restart with explicit intervals: 30
    ''' s refresh, 6 s check, 6 min reset, 1 h connection refresh and 1 s logging.
    ''' </summary>
    Private Sub DisableAlarm(ByVal intCh As Integer)
        NotifyIcon2.Icon = New System.Drawing.Icon(Application.StartupPath & "\XModuleIcon.ico")
        NotifyIcon2.Visible = True          'Enable Icon in Notify Area
        NotifyIcon2.Text = "QuanoFen"
        NotifyIcon2.ContextMenuStrip = cMenuSysTray
        cMenuSysTraySubA.Visible = False

        lblNowPlaying.Text = "Preparing Selection..."

        connObj.RefreshConnection()
        blnInducePlayback = True
        If intCh = channelObj.ChannelID Then intLastChannel = 0 ' The player was stopped: play the same channel again
        RefreshPlayback(intCh)
        ' The fetch is already running when the bar appears; the stream connects when that fetch
        ' completes.
        Me.Show()           'Show form after initialization
        WindowState = FormWindowState.Normal

        tmrRefreshSongInfo.Interval = 30000
        tmrRefreshSongInfo.Enabled = True
        tmrNotifyMe.Interval = 6000
        tmrNotifyMe.Enabled = True
        tmrNotifyMeReset.Interval = 360000
        tmrNotifyMeReset.Enabled = True
        tmrRefreshTimeout.Interval = 3600000
        tmrRefreshTimeout.Enabled = True
        tmrLogging.Interval = 1000
        tmrLogging.Enabled = True
        tmrNowPlayingScroll.Interval = 100
        ' The ticker is left off here; InitiatePlayback starts it when the fetch completes.
        tmrNowPlayingScroll.Enabled = False

        tmrAwaken.Enabled = False
        blnAwakenOn = False
    End Sub

    Private Sub CheckForPreviousVersion()
        ' This procedure checks for data files existing from a previous version to make them importable.
        ' Depending upon the previous version (v1.01) and below, it determines which menu items are visible
        Dim fiPreviousDB As New System.IO.FileInfo("C:\Program Files\XModule\XModuleDB.mdb")

        ' The import items for Memory and NotifyMe! are shown only when the older database file
        ' exists at its fixed path.
        If fiPreviousDB.Exists Then
            cMenuMemorySubC.Visible = True          ' Displays menu item for import from previous version
            cMenuNotifyMeSubC.Visible = True        ' Displays menu item for import from previous version
        Else                                        ' File doesn't exist
            cMenuMemorySubC.Visible = False         ' Hides menu item that lets the import process be run
            cMenuNotifyMeSubC.Visible = False       ' Hides menu item that lets the import process be run
        End If
    End Sub

    ''' <summary>
    ''' Builds the window shape from the bitmap. Each row is scanned, and every run of pixels not
    ''' equal to TransparentColor becomes a rectangle one pixel high, unioned into the region.
    ''' startTransparent marks where such a run begins, and -1 means no run is open. Example: a row
    ''' reading key, A, B, key gives a rectangle at x = 1 with width 2.
    ''' </summary>
    Private Sub LoadRegion(ByVal imgBitmap As Bitmap, ByVal TransparentColor As Color)
        If Not imgBitmap Is Nothing Then
            Dim x As Integer
            Dim y As Integer
            Dim startTransparent As Integer
            Dim userRegion As Region
            Dim intCount As Integer
            Dim regionRect As Rectangle = New Rectangle(0, 0, 0, 0)
            Dim tempMask As Region
            Dim tempUnion As Region

            userRegion = New Region(regionRect)

            For y = 0 To imgBitmap.Height - 1
                ' Reset startTransparent for next row
                startTransparent = -1
                intCount = -1

                ' x runs one past the last column, so a run that reaches the end of the row is
                ' closed at x = Width.
                For x = 0 To imgBitmap.Width

                    ' Is the pixel TransparentColor?
                    If (x = imgBitmap.Width) Then
                        ' Reached end of row
                        ' If startTransparent is > 0 then create rectangle
                        ' make region with rectangle
                        ' then union region with userRegion
                        If (startTransparent <> -1) Then
                            intCount = x
                            regionRect = New Rectangle(startTransparent, y, (intCount - startTransparent), 1)
                            tempMask = New Region(regionRect)
                            userRegion.Union(tempMask)
                            tempMask = Nothing
                        End If
                    ElseIf imgBitmap.GetPixel(x, y).Equals(TransparentColor) = False Then
                        If (startTransparent = -1) Then
                            startTransparent = x
                        End If
                    ElseIf (imgBitmap.GetPixel(x, y).Equals(TransparentColor) = True AndAlso startTransparent <> -1) Then
                        ' Create rectangle from startTransparent to x 

                        intCount = x

                        regionRect = New Rectangle(startTransparent, y, intCount - startTransparent, 1)

                        tempUnion = New Region(regionRect)

                        ' Union userRegion with tempUnion
                        userRegion.Union(tempUnion)

                        tempUnion = Nothing

                        ' Reset startTransparent
                        startTransparent = -1
                        intCount = -1
                    End If
                Next
            Next

            Me.BackgroundImage = imgBitmap

            Me.Region = userRegion.Clone
        End If
    End Sub

#Region " ContextMenuStrip Events "
    ''' <summary>
    ''' Uses the full channel list rather than dtWhatsOn, but still waits for the first fetch to
    ''' fill dtWhatsOn.
    ''' </summary>
    Private Sub cMenuProgrammingSubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuProgrammingSubA.Click
        If blnActiveChild = True Then Exit Sub
        If dtWhatsOn.Rows.Count < 1 Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmChannelGuide"
        intChildWidth = 479
        intChildHeight = 295
        intLeftAdjust = 250
        intTopAdjust = 31
        childformCG = New frmChannelGuide
        childformCG.intParentLeft = Me.Location.X
        childformCG.intParentTop = Me.Location.Y
        childformCG.dtSource = loginObj.FullChannelsList.Tables(0)
        childformCG.myParent = Me
        childformCG.Show()
    End Sub

    Private Sub cMenuProgrammingSubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuProgrammingSubB.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmProgramSchedule"
        intChildWidth = 479
        intChildHeight = 411
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormPS = New frmProgramSchedule
        childFormPS.intParentLeft = Me.Location.X
        childFormPS.intParentTop = Me.Location.Y
        childFormPS.myParent = Me
        childFormPS.Show()
    End Sub

    Private Sub cMenuPresetsSubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuPresetsSubA.Click
        AddToPresets()                  ' Selects the Preset
    End Sub

    ''' <summary>
    ''' The presets window is narrower and set further right than most dialogs: 443 wide at offset
    ''' 265.
    ''' </summary>
    Private Sub cMenuPresetsSubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuPresetsSubB.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmManagePresets"
        intChildWidth = 443
        intChildHeight = 291
        intLeftAdjust = 265
        intTopAdjust = 31
        childFormMP = New frmManagePresets
        childFormMP.intParentLeft = Me.Location.X
        childFormMP.intParentTop = Me.Location.Y
        childFormMP.loginObj = Me.loginObj
        childFormMP.dtSource = dtWhatsOn
        childFormMP.myParent = Me
        childFormMP.Show()
    End Sub

    Private Sub cMenuMemorySubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuMemorySubA.Click
        AddToMemory()
    End Sub

    Private Sub cMenuMemorySubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuMemorySubB.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmManageMemory"
        intChildWidth = 479
        intChildHeight = 338
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormMM = New frmManageMemory
        childFormMM.intParentLeft = Me.Location.X
        childFormMM.intParentTop = Me.Location.Y
        childFormMM.loginObj = Me.loginObj
        childFormMM.myParent = Me
        childFormMM.Show()
    End Sub

    Private Sub cMenuMemorySubC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuMemorySubC.Click
        If Not loginObj Is Nothing Then
            ' This item is visible only when CheckForPreviousVersion found the older database
            ' file.
            loginObj.ImportPrevSelectionsList("Memory")

            ' Update child form object if it's loaded
            If blnActiveChild = True AndAlso strWhichChild = "frmManageMemory" AndAlso Not childFormMM Is Nothing Then childFormMM.RefreshGridInfo()
        End If
    End Sub

    Private Sub cMenuNotifyMeSubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuNotifyMeSubA.Click
        AddToNotifyMe()
    End Sub

    Private Sub cMenuNotifyMeSubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuNotifyMeSubB.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmManageNotifyMe"
        intChildWidth = 479
        intChildHeight = 338
        intLeftAdjust = 250
        intTopAdjust = 31
        childFormNM = New frmManageNotifyMe
        childFormNM.intParentLeft = Me.Location.X
        childFormNM.intParentTop = Me.Location.Y
        childFormNM.loginObj = Me.loginObj
        childFormNM.myParent = Me
        childFormNM.Show()
    End Sub

    Private Sub cMenuNotifyMeSubC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuNotifyMeSubC.Click
        If Not loginObj Is Nothing Then
            loginObj.ImportPrevSelectionsList("Notify_Me")

            ' Update child form object if it's loaded
            If blnActiveChild = True AndAlso strWhichChild = "frmManageNotifyMe" AndAlso Not childFormNM Is Nothing Then childFormNM.RefreshGridInfo()
        End If
    End Sub

    Private Sub cMenuPlaylistSubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuPlaylistSubA.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmPlaylist"
        ' The playlist window is 355 wide at offset 305, so it sits further right than the
        ' 479-wide dialogs.
        intChildWidth = 355
        intChildHeight = 252
        intLeftAdjust = 305
        intTopAdjust = 31
        childformML = New frmPlaylist
        childformML.intParentLeft = Me.Location.X
        childformML.intParentTop = Me.Location.Y
        childformML.myParent = Me
        childformML.Show()
    End Sub

    Private Sub cMenuPlaylistSubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuPlaylistSubB.Click
        If blnActiveChild = True Then Exit Sub

        blnActiveChild = True
        strWhichChild = "frmManagePlaylists"
        intChildWidth = 479
        intChildHeight = 338
        intLeftAdjust = 250
        intTopAdjust = 31
        childformMA = New frmManagePlaylists
        childformMA.intParentLeft = Me.Location.X
        childformMA.intParentTop = Me.Location.Y
        childformMA.loginObj = loginObj
        childformMA.myParent = Me
        childformMA.Show()
    End Sub

    Private Sub cMenuSysTraySubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuSysTraySubA.Click
        If WindowState = FormWindowState.Minimized OrElse Not Visible Then
            Me.Show()
            WindowState = FormWindowState.Normal
        End If
    End Sub

    Private Sub cMenuSysTraySubB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuSysTraySubB.Click
        CloseQuanoFen()
    End Sub

    Private Sub cMenuSysTraySubC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuSysTraySubC.Click
        MessageBox.Show("Current Version: QuanoFen v" & My.Application.Info.Version.ToString, "QuanoFen Application Version", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Ending Awaken by hand tunes the last channel stored for the login, not the alarm channel.
    ''' </summary>
    Private Sub cMenuAwakenSubA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cMenuAwakenSubA.Click
        'Toggle Alarm off
        DisableAlarm(loginObj.LastChannelAccessed)
    End Sub
#End Region
End Class
