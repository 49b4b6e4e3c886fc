''' <summary>
''' Provides a panel beside a controller window where the user defines, saves and cancels a logging
''' playlist. On load it positions itself next to the parent and grows from zero height on a timer.
''' It fills the category list, which in turn refills the channel list. It then shows the most
''' recent unexpired playlist as read-only, or clears the fields for a new one. Apply validates the
''' fields, calls AddPlaylist and, on success, hands the object to the parent and starts the
''' parent's logging timer. Cancel stops that timer, updates the parent's record and unlocks the
''' fields, while the hide icon shrinks and closes the form.
''' </summary>
Public Class frmPlaylist

    ''' <summary>
    ''' Created in Load from the most recent archive ID and reused by ApplySettings, so a save
    ''' overwrites this same instance, which then becomes the parent's playlist.
    ''' </summary>
    Private playlistObj As objPlaylist
    Private intNewHeight As Integer
    ''' <summary>
    ''' The caller sets these before the form loads; Load places the form 305 px right of and 31 px
    ''' below them.
    ''' </summary>
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' The full expanded height, set to 252 in Load; the fade-in stops here.
    ''' </summary>
    Private intTrueHeight As Integer

    ''' <summary>
    ''' This must be set before Load runs, because Load reads loginObj through it right away.
    ''' </summary>
    Public myParent As frmController

    Private Sub frmPlaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        intTrueHeight = 252
        ' The form starts 355 wide and 0 high; a parent at (100, 50) places it at (405, 81).
        Me.SetBounds(intParentLeft + 305, intParentTop + 31, 355, 0)

        ' Each tick adds 5 px, so 50 ticks reach 250 and the 51st reaches 255, which is clamped to
        ' 252.
        Me.tmrFadeIn.Interval = 1
        Me.tmrFadeIn.Enabled = True
        Call Application.DoEvents()

        ' Pending messages processed by DoEvents may already have let a tick fire, so the height
        ' is reset to zero here.
        intNewHeight = 0
        Me.Height = 0

        Me.rbImmediate.Checked = True

        ' Selecting index 0 raises SelectedIndexChanged, which fills the channel list;
        ' LoadPlaylistDetails depends on that list. An empty category table makes this assignment
        ' throw.
        Call Me.PopulateCombos("cboCategory")
        Me.cboCategory.SelectedIndex = 0

        Call Me.LoadPlaylistDetails()

    End Sub

    Private Sub frmPlaylist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.tmrFadeIn.Dispose()
    End Sub

    Private Sub LoadPlaylistDetails()
        Dim blnProceed As Boolean = True
        Dim intArchiveID As Integer
        Dim i As Integer

        intArchiveID = Me.myParent.loginObj.RetrieveMostRecentPlaylistArchiveID()
        Me.playlistObj = New objPlaylist(Me.myParent.loginObj.LoginID, "", intArchiveID)

        ' Expired being False means a live playlist exists and is shown locked; True clears the
        ' form for a new entry.
        blnProceed = Me.playlistObj.Expired

        If blnProceed = False Then
            'Load the playlist settings into the appropriate window controls
            With Me.playlistObj
                'Populate the name
                Me.txtName.Text = .PlaylistName

                ' The match ignores case and does not stop early, so the last match wins; changing
                ' the category refills the channel list that the next loop searches.
                For i = 0 To Me.cboCategory.Items.Count - 1
                    If Me.cboCategory.Items(i).ItemText.ToString.ToUpper = .PlaylistCategory.ToUpper Then
                        Me.cboCategory.SelectedIndex = i
                    End If
                Next

                For i = 0 To Me.cboChannel.Items.Count - 1
                    ' Compares channel IDs as text against each item's value.
                    If Me.cboChannel.Items(i).ItemValue.ToString = .PlaylistChannel.ToString Then
                        Me.cboChannel.SelectedIndex = i
                    End If
                Next

                ' A stored playlist is always shown as scheduled with its saved start time, even
                ' if it was started immediately.
                Me.rbScheduled.Checked = True
                Me.dtStart.Value = .StartTime

                For i = 0 To Me.cboDuration.Items.Count - 1
                    ' Every duration item must parse as an integer, or CInt throws.
                    If CInt(Me.cboDuration.Items.Item(i).ToString) = .Duration Then
                        Me.cboDuration.SelectedIndex = i
                    End If
                Next

                Me.LockUnlockForm("Lock")

            End With
        Else
            'A playlist has expired. Clear all the fields so that user enters a new playlist
            Me.txtName.Text = ""
            Me.cboCategory.SelectedIndex = 0
            Me.rbImmediate.Checked = True
            ' Adds 60 minutes to the picker's current value, not to the current clock time.
            Me.dtStart.Value = Me.dtStart.Value.AddMinutes(60)
            Me.LockUnlockForm("Unlock")
        End If

    End Sub

    Private Sub ApplySettings()
        Dim intResult As Integer
        Dim strMsg As String

        ' The checks run in order: name, channel, start time (only when scheduled) and duration.
        ' The first failure shows a message, focuses that control and leaves without saving.
        If Me.txtName.Text.Trim = "" Then
            System.Windows.Forms.MessageBox.Show("Please enter a name for this Playlist before continuing.", "Applying Playlist Settings", System.Windows.Forms.MessageBoxButtons.OK)
            Me.txtName.Focus()
            Exit Sub
        End If
        ' OrElse keeps ItemText from being read when no channel is selected.
        If Me.cboChannel.SelectedItem Is Nothing OrElse Me.cboChannel.SelectedItem.ItemText.Trim = "" Then
            System.Windows.Forms.MessageBox.Show("Please select a channel for this Playlist before continuing.", "Applying Playlist Settings", System.Windows.Forms.MessageBoxButtons.OK)
            Me.cboChannel.Focus()
            Exit Sub
        End If
        If Me.rbImmediate.Checked = False Then
            If Me.dtStart.Text.Trim = "" Then
                System.Windows.Forms.MessageBox.Show("Please select a Start Time for this Playlist before continuing.", "Applying Playlist Settings", System.Windows.Forms.MessageBoxButtons.OK)
                Me.dtStart.Focus()
                Exit Sub
            End If
        End If

        If Me.cboDuration.Text.Trim = "" Then
            System.Windows.Forms.MessageBox.Show("Please select a logging duration for this Playlist before continuing.", "Applying Playlist Settings", System.Windows.Forms.MessageBoxButtons.OK)
            Me.cboDuration.Focus()
            Exit Sub
        End If

        'All seems okay thus far. Go ahead and begin adding the playlist data to the database
        If Me.playlistObj Is Nothing Then
            ' Needed only if Load did not create the object.
            Me.playlistObj = New objPlaylist
        End If

        With Me.playlistObj
            .LoginID = Me.myParent.loginObj.LoginID
            .PlaylistName = Me.txtName.Text.Trim
            .PlaylistChannel = CInt(Me.cboChannel.SelectedItem.ItemValue.ToString)
            If Me.rbImmediate.Checked = True Then
                ' An immediate playlist starts at the moment Apply is clicked.
                .StartTime = Now()
            Else
                .StartTime = Me.dtStart.Value
            End If
            ' The typed duration text goes through CInt, so non-numeric text throws here.
            .Duration = CInt(Me.cboDuration.Text)
            .Expired = False
        End With

        'Let's try making some decisions and provide appropriate feedback to the user
        intResult = Me.playlistObj.AddPlaylist()

        ' A positive result means failure: 300 is a duplicate name and 301 a failed add. Any other
        ' positive code shows the box with no text. Zero or less counts as success.
        If intResult > 0 Then
            Dim strReason As String

            strReason = ""

            Select Case intResult
                Case 300
                    strReason = "The current Playlist name is already in use. Please select a different name."
                Case 301
                    strReason = "The attempt to add the new Playlist has failed. Please try again."
            End Select

            strMsg = strReason

            Call System.Windows.Forms.MessageBox.Show(strMsg, "Playlist Management Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            strMsg = "Playlist saved successfully."
            Call System.Windows.Forms.MessageBox.Show(strMsg, "Playlist Management Notification", MessageBoxButtons.OK)
            ' The parent receives this same object and its logging timer starts at 1000 ms;
            ' locking then keeps the settings fixed while logging runs.
            Me.myParent.playlistObj = Me.playlistObj
            Me.myParent.tmrLogging.Interval = 1000
            Me.myParent.tmrLogging.Enabled = True
            Me.LockUnlockForm("Lock")

        End If

    End Sub

    Private Sub LockUnlockForm(ByVal strStatus As String)
        ' The argument is compared in upper case; any value other than lock or unlock changes
        ' nothing.
        Select Case strStatus.ToUpper
            Case "LOCK"
                Me.txtName.Enabled = False
                Me.cboCategory.Enabled = False
                Me.cboChannel.Enabled = False
                Me.rbImmediate.Enabled = False
                Me.rbScheduled.Enabled = False
                Me.dtStart.Enabled = False
                Me.cboDuration.Enabled = False
                ' Lock and Unlock swap the two buttons: the enabled one is dark red and the
                ' disabled one is silver.
                Me.btnCancel.Enabled = True
                Me.btnCancel.BackColor = Color.FromArgb(113, 0, 0)
                Me.btnApply.Enabled = False
                Me.btnApply.BackColor = Color.Silver

            Case "UNLOCK"
                Me.txtName.Enabled = True
                Me.cboCategory.Enabled = True
                Me.cboChannel.Enabled = True
                Me.rbImmediate.Enabled = True
                Me.rbScheduled.Enabled = True
                ' On unlock, the start picker follows the radio choice instead of being enabled
                ' unconditionally.
                If Me.rbImmediate.Checked Then
                    Me.dtStart.Enabled = False
                Else
                    Me.dtStart.Enabled = True
                End If
                Me.cboDuration.Enabled = True
                Me.btnCancel.Enabled = False
                Me.btnCancel.BackColor = Color.Silver
                Me.btnApply.Enabled = True
                Me.btnApply.BackColor = Color.FromArgb(113, 0, 0)

        End Select
    End Sub

    Private Sub PopulateCombos(ByVal strWhich As String)
        Dim objTable As DataTable
        Dim i As Integer
        i = 0
        objTable = Nothing

        Select Case strWhich
            Case "cboCategory"
                objTable = Me.myParent.loginObj.CategoryList.Tables(0)
                Me.cboCategory.Items.Clear()
                For i = 0 To objTable.Rows.Count - 1
                    ' Each category becomes an item with its name as text, its ID as value and an
                    ' empty description.
                    Me.cboCategory.Items.Add(New ExtendedComboboxItem(objTable.Rows(i).Item("Category_Name").ToString, CInt(objTable.Rows(i).Item("Category_ID").ToString), ""))
                Next

            Case "cboChannel"
                Dim strCategory As String
                ' The full channel table is filtered by comparing each row's Category_Name with
                ' the category combo text, ignoring case.
                objTable = Me.myParent.loginObj.FullChannelsList.Tables(0)
                Me.cboChannel.Text = ""
                Me.cboChannel.Items.Clear()
                For i = 0 To objTable.Rows.Count - 1
                    strCategory = Me.cboCategory.Text.ToUpper
                    If strCategory = objTable.Rows(i).Item("Category_Name").ToString.ToUpper Then
                        ' Item text reads like "XM 12: name", with the channel ID as value and the
                        ' description as the third argument.
                        Me.cboChannel.Items.Add(New ExtendedComboboxItem("XM " & objTable.Rows(i).Item("Channel_ID").ToString & ": " & objTable.Rows(i).Item("Channel_Name").ToString, CInt(objTable.Rows(i).Item("Channel_ID").ToString), objTable.Rows(i).Item("Channel_Description").ToString))
                    End If
                Next
                ' If the category has no channels the list stays empty, and ApplySettings will
                ' later refuse to save.
                If Me.cboChannel.Items.Count > 0 Then
                    Me.cboChannel.SelectedIndex = 0
                End If

        End Select

        ' Disposes the table taken above once the combo is filled.
        If objTable Is Nothing = False Then objTable.Dispose()

    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Call Me.ApplySettings()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Logging stops before the parent's record is updated. The parent's playlist is checked
        ' because it is set only after a successful save.
        Me.myParent.tmrLogging.Enabled = False
        If Not Me.myParent.playlistObj Is Nothing Then
            Me.myParent.playlistObj.UpdatePlaylistRecord()
        End If
        Me.LockUnlockForm("Unlock")
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Blank category text leaves the channel list untouched.
        If Me.cboCategory.Text.Trim <> "" Then
            Call Me.PopulateCombos("cboChannel")
        End If
    End Sub

    Private Sub rbImmediate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbImmediate.CheckedChanged
        ' Only disables the picker; the scheduled handler re-enables it. Each handler acts only
        ' when its own button becomes checked, since both fire on a switch.
        If Me.rbImmediate.Checked = True Then
            Me.dtStart.Enabled = False
        End If
    End Sub

    Private Sub rbScheduled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbScheduled.CheckedChanged
        If Me.rbScheduled.Checked = True Then
            Me.dtStart.Enabled = True
        End If
    End Sub

    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        ' Only records the full height; the fade-out works from the current Height.
        Me.intNewHeight = Me.intTrueHeight
        Me.tmrFadeOut.Interval = 1
        Me.tmrFadeOut.Enabled = True
        Me.tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        Me.Height = Me.Height + 5
        If Me.Height >= Me.intTrueHeight Then
            Me.Height = Me.intTrueHeight
            Me.tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        'Perform the animation
        Me.Height = Me.Height - 5

        'When done, terminate the timer
        If Me.Height - 5 <= 0 Then
            ' The test runs after the decrement. From 252, 49 ticks leave 7; the 50th leaves 2,
            ' the test succeeds, and the height is set to 0.
            Me.Height = 0
            Me.tmrFadeOut.Enabled = False
            ' Clears the parent's active-child flag and child name before the form closes.
            Me.myParent.blnActiveChild = False
            Me.myParent.strWhichChild = ""
            Me.Close()
        End If
    End Sub

End Class
