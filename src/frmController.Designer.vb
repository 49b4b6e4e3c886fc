<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
    Inherits System.Windows.Forms.Form

<System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.wmPlayer = New AxWMPLib.AxWindowsMediaPlayer
        Me.tBarVolume = New System.Windows.Forms.TrackBar
        Me.ToolTipProvider = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnHide = New System.Windows.Forms.Button
        Me.btnPlaylist = New System.Windows.Forms.Button
        Me.btnConfig = New System.Windows.Forms.Button
        Me.btnSchedule = New System.Windows.Forms.Button
        Me.btnMute = New System.Windows.Forms.Button
        Me.btnStopPlayback = New System.Windows.Forms.Button
        Me.btnBlocked = New System.Windows.Forms.Button
        Me.btnWhatsOn = New System.Windows.Forms.Button
        Me.btnQuickJump = New System.Windows.Forms.Button
        Me.btnPresets = New System.Windows.Forms.Button
        Me.btnNowPlaying = New System.Windows.Forms.Button
        Me.btnNotifyMe = New System.Windows.Forms.Button
        Me.btnMemory = New System.Windows.Forms.Button
        Me.btnFeatured = New System.Windows.Forms.Button
        Me.btnAwaken = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnResumePlayback = New System.Windows.Forms.Button
        Me.btnMuteOff = New System.Windows.Forms.Button
        Me.tmrNowPlayingScroll = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRefreshSongInfo = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.lblNowPlaying = New System.Windows.Forms.Label
        Me.cMenuPresetsSubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuPresetsSubB = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuPresets = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuNotifyMe = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuNotifyMeSubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuNotifyMeSubB = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuNotifyMeSubC = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuMemory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuMemorySubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuMemorySubB = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuMemorySubC = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrNotifyMe = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNotifyMeReset = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRefreshTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.cMenuPlaylist = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuPlaylistSubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuPlaylistSubB = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrLogging = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cMenuSysTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuSysTraySubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuSysTraySubC = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuSysTraySubB = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrAwaken = New System.Windows.Forms.Timer(Me.components)
        Me.cMenuAwaken = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuAwakenSubA = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrCheckForUpdates = New System.Windows.Forms.Timer(Me.components)
        Me.cMenuProgramming = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cMenuProgrammingSubA = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuProgrammingSubB = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.wmPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tBarVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cMenuPresets.SuspendLayout()
        Me.cMenuNotifyMe.SuspendLayout()
        Me.cMenuMemory.SuspendLayout()
        Me.cMenuPlaylist.SuspendLayout()
        Me.cMenuSysTray.SuspendLayout()
        Me.cMenuAwaken.SuspendLayout()
        Me.cMenuProgramming.SuspendLayout()
        Me.SuspendLayout()
        '
        'wmPlayer
        '
        Me.wmPlayer.Enabled = True
        Me.wmPlayer.Location = New System.Drawing.Point(376, 34)
        Me.wmPlayer.Name = "wmPlayer"
        Me.wmPlayer.OcxState = CType(resources.GetObject("wmPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.wmPlayer.Size = New System.Drawing.Size(194, 34)
        Me.wmPlayer.TabIndex = 0
        Me.wmPlayer.Visible = False
        '
        'tBarVolume
        '
        Me.tBarVolume.AutoSize = False
        Me.tBarVolume.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tBarVolume.LargeChange = 1
        Me.tBarVolume.Location = New System.Drawing.Point(117, 37)
        Me.tBarVolume.Maximum = 100
        Me.tBarVolume.Name = "tBarVolume"
        Me.tBarVolume.Size = New System.Drawing.Size(62, 17)
        Me.tBarVolume.TabIndex = 31
        Me.tBarVolume.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTipProvider.SetToolTip(Me.tBarVolume, "Adjust Volume")
        '
        'ToolTipProvider
        '
        Me.ToolTipProvider.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolTipProvider.ForeColor = System.Drawing.Color.White
        Me.ToolTipProvider.IsBalloon = True
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHide.BackgroundImage = My.Resources.Resources.Hide
        Me.btnHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHide.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnHide.FlatAppearance.BorderSize = 0
        Me.btnHide.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHide.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHide.Location = New System.Drawing.Point(690, 8)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(20, 17)
        Me.btnHide.TabIndex = 27
        Me.btnHide.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnHide, "Hide Smart Bar")
        Me.btnHide.UseVisualStyleBackColor = False
        '
        'btnPlaylist
        '
        Me.btnPlaylist.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPlaylist.BackgroundImage = My.Resources.Resources.Playlist
        Me.btnPlaylist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPlaylist.FlatAppearance.BorderSize = 0
        Me.btnPlaylist.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPlaylist.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPlaylist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlaylist.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPlaylist.Location = New System.Drawing.Point(340, 8)
        Me.btnPlaylist.Name = "btnPlaylist"
        Me.btnPlaylist.Size = New System.Drawing.Size(20, 17)
        Me.btnPlaylist.TabIndex = 15
        Me.btnPlaylist.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnPlaylist, "Running Playlists")
        Me.btnPlaylist.UseVisualStyleBackColor = False
        '
        'btnConfig
        '
        Me.btnConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfig.BackgroundImage = My.Resources.Resources.Configuration
        Me.btnConfig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfig.FlatAppearance.BorderSize = 0
        Me.btnConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfig.Location = New System.Drawing.Point(642, 8)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(20, 17)
        Me.btnConfig.TabIndex = 25
        Me.btnConfig.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnConfig, "User Configuration")
        Me.btnConfig.UseVisualStyleBackColor = False
        '
        'btnSchedule
        '
        Me.btnSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSchedule.BackgroundImage = My.Resources.Resources.Program_Schedule
        Me.btnSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSchedule.FlatAppearance.BorderSize = 0
        Me.btnSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSchedule.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSchedule.Location = New System.Drawing.Point(460, 8)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Size = New System.Drawing.Size(20, 17)
        Me.btnSchedule.TabIndex = 19
        Me.btnSchedule.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnSchedule, "XMRO Programming")
        Me.btnSchedule.UseVisualStyleBackColor = False
        '
        'btnMute
        '
        Me.btnMute.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMute.BackgroundImage = My.Resources.Resources.Mute_Off
        Me.btnMute.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMute.FlatAppearance.BorderSize = 0
        Me.btnMute.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMute.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMute.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMute.Location = New System.Drawing.Point(182, 35)
        Me.btnMute.Name = "btnMute"
        Me.btnMute.Size = New System.Drawing.Size(20, 17)
        Me.btnMute.TabIndex = 32
        Me.btnMute.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnMute, "Enable Mute")
        Me.btnMute.UseVisualStyleBackColor = False
        '
        'btnStopPlayback
        '
        Me.btnStopPlayback.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStopPlayback.BackgroundImage = My.Resources.Resources._Stop
        Me.btnStopPlayback.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnStopPlayback.FlatAppearance.BorderSize = 0
        Me.btnStopPlayback.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStopPlayback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStopPlayback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStopPlayback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnStopPlayback.Location = New System.Drawing.Point(94, 35)
        Me.btnStopPlayback.Name = "btnStopPlayback"
        Me.btnStopPlayback.Size = New System.Drawing.Size(20, 17)
        Me.btnStopPlayback.TabIndex = 30
        Me.btnStopPlayback.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnStopPlayback, "Stop")
        Me.btnStopPlayback.UseVisualStyleBackColor = False
        '
        'btnBlocked
        '
        Me.btnBlocked.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBlocked.BackgroundImage = My.Resources.Resources.Blocked_Channels
        Me.btnBlocked.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBlocked.FlatAppearance.BorderSize = 0
        Me.btnBlocked.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBlocked.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBlocked.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlocked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBlocked.Location = New System.Drawing.Point(436, 8)
        Me.btnBlocked.Name = "btnBlocked"
        Me.btnBlocked.Size = New System.Drawing.Size(20, 17)
        Me.btnBlocked.TabIndex = 18
        Me.btnBlocked.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnBlocked, "Manage Channel Filtering")
        Me.btnBlocked.UseVisualStyleBackColor = False
        '
        'btnWhatsOn
        '
        Me.btnWhatsOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWhatsOn.BackgroundImage = My.Resources.Resources.Whats_On
        Me.btnWhatsOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnWhatsOn.FlatAppearance.BorderSize = 0
        Me.btnWhatsOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWhatsOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWhatsOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWhatsOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnWhatsOn.Location = New System.Drawing.Point(412, 8)
        Me.btnWhatsOn.Name = "btnWhatsOn"
        Me.btnWhatsOn.Size = New System.Drawing.Size(20, 17)
        Me.btnWhatsOn.TabIndex = 17
        Me.btnWhatsOn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnWhatsOn, "View Whats On")
        Me.btnWhatsOn.UseVisualStyleBackColor = False
        '
        'btnQuickJump
        '
        Me.btnQuickJump.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQuickJump.BackgroundImage = My.Resources.Resources.Quick_Jump
        Me.btnQuickJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnQuickJump.FlatAppearance.BorderSize = 0
        Me.btnQuickJump.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQuickJump.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQuickJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuickJump.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnQuickJump.Location = New System.Drawing.Point(316, 8)
        Me.btnQuickJump.Name = "btnQuickJump"
        Me.btnQuickJump.Size = New System.Drawing.Size(20, 17)
        Me.btnQuickJump.TabIndex = 14
        Me.btnQuickJump.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnQuickJump, "Channel Quick-Jump")
        Me.btnQuickJump.UseVisualStyleBackColor = False
        '
        'btnPresets
        '
        Me.btnPresets.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPresets.BackgroundImage = My.Resources.Resources.Presets
        Me.btnPresets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPresets.FlatAppearance.BorderSize = 0
        Me.btnPresets.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPresets.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPresets.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPresets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPresets.Location = New System.Drawing.Point(504, 8)
        Me.btnPresets.Name = "btnPresets"
        Me.btnPresets.Size = New System.Drawing.Size(20, 17)
        Me.btnPresets.TabIndex = 20
        Me.btnPresets.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnPresets, "Presets")
        Me.btnPresets.UseVisualStyleBackColor = False
        '
        'btnNowPlaying
        '
        Me.btnNowPlaying.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNowPlaying.BackgroundImage = My.Resources.Resources.Now_Playing
        Me.btnNowPlaying.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNowPlaying.FlatAppearance.BorderSize = 0
        Me.btnNowPlaying.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNowPlaying.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNowPlaying.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNowPlaying.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNowPlaying.Location = New System.Drawing.Point(388, 8)
        Me.btnNowPlaying.Name = "btnNowPlaying"
        Me.btnNowPlaying.Size = New System.Drawing.Size(20, 17)
        Me.btnNowPlaying.TabIndex = 16
        Me.btnNowPlaying.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnNowPlaying, "View Currently Playing")
        Me.btnNowPlaying.UseVisualStyleBackColor = False
        '
        'btnNotifyMe
        '
        Me.btnNotifyMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNotifyMe.BackgroundImage = My.Resources.Resources.NotifyMe
        Me.btnNotifyMe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNotifyMe.FlatAppearance.BorderSize = 0
        Me.btnNotifyMe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNotifyMe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNotifyMe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotifyMe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnNotifyMe.Location = New System.Drawing.Point(576, 8)
        Me.btnNotifyMe.Name = "btnNotifyMe"
        Me.btnNotifyMe.Size = New System.Drawing.Size(20, 17)
        Me.btnNotifyMe.TabIndex = 23
        Me.btnNotifyMe.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnNotifyMe, "NotifyMe! Selections")
        Me.btnNotifyMe.UseVisualStyleBackColor = False
        '
        'btnMemory
        '
        Me.btnMemory.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMemory.BackgroundImage = My.Resources.Resources.Memory
        Me.btnMemory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMemory.FlatAppearance.BorderSize = 0
        Me.btnMemory.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMemory.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMemory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMemory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMemory.Location = New System.Drawing.Point(552, 8)
        Me.btnMemory.Name = "btnMemory"
        Me.btnMemory.Size = New System.Drawing.Size(20, 17)
        Me.btnMemory.TabIndex = 22
        Me.btnMemory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnMemory, "Memory Selections")
        Me.btnMemory.UseVisualStyleBackColor = False
        '
        'btnFeatured
        '
        Me.btnFeatured.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFeatured.BackgroundImage = My.Resources.Resources.Featured_Artists
        Me.btnFeatured.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnFeatured.FlatAppearance.BorderSize = 0
        Me.btnFeatured.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFeatured.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFeatured.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFeatured.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFeatured.Location = New System.Drawing.Point(528, 8)
        Me.btnFeatured.Name = "btnFeatured"
        Me.btnFeatured.Size = New System.Drawing.Size(20, 17)
        Me.btnFeatured.TabIndex = 21
        Me.btnFeatured.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnFeatured, "Manage Featured Artists")
        Me.btnFeatured.UseVisualStyleBackColor = False
        '
        'btnAwaken
        '
        Me.btnAwaken.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAwaken.BackgroundImage = My.Resources.Resources.Alarm_Clock
        Me.btnAwaken.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAwaken.FlatAppearance.BorderSize = 0
        Me.btnAwaken.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAwaken.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAwaken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAwaken.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnAwaken.Location = New System.Drawing.Point(618, 8)
        Me.btnAwaken.Name = "btnAwaken"
        Me.btnAwaken.Size = New System.Drawing.Size(20, 17)
        Me.btnAwaken.TabIndex = 24
        Me.btnAwaken.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnAwaken, "Awaken Mode")
        Me.btnAwaken.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.BackgroundImage = My.Resources.Resources._Exit
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.Location = New System.Drawing.Point(714, 8)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(20, 17)
        Me.btnExit.TabIndex = 28
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnExit, "Exit QuanoFen")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHelp.BackgroundImage = My.Resources.Resources.Help
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHelp.Location = New System.Drawing.Point(666, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(20, 17)
        Me.btnHelp.TabIndex = 26
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnHelp, "View Help Documentation")
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnResumePlayback
        '
        Me.btnResumePlayback.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnResumePlayback.BackgroundImage = My.Resources.Resources.Play
        Me.btnResumePlayback.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnResumePlayback.FlatAppearance.BorderSize = 0
        Me.btnResumePlayback.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnResumePlayback.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnResumePlayback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResumePlayback.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnResumePlayback.Location = New System.Drawing.Point(72, 35)
        Me.btnResumePlayback.Name = "btnResumePlayback"
        Me.btnResumePlayback.Size = New System.Drawing.Size(20, 17)
        Me.btnResumePlayback.TabIndex = 29
        Me.btnResumePlayback.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnResumePlayback, "Play")
        Me.btnResumePlayback.UseVisualStyleBackColor = False
        '
        'btnMuteOff
        '
        Me.btnMuteOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMuteOff.BackgroundImage = My.Resources.Resources.Mute
        Me.btnMuteOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMuteOff.FlatAppearance.BorderSize = 0
        Me.btnMuteOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMuteOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMuteOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMuteOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMuteOff.Location = New System.Drawing.Point(182, 35)
        Me.btnMuteOff.Name = "btnMuteOff"
        Me.btnMuteOff.Size = New System.Drawing.Size(20, 17)
        Me.btnMuteOff.TabIndex = 33
        Me.btnMuteOff.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTipProvider.SetToolTip(Me.btnMuteOff, "Disable Mute")
        Me.btnMuteOff.UseVisualStyleBackColor = False
        Me.btnMuteOff.Visible = False
        '
        'tmrNowPlayingScroll
        '
        '
        'tmrRefreshSongInfo
        '
        Me.tmrRefreshSongInfo.Interval = 30000
        '
        'BackgroundWorker1
        '
        '
        'lblNowPlaying
        '
        Me.lblNowPlaying.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblNowPlaying.Font = New System.Drawing.Font("Letter Gothic MT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNowPlaying.ForeColor = System.Drawing.Color.White
        Me.lblNowPlaying.Location = New System.Drawing.Point(46, 9)
        Me.lblNowPlaying.Margin = New System.Windows.Forms.Padding(0)
        Me.lblNowPlaying.Name = "lblNowPlaying"
        Me.lblNowPlaying.Size = New System.Drawing.Size(256, 16)
        Me.lblNowPlaying.TabIndex = 25
        Me.lblNowPlaying.Text = "Preparing Selection..."
        '
        'cMenuPresetsSubA
        '
        Me.cMenuPresetsSubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuPresetsSubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuPresetsSubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuPresetsSubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuPresetsSubA.Name = "cMenuPresetsSubA"
        Me.cMenuPresetsSubA.ShortcutKeyDisplayString = ""
        Me.cMenuPresetsSubA.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.cMenuPresetsSubA.Size = New System.Drawing.Size(235, 22)
        Me.cMenuPresetsSubA.Text = "Add Current to Presets"
        Me.cMenuPresetsSubA.ToolTipText = "Add Current Channel to Presets"
        '
        'cMenuPresetsSubB
        '
        Me.cMenuPresetsSubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuPresetsSubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuPresetsSubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuPresetsSubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuPresetsSubB.Name = "cMenuPresetsSubB"
        Me.cMenuPresetsSubB.Size = New System.Drawing.Size(235, 22)
        Me.cMenuPresetsSubB.Text = "Manage Presets..."
        Me.cMenuPresetsSubB.ToolTipText = "Open Window to Manage Presets"
        '
        'cMenuPresets
        '
        Me.cMenuPresets.BackColor = System.Drawing.Color.Black
        Me.cMenuPresets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuPresetsSubA, Me.cMenuPresetsSubB})
        Me.cMenuPresets.Name = "cMenuPresets"
        Me.cMenuPresets.Size = New System.Drawing.Size(236, 48)
        '
        'cMenuNotifyMe
        '
        Me.cMenuNotifyMe.BackColor = System.Drawing.Color.Black
        Me.cMenuNotifyMe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuNotifyMeSubA, Me.cMenuNotifyMeSubB, Me.cMenuNotifyMeSubC})
        Me.cMenuNotifyMe.Name = "cMenuPresets"
        Me.cMenuNotifyMe.Size = New System.Drawing.Size(317, 70)
        '
        'cMenuNotifyMeSubA
        '
        Me.cMenuNotifyMeSubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuNotifyMeSubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuNotifyMeSubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuNotifyMeSubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuNotifyMeSubA.Name = "cMenuNotifyMeSubA"
        Me.cMenuNotifyMeSubA.ShortcutKeyDisplayString = ""
        Me.cMenuNotifyMeSubA.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.cMenuNotifyMeSubA.Size = New System.Drawing.Size(316, 22)
        Me.cMenuNotifyMeSubA.Text = "Add Current Selection to NotifyMe!"
        Me.cMenuNotifyMeSubA.ToolTipText = "Add Current Selection to NotifyMe!"
        '
        'cMenuNotifyMeSubB
        '
        Me.cMenuNotifyMeSubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuNotifyMeSubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuNotifyMeSubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuNotifyMeSubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuNotifyMeSubB.Name = "cMenuNotifyMeSubB"
        Me.cMenuNotifyMeSubB.Size = New System.Drawing.Size(316, 22)
        Me.cMenuNotifyMeSubB.Text = "Manage NotifyMe! Selections..."
        Me.cMenuNotifyMeSubB.ToolTipText = "Open Window to Manage NotifyMe! Selections"
        '
        'cMenuNotifyMeSubC
        '
        Me.cMenuNotifyMeSubC.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuNotifyMeSubC.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuNotifyMeSubC.ForeColor = System.Drawing.Color.Black
        Me.cMenuNotifyMeSubC.Name = "cMenuNotifyMeSubC"
        Me.cMenuNotifyMeSubC.Size = New System.Drawing.Size(316, 22)
        Me.cMenuNotifyMeSubC.Text = "Import NotifyMe! Items from Previous Version"
        Me.cMenuNotifyMeSubC.ToolTipText = "Import NotifyMe! Items from Previous Version"
        '
        'cMenuMemory
        '
        Me.cMenuMemory.BackColor = System.Drawing.Color.Black
        Me.cMenuMemory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuMemorySubA, Me.cMenuMemorySubB, Me.cMenuMemorySubC})
        Me.cMenuMemory.Name = "cMenuPresets"
        Me.cMenuMemory.Size = New System.Drawing.Size(307, 70)
        '
        'cMenuMemorySubA
        '
        Me.cMenuMemorySubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuMemorySubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuMemorySubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuMemorySubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuMemorySubA.Name = "cMenuMemorySubA"
        Me.cMenuMemorySubA.ShortcutKeyDisplayString = ""
        Me.cMenuMemorySubA.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.cMenuMemorySubA.Size = New System.Drawing.Size(306, 22)
        Me.cMenuMemorySubA.Text = "Add Current Selection to Memory"
        Me.cMenuMemorySubA.ToolTipText = "Add Current Selection to Memory"
        '
        'cMenuMemorySubB
        '
        Me.cMenuMemorySubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuMemorySubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuMemorySubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuMemorySubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuMemorySubB.Name = "cMenuMemorySubB"
        Me.cMenuMemorySubB.Size = New System.Drawing.Size(306, 22)
        Me.cMenuMemorySubB.Text = "Manage Memory Selections..."
        Me.cMenuMemorySubB.ToolTipText = "Open Window to Manage Memory Selections"
        '
        'cMenuMemorySubC
        '
        Me.cMenuMemorySubC.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuMemorySubC.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuMemorySubC.ForeColor = System.Drawing.Color.Black
        Me.cMenuMemorySubC.Name = "cMenuMemorySubC"
        Me.cMenuMemorySubC.Size = New System.Drawing.Size(306, 22)
        Me.cMenuMemorySubC.Text = "Import Memory Items from Previous Version"
        Me.cMenuMemorySubC.ToolTipText = "Import Memory Items from Previous Version"
        '
        'tmrNotifyMe
        '
        Me.tmrNotifyMe.Interval = 6000
        '
        'tmrNotifyMeReset
        '
        Me.tmrNotifyMeReset.Interval = 360000
        '
        'tmrRefreshTimeout
        '
        Me.tmrRefreshTimeout.Interval = 3600000
        '
        'cMenuPlaylist
        '
        Me.cMenuPlaylist.BackColor = System.Drawing.Color.Black
        Me.cMenuPlaylist.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuPlaylistSubA, Me.cMenuPlaylistSubB})
        Me.cMenuPlaylist.Name = "cMenuPresets"
        Me.cMenuPlaylist.Size = New System.Drawing.Size(213, 48)
        '
        'cMenuPlaylistSubA
        '
        Me.cMenuPlaylistSubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuPlaylistSubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuPlaylistSubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuPlaylistSubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuPlaylistSubA.Name = "cMenuPlaylistSubA"
        Me.cMenuPlaylistSubA.ShortcutKeyDisplayString = ""
        Me.cMenuPlaylistSubA.ShowShortcutKeys = False
        Me.cMenuPlaylistSubA.Size = New System.Drawing.Size(212, 22)
        Me.cMenuPlaylistSubA.Text = "Manage Playlist Logging..."
        Me.cMenuPlaylistSubA.ToolTipText = "Manage Playlist Logging"
        '
        'cMenuPlaylistSubB
        '
        Me.cMenuPlaylistSubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuPlaylistSubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuPlaylistSubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuPlaylistSubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuPlaylistSubB.Name = "cMenuPlaylistSubB"
        Me.cMenuPlaylistSubB.Size = New System.Drawing.Size(212, 22)
        Me.cMenuPlaylistSubB.Text = "View Archived Playlists..."
        Me.cMenuPlaylistSubB.ToolTipText = "View Archived Playlists"
        '
        'tmrLogging
        '
        Me.tmrLogging.Interval = 1000
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "XModule"
        Me.NotifyIcon2.Visible = True
        '
        'cMenuSysTray
        '
        Me.cMenuSysTray.BackColor = System.Drawing.Color.Black
        Me.cMenuSysTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuSysTraySubA, Me.cMenuSysTraySubC, Me.cMenuSysTraySubB})
        Me.cMenuSysTray.Name = "cMenuPresets"
        Me.cMenuSysTray.Size = New System.Drawing.Size(185, 70)
        '
        'cMenuSysTraySubA
        '
        Me.cMenuSysTraySubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuSysTraySubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuSysTraySubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuSysTraySubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuSysTraySubA.Name = "cMenuSysTraySubA"
        Me.cMenuSysTraySubA.ShortcutKeyDisplayString = ""
        Me.cMenuSysTraySubA.Size = New System.Drawing.Size(184, 22)
        Me.cMenuSysTraySubA.Text = "Maximize Smart Bar"
        Me.cMenuSysTraySubA.ToolTipText = "Maximize Smart Bar"
        Me.cMenuSysTraySubA.Visible = False
        '
        'cMenuSysTraySubC
        '
        Me.cMenuSysTraySubC.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuSysTraySubC.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuSysTraySubC.ForeColor = System.Drawing.Color.Black
        Me.cMenuSysTraySubC.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuSysTraySubC.Name = "cMenuSysTraySubC"
        Me.cMenuSysTraySubC.Size = New System.Drawing.Size(184, 22)
        Me.cMenuSysTraySubC.Text = "Version Info..."
        Me.cMenuSysTraySubC.ToolTipText = "Version Info..."
        '
        'cMenuSysTraySubB
        '
        Me.cMenuSysTraySubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuSysTraySubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuSysTraySubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuSysTraySubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuSysTraySubB.Name = "cMenuSysTraySubB"
        Me.cMenuSysTraySubB.Size = New System.Drawing.Size(184, 22)
        Me.cMenuSysTraySubB.Text = "Exit XModule"
        Me.cMenuSysTraySubB.ToolTipText = "Exit XModule"
        '
        'tmrAwaken
        '
        Me.tmrAwaken.Interval = 1000
        '
        'cMenuAwaken
        '
        Me.cMenuAwaken.BackColor = System.Drawing.Color.Black
        Me.cMenuAwaken.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuAwakenSubA})
        Me.cMenuAwaken.Name = "cMenuPresets"
        Me.cMenuAwaken.Size = New System.Drawing.Size(177, 26)
        '
        'cMenuAwakenSubA
        '
        Me.cMenuAwakenSubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuAwakenSubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuAwakenSubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuAwakenSubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuAwakenSubA.Name = "cMenuAwakenSubA"
        Me.cMenuAwakenSubA.ShortcutKeyDisplayString = ""
        Me.cMenuAwakenSubA.Size = New System.Drawing.Size(176, 22)
        Me.cMenuAwakenSubA.Text = "Exit Awaken Mode"
        Me.cMenuAwakenSubA.ToolTipText = "Exit Awaken Mode"
        '
        'tmrCheckForUpdates
        '
        Me.tmrCheckForUpdates.Interval = 300000
        '
        'cMenuProgramming
        '
        Me.cMenuProgramming.BackColor = System.Drawing.Color.Black
        Me.cMenuProgramming.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cMenuProgrammingSubA, Me.cMenuProgrammingSubB})
        Me.cMenuProgramming.Name = "cMenuPresets"
        Me.cMenuProgramming.Size = New System.Drawing.Size(216, 48)
        '
        'cMenuProgrammingSubA
        '
        Me.cMenuProgrammingSubA.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuProgrammingSubA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuProgrammingSubA.ForeColor = System.Drawing.Color.Black
        Me.cMenuProgrammingSubA.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuProgrammingSubA.Name = "cMenuProgrammingSubA"
        Me.cMenuProgrammingSubA.ShortcutKeyDisplayString = ""
        Me.cMenuProgrammingSubA.Size = New System.Drawing.Size(215, 22)
        Me.cMenuProgrammingSubA.Text = "View XMRO Channel Guide"
        Me.cMenuProgrammingSubA.ToolTipText = "View the XM Channel Guide"
        '
        'cMenuProgrammingSubB
        '
        Me.cMenuProgrammingSubB.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(55, Byte), Integer))
        Me.cMenuProgrammingSubB.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cMenuProgrammingSubB.ForeColor = System.Drawing.Color.Black
        Me.cMenuProgrammingSubB.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.cMenuProgrammingSubB.Name = "cMenuProgrammingSubB"
        Me.cMenuProgrammingSubB.Size = New System.Drawing.Size(215, 22)
        Me.cMenuProgrammingSubB.Text = "View Program Schedule"
        Me.cMenuProgrammingSubB.ToolTipText = "View Program Schedule"
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Main_Interface
        Me.ClientSize = New System.Drawing.Size(745, 62)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.btnPlaylist)
        Me.Controls.Add(Me.btnConfig)
        Me.Controls.Add(Me.btnSchedule)
        Me.Controls.Add(Me.lblNowPlaying)
        Me.Controls.Add(Me.btnMute)
        Me.Controls.Add(Me.tBarVolume)
        Me.Controls.Add(Me.btnStopPlayback)
        Me.Controls.Add(Me.btnBlocked)
        Me.Controls.Add(Me.btnWhatsOn)
        Me.Controls.Add(Me.btnQuickJump)
        Me.Controls.Add(Me.btnPresets)
        Me.Controls.Add(Me.btnNowPlaying)
        Me.Controls.Add(Me.btnNotifyMe)
        Me.Controls.Add(Me.btnMemory)
        Me.Controls.Add(Me.btnFeatured)
        Me.Controls.Add(Me.btnAwaken)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.wmPlayer)
        Me.Controls.Add(Me.btnResumePlayback)
        Me.Controls.Add(Me.btnMuteOff)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(745, 62)
        Me.Name = "frmController"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NewForm"
        CType(Me.wmPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tBarVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cMenuPresets.ResumeLayout(False)
        Me.cMenuNotifyMe.ResumeLayout(False)
        Me.cMenuMemory.ResumeLayout(False)
        Me.cMenuPlaylist.ResumeLayout(False)
        Me.cMenuSysTray.ResumeLayout(False)
        Me.cMenuAwaken.ResumeLayout(False)
        Me.cMenuProgramming.ResumeLayout(False)
        Me.ResumeLayout(False)

End Sub
    Friend WithEvents wmPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnConfig As System.Windows.Forms.Button
    Friend WithEvents btnAwaken As System.Windows.Forms.Button
    Friend WithEvents btnFeatured As System.Windows.Forms.Button
    Friend WithEvents btnMemory As System.Windows.Forms.Button
    Friend WithEvents btnNotifyMe As System.Windows.Forms.Button
    Friend WithEvents btnNowPlaying As System.Windows.Forms.Button
    Friend WithEvents btnPresets As System.Windows.Forms.Button
    Friend WithEvents btnQuickJump As System.Windows.Forms.Button
    Friend WithEvents btnWhatsOn As System.Windows.Forms.Button
    Friend WithEvents btnBlocked As System.Windows.Forms.Button
    Friend WithEvents btnResumePlayback As System.Windows.Forms.Button
    Friend WithEvents btnStopPlayback As System.Windows.Forms.Button
    Friend WithEvents tBarVolume As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTipProvider As System.Windows.Forms.ToolTip
    Friend WithEvents tmrNowPlayingScroll As System.Windows.Forms.Timer
    Friend WithEvents tmrRefreshSongInfo As System.Windows.Forms.Timer
    Friend WithEvents btnMute As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblNowPlaying As System.Windows.Forms.Label
    Friend WithEvents btnSchedule As System.Windows.Forms.Button
    Friend WithEvents cMenuPresetsSubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuPresetsSubB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuPresets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuNotifyMe As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuNotifyMeSubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuNotifyMeSubB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuMemory As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuMemorySubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuMemorySubB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrNotifyMe As System.Windows.Forms.Timer
    Friend WithEvents tmrNotifyMeReset As System.Windows.Forms.Timer
    Friend WithEvents tmrRefreshTimeout As System.Windows.Forms.Timer
    Friend WithEvents btnPlaylist As System.Windows.Forms.Button
    Friend WithEvents cMenuPlaylist As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuPlaylistSubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuPlaylistSubB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrLogging As System.Windows.Forms.Timer
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cMenuSysTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuSysTraySubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuSysTraySubB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrAwaken As System.Windows.Forms.Timer
    Friend WithEvents cMenuAwaken As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuAwakenSubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuNotifyMeSubC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuMemorySubC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrCheckForUpdates As System.Windows.Forms.Timer
    Friend WithEvents cMenuSysTraySubC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMuteOff As System.Windows.Forms.Button
    Friend WithEvents cMenuProgramming As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cMenuProgrammingSubA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuProgrammingSubB As System.Windows.Forms.ToolStripMenuItem
End Class
