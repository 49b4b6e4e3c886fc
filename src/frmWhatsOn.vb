' Shows a grid of what is playing on each channel, as a child window of a controller form that
' slides open and closed by changing its height. The caller must set the public fields first:
' dtSource holds the channel rows, and loginObj holds the presets. RefreshGridInfo binds the grid
' either to all of dtSource sorted by channel number or to the preset channels only. It then
' reselects the current channel. Double-clicking a row checks the blocked-channel list, then
' points the parent's player at the chosen channel and copies that row's song details into the
' parent's selection.
Option Explicit On
Option Strict Off

Public Class frmWhatsOn
    Public strUserID As String
    Public dtSource As System.Data.DataTable
    Public channelObj As objChannel
    Public connObj As objSession
    Public loginObj As objLogin
    Private intNewHeight As Integer
    Public intParentTop, intParentLeft As Integer
    ''' <summary>
    ''' Full height of the open window; both slide timers move toward or away from this value.
    ''' </summary>
    Private intTrueHeight As Integer
    Public myParent As frmController
    Private intLastChannel As Integer
    Private htiRow As Integer = -1
    Private objTooltipGrid As ToolTip


#Region "Form Event Handlers"

    Private Sub frmWhatsOn_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window takes its starting position from the parent's saved coordinates and starts at
        ' zero height, so the fade-in timer can grow it by 5 pixels per tick.
        Me.TopMost = myParent.loginObj.AlwaysOnTop
        intTrueHeight = 323
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)

        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        Application.DoEvents()

        intNewHeight = 0
        Me.Height = 0

        ' The presets radio button is disabled when the presets list has no rows. RefreshGridInfo
        ' enables it again once presets exist.
        rbAll.Checked = True

        If loginObj.PresetsList.Tables(0).Rows.Count = 0 Then
            rbPresets.Enabled = False
        End If

        objTooltipGrid = New ToolTip

        RefreshGridInfo()


    End Sub

    Private Sub frmWhatsOn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not (dtSource Is Nothing) Then
            dtSource.Dispose()
        End If

        If Not (objTooltipGrid Is Nothing) Then
            objTooltipGrid.Dispose()
        End If

        Me.tmrFadeIn.Dispose()

    End Sub

    ''' <summary>
    ''' Styles and locks the grid after each rebind. It uses fixed column positions: 0 is the
    ''' channel number, 1 to 3 are the song details, and 4 and 5 are hidden. The tooltip handler
    ''' still reads the hidden columns.
    ''' </summary>
    Private Sub ConfigureGridDisplay()
        Dim cellSty As New DataGridViewCellStyle
        Dim intCtr As Integer

        With cellSty
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With

        With gridWhatsOn
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader)
            .ColumnHeadersVisible = True
            .ShowCellToolTips = True
            .GridColor = Color.White
            .DefaultCellStyle = cellSty
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .RowHeadersVisible = False

            For intCtr = 0 To gridWhatsOn.Columns.Count - 1
                .Columns(intCtr).DefaultCellStyle = cellSty
                .Columns(intCtr).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' The height is set per row because AllowUserToResizeRows alone does not change rows
            ' that already exist.
            For intCtr = 0 To gridWhatsOn.Rows.Count - 1
                .Rows(intCtr).Height = 17
            Next

            .Columns(0).Width = 30

            .Columns(4).Visible = False
            .Columns(5).Visible = False

        End With

    End Sub

    ''' <summary>
    ''' Rebinding rebuilds the grid's columns, so ConfigureGridDisplay must run after the DataSource
    ''' is set, not before.
    ''' </summary>
    Public Sub RefreshGridInfo()
        Dim bndSrc As New BindingSource
        Dim intCtr, intNumRows As Integer

        Me.Cursor = Cursors.WaitCursor

        If rbPresets.Checked = True Then
            bndSrc.DataSource = DeterminePresetsData()
        Else
            bndSrc.DataSource = dtSource
            ' The All view is ordered by the "XM" channel column. The presets view keeps the order
            ' of the presets list.
            bndSrc.Sort = "XM"
        End If

        gridWhatsOn.DataSource = bndSrc
        ConfigureGridDisplay()

        ' The row count comes from the binding manager, so it reflects the rows as bound and
        ' sorted, which are the rows the grid index in the loop refers to.
        intNumRows = gridWhatsOn.BindingContext(gridWhatsOn.DataSource, gridWhatsOn.DataMember).Count

        If Not (channelObj Is Nothing) Then
            For intCtr = 0 To intNumRows - 1
                ' Compares column 0 of each grid row with the current channel ID. For example, if
                ' ChannelID is 20 and row 7 shows 20, row 7 is selected and becomes the current
                ' position. The loop stops at the first match.
                If CInt(gridWhatsOn(0, intCtr).Value.ToString) = channelObj.ChannelID Then
                    gridWhatsOn.Rows(intCtr).Selected = True
                    gridWhatsOn.BindingContext(gridWhatsOn.DataSource).Position = intCtr
                    gridWhatsOn.CurrentRow.Selected = True
                    Exit For
                End If
            Next
        End If


        If loginObj.PresetsList.Tables(0).Rows.Count > 0 Then
            rbPresets.Enabled = True
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds a table with the same six columns, in the same order, as dtSource. It holds only the
    ''' source rows whose first column matches a channel number in the presets list.
    ''' </summary>
    Private Function DeterminePresetsData() As System.Data.DataTable
        Dim objPresetDt As New DataTable
        Dim objCol As DataColumn
        Dim intRowsCtr, intSourceCtr As Integer
        Dim objRowNew As DataRow
        Dim dsPresets As DataSet

        '// Define DataTable containing presets
        objCol = New DataColumn("XM", Type.GetType("System.Int32"))
        objPresetDt.Columns.Add(objCol)

        objCol = New DataColumn("Artist", Type.GetType("System.String"))
        objPresetDt.Columns.Add(objCol)

        objCol = New DataColumn("Song", Type.GetType("System.String"))
        objPresetDt.Columns.Add(objCol)

        objCol = New DataColumn("Album", Type.GetType("System.String"))
        objPresetDt.Columns.Add(objCol)

        objCol = New DataColumn("Name", Type.GetType("System.String"))
        objPresetDt.Columns.Add(objCol)

        objCol = New DataColumn("Desc", Type.GetType("System.String"))
        objPresetDt.Columns.Add(objCol)


        '// Define pointer to presets dataset
        dsPresets = loginObj.PresetsList

        '// Loop through presets dataset and select matching rows from the source table
        For intRowsCtr = 0 To dsPresets.Tables(0).Rows.Count - 1
            ' For each preset, only the first source row with the same channel number is copied. A
            ' preset with no matching source row adds nothing, and each matching preset adds one
            ' row, so a preset listed twice appears twice.
            For intSourceCtr = 0 To dtSource.Rows.Count - 1
                If CInt(dsPresets.Tables(0).Rows(intRowsCtr).Item(0).ToString) = _
                            CInt(dtSource.Rows(intSourceCtr).Item(0).ToString) Then
                    objRowNew = objPresetDt.NewRow
                    objRowNew.Item(0) = dtSource.Rows(intSourceCtr).Item(0)
                    objRowNew.Item(1) = dtSource.Rows(intSourceCtr).Item(1)
                    objRowNew.Item(2) = dtSource.Rows(intSourceCtr).Item(2)
                    objRowNew.Item(3) = dtSource.Rows(intSourceCtr).Item(3)
                    objRowNew.Item(4) = dtSource.Rows(intSourceCtr).Item(4)
                    objRowNew.Item(5) = dtSource.Rows(intSourceCtr).Item(5)
                    objPresetDt.Rows.Add(objRowNew)
                    Exit For
                End If
            Next

        Next

        '// If above operation resulted in empty dataset, then return the source 
        '// dataset instead
        If objPresetDt.Rows.Count = 0 Then
            ' Falls back to the full source table when no preset matched, so the grid is never
            ' bound to an empty presets view.
            objPresetDt = dtSource
        End If

        '// Release un-needed resources and return new dataset
        DeterminePresetsData = objPresetDt
        If Not (dsPresets Is Nothing) Then
            dsPresets.Dispose()
        End If

        If Not (objCol Is Nothing) Then
            objCol.Dispose()
        End If

        If Not (objPresetDt Is Nothing) Then
            objPresetDt.Dispose()
        End If

    End Function

    ''' <summary>
    ''' Starts the slide-closed animation. intNewHeight is set to the full height, and the fade-out
    ''' timer then shrinks the window 5 pixels at a time.
    ''' </summary>
    Private Sub pctHide_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles pctHide.Click

        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out

    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles tmrFadeIn.Tick

        ' Grows the window 5 pixels per tick and clamps it at intTrueHeight, so 323 is reached on
        ' the 65th tick with the last step cut to 3 pixels.
        Me.Height = Me.Height + 5

        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If


    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles tmrFadeOut.Tick

        Me.Height = Me.Height - 5

        ' Stops one step early, when the next decrement would reach zero or below. The parent's
        ' active-child flags are cleared before closing, so the controller knows no child window
        ' is open.
        If (Me.Height - 5) <= 0 Then
            Me.Height = 0
            tmrFadeOut.Enabled = False
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so a change to either one rebuilds the grid from the matching
    ''' data.
    ''' </summary>
    Private Sub rbAll_CheckedChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles rbPresets.CheckedChanged, rbAll.CheckedChanged

        RefreshGridInfo()
    End Sub

    Private Sub gridWhatsOn_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles gridWhatsOn.CellToolTipTextNeeded
        Dim strChannel, strArtist, strSong, strAlbum, strName, _
            strDesc As String

        ' Row index -1 is the column header row, which has no data cells to describe.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        strChannel = gridWhatsOn(0, e.RowIndex).Value.ToString
        ' Doubled single quotes in the name and description are turned back into single quotes for
        ' display.
        strName = Replace(gridWhatsOn(4, e.RowIndex).Value.ToString, "''", "'")
        strDesc = Replace(gridWhatsOn(5, e.RowIndex).Value.ToString, "''", "'")
        strArtist = gridWhatsOn(1, e.RowIndex).Value.ToString
        strSong = gridWhatsOn(2, e.RowIndex).Value.ToString
        strAlbum = gridWhatsOn(3, e.RowIndex).Value.ToString


        If strChannel Is Nothing Then
            strChannel = ""
        End If

        If strName Is Nothing Then
            strName = ""
        End If

        If strDesc Is Nothing Then
            strDesc = ""
        End If

        If strArtist Is Nothing Then
            strArtist = ""
        End If

        If strSong Is Nothing Then
            strSong = ""
        End If

        If strAlbum Is Nothing Then
            strAlbum = ""
        End If

        ' Double quotes in the description become apostrophes. A blank or all-space album shows
        ' "<unavailable>". For example, channel 20, name "Hits" and an empty album give "Channel:
        ' XM 20 - Hits (...)" with the album line reading "<unavailable>".
        e.ToolTipText = "Channel:  XM " & strChannel & " - " & strName & " (" & _
                        Replace(strDesc, Chr(34), "'") & ")" & vbCrLf & _
                        "Artist:  " & strArtist & vbCrLf & _
                        "Song:  " & strSong & vbCrLf & _
                        "Album:  " & IIf(strAlbum.Trim.Length > 0, strAlbum, "<unavailable>").ToString

    End Sub

    Private Sub gridWhatsOn_DoubleClick(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles gridWhatsOn.DoubleClick
        Dim intCtr As Integer
        Dim dt As System.Data.DataTable = Nothing
        Dim blnBlockChannelFiltering As Boolean = False
        Dim sTemp As String
        Dim iTemp As Integer

        Me.Cursor = Cursors.WaitCursor

        ' The parent's song-info timer is paused while the channel changes. It is turned back on
        ' before returning, both on the blocked-channel exit and at the end.
        myParent.tmrRefreshSongInfo.Enabled = False

        If Not (myParent.loginObj Is Nothing) Then
            If myParent.loginObj.ChannelFilteringEnabled = True Then
                blnBlockChannelFiltering = True
                dt = myParent.loginObj.BlockedChannelsList.Tables(0)
            End If
        End If

        If blnBlockChannelFiltering = True Then
            For intCtr = 0 To dt.Rows.Count - 1
                sTemp = dt.Rows(intCtr).Item("Channel").ToString
                ' Each blocked entry's "Channel" text is parsed as the part from index 3 up to the
                ' first hyphen, trimmed. For example, "XM 12 - Name" gives Substring(3, 6 - 3) =
                ' "12 ", which is 12.
                iTemp = CInt(sTemp.Substring(3, sTemp.IndexOf("-") - 3).Trim)
                If CInt(gridWhatsOn(0, gridWhatsOn.SelectedRows(0).Index).Value.ToString) = iTemp Then
                    Me.Cursor = Cursors.Default
                    myParent.tmrRefreshSongInfo.Enabled = True
                    MessageBox.Show("Sorry - This channel has been blocked from playback." & vbCrLf & _
                                    "Refer to the Channel Filtering window to manage blocked channels.", _
                                    "Blocked Channel Notification", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next
        End If

        ' The outgoing channel is saved in the parent before the channel ID is replaced with the
        ' number in the selected row.
        myParent.intLastChannel = myParent.channelObj.ChannelID
        myParent.channelObj.ChannelID = CInt(gridWhatsOn(0, gridWhatsOn.SelectedRows(0).Index).Value.ToString)

        ' Leaves intCtr at the dtSource row for the new channel. Later lines read the artist, song
        ' and album from this row.
        For intCtr = 0 To dtSource.Rows.Count - 1
            If CInt(dtSource.Rows(intCtr).Item("XM").ToString) = myParent.channelObj.ChannelID Then
                Exit For
            End If
        Next

        If myParent.selectionObj Is Nothing Then
            myParent.selectionObj = New objSelection
        End If

        ' Captured before the selection is overwritten, so strPrevInfo describes the song that was
        ' playing before the switch.
        myParent.strPrevInfo = "Now Playing:  " & myParent.selectionObj.ArtistName & " - " & myParent.selectionObj.SongTitle

        ' The stream URL comes from the session object, using channelObj's channel ID and the
        ' login's connection speed. Playback starts right after the URL is set.
        myParent.wmPlayer.URL = connObj.EstablishChannelConnection(channelObj.ChannelID, myParent.loginObj.ConnectionSpeed)
        myParent.wmPlayer.Ctlcontrols.play()

        ' Each "&" in the artist, song and album text is replaced with "&&&" before it is stored
        ' on the selection.
        myParent.selectionObj.ArtistName = Replace(dtSource.Rows(intCtr).Item("Artist").ToString, "&", "&&&")
        myParent.selectionObj.SongTitle = Replace(dtSource.Rows(intCtr).Item("Song").ToString, "&", "&&&")
        myParent.selectionObj.AlbumTitle = Replace(dtSource.Rows(intCtr).Item("Album").ToString, "&", "&&&")

        If myParent.loginObj.TrackerEnabled = True Then
            myParent.UpdateTrackerImage(myParent.loginObj.OnlineMessage)
        End If

        ' The tracker image and tray tooltip are refreshed after the selection is updated, so they
        ' show the new song details.
        myParent.SetSystrayIconTooltip()

        If myParent.tmrRefreshSongInfo.Enabled = False Then
            myParent.tmrRefreshSongInfo.Enabled = True
        End If

        Me.Cursor = Cursors.Default


    End Sub

#End Region

End Class
