' Shows a user's saved presets as a grid of thirty picture boxes and lets the user pick one to
' load, move or delete, or clear them all, through the login and channel objects.
' SetPresetPositions rebuilds the whole grid and the intPctActive map from loginObj.PresetsList.
' It runs on load and again after every successful change, once loginObj.RefreshLists has been
' called. Clicking a box sets intSelPosition and fills the detail labels, and the Load, Move and
' Delete buttons read the selection back from lblPosition, so they act only while that label holds
' a number. The caller must set myParent, loginObj, dtSource and the parent coordinates before the
' form loads, and the form grows open and shrinks shut on two timers, clearing the parent's child
' flags when it closes.
Option Strict On
Option Explicit On

Public Class frmManagePresets
    Dim strLogin As String
    ''' <summary>
    ''' Supplies the login ID, the presets dataset and the refresh and clear-all calls; Load reads
    ''' it, so it must be assigned before the form is shown.
    ''' </summary>
    Public loginObj As objLogin
    ''' <summary>
    ''' Current song listing searched by btnLoad_Click; each row is matched on its XM column against
    ''' a channel ID and supplies the Artist, Song and Album text.
    ''' </summary>
    Public dtSource As DataTable
    ''' <summary>
    ''' Taken from loginObj.PresetsList by SetPresetPositions; the click, hover and button handlers
    ''' all look up rows in its first table by Preset_Position.
    ''' </summary>
    Dim dsPresetsList As DataSet
    Public myParent As frmController
    Dim intNewHeight As Integer
    ''' <summary>
    ''' Parent's top-left corner, set by the caller before the form is shown; Load places this form
    ''' at fixed offsets from it.
    ''' </summary>
    Public intParentTop, intParentLeft As Integer
    ''' <summary>
    ''' intTrueHeight is the fully opened height the timers grow to and shrink from. intSelPosition
    ''' is the selected preset position, 0 while nothing is selected, and it survives
    ''' SetPresetPositions calls so a redraw can highlight the same position again if it still holds
    ''' a preset.
    ''' </summary>
    Dim intTrueHeight, intSelPosition As Integer
    ''' <summary>
    ''' One flag per preset position, 1 when that position holds a preset; position n is stored at
    ''' index n - 1, so positions 1 to 30 use indices 0 to 29 of the 31 slots. The click and hover
    ''' handlers check it to ignore empty positions.
    ''' </summary>
    Dim intPctActive(30) As Integer

#Region " PUBLIC PROCEDURES "

    ''' <summary>
    ''' TopMost is taken from myParent.loginObj, so myParent must also be set before loading.
    ''' </summary>
    Private Sub frmManagePresets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.TopMost = myParent.loginObj.AlwaysOnTop
        Me.intTrueHeight = 291
        ' Opens 265 pixels right of and 31 below the parent's corner, 443 wide and collapsed to
        ' zero height so the fade-in timer can grow it.
        Me.SetBounds(Me.intParentLeft + 265, Me.intParentTop + 31, 443, 0)
        ' Each fade-in tick adds 5 pixels: from 0 the height reaches 290 after 58 ticks, and the
        ' 59th tick clamps it to 291.
        Me.tmrFadeIn.Interval = 1
        Me.tmrFadeIn.Enabled = True
        Application.DoEvents()
        Me.intNewHeight = 0
        Me.Height = 0
        strLogin = loginObj.LoginID

        'Position the loaded Presets.
        Me.SetPresetPositions()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid: it clears every activity flag and detail label, then for each picture box
    ''' looks for a preset row whose Preset_Position equals the box name after its three-letter
    ''' prefix, so pct7 matches position 7. Matched boxes get the active image, or the selected
    ''' image plus filled labels when their position equals intSelPosition, and unmatched boxes get
    ''' the inactive image. If intSelPosition no longer holds a preset, the labels stay dashes and
    ''' Load, Move and Delete do nothing until another box is clicked.
    ''' </summary>
    Public Sub SetPresetPositions()
        Dim ctl As Control
        Dim pct As PictureBox
        Dim intCounter As Integer
        Dim blnMatched As Boolean
        Dim strPosition As String = ""
        Dim strCategory As String = ""
        Dim strChannel As String = ""
        Dim strDescription As String = ""

        For intCounter = intPctActive.GetLowerBound(0) To intPctActive.GetUpperBound(0)
            intPctActive(intCounter) = 0
        Next

        ' Dashes are not numeric, which is how the button handlers tell that nothing is selected.
        Me.lblPosition.Text = "-------------------------------------------"
        Me.lblCategory.Text = "-------------------------------------------"
        Me.lblChannel.Text = "-------------------------------------------"
        Me.lblDescription.Text = "-------------------------------------------"

        dsPresetsList = loginObj.PresetsList

        ' With no rows every box except pctHide is drawn inactive, and since the flags were zeroed
        ' above, every click and hover on the grid is ignored.
        If dsPresetsList.Tables(0).Rows.Count = 0 Then
            'There are no presets. Set all to inactive.
            For Each ctl In Me.Controls
                If TypeOf ctl Is PictureBox Then
                    pct = CType(ctl, PictureBox)
                    If pct.Name <> "pctHide" Then
                        pct.BackgroundImage = My.Resources.Preset_Inactive
                    End If
                End If
            Next
        Else
            For Each ctl In Me.Controls
                If TypeOf ctl Is PictureBox Then
                    blnMatched = False
                    pct = CType(ctl, PictureBox)
                    For intCounter = 0 To (dsPresetsList.Tables(0).Rows.Count - 1)
                        ' pctHide has no numeric suffix, and the explicit name check keeps it from
                        ' matching a row.
                        If pct.Name.Substring(3) = dsPresetsList.Tables(0).Rows(intCounter)("Preset_Position").ToString() And pct.Name <> "pctHide" Then
                            'The current Preset position is active.
                            blnMatched = True
                            strPosition = dsPresetsList.Tables(0).Rows(intCounter)("Preset_Position").ToString()
                            strCategory = dsPresetsList.Tables(0).Rows(intCounter)("Category_Name").ToString()
                            strChannel = "XM " & dsPresetsList.Tables(0).Rows(intCounter)("Channel_ID").ToString() & " - " & dsPresetsList.Tables(0).Rows(intCounter)("Channel_Name").ToString()
                            strDescription = dsPresetsList.Tables(0).Rows(intCounter)("Channel_Description").ToString()
                            intPctActive(CInt(pct.Name.Substring(3)) - 1) = 1
                            ' With no selection the matching row has been found and the loop ends;
                            ' otherwise the selected box is drawn and labelled here, and every
                            ' other match falls through to the check below.
                            If Me.intSelPosition = 0 Then
                                Exit For
                            Else
                                If Me.intSelPosition = CInt(strPosition) Then
                                    'The current Preset position matches that of the selected position.
                                    'Set the selected position to active.
                                    pct.BackgroundImage = My.Resources.Preset_Selected
                                    Me.lblPosition.Text = strPosition
                                    Me.lblCategory.Text = strCategory
                                    Me.lblChannel.Text = strChannel
                                    Me.lblDescription.Text = strDescription
                                End If
                                Exit For
                            End If
                        End If
                    Next
                    ' strPosition was just read from the matching row whenever blnMatched is true,
                    ' and comparing it to intSelPosition keeps the selected image from being
                    ' overwritten; with intSelPosition at 0, each matched box is drawn active.
                    If blnMatched Then
                        'The current Preset position is active, unless it is the selected one.
                        If Me.intSelPosition.ToString <> strPosition Then pct.BackgroundImage = My.Resources.Preset_Active
                    Else
                        If pct.Name <> "pctHide" Then
                            'The current Preset position is inactive.
                            pct.BackgroundImage = My.Resources.Preset_Inactive
                        End If
                    End If
                End If
            Next
        End If
    End Sub

#End Region

#Region " FORM CONTROL PROCEDURES "

    ''' <summary>
    ''' An empty position is ignored through intPctActive. Otherwise every active box is reset to
    ''' the active image, which clears the previous highlight, the labels are filled from the preset
    ''' row and the clicked box becomes the selection. Refresh repaints each box at once instead of
    ''' waiting for the next paint cycle.
    ''' </summary>
    Private Sub PopulatePresetDetails(ByVal sender As Object, ByVal e As EventArgs) Handles pct1.Click, pct2.Click, pct3.Click, pct4.Click, pct5.Click, pct6.Click, pct7.Click, pct8.Click, pct9.Click, pct10.Click, pct11.Click, pct12.Click, pct13.Click, pct14.Click, pct15.Click, pct16.Click, pct17.Click, pct18.Click, pct19.Click, pct20.Click, pct21.Click, pct22.Click, pct23.Click, pct24.Click, pct25.Click, pct26.Click, pct27.Click, pct28.Click, pct29.Click, pct30.Click

        Dim i As Integer
        Dim pctPreset As PictureBox = DirectCast(sender, PictureBox)

        'Ignore the click event as the current Preset position is inactive.
        If intPctActive(CInt(pctPreset.Name.Substring(3)) - 1) = 0 Then Exit Sub

        For i = 0 To dsPresetsList.Tables(0).Rows.Count - 1
            If pctPreset.Name.Substring(3) = dsPresetsList.Tables(0).Rows(i)("Preset_Position").ToString() Then
                'Ensure that only the current row (see loop above) is active (highlighted).
                Dim ctl As Control
                Dim pct As PictureBox
                For Each ctl In Me.Controls
                    If TypeOf ctl Is PictureBox Then
                        pct = CType(ctl, PictureBox)
                        If pct.Name <> "pctHide" Then
                            If intPctActive(CInt(pct.Name.Substring(3)) - 1) = 1 Then
                                pct.BackgroundImage = My.Resources.Preset_Active
                                pct.Refresh()
                            End If
                        End If
                    End If
                Next

                Me.lblPosition.Text = dsPresetsList.Tables(0).Rows(i)("Preset_Position").ToString()
                Me.lblCategory.Text = dsPresetsList.Tables(0).Rows(i)("Category_Name").ToString()
                Me.lblChannel.Text = "XM " & dsPresetsList.Tables(0).Rows(i)("Channel_ID").ToString() & " - " & dsPresetsList.Tables(0).Rows(i)("Channel_Name").ToString()
                Me.lblDescription.Text = dsPresetsList.Tables(0).Rows(i)("Channel_Description").ToString()
                ' Stored so btnLoad_Click can find the preset row and so a later
                ' SetPresetPositions call highlights this position again.
                Me.intSelPosition = CInt(pctPreset.Name.Substring(3))
                pctPreset.BackgroundImage = My.Resources.Preset_Selected
                pctPreset.Refresh()

                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' On hover over an active position, sets the box's tooltip to the channel ID and name of its
    ''' preset; hovering an empty position leaves its tooltip as it was.
    ''' </summary>
    Private Sub TooltipRefresh(ByVal sender As Object, ByVal e As EventArgs) Handles pct1.MouseHover, pct2.MouseHover, pct3.MouseHover, pct4.MouseHover, pct5.MouseHover, pct6.MouseHover, pct7.MouseHover, pct8.MouseHover, pct9.MouseHover, pct10.MouseHover, pct11.MouseHover, pct12.MouseHover, pct13.MouseHover, pct14.MouseHover, pct15.MouseHover, pct16.MouseHover, pct17.MouseHover, pct18.MouseHover, pct19.MouseHover, pct20.MouseHover, pct21.MouseHover, pct22.MouseHover, pct23.MouseHover, pct24.MouseHover, pct25.MouseHover, pct26.MouseHover, pct27.MouseHover, pct28.MouseHover, pct29.MouseHover, pct30.MouseHover
        Dim i As Integer
        Dim pctPreset As PictureBox = DirectCast(sender, PictureBox)

        'Ignore the hover event as the current Preset position is inactive.
        If intPctActive(CInt(pctPreset.Name.Substring(3)) - 1) = 0 Then Exit Sub

        For i = 0 To dsPresetsList.Tables(0).Rows.Count - 1
            If pctPreset.Name.Substring(3) = dsPresetsList.Tables(0).Rows(i)("Preset_Position").ToString() Then
                'Generate the related channel tooltip.
                ToolTip1.SetToolTip(pctPreset, "XM " & dsPresetsList.Tables(0).Rows(i)("Channel_ID").ToString() & " - " & dsPresetsList.Tables(0).Rows(i)("Channel_Name").ToString())
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Tunes the parent player to the selected preset's channel. It pauses the parent's song
    ''' refresh timer and refuses blocked channels when filtering is on. It then records the
    ''' previous channel and song text, copies the new channel's current song from dtSource into
    ''' selectionObj, and sets the player URL before restarting the timer. Each exit after the timer
    ''' is stopped re-enables it and restores the cursor.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim blnFiltering As Boolean
        Dim tblBlockedChannels As DataTable = Nothing
        Dim strChannel As String
        Dim intCounter, intChannelID, intPreset As Integer

        blnFiltering = False

        'Ensure that an active Preset channel is selected.
        If Not IsNumeric(Me.lblPosition.Text.Trim()) Then Exit Sub

        'Turn on the hourglass cursor.
        Me.Cursor = Cursors.WaitCursor
        'Disable the refresh timer.
        myParent.tmrRefreshSongInfo.Enabled = False

        'Determine if channel filtering has been selected and, if so, assign the list to a local table.
        If Not myParent.loginObj Is Nothing Then
            If myParent.loginObj.ChannelFilteringEnabled = True Then
                blnFiltering = True
                tblBlockedChannels = myParent.loginObj.BlockedChannelsList.Tables(0)
            End If
        End If
        If blnFiltering Then
            'Ensure that the selected channel has not been marked as blocked.
            For intCounter = 0 To (tblBlockedChannels.Rows.Count - 1)
                strChannel = tblBlockedChannels.Rows(intCounter)("Channel").ToString()
                ' Blocked entries are read as text like "XM 23 - Name": IndexOf("-") is 6, so
                ' Substring(3, 3) gives "23 ", which is trimmed and converted to 23.
                intChannelID = CInt(strChannel.Substring(3, strChannel.IndexOf("-") - 3).Trim())
                For intPreset = 0 To (dsPresetsList.Tables(0).Rows.Count - 1)
                    ' A blocked channel stops the load only when it is the channel on the selected
                    ' preset.
                    If Me.intSelPosition = CInt(dsPresetsList.Tables(0).Rows(intPreset)("Preset_Position").ToString()) AndAlso CInt(dsPresetsList.Tables(0).Rows(intPreset)("Channel_ID").ToString()) = intChannelID Then
                        MessageBox.Show("This channel has been blocked from playback." & vbCrLf & "Refer to the Channel Filtering window to manage blocked channels.", "Blocked Channel Notification", MessageBoxButtons.OK)
                        myParent.tmrRefreshSongInfo.Enabled = True
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                Next
            Next
        End If

        'Retain the last channel data.
        myParent.intLastChannel = myParent.channelObj.ChannelID

        'Get the selected ChannelID.
        For intCounter = 0 To dsPresetsList.Tables(0).Rows.Count - 1
            If Me.intSelPosition = CInt(dsPresetsList.Tables(0).Rows(intCounter)("Preset_Position").ToString()) Then
                myParent.channelObj.ChannelID = CInt(dsPresetsList.Tables(0).Rows(intCounter)("Channel_ID").ToString())
                Exit For
            End If
        Next

        'Get the current Song details for the selected ChannelID.
        For intCounter = 0 To dtSource.Rows.Count - 1
            If CInt(dtSource.Rows(intCounter)("XM").ToString()) = myParent.channelObj.ChannelID Then
                Exit For
            End If
        Next

        'Populate the selection object with the current Song details.
        If myParent.selectionObj Is Nothing Then
            myParent.selectionObj = New objSelection
        End If

        ' Built from selectionObj before it is overwritten, so it describes the song that was
        ' playing before the switch.
        myParent.strPrevInfo = "Now Playing:  " & myParent.selectionObj.ArtistName & " - " & myParent.selectionObj.SongTitle

        If intCounter < dtSource.Rows.Count Then
            myParent.selectionObj.ArtistName = Replace(dtSource.Rows(intCounter)("Artist").ToString(), "&", "&&&")
            myParent.selectionObj.SongTitle = Replace(dtSource.Rows(intCounter)("Song").ToString(), "&", "&&&")
            myParent.selectionObj.AlbumTitle = Replace(dtSource.Rows(intCounter)("Album").ToString(), "&", "&&&")
        Else
            myParent.selectionObj.ArtistName = "" : myParent.selectionObj.SongTitle = "" : myParent.selectionObj.AlbumTitle = ""
        End If

        'Set the media player to the selected stream/channel.
        myParent.wmPlayer.URL = myParent.connObj.EstablishChannelConnection(myParent.channelObj.ChannelID, myParent.loginObj.ConnectionSpeed)
        myParent.wmPlayer.Ctlcontrols.play()

        'Enable the refresh timer.
        If Not myParent.tmrRefreshSongInfo.Enabled Then
            myParent.tmrRefreshSongInfo.Enabled = True
        End If

        'Restore the arrow cursor.
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Moves the selected preset to a position typed into an InputBox, which returns an empty
    ''' string when cancelled, so a cancel is reported as an abort. Valid input goes to
    ''' objChannel.RepositionPreset with the old position, the new position and the login ID. A
    ''' positive return is an error code; any other return counts as success and triggers a list
    ''' refresh and a redraw.
    ''' </summary>
    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click
        Dim strResponse As String = ""

        'Ensure that an active Preset channel is selected.
        If Not IsNumeric(Me.lblPosition.Text) Then Exit Sub

        'Acquire the new position.
        strResponse = InputBox("To which numeric position would you like the Preset channel moved?", "Preset Repositioning", "")

        If strResponse.Trim() = "" Then
            MessageBox.Show("Preset repositioning aborted.", "Presets Repositioning", MessageBoxButtons.OK)
        Else
            'Ensure that the new position is numeric and within the range 1-30.
            If Not IsNumeric(strResponse.Trim()) Then
                MessageBox.Show("Please enter a numeric position. Preset repositioning aborted.", "Presets Repositioning", MessageBoxButtons.OK)
            Else
                ' Math.Round rounds decimals that IsNumeric accepts, as CInt does, using banker's
                ' rounding: "2.5" becomes 2 and "0.5" becomes 0, which is then rejected, as is
                ' input too large for Integer, such as "99999999999".
                If Math.Round(CDbl(strResponse.Trim())) <= 0 Or Math.Round(CDbl(strResponse.Trim())) > 30 Then
                    MessageBox.Show("Please enter a numeric position between 1 and 30. Preset repositioning aborted.", "Presets Repositioning", MessageBoxButtons.OK)
                Else
                    Dim objTmpChannel As New objChannel
                    Dim intIndex As Integer
                    Dim strMessage As String

                    'Attempt to update the position of the current Preset.
                    intIndex = objTmpChannel.RepositionPreset(CInt(Me.lblPosition.Text), CInt(strResponse.Trim()), strLogin)

                    'Process the Preset repositioning result.
                    If intIndex > 0 Then
                        'Display any Preset repositioning errors.
                        strMessage = ""
                        ' Only 170 and 171 have messages; any other positive code shows an empty
                        ' error box.
                        Select Case intIndex
                            Case 170
                                strMessage = "There is already a Preset for the desired position. Please select a different position."
                            Case 171
                                strMessage = "Repositioning of the selected Preset failed. Please try again."
                        End Select

                        MessageBox.Show(strMessage, "RepositionPresets Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        'Display the successful Preset repositioning info.
                        'Refresh the login object then update the channel object with any changes.
                        loginObj.RefreshLists()
                        ' intSelPosition still holds the old position, so if that position is now
                        ' empty, the redraw leaves the labels at dashes until a preset is clicked
                        ' again.
                        SetPresetPositions()
                        MessageBox.Show("The selected Preset channel was successfully repositioned.", "Presets Repositioning", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    'Deallocate memory.
                    If Not objTmpChannel Is Nothing Then
                        objTmpChannel = Nothing
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then removes the preset at lblPosition for the current login through
    ''' objChannel.DeleteFromPresets. Positive returns are errors, with message text only for 200,
    ''' and success refreshes the lists and redraws the grid.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim intReply, intResponse As Integer
        Dim strMessage As String
        Dim objTmpChannel As objChannel = Nothing

        'Ensure that an active Preset channel is selected.
        If Not IsNumeric(Me.lblPosition.Text) Then Exit Sub

        intReply = MessageBox.Show("Are you sure you wish to remove the selected Preset channel?", "Presets Removal", MessageBoxButtons.YesNo)

        If intReply = Windows.Forms.DialogResult.Yes Then
            objTmpChannel = New objChannel
            'Attempt to remove the selected channel from the list of current Presets.
            intResponse = objTmpChannel.DeleteFromPresets(CInt(Me.lblPosition.Text), strLogin)

            If intResponse > 0 Then
                'Display any Preset removal errors.
                strMessage = ""
                If intResponse = 200 Then strMessage = "Deletion of the selected Preset channel failed.  Please try again."

                MessageBox.Show(strMessage, "DeleteFromPresets Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'Display the successful Preset removal info.
                'Refresh the login object then update the channel object with any changes.
                loginObj.RefreshLists()
                ' The deleted position no longer matches any row, so the redraw shows no selection
                ' and the selection-based buttons do nothing until another click.
                SetPresetPositions()
                MessageBox.Show("The selected Preset channel was successfully deleted.", "Presets Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Preset removal aborted.", "Presets Removal", MessageBoxButtons.OK)
        End If
        'Deallocate memory.
        If Not objTmpChannel Is Nothing Then
            objTmpChannel = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other buttons, this needs no selection. After confirmation,
    ''' loginObj.ClearAllPresets removes every preset; a positive return is an error with message
    ''' text only for 203, and success redraws the grid.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim intReply, intResponse As Integer
        Dim strMessage As String

        intReply = MessageBox.Show("Are you certain you wish to remove all Presets?", "Presets Removal", MessageBoxButtons.YesNo)

        If intReply = Windows.Forms.DialogResult.Yes Then
            'Attempt to remove all of the current Presets.
            intResponse = loginObj.ClearAllPresets()

            If intResponse > 0 Then
                'Display any Preset removal errors.
                strMessage = ""
                If intResponse = 203 Then strMessage = "Deletion of all presets for the current user failed.  Please try again."

                MessageBox.Show(strMessage, "ClearAllPresets Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'Display the successful Preset removal info.
                'Refresh the login object then update the channel object with any changes.
                loginObj.RefreshLists()
                SetPresetPositions()
                MessageBox.Show("All presets for the current login were successfully deleted.", "Presets Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Presets removal aborted.", "Presets Removal", MessageBoxButtons.OK)
        End If
    End Sub
    ''' <summary>
    ''' Starts the closing animation; the form closes itself when the fade-out timer finishes.
    ''' </summary>
    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        Me.intNewHeight = Me.intTrueHeight
        Me.tmrFadeOut.Interval = 1
        Me.tmrFadeOut.Enabled = True
        Me.tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub
    ''' <summary>
    ''' Grows the form 5 pixels per tick and stops at intTrueHeight, clamping any overshoot.
    ''' </summary>
    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        Me.Height = Me.Height + 5
        If Me.Height >= Me.intTrueHeight Then
            Me.Height = Me.intTrueHeight
            Me.tmrFadeIn.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Shrinks the form 5 pixels per tick. Once the new height is 5 or less it is set to 0, the
    ''' parent's active-child flags are cleared and the form closes. From the full 291, the 58th
    ''' tick leaves 1 pixel and triggers the close.
    ''' </summary>
    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Me.Height = Me.Height - 5
        If (Me.Height - 5) <= 0 Then
            Me.Height = 0
            Me.tmrFadeOut.Enabled = False
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""
            Me.Close()
        End If
    End Sub

#End Region

End Class
