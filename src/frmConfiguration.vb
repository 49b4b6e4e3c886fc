''' <summary>
''' Slide-down settings panel that shows the user's stored preferences from loginObj across General,
''' Email, Tracker and Awaken tabs, and writes back only the fields of the tab that is open when
''' Save is clicked. On load it grows from zero height with tmrFadeIn and fills the category list.
''' Filling that list cascades into the channel list through cboCategory's selection event, and then
''' loginObj values are copied into the controls. Saving passes a tab number to
''' loginObj.UpdateUserConfig and reports its result code, while the hide icon shrinks the form with
''' tmrFadeOut, clears the parent's active-child flags and closes it. loginObj, myParent and the
''' parent coordinates must be set by the caller before the form loads.
''' </summary>
Public Class frmConfiguration

    ''' <summary>
    ''' Source of the values shown on the tabs and the object changed on save; Load reads it
    ''' directly, so it must be assigned first.
    ''' </summary>
    Public loginObj As objLogin        'Global instance of Login Object
    Private intNewHeight As Integer
    ''' <summary>
    ''' Parent's screen position, used in Load as the origin for placing this form.
    ''' </summary>
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' Full height the fade-in grows to; set in Load.
    ''' </summary>
    Private intTrueHeight As Integer
    ''' <summary>
    ''' Owner form; its login object decides TopMost, and its child flags are cleared when the
    ''' fade-out finishes.
    ''' </summary>
    Public myParent As frmController

    Private Sub frmConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Get and HoldParent Settings
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        intTrueHeight = 286

        ' Places the form 250 pixels right of and 31 below the parent's top-left corner, 479 wide
        ' and 0 high, so the fade-in timer can grow it.
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        Application.DoEvents()
        intNewHeight = 0                       'Clear stored heights
        ' Resets the height in case the fade-in timer ticked while DoEvents pumped messages, so
        ' the grow starts from zero.
        Me.Height = 0

        tmrCurrentTime.Interval = 1000
        tmrCurrentTime.Enabled = True

        PopulateCombos("cboCategory")   'Populate the Category drop-down list using the Login object stored Category array.
        ' Selecting index 0 raises cboCategory_SelectedIndexChanged, which fills cboChannel for
        ' that category; the category table needs at least one row here.
        cboCategory.SelectedIndex = 0   'Preselect the first Category in the collection
        tabCtrl.SelectedTab = tabGeneral 'Set the initial selected tab

        lblGeneral.Text = "General Settings" & vbNewLine & vbNewLine & _
                          "The General Settings control typical application behavior as well as playback preferences to enhance your listening experience using XModule."

        lblEmail.Text = "Email Settings" & vbNewLine & vbNewLine & _
                        "The Email Settings control the availability of the Song Requests functionality within XModule. A Delivery Email address and an SMTP server address are both required before song requests may be sent."

        lblTracker.Text = "Tracker Settings" & vbNewLine & vbNewLine & _
                          "The Tracker Settings allow the user to append a signature to online forums (when available), indicating QuanoFen is enabled and its current song playback details. Use any of the following tags within the Online Display Message field:" & vbNewLine & vbNewLine & _
                          "<a> : Artist currently playing" & vbNewLine & _
                          "<s> : Song currently playing" & vbNewLine & _
                          "<chid> : Channel No. currently playing" & vbNewLine & _
                          "<chname> : Name of channel currently playing"

        lblAwaken.Text = "Awaken Settings" & vbNewLine & vbNewLine & _
                          "The Awaken Settings enable the onboard alarm system within QuanoFen so that when configured and activated from the main Smart Bar, QuanoFen will go into Sleep mode until the specified time.  Once the alarm is activated, QuanoFen will exit Sleep mode and begin playback of the specified channel."

        ' Runs last so the category and channel lists already exist when saved selections are
        ' matched against them.
        LoadConfigSettings()   'Invoke the function to populate the configuration settings on each of the respective Tabs.


    End Sub

    Private Sub frmConfiguration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrFadeIn.Dispose()
    End Sub

    Private Sub LoadConfigSettings()

        Dim intCtr As Integer

        'Load Current User Configuration Settings into various controls

        With loginObj
            If .AlwaysOnTop = True Then
                chkAlwaysOnTop.Checked = True
            Else
                chkAlwaysOnTop.Checked = False
            End If

            If .FeaturedArtistEnabled = True Then
                chkEnableFeatured.Checked = True
            Else
                chkEnableFeatured.Checked = False
            End If

            If .NotifyMeEnabled = True Then
                chkEnableNotify.Checked = True
            Else
                chkEnableNotify.Checked = False
            End If

            If .DisplaySongPopup = True Then
                chkSongPopup.Checked = True
                cboDuration.Text = .SongPopupDuration.ToString
            Else
                chkSongPopup.Checked = False
            End If

            If .MinimizeOnStart = True Then
                chkMinimizeOnStart.Checked = True
            Else
                chkMinimizeOnStart.Checked = False
            End If

            If .CheckForUpdates = True Then
                chkCheckUpdates.Checked = True
            Else
                chkCheckUpdates.Checked = False
            End If

            ' The comparison ignores case: "high" selects index 0 and any other value selects
            ' index 1, matching the "high"/"low" strings SaveConfigSettings writes.
            If .ConnectionSpeed.ToUpper = "HIGH" Then
                cboSpeed.SelectedIndex = 0
            Else
                cboSpeed.SelectedIndex = 1
            End If

            txtEmail.Text = .EmailAddress
            txtSMTP.Text = .SMTPServer

            If .TrackerEnabled = True Then
                chkEnableTracker.Checked = True
            Else
                chkEnableTracker.Checked = False
            End If
            txtOnline.Text = .OnlineMessage
            txtOffline.Text = .OfflineMessage

            ' When the stored alarm time formats to blank text, the picker defaults to one hour
            ' from now.
            If .AlarmTime.ToShortTimeString.Trim = "" Then
                dtTime.Value = Now.AddHours(1)
            Else
                dtTime.Value = .AlarmTime
            End If

            ' Setting Text to a matching item changes the selection, so the channel list is
            ' rebuilt for the saved category before the loop below searches it.
            cboCategory.Text = .AlarmCategory

            ' Compares each item's value as text with the saved channel; with no match the first
            ' channel chosen by PopulateCombos stays selected, and with duplicates the last match
            ' wins.
            For intCtr = 0 To cboChannel.Items.Count - 1
                If cboChannel.Items(intCtr).ItemValue.ToString = .AlarmChannel Then
                    cboChannel.SelectedIndex = intCtr
                End If
            Next

        End With
    End Sub

    Private Sub SaveConfigSettings()

        Dim intURC As Integer
        Dim intWhichTab As Integer

        ' Only the controls of the visible tab are copied into loginObj; an unlisted tab name
        ' leaves intWhichTab at 0 and copies nothing.
        Select Case tabCtrl.SelectedTab.Name
            Case "tabGeneral"
                intWhichTab = 0
                With loginObj
                    .AlwaysOnTop = chkAlwaysOnTop.Checked
                    .FeaturedArtistEnabled = chkEnableFeatured.Checked
                    .NotifyMeEnabled = chkEnableNotify.Checked
                    .DisplaySongPopup = chkSongPopup.Checked
                    ' The duration is copied only while the popup is enabled, so unchecking keeps
                    ' the previously stored duration.
                    If .DisplaySongPopup = True Then
                        .SongPopupDuration = cboDuration.Text.Trim
                    End If
                    .MinimizeOnStart = chkMinimizeOnStart.Checked
                    .CheckForUpdates = chkCheckUpdates.Checked

                    If cboSpeed.SelectedIndex = 0 Then
                        .ConnectionSpeed = "high"
                    Else
                        .ConnectionSpeed = "low"
                    End If

                End With
            Case "tabEmail"
                intWhichTab = 1
                loginObj.EmailAddress = txtEmail.Text.Trim
                loginObj.SMTPServer = txtSMTP.Text.Trim
            Case "tabTracker"
                intWhichTab = 2
                loginObj.TrackerEnabled = chkEnableTracker.Checked
                loginObj.OnlineMessage = txtOnline.Text.Trim
                loginObj.OfflineMessage = txtOffline.Text.Trim
            Case "tabAwaken"
                intWhichTab = 3
                loginObj.AlarmCategory = cboCategory.SelectedItem.ItemText.ToString()
                ' Converts the item's value text back to an integer; this expects a channel to be
                ' selected.
                loginObj.AlarmChannel = CInt(cboChannel.SelectedItem.ItemValue.ToString)
                loginObj.AlarmTime = dtTime.Value
        End Select

        ' The tab number, 0 to 3, tells UpdateUserConfig which group of settings was edited.
        intURC = loginObj.UpdateUserConfig(intWhichTab)

        ' A positive result is an error code; zero or a negative value counts as success.
        If intURC > 0 Then
            Dim strError As String = ""

            ' Only code 205 has a message mapped; any other positive code leaves strError empty.
            Select Case intURC

                Case 205
                    strError = "The attempt to save User Configuration settings failed.  Please try again."

            End Select

            MessageBox.Show(strError, "User Configuration Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Configuration Settings saved successfully.", "User Configuration Notification", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub PopulateCombos(ByVal strWhich As String)

        Dim intCtr As Integer = 0
        Dim dtTemp As DataTable = Nothing

        ' strWhich names the combo to refill; any other value does nothing and leaves dtTemp as
        ' Nothing for the check at the end.
        Select Case strWhich
            Case "cboCategory"     'Populate the Category drop-down selection with those available from the Login object

                dtTemp = loginObj.CategoryList.Tables(0)

                cboCategory.Items.Clear()

                For intCtr = 0 To dtTemp.Rows.Count - 1
                    ' Each item shows the category name and carries Category_ID as its value, with
                    ' an empty description.
                    cboCategory.Items.Add(New ExtendedComboboxItem(dtTemp.Rows(intCtr).Item("Category_Name").ToString(), CInt(dtTemp.Rows(intCtr).Item("Category_ID").ToString()), ""))
                Next

            Case "cboChannel"
                'Populate the Channel drop-down selection with those available from the Login object that fit the selected Category
                dtTemp = loginObj.FullChannelsList.Tables(0)

                cboChannel.Text = ""
                cboChannel.Items.Clear()

                For intCtr = 0 To dtTemp.Rows.Count - 1
                    ' Keeps only rows whose category name equals the current category text,
                    ' ignoring case.
                    If cboCategory.Text.ToUpper = dtTemp.Rows(intCtr).Item("Category_Name").ToString.ToUpper Then
                        ' Example: Channel_ID 5 and Channel_Name "Jazz" give the text "XM 5:
                        ' Jazz", the value 5 and the row's description.
                        cboChannel.Items.Add(New ExtendedComboboxItem("XM " + dtTemp.Rows(intCtr).Item("Channel_ID").ToString() + ": " + dtTemp.Rows(intCtr).Item("Channel_Name").ToString(), CInt(dtTemp.Rows(intCtr).Item("Channel_ID").ToString()), dtTemp.Rows(intCtr).Item("Channel_Description").ToString()))
                    End If
                Next

                If cboChannel.Items.Count > 0 Then
                    cboChannel.SelectedIndex = 0
                End If
        End Select

        If Not dtTemp Is Nothing Then dtTemp.Dispose()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveConfigSettings()    'Save current Configuration Settings
    End Sub

    Private Sub chkSongPopup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSongPopup.CheckedChanged
        If chkSongPopup.Checked = True Then
            lblDuration.Visible = True
            cboDuration.Visible = True
            ' Checking the box resets the duration to index 2 ("3" seconds); LoadConfigSettings
            ' puts the saved duration back after it.
            cboDuration.SelectedIndex = 2
        Else
            lblDuration.Visible = False
            cboDuration.Visible = False
        End If
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Blank text is skipped, so clearing the category does not rebuild the channel list.
        If cboCategory.Text.Trim <> "" Then
            PopulateCombos("cboChannel")    'Selecting a Category populates the Channel selection with those within the Login object that fit the selected Category
        End If
    End Sub

    Private Sub tmrCurrentTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCurrentTime.Tick
        ' Refreshed every second by the 1000 ms interval set in Load.
        lblTime.Text = Now.ToString
    End Sub

    Private Sub pctHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctHide.Click
        ' The fade-out starts from whatever height the form has now.
        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    Private Sub pctInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctInfo.Click
        Dim strTextMsg As String = ""
        Dim strTrackerURL As String = ""

        ' The text before the "@" (a LoginID without one is taken whole) names the image, so
        ' "user@host" gives "user_tracker.jpg".
        strTrackerURL = "http://www.tracker-host.example/XModuleSite/tracker/" + Mid(loginObj.LoginID, 1, InStr(loginObj.LoginID & "@", "@") - 1).Trim + "_" + "tracker.jpg"

        ' The URL is wrapped in [img] tags, the forum markup the user is told to paste.
        strTextMsg = "For typical web forums, to use the Tracker feature with your profile signature, enter the following exactly as displayed (your login ID tag has already been supplied):" & vbNewLine & vbNewLine & _
                     "[img]" + strTrackerURL + "[/img]" & vbNewLine & vbNewLine & _
                     "The URL displayed above has been copied to the Clipboard for your convenience."

        ' Only the bare URL, without the tags, goes to the clipboard.
        Clipboard.SetDataObject(strTrackerURL)

        MessageBox.Show(strTextMsg, "Tracker Setup Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        ' Grows 5 pixels per tick; from 0, the 58th tick reaches 290, which is clamped back to 286
        ' and stops the timer.
        Me.Height = Me.Height + 5
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Me.Height = Me.Height - 5

        ' Tests the height minus another 5: from 286 the heights run 281, 276, down to 6 and then
        ' 1, and at 1 the test gives -4, so the height is set to 0 and the form closes after 57
        ' ticks.
        If (Me.Height - 5) <= 0 Then
            Me.Height = 0
            tmrFadeOut.Enabled = False
            myParent.blnActiveChild = False 'Because only one can be active at once.
            myParent.strWhichChild = ""
            ' The parent's flags are cleared before Close so it can open another child once this
            ' one is gone.
            Me.Close()
        End If
    End Sub

End Class
