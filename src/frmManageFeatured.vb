''' <summary>
''' Shows a slide-down panel where the user views, adds, removes and clears featured artists, each
''' with up to two name variations. On load it grows the form's height with a timer and fills the
''' list from the login object's featured dataset. Selecting an entry shows it read-only, Add
''' unlocks the fields, and Save sends them through a selection object. After each successful
''' change, the login object's lists are reloaded before the listbox is rebuilt, so RefreshLists
''' must come before RefreshFeaturedList. Apostrophes are stored as double quotes and displayed as
''' apostrophes, in both directions.
''' </summary>
Public Class frmManageFeatured

    ''' <summary>
    ''' Supplies the login ID, the featured and NotifyMe datasets, and the reload and clear calls;
    ''' it must be set before the form loads, since RefreshFeaturedList reads it at once.
    ''' </summary>
    Public loginObj As objLogin
    ''' <summary>
    ''' Holds the last featured dataset read; PopulateDetails matches the selected text against its
    ''' rows, and it is disposed when the form closes.
    ''' </summary>
    Private dsFeatured As DataSet
    Private intNewHeight As Integer
    ''' <summary>
    ''' Parent position used at load to place this form 250 pixels right of and 31 pixels below the
    ''' parent's corner.
    ''' </summary>
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' Full height that the fade-in grows toward and stops at.
    ''' </summary>
    Private intTrueHeight As Integer
    ''' <summary>
    ''' Read for the topmost setting, and its child-tracking fields are reset when the fade-out
    ''' finishes.
    ''' </summary>
    Public myParent As frmController

    Private Sub frmManageFeatured_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reads the parent's login object rather than loginObj, so myParent must also be set
        ' before load.
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        'Set form height because screen resolution may be other than 640x480:
        intTrueHeight = 355

        'Set height to 0 for fade animation effect:
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)
        ' Each tick adds 5 pixels, so reaching 355 from 0 takes 71 ticks; a Windows Forms timer
        ' cannot really fire every 1 ms, so the real pace is slower.
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        ' Lets pending window messages, including the new bounds, be handled before the list is
        ' loaded.
        Application.DoEvents()

        'Do height animation:
        intNewHeight = 0
        ' Resets the height to 0 in case a tick already ran during DoEvents, so the animation
        ' starts from zero.
        Me.Height = 0

        'Get featured artists list:
        RefreshFeaturedList()

    End Sub

    Private Sub frmManageFeatured_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not (dsFeatured Is Nothing) Then
            dsFeatured.Dispose()
        End If
        tmrFadeIn.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the listbox from loginObj's featured dataset; callers that just changed data must
    ''' call loginObj.RefreshLists first, or the old list is shown.
    ''' </summary>
    Private Sub RefreshFeaturedList()

        Dim intCnt As Integer

        'Clear previous records:
        dsFeatured = loginObj.FeaturedArtistsList
        lstFeatured.Items.Clear()

        'Populate listbox:
        For intCnt = 0 To dsFeatured.Tables(0).Rows.Count - 1
            ' Double quotes are shown as apostrophes, undoing Save's conversion: a stored O"Neil
            ' appears as O'Neil.
            lstFeatured.Items.Add(Replace(dsFeatured.Tables(0).Rows(intCnt).Item("Artist").ToString, """", "'"))
        Next intCnt
        lstFeatured.SelectionMode = SelectionMode.One
        ' Changing the index to 0 raises SelectedIndexChanged, which fills the details without a
        ' direct call.
        If lstFeatured.Items.Count > 0 Then lstFeatured.SelectedIndex = 0

        'Populate artist details:
        If lstFeatured.Items.Count <= 0 Then
            ' Only an empty list reaches this; with nothing selected, PopulateDetails just blanks
            ' the text boxes.
            PopulateDetails()
        End If

    End Sub

    ''' <summary>
    ''' Finds the first dataset row whose Artist, after quote mapping, equals the selected text
    ''' ignoring case, shows it read-only in grey, and disables Save.
    ''' </summary>
    Private Sub PopulateDetails()
        Dim intCnt As Integer

        ' With no selection it blanks the boxes but leaves their read-only state and Save alone,
        ' so Add's editable fields survive the index reset Add performs.
        If lstFeatured.SelectedItems.Count = 0 Then
            txtArtist.Text = ""
            txtVariation1.Text = ""
            txtVariation2.Text = ""
            Exit Sub
        End If

        If Not (dsFeatured Is Nothing) Then
            For intCnt = 0 To dsFeatured.Tables(0).Rows.Count - 1
                ' Both sides are uppercased, so an entry matches its row regardless of case.
                If lstFeatured.SelectedItem.ToString.ToUpper = Replace(dsFeatured.Tables(0).Rows(intCnt).Item("Artist").ToString.ToUpper, """", "'") Then
                    txtArtist.Text = Replace(dsFeatured.Tables(0).Rows(intCnt).Item("Artist").ToString, """", "'")
                    txtArtist.ReadOnly = True
                    txtArtist.BackColor = Color.LightGray
                    txtVariation1.ReadOnly = True
                    txtVariation1.BackColor = Color.LightGray
                    txtVariation2.ReadOnly = True
                    txtVariation2.BackColor = Color.LightGray
                    txtVariation1.Text = Replace(dsFeatured.Tables(0).Rows(intCnt).Item("Variation_A").ToString, """", "'")
                    txtVariation2.Text = Replace(dsFeatured.Tables(0).Rows(intCnt).Item("Variation_B").ToString, """", "'")
                    Exit For
                End If
            Next intCnt
            ' Save is disabled whenever a dataset exists, even if no row matched.
            btnSave.Enabled = False
            btnSave.BackColor = Color.Silver
        End If
    End Sub

    Private Sub lstFeatured_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFeatured.SelectedIndexChanged
        PopulateDetails()
    End Sub

    ''' <summary>
    ''' Setting the index to -1 first runs PopulateDetails, which blanks the boxes; the fields are
    ''' then unlocked and Save is enabled in dark red.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        lstFeatured.SelectedIndex = -1
        txtArtist.Text = ""
        txtArtist.ReadOnly = False
        txtArtist.BackColor = Color.White
        txtVariation1.Text = ""
        txtVariation1.ReadOnly = False
        txtVariation1.BackColor = Color.White
        txtVariation2.Text = ""
        txtVariation2.ReadOnly = False
        txtVariation2.BackColor = Color.White
        btnSave.Enabled = True
        btnSave.BackColor = Color.FromArgb(113, 0, 0)
    End Sub

    ''' <summary>
    ''' Validates the typed artist, adds it as a featured artist, then offers to delete NotifyMe
    ''' entries whose artist equals the new name or either variation.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim intReturn As Integer
        Dim selectionObj As New objSelection

        Dim strArtist As String
        Dim strVariation1 As String
        Dim strVariation2 As String

        Dim dsSongs As DataSet
        Dim intCnt As Integer
        Dim strValue As String
        Dim strSongArtist As String
        Dim strSongList As String
        Dim strMessage As String


        With Me

            'Ensure proper characters and length for inputs:
            strArtist = txtArtist.Text.Trim.Replace("'", """")
            ' A blank variation is sent as a single space, not an empty string; IIf evaluates both
            ' branches before choosing.
            strVariation1 = IIf(txtVariation1.Text.Trim.Length > 0, Replace(txtVariation1.Text.Trim, "'", """"), " ").ToString
            strVariation2 = IIf(txtVariation2.Text.Trim.Length > 0, Replace(txtVariation2.Text.Trim, "'", """"), " ").ToString

            'Ensure not blank:
            If strArtist.Trim.Length = 0 Then
                MessageBox.Show("No information is available to add to the Featured Artists listing.", "Invalid Artist Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Rejects one fixed generic name, compared case-insensitively after trimming.
            If strArtist.ToUpper.Trim = "XM SATELLITE RADIO" Then
                MessageBox.Show("The artist name provided is generic; it will not be added to the Featured Artists listing.", "Invalid Artist Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            'Add new Featured Artist:
            intReturn = selectionObj.AddSelection(loginObj.LoginID, "Featured_Artist", strArtist, "", "", strVariation1, strVariation2)
            ' A positive return is an error: 208 means the limit was reached, 209 a duplicate, 210
            ' a failed add; any other positive code shows an empty message. Zero or less counts as
            ' success.
            If intReturn > 0 Then
                Dim strErr As String = ""
                Select Case intReturn
                    Case 208
                        strErr = "Sorry - you have reached the limit of Featured Artists allowed."
                    Case 209
                        strErr = "The current Artist already exists as a Featured Artist."
                    Case 210
                        strErr = "The attempt to add the Artist as a Featured Artist failed.  Please try again."
                End Select
                MessageBox.Show(strErr, "Featured Artists Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'Reload lists in login object:
                loginObj.RefreshLists()
                'Update listbox:
                RefreshFeaturedList()

                MessageBox.Show("The artist was added successfully.", "Featured Artists Management", MessageBoxButtons.OK, MessageBoxIcon.Information)

                'Get Notify Me list for the current user to ensure no conflicts exist:
                dsSongs = loginObj.NMList
                strSongList = ""
                strSongArtist = ""
                ' First pass only builds the conflict list. NotifyMe artists get apostrophes
                ' turned into double quotes so they compare with the converted inputs: o'neil
                ' becomes O"NEIL and matches a typed O'Neil.
                For intCnt = 0 To dsSongs.Tables(0).Rows.Count - 1
                    strSongArtist = Replace(dsSongs.Tables(0).Rows(intCnt).Item("Artist").ToString.Trim.ToUpper, "'", """")
                    If strSongArtist = strArtist.Trim.ToUpper Or strSongArtist = strVariation1.Trim.ToUpper Or strSongArtist = strVariation2.Trim.ToUpper Then
                        strSongList = strSongList & vbCrLf & Replace(dsSongs.Tables(0).Rows(intCnt).Item("Artist").ToString, """", "'") & " - " & Replace(dsSongs.Tables(0).Rows(intCnt).Item("Song").ToString, """", "'")
                    End If
                Next intCnt
                If strSongList.Trim.Length > 0 Then
                    If MessageBox.Show("The following ""NotifyMe!"" selections share the same artist as the Featured Artist just added:" & vbCrLf _
                                       & vbCrLf & strSongList.Trim & vbCrLf & vbCrLf & " Would you like to remove those selections now?", "Shared Artists Found", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        ''For each matching Artist, delete the corresponding song record in DB and notify the
                        ''player code if the currently selected player is the same:
                        For intCnt = 0 To dsSongs.Tables(0).Rows.Count - 1
                            ' Second pass deletes the matches, passing whichever of the three
                            ' names matched. A row that matches none leaves intReturn at its last
                            ' value, which is never positive here, because any positive value
                            ' exits.
                            strSongArtist = Replace(dsSongs.Tables(0).Rows(intCnt).Item("Artist").ToString.Trim.ToUpper, "'", """")
                            strValue = Replace(dsSongs.Tables(0).Rows(intCnt).Item("Song").ToString.Trim, "'", """")
                            Select Case strSongArtist
                                Case strArtist.Trim.ToUpper
                                    intReturn = selectionObj.DeleteSelection(loginObj.LoginID, "Notify_Me", strArtist, strValue, "")
                                Case strVariation1.Trim.ToUpper
                                    intReturn = selectionObj.DeleteSelection(loginObj.LoginID, "Notify_Me", strVariation1, strValue, "")
                                Case strVariation2.Trim.ToUpper
                                    intReturn = selectionObj.DeleteSelection(loginObj.LoginID, "Notify_Me", strVariation2, strValue, "")
                            End Select
                            ' 201 means the delete failed. The loop stops at the first failure;
                            ' earlier deletions stay, and the lists are not reloaded.
                            If intReturn > 0 Then
                                strMessage = ""
                                Select Case intReturn
                                    Case 201
                                        strMessage = "Deletion of the selected song info failed. Please try again."
                                End Select
                                MessageBox.Show(strMessage, "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        Next intCnt
                        ' Reloads so loginObj's NotifyMe list no longer holds the deleted songs.
                        loginObj.RefreshLists()
                        MessageBox.Show("The appropriate song selections have been successfully deleted.", "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Asks for confirmation before checking the selection; if nothing is selected after Yes,
    ''' nothing happens.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If MessageBox.Show("Are you sure you wish to delete the selected Featured Artist items?", "Featured Artists Removal", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim intReturn As Integer
            Dim intCnt As Integer
            Dim selectionObj As New objSelection
            ''If user selected a valid entry:
            If lstFeatured.SelectedItems.Count > 0 Then
                Dim strValue As String
                Dim strMessage As String
                ''If valid, follow normal removal process:
                For intCnt = 0 To lstFeatured.SelectedItems.Count - 1
                    strValue = lstFeatured.SelectedItems(intCnt).ToString
                    intReturn = selectionObj.DeleteSelection(loginObj.LoginID, "Featured_Artist", strValue, "", "")
                    If intReturn > 0 Then
                        strMessage = ""
                        Select Case intReturn
                            Case 201
                                strMessage = "Removal of the Featured Artist selection(s) failed. Please try again."
                        End Select
                        MessageBox.Show(strMessage, "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next intCnt
                loginObj.RefreshLists()
                RefreshFeaturedList()
                MessageBox.Show("The selected Featured Artist items were successfully removed.", "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Featured Artist(s) removal aborted.", "Featured Artist(s) Removal", MessageBoxButtons.OK)
        End If

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim intReturn As Integer
        Dim strMessage As String

        ' An empty list is refused before any confirmation is asked.
        If lstFeatured.Items.Count > 0 Then
            If MessageBox.Show("Are you sure you wish to empty your complete list of Featured Artists?", "Featured Artist(s) Removal", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ''If valid, follow normal removal process:
                intReturn = loginObj.ClearAllSelections("Featured_Artist")
                If intReturn > 0 Then
                    strMessage = ""
                    Select Case intReturn
                        Case 203
                            strMessage = "Deletion of all Featured Artists for the current user failed.  Please try again."
                    End Select
                    MessageBox.Show(strMessage, "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    loginObj.RefreshLists()
                    RefreshFeaturedList()
                    MessageBox.Show("All Featured Artists for the current user were successfully removed.", "Featured Artist Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Featured Artist(s) removal aborted.", "Featured Artist Management", MessageBoxButtons.OK)
            End If
        Else
            MessageBox.Show("No artists list available to be cleared.", "Featured Artist Management", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Starts the fade-out from the current height.
    ''' </summary>
    Private Sub pctHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctHide.Click
        'Do height animation for hiding form:
        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    ''' <summary>
    ''' Grows 5 pixels per tick and clamps at intTrueHeight: 0, 5, …, 355, then stops.
    ''' </summary>
    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        Me.Height = Me.Height + 5
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shrinks 5 pixels per tick and finishes once the height is 5 or less; from 355 that takes 70
    ''' ticks, then the height is set to 0.
    ''' </summary>
    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Me.Height = Me.Height - 5
        If Me.Height - 5 <= 0 Then
            Me.Height = 0
            tmrFadeOut.Enabled = False
            'Close form (don't dispose, as local/public variables scope is lost):
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""
            Me.Close()
        End If
    End Sub

End Class
