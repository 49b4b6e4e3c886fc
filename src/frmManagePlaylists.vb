''' <summary>
''' Shows the current user's archived playlists and lets the user view, print or delete them. On
''' load the form asks loginObj to retrieve the playlists, then fills the combo box from
''' loginObj.ArchivedPlaylists. Choosing an entry builds a new objPlaylist from its Archive_ID,
''' fills the channel and time labels, and binds the playlist's first table to the grid. Both delete
''' buttons treat a positive result as an error code; on success they reload the list, and if no
''' playlists remain they fall back to an empty placeholder playlist. Two timers grow the form open
''' and shrink it shut, and the fade-out clears the parent's child flags before closing.
''' </summary>
Public Class frmManagePlaylists

    ''' <summary>
    ''' Must be set before the form is shown, because Load immediately calls RetrievePlaylists on
    ''' it; myParent must be set as well, since Load and the fade-out both use it.
    ''' </summary>
    Public loginObj As objLogin
    Private playlistObj As objPlaylist
    Private intNewHeight As Integer
    ''' <summary>
    ''' Parent position; Load places this form 250 pixels right of and 31 pixels below these values.
    ''' </summary>
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' Target height for the fade-in timer; set to 338 in Load.
    ''' </summary>
    Private intTrueHeight As Integer
    Public myParent As frmController                'To establish proper Parent/Child relationship internal to the application
    Private htiRow As Integer = -1

    Private objTooltipGrid As ToolTip       'Tooltip Object for main grid
    ''' <summary>
    ''' dtPlaylists is kept after PopulateArchivesList because the selection handler searches its
    ''' rows by Archive_ID.
    ''' </summary>
    Private dtPlaylists As DataTable, dtItems As DataTable

#Region " Handles "

    Private Sub frmManagePlaylists_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'First, ensure that the form inherits the "always on top" status
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        ' Each fade-in tick adds 5 pixels, so 67 ticks reach 335 and the 68th gives 340, which is
        ' clamped back to 338.
        intTrueHeight = 338 'ensures form retains its original size
        ' Height 0 makes the form start collapsed so the fade-in timer can grow it.
        SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)

        objTooltipGrid = New ToolTip

        'Set up animation for form creation
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        Application.DoEvents()
        intNewHeight = 0
        Height = 0

        ' Must run before PopulateArchivesList, which reads the ArchivedPlaylists data this call
        ' fills.
        loginObj.RetrievePlaylists()

        PopulateArchivesList()

    End Sub

    Private Sub frmManagePlaylists_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If objTooltipGrid IsNot Nothing Then
            objTooltipGrid.Dispose()        'kill newly created tooltip object once done.
        End If

        tmrFadeIn.Dispose()

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim intResult As Integer

        ' A placeholder playlist left after the last deletion has a blank name, so it is refused
        ' here.
        If playlistObj IsNot Nothing AndAlso playlistObj.PlaylistName.Trim <> "" Then

            Select Case MessageBox.Show("Are you sure you wish to delete the selected Playlist?", "Playlist Archives Management", MessageBoxButtons.YesNo)

                Case DialogResult.Yes

                    ' A result of zero or less means success; any positive value is an error code,
                    ' and only 302 has a message, so other codes show an empty error box.
                    intResult = playlistObj.DeletePlaylist()

                    If intResult > 0 Then

                        Dim strError As String = ""
                        Select Case intResult
                            Case 302
                                strError = "Deletion of the selected Playlist failed. Please try again."
                        End Select
                        MessageBox.Show(strError, "Playlist Archives Management", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Else

                        loginObj.RetrievePlaylists()
                        ' Repopulating selects index 0 when any playlists remain, which fires the
                        ' selection handler and loads the first remaining playlist.
                        PopulateArchivesList()

                        ' With nothing left, the grid would still show the deleted playlist, so it
                        ' is rebound to a placeholder with archive ID -1 and the labels are
                        ' cleared.
                        If Me.cboPlaylist.Items.Count = 0 Then
                            If playlistObj IsNot Nothing Then
                                playlistObj = Nothing
                            End If
                            playlistObj = New objPlaylist(loginObj.LoginID, "", -1)
                            RefreshGridInfo()
                            lblChannel.Text = ""
                            lblDateTime.Text = ""
                        End If

                        MessageBox.Show("The selected Archived Playlist was successfully deleted.", "Playlist Archives Management", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                Case Else
                    MessageBox.Show("Playlist removal aborted.", "Playlist Archives Management", MessageBoxButtons.OK)
            End Select

        Else

            MessageBox.Show("No playlist to remove - aborting request.", "Playlist Archives Management", MessageBoxButtons.OK)

        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim intResult As Integer

        Select Case MessageBox.Show("Are you sure you wish to remove ALL Archived Playlists?", "Playlist Archives Management", MessageBoxButtons.YesNo)
            Case DialogResult.Yes
                ' Same result convention as the single delete, with 211 as the only code that has
                ' a message.
                intResult = loginObj.DeleteAllArchivedPlaylists()
                If intResult > 0 Then
                    Dim strError As String = ""
                    Select Case intResult
                        Case 211
                            strError = "Deletion of all Archived Playlists for the current user failed.  Please try again."
                    End Select
                    MessageBox.Show(strError, "Playlist Archives Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    loginObj.RetrievePlaylists()
                    PopulateArchivesList()
                    ' Same fallback to a placeholder playlist as after a single deletion.
                    If Me.cboPlaylist.Items.Count = 0 Then
                        If playlistObj IsNot Nothing Then
                            playlistObj = Nothing
                        End If
                        playlistObj = New objPlaylist(loginObj.LoginID, "", -1)
                        RefreshGridInfo()
                        lblChannel.Text = ""
                        lblDateTime.Text = ""
                    End If
                    MessageBox.Show("All Archived Playlists for the current user were successfully removed.", "Memory Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case Else
                MessageBox.Show("Archived Playlists removal aborted.", "Playlist Archives Management", MessageBoxButtons.OK)
        End Select
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' This also passes when playlistObj is the blank placeholder, which is then handed to the
        ' report.
        If playlistObj IsNot Nothing Then
            Me.Cursor = Cursors.WaitCursor
            Dim myRept As New frmReportGenerator
            myRept.strLogin = loginObj.LoginID
            myRept.strRpt = "Playlist"
            myRept.playlistObj = playlistObj
            myRept.Show()
            ' Show returns at once because the report form is not modal, so the wait cursor only
            ' covers creating the form.
            Me.Cursor = Cursors.Default
        Else
            MessageBox.Show("There are no available playlists to print. Aborting print request.", "Playlists Notification", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Clicking here starts the shrinking animation rather than closing; the close happens in
    ''' tmrFadeOut_Tick.
    ''' </summary>
    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        'Set up the formclosing
        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        Height = Height + 5
        If Height >= intTrueHeight Then
            Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Height = Height - 5
        ' This stops one step early; for example 8 becomes 3, and 3 - 5 <= 0 snaps the height to 0
        ' instead of ticking again.
        If Height - 5 <= 0 Then
            Height = 0
            tmrFadeOut.Enabled = False

            ' Clearing these flags before Close lets the parent know that no child form is open
            ' any more.
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""

            Me.Close()

        End If
    End Sub

#End Region

    ''' <summary>
    ''' Called after every rebind, because a new DataSource regenerates the columns and drops their
    ''' styling.
    ''' </summary>
    Private Sub ConfigureGridDisplay()

        ' Set up DataGridview display style for "Message Board" Archive Display
        Dim dgvCS As New DataGridViewCellStyle()
        Dim i As Integer

        With dgvCS
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With

        With gridItems
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' A one-time resize; the per-column AutoSizeMode set in the loop below keeps later
            ' content sized.
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader)
            .ColumnHeadersVisible = True
            .ShowCellToolTips = True
            .GridColor = Color.White
            .DefaultCellStyle = dgvCS

            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True

            .RowHeadersVisible = False
            .ScrollBars = ScrollBars.Both

            For i = 0 To gridItems.Columns.Count - 1
                .Columns(i).DefaultCellStyle = dgvCS
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
            Next

            For i = 0 To gridItems.Rows.Count - 1
                .Rows(i).Height = 17
            Next

        End With
    End Sub

    ''' <summary>
    ''' Binds the current playlist's first table through a BindingSource, then, when it has rows,
    ''' selects row 0 and moves the binding position there so CurrentRow matches.
    ''' </summary>
    Public Sub RefreshGridInfo()
        Dim bs As New BindingSource

        Me.Cursor = Cursors.WaitCursor

        bs.DataSource = playlistObj.PlaylistItems.Tables(0)
        gridItems.DataSource = bs

        ConfigureGridDisplay()

        ' Asks the binding manager rather than Rows, so an empty table skips the selection and
        ' never touches Rows(0).
        If gridItems.BindingContext(gridItems.DataSource, gridItems.DataMember).Count > 0 Then
            gridItems.Rows(0).Selected = True
            gridItems.BindingContext(gridItems.DataSource).Position = 0
            gridItems.CurrentRow.Selected = True
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each combo item carries Playlist_Name as its text and Archive_ID as its value; the ID goes
    ''' through ToString and CInt, so a non-numeric ID would throw.
    ''' </summary>
    Private Sub PopulateArchivesList()
        Dim i As Integer = 0

        dtPlaylists = loginObj.ArchivedPlaylists.Tables(0)

        Me.cboPlaylist.Text = ""
        cboPlaylist.Items.Clear()
        For i = 0 To dtPlaylists.Rows.Count - 1
            Me.cboPlaylist.Items.Add(New ExtendedComboboxItem(dtPlaylists.Rows(i)("Playlist_Name").ToString, CInt(dtPlaylists.Rows(i)("Archive_ID").ToString), ""))
        Next

        If Me.cboPlaylist.Items.Count > 0 Then
            ' Setting SelectedIndex raises SelectedIndexChanged, which loads the selected playlist
            ' into the labels and grid.
            Me.cboPlaylist.SelectedIndex = 0
        Else
            Me.cboPlaylist.SelectedIndex = -1
        End If

        If dtPlaylists IsNot Nothing Then
            dtPlaylists.Dispose()
        End If

    End Sub

    Private Sub cboPlaylist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPlaylist.SelectedIndexChanged
        Dim objStart As Date = Nothing, objEnd As Date = Nothing
        ' A blank selection skips the lookup and only rebinds whatever playlistObj currently
        ' holds, such as the placeholder.
        If Me.cboPlaylist.Text.Trim <> "" Then
            For i As Integer = 0 To dtPlaylists.Rows.Count - 1
                ' IDs are compared as strings, and the first matching row wins.
                If cboPlaylist.SelectedItem.ItemValue.ToString = dtPlaylists.Rows(i)("Archive_ID").ToString Then

                    If playlistObj IsNot Nothing Then
                        playlistObj = Nothing
                    End If
                    playlistObj = New objPlaylist(loginObj.LoginID, "", CInt(dtPlaylists.Rows(i)("Archive_ID").ToString))
                    With playlistObj
                        lblChannel.Text = "XM " & .PlaylistChannel.ToString & ": " & dtPlaylists.Rows(i)("Channel_Name").ToString
                        objStart = .StartTime
                        objEnd = objStart.AddMinutes(.Duration)
                        ' The weekdays are compared rather than the dates; for example, a 23:30
                        ' start with 60 minutes ends at 00:30 the next day, so the longer two-date
                        ' format is used.
                        If objStart.DayOfWeek.ToString = objEnd.DayOfWeek.ToString Then
                            lblDateTime.Text = objStart.DayOfWeek.ToString & " " & objStart.ToShortDateString & ",  " & objStart.ToShortTimeString & " - " & objEnd.ToShortTimeString
                        Else
                            lblDateTime.Text = objStart.DayOfWeek.ToString & " " & objStart.ToString & " - " & objEnd.DayOfWeek.ToString & " " & objEnd.ToString
                        End If
                    End With

                    RefreshGridInfo()

                    Exit For
                End If
            Next
        Else
            RefreshGridInfo()
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds a date shown only as a long time string; other columns are passed through
    ''' with double quotes turned into apostrophes.
    ''' </summary>
    Private Sub gridItems_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridItems.CellFormatting
        If Not e.Value Is Nothing Then
            Dim strValue As String = ""
            If e.ColumnIndex = 0 Then
                strValue = CDate(e.Value).ToLongTimeString
            Else
                strValue = e.Value
                strValue = Replace(strValue, Chr(34), Chr(39))      ' quotes get replaced by apostrophes
            End If
            ' An empty result becomes a single space before FormattingApplied tells the grid to
            ' use this text.
            If strValue = "" Then strValue = " "
            e.Value = strValue
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub gridItems_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles gridItems.CellToolTipTextNeeded
        Dim strArtist As String, strSong As String, strAlbum As String
        ' Row index -1 is the column header, which gets no tooltip.
        If e.RowIndex = -1 Then Exit Sub
        ' Reads raw cell values from columns 1 to 3 (column 0 is the play time), not the text produced by
        ' CellFormatting.
        strArtist = Replace(Me.gridItems.Item(1, e.RowIndex).Value.ToString, Chr(34), Chr(39))
        strSong = Replace(Me.gridItems.Item(2, e.RowIndex).Value.ToString, Chr(34), Chr(39))
        strAlbum = Replace(Me.gridItems.Item(3, e.RowIndex).Value.ToString, Chr(34), Chr(39))
        If strArtist Is Nothing Then strArtist = ""
        If strSong Is Nothing Then strSong = ""
        If strAlbum Is Nothing Then strAlbum = ""
        ' The tooltip has three lines: artist, song and album.
        e.ToolTipText = "Artist:  " & strArtist & vbNewLine & "Song:  " & strSong & vbNewLine & "Album:  " & strAlbum
    End Sub

End Class
