<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.tabCtrl = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.cboSpeed = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkMinimizeOnStart = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboDuration = New System.Windows.Forms.ComboBox
        Me.lblDuration = New System.Windows.Forms.Label
        Me.chkSongPopup = New System.Windows.Forms.CheckBox
        Me.chkCheckUpdates = New System.Windows.Forms.CheckBox
        Me.chkEnableNotify = New System.Windows.Forms.CheckBox
        Me.chkEnableFeatured = New System.Windows.Forms.CheckBox
        Me.lblGeneral = New System.Windows.Forms.Label
        Me.chkAlwaysOnTop = New System.Windows.Forms.CheckBox
        Me.tabEmail = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSMTP = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.tabTracker = New System.Windows.Forms.TabPage
        Me.pctInfo = New System.Windows.Forms.PictureBox
        Me.txtOffline = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkEnableTracker = New System.Windows.Forms.CheckBox
        Me.txtOnline = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblTracker = New System.Windows.Forms.Label
        Me.tabAwaken = New System.Windows.Forms.TabPage
        Me.cboChannel = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.dtTime = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblAwaken = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pctHide = New System.Windows.Forms.PictureBox
        Me.tmrCurrentTime = New System.Windows.Forms.Timer(Me.components)
        Me.tabCtrl.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabEmail.SuspendLayout()
        Me.tabTracker.SuspendLayout()
        CType(Me.pctInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAwaken.SuspendLayout()
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "User Configuration"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(1, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(474, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "__________________________________________________________________________________" & _
            "________"
        '
        'tabCtrl
        '
        Me.tabCtrl.Controls.Add(Me.tabGeneral)
        Me.tabCtrl.Controls.Add(Me.tabEmail)
        Me.tabCtrl.Controls.Add(Me.tabTracker)
        Me.tabCtrl.Controls.Add(Me.tabAwaken)
        Me.tabCtrl.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCtrl.HotTrack = True
        Me.tabCtrl.Location = New System.Drawing.Point(6, 27)
        Me.tabCtrl.Name = "tabCtrl"
        Me.tabCtrl.SelectedIndex = 0
        Me.tabCtrl.ShowToolTips = True
        Me.tabCtrl.Size = New System.Drawing.Size(468, 222)
        Me.tabCtrl.TabIndex = 10
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabGeneral.Controls.Add(Me.cboSpeed)
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.tabGeneral.Controls.Add(Me.chkMinimizeOnStart)
        Me.tabGeneral.Controls.Add(Me.Label4)
        Me.tabGeneral.Controls.Add(Me.cboDuration)
        Me.tabGeneral.Controls.Add(Me.lblDuration)
        Me.tabGeneral.Controls.Add(Me.chkSongPopup)
        Me.tabGeneral.Controls.Add(Me.chkCheckUpdates)
        Me.tabGeneral.Controls.Add(Me.chkEnableNotify)
        Me.tabGeneral.Controls.Add(Me.chkEnableFeatured)
        Me.tabGeneral.Controls.Add(Me.lblGeneral)
        Me.tabGeneral.Controls.Add(Me.chkAlwaysOnTop)
        Me.tabGeneral.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGeneral.ForeColor = System.Drawing.Color.Black
        Me.tabGeneral.Location = New System.Drawing.Point(4, 24)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(460, 194)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.ToolTipText = "General Settings"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'cboSpeed
        '
        Me.cboSpeed.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpeed.FormattingEnabled = True
        Me.cboSpeed.Items.AddRange(New Object() {"high", "low"})
        Me.cboSpeed.Location = New System.Drawing.Point(339, 3)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(96, 23)
        Me.cboSpeed.TabIndex = 107
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(237, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 18)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "Connection Speed:"
        '
        'chkMinimizeOnStart
        '
        Me.chkMinimizeOnStart.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMinimizeOnStart.ForeColor = System.Drawing.Color.White
        Me.chkMinimizeOnStart.Location = New System.Drawing.Point(219, 33)
        Me.chkMinimizeOnStart.Name = "chkMinimizeOnStart"
        Me.chkMinimizeOnStart.Size = New System.Drawing.Size(222, 18)
        Me.chkMinimizeOnStart.TabIndex = 108
        Me.chkMinimizeOnStart.Text = "Minimize QuanoFen on Start"
        Me.chkMinimizeOnStart.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(378, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 18)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "seconds"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboDuration
        '
        Me.cboDuration.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDuration.FormattingEnabled = True
        Me.cboDuration.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7"})
        Me.cboDuration.Location = New System.Drawing.Point(318, 145)
        Me.cboDuration.Name = "cboDuration"
        Me.cboDuration.Size = New System.Drawing.Size(60, 23)
        Me.cboDuration.TabIndex = 113
        '
        'lblDuration
        '
        Me.lblDuration.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.ForeColor = System.Drawing.Color.White
        Me.lblDuration.Location = New System.Drawing.Point(237, 148)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(81, 18)
        Me.lblDuration.TabIndex = 103
        Me.lblDuration.Text = "Duration:"
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkSongPopup
        '
        Me.chkSongPopup.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSongPopup.ForeColor = System.Drawing.Color.White
        Me.chkSongPopup.Location = New System.Drawing.Point(219, 125)
        Me.chkSongPopup.Name = "chkSongPopup"
        Me.chkSongPopup.Size = New System.Drawing.Size(222, 18)
        Me.chkSongPopup.TabIndex = 112
        Me.chkSongPopup.Text = "Display Popup Indicating Song Changes"
        Me.chkSongPopup.UseVisualStyleBackColor = True
        '
        'chkCheckUpdates
        '
        Me.chkCheckUpdates.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheckUpdates.ForeColor = System.Drawing.Color.White
        Me.chkCheckUpdates.Location = New System.Drawing.Point(219, 172)
        Me.chkCheckUpdates.Name = "chkCheckUpdates"
        Me.chkCheckUpdates.Size = New System.Drawing.Size(222, 18)
        Me.chkCheckUpdates.TabIndex = 114
        Me.chkCheckUpdates.Text = "Automatically Check for QuanoFen Updates"
        Me.chkCheckUpdates.UseVisualStyleBackColor = True
        '
        'chkEnableNotify
        '
        Me.chkEnableNotify.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableNotify.ForeColor = System.Drawing.Color.White
        Me.chkEnableNotify.Location = New System.Drawing.Point(219, 102)
        Me.chkEnableNotify.Name = "chkEnableNotify"
        Me.chkEnableNotify.Size = New System.Drawing.Size(222, 18)
        Me.chkEnableNotify.TabIndex = 111
        Me.chkEnableNotify.Text = "Enable ""NotifyMe!"" Notification"
        Me.chkEnableNotify.UseVisualStyleBackColor = True
        '
        'chkEnableFeatured
        '
        Me.chkEnableFeatured.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableFeatured.ForeColor = System.Drawing.Color.White
        Me.chkEnableFeatured.Location = New System.Drawing.Point(219, 79)
        Me.chkEnableFeatured.Name = "chkEnableFeatured"
        Me.chkEnableFeatured.Size = New System.Drawing.Size(222, 18)
        Me.chkEnableFeatured.TabIndex = 110
        Me.chkEnableFeatured.Text = "Enable Featured Artists Notification"
        Me.chkEnableFeatured.UseVisualStyleBackColor = True
        '
        'lblGeneral
        '
        Me.lblGeneral.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGeneral.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeneral.ForeColor = System.Drawing.Color.White
        Me.lblGeneral.Location = New System.Drawing.Point(3, 3)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(189, 186)
        Me.lblGeneral.TabIndex = 96
        Me.lblGeneral.Text = "General Settings"
        Me.lblGeneral.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkAlwaysOnTop
        '
        Me.chkAlwaysOnTop.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlwaysOnTop.ForeColor = System.Drawing.Color.White
        Me.chkAlwaysOnTop.Location = New System.Drawing.Point(219, 56)
        Me.chkAlwaysOnTop.Name = "chkAlwaysOnTop"
        Me.chkAlwaysOnTop.Size = New System.Drawing.Size(222, 18)
        Me.chkAlwaysOnTop.TabIndex = 109
        Me.chkAlwaysOnTop.Text = "QuanoFen Always on Top"
        Me.chkAlwaysOnTop.UseVisualStyleBackColor = True
        '
        'tabEmail
        '
        Me.tabEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabEmail.Controls.Add(Me.Label9)
        Me.tabEmail.Controls.Add(Me.Label8)
        Me.tabEmail.Controls.Add(Me.txtSMTP)
        Me.tabEmail.Controls.Add(Me.Label7)
        Me.tabEmail.Controls.Add(Me.txtEmail)
        Me.tabEmail.Controls.Add(Me.Label5)
        Me.tabEmail.Controls.Add(Me.lblEmail)
        Me.tabEmail.ForeColor = System.Drawing.Color.Black
        Me.tabEmail.Location = New System.Drawing.Point(4, 24)
        Me.tabEmail.Name = "tabEmail"
        Me.tabEmail.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEmail.Size = New System.Drawing.Size(460, 194)
        Me.tabEmail.TabIndex = 1
        Me.tabEmail.Text = "Email"
        Me.tabEmail.ToolTipText = "Email Settings"
        Me.tabEmail.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(198, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(255, 30)
        Me.Label9.TabIndex = 103
        Me.Label9.Text = "Specify the Outgoing Mail Server address for your Internet Service Provider."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(198, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(255, 30)
        Me.Label8.TabIndex = 102
        Me.Label8.Text = "Specify the Email Address to append to the ""From:"" field of Song Requests."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtSMTP
        '
        Me.txtSMTP.Location = New System.Drawing.Point(273, 150)
        Me.txtSMTP.MaxLength = 100
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Size = New System.Drawing.Size(181, 24)
        Me.txtSMTP.TabIndex = 100
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(199, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 18)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "SMTP Server:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(291, 54)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(162, 24)
        Me.txtEmail.TabIndex = 99
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(198, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 18)
        Me.Label5.TabIndex = 98
        Me.Label5.Text = "Delivery Address:"
        '
        'lblEmail
        '
        Me.lblEmail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEmail.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.White
        Me.lblEmail.Location = New System.Drawing.Point(3, 3)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(189, 186)
        Me.lblEmail.TabIndex = 97
        Me.lblEmail.Text = "Email Settings"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tabTracker
        '
        Me.tabTracker.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabTracker.Controls.Add(Me.pctInfo)
        Me.tabTracker.Controls.Add(Me.txtOffline)
        Me.tabTracker.Controls.Add(Me.Label11)
        Me.tabTracker.Controls.Add(Me.chkEnableTracker)
        Me.tabTracker.Controls.Add(Me.txtOnline)
        Me.tabTracker.Controls.Add(Me.Label12)
        Me.tabTracker.Controls.Add(Me.lblTracker)
        Me.tabTracker.ForeColor = System.Drawing.Color.Black
        Me.tabTracker.Location = New System.Drawing.Point(4, 24)
        Me.tabTracker.Name = "tabTracker"
        Me.tabTracker.Size = New System.Drawing.Size(460, 194)
        Me.tabTracker.TabIndex = 2
        Me.tabTracker.Text = "Tracker"
        Me.tabTracker.UseVisualStyleBackColor = True
        '
        'pctInfo
        '
        Me.pctInfo.BackgroundImage = My.Resources.Resources.Tracker_Info
        Me.pctInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctInfo.Location = New System.Drawing.Point(435, 5)
        Me.pctInfo.Name = "pctInfo"
        Me.pctInfo.Size = New System.Drawing.Size(22, 19)
        Me.pctInfo.TabIndex = 109
        Me.pctInfo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pctInfo, "How to Setup Tracker Details within Forum Signatures")
        '
        'txtOffline
        '
        Me.txtOffline.Location = New System.Drawing.Point(207, 131)
        Me.txtOffline.MaxLength = 255
        Me.txtOffline.Multiline = True
        Me.txtOffline.Name = "txtOffline"
        Me.txtOffline.Size = New System.Drawing.Size(243, 51)
        Me.txtOffline.TabIndex = 108
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(200, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 18)
        Me.Label11.TabIndex = 107
        Me.Label11.Text = "Offline Display Message:"
        '
        'chkEnableTracker
        '
        Me.chkEnableTracker.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableTracker.ForeColor = System.Drawing.Color.White
        Me.chkEnableTracker.Location = New System.Drawing.Point(249, 6)
        Me.chkEnableTracker.Name = "chkEnableTracker"
        Me.chkEnableTracker.Size = New System.Drawing.Size(165, 18)
        Me.chkEnableTracker.TabIndex = 106
        Me.chkEnableTracker.Text = "Enable Tracker Functionality"
        Me.chkEnableTracker.UseVisualStyleBackColor = True
        '
        'txtOnline
        '
        Me.txtOnline.Location = New System.Drawing.Point(207, 54)
        Me.txtOnline.MaxLength = 255
        Me.txtOnline.Multiline = True
        Me.txtOnline.Name = "txtOnline"
        Me.txtOnline.Size = New System.Drawing.Size(243, 51)
        Me.txtOnline.TabIndex = 107
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(200, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 18)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "Online Display Message:"
        '
        'lblTracker
        '
        Me.lblTracker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTracker.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTracker.ForeColor = System.Drawing.Color.White
        Me.lblTracker.Location = New System.Drawing.Point(5, 4)
        Me.lblTracker.Name = "lblTracker"
        Me.lblTracker.Size = New System.Drawing.Size(189, 186)
        Me.lblTracker.TabIndex = 103
        Me.lblTracker.Text = "Tracker Settings"
        Me.lblTracker.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tabAwaken
        '
        Me.tabAwaken.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tabAwaken.Controls.Add(Me.cboChannel)
        Me.tabAwaken.Controls.Add(Me.Label17)
        Me.tabAwaken.Controls.Add(Me.cboCategory)
        Me.tabAwaken.Controls.Add(Me.Label16)
        Me.tabAwaken.Controls.Add(Me.dtTime)
        Me.tabAwaken.Controls.Add(Me.Label15)
        Me.tabAwaken.Controls.Add(Me.lblTime)
        Me.tabAwaken.Controls.Add(Me.Label14)
        Me.tabAwaken.Controls.Add(Me.lblAwaken)
        Me.tabAwaken.ForeColor = System.Drawing.Color.Black
        Me.tabAwaken.Location = New System.Drawing.Point(4, 24)
        Me.tabAwaken.Name = "tabAwaken"
        Me.tabAwaken.Size = New System.Drawing.Size(460, 194)
        Me.tabAwaken.TabIndex = 3
        Me.tabAwaken.Text = "Awaken!"
        Me.tabAwaken.UseVisualStyleBackColor = True
        '
        'cboChannel
        '
        Me.cboChannel.FormattingEnabled = True
        Me.cboChannel.Location = New System.Drawing.Point(288, 135)
        Me.cboChannel.Name = "cboChannel"
        Me.cboChannel.Size = New System.Drawing.Size(159, 23)
        Me.cboChannel.TabIndex = 112
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(204, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 18)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "Set Channel:"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(288, 108)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(159, 23)
        Me.cboCategory.TabIndex = 111
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(204, 111)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 18)
        Me.Label16.TabIndex = 111
        Me.Label16.Text = "Select Genre:"
        '
        'dtTime
        '
        Me.dtTime.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtTime.Location = New System.Drawing.Point(291, 54)
        Me.dtTime.Name = "dtTime"
        Me.dtTime.ShowUpDown = True
        Me.dtTime.Size = New System.Drawing.Size(129, 24)
        Me.dtTime.TabIndex = 110
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(204, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 18)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "Set Alarm:"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(282, 33)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(138, 18)
        Me.lblTime.TabIndex = 108
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(204, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 18)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "Currently:"
        '
        'lblAwaken
        '
        Me.lblAwaken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAwaken.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAwaken.ForeColor = System.Drawing.Color.White
        Me.lblAwaken.Location = New System.Drawing.Point(4, 4)
        Me.lblAwaken.Name = "lblAwaken"
        Me.lblAwaken.Size = New System.Drawing.Size(189, 186)
        Me.lblAwaken.TabIndex = 105
        Me.lblAwaken.Text = "Awaken Settings"
        Me.lblAwaken.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(237, 258)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "Save Settings"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(213, 257)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(20, 17)
        Me.btnSave.TabIndex = 115
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tmrFadeOut
        '
        '
        'tmrFadeIn
        '
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(453, 262)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 83
        Me.pctHide.TabStop = False
        '
        'tmrCurrentTime
        '
        Me.tmrCurrentTime.Enabled = True
        Me.tmrCurrentTime.Interval = 1000
        '
        'frmConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tabCtrl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguration"
        Me.ShowInTaskbar = False
        Me.Text = "Song Request"
        Me.tabCtrl.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabEmail.ResumeLayout(False)
        Me.tabEmail.PerformLayout()
        Me.tabTracker.ResumeLayout(False)
        Me.tabTracker.PerformLayout()
        CType(Me.pctInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAwaken.ResumeLayout(False)
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabEmail As System.Windows.Forms.TabPage
    Friend WithEvents tabTracker As System.Windows.Forms.TabPage
    Friend WithEvents tabAwaken As System.Windows.Forms.TabPage
    Friend WithEvents chkAlwaysOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents lblGeneral As System.Windows.Forms.Label
    Friend WithEvents chkCheckUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableNotify As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableFeatured As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cboDuration As System.Windows.Forms.ComboBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
    Friend WithEvents chkSongPopup As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkEnableTracker As System.Windows.Forms.CheckBox
    Friend WithEvents txtOnline As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTracker As System.Windows.Forms.Label
    Friend WithEvents txtOffline As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pctInfo As System.Windows.Forms.PictureBox
    Friend WithEvents dtTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblAwaken As System.Windows.Forms.Label
    Friend WithEvents cboChannel As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents cboSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkMinimizeOnStart As System.Windows.Forms.CheckBox
    Friend WithEvents tmrCurrentTime As System.Windows.Forms.Timer
End Class
