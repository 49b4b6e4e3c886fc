' Shows and edits the list of channels blocked for the logged-in user, along with the filter type,
' the on/off switch and the password lock for that list. On load, the window opens at zero height
' and a timer grows it. It binds the blocked list to the grid, fills the category and channel
' combos, and infers the filter type by comparing the blocked list with the explicit list.
' dtFilter holds whichever table the grid shows, and blnFormLoad stops the filter-type handler
' from saving while Load sets the combo. Every change goes through objChannel, then
' loginObj.RefreshLists, then RefreshGridInfo, then PopulateCombos("cboChannel"), because the
' channel combo leaves out any channel already in the grid.
Imports System.Windows.Forms
Imports System.Data
Public Class frmManageFiltering
    ''' <summary>
    ''' Supplies every list and setting this window reads and writes, so the caller must set it
    ''' before the form loads.
    ''' </summary>
    Public loginObj As objLogin
    ''' <summary>
    ''' The table currently bound to the grid; the filter-type handler and the add and remove
    ''' handlers point it at a different table.
    ''' </summary>
    Private dtFilter As System.Data.DataTable
    Private intNewHeight As Integer
    ''' <summary>
    ''' Parent's screen position; Load places this window 250 pixels to the right of it and 31
    ''' pixels down.
    ''' </summary>
    Public intParentTop, intParentLeft As Integer
    ''' <summary>
    ''' Full height the grow timer stops at and the shrink timer starts from.
    ''' </summary>
    Private intTrueHeight As Integer
    ''' <summary>
    ''' Must be set before Load, which reads AlwaysOnTop from it; the shrink timer clears its
    ''' child-window markers when this window closes.
    ''' </summary>
    Public myParent As frmController
    ''' <summary>
    ''' True only while Load calls DetermineFilteringType, so the SelectedIndexChanged that call
    ''' raises neither saves the explicit list nor hides the saved additions for type 2.
    ''' </summary>
    Private blnFormLoad As Boolean
    ''' <summary>
    ''' Sits between dtFilter and the grid, so rebinding only means pointing it at another table.
    ''' </summary>
    Private bindSource As New BindingSource

    Private Sub frmManageFiltering_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        ' The window starts at width 479 and height 0, and grows 5 pixels per tick, so reaching
        ' 345 takes 69 ticks.
        intTrueHeight = 345
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        Application.DoEvents()
        intNewHeight = 0
        Me.Height = 0

        ' The grid first shows the saved blocked list, whatever the filter type turns out to be.
        dtFilter = loginObj.BlockedChannelsList.Tables(0)
        ' Must run before the category combo is filled, because filling the channel combo reads
        ' the grid to leave out channels already blocked.
        RefreshGridInfo()
        ' Binding the category table and selecting the first category raise
        ' cboCategory_SelectedIndexChanged, which fills the channel combo for that category.
        PopulateCombos("cboCategory")
        cboCategory.SelectedIndex = 0

        ' Changing Checked raises chkEnable_CheckedChanged, which writes the same value back and
        ' sets the protection buttons.
        If loginObj.ChannelFilteringEnabled Then
            chkEnable.Checked = True
        Else
            chkEnable.Checked = False
        End If
        ' An empty blocked list is taken to mean filter type None; otherwise the type is inferred
        ' with blnFormLoad raised so that nothing is saved.
        If dtFilter.Rows.Count > 0 Then
            blnFormLoad = True
            Call DetermineFilteringType()
        Else
            cboFilterType.SelectedIndex = 0
        End If
        ' The type combo stays locked until the user confirms a change through btnChangeType.
        cboFilterType.Enabled = False
        btnChangeType.Visible = True
        lblChangeType.Visible = True
        blnFormLoad = False
    End Sub

    Private Sub frmManageFiltering_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'tidy up
        If Not (dtFilter Is Nothing) Then
            dtFilter.Dispose()
        End If

        If Not (bindSource Is Nothing) Then
            bindSource.Dispose()
        End If

        tmrFadeIn.Dispose()
    End Sub

    ''' <summary>
    ''' Reapplied after every rebind, because a fresh bind builds new columns with default styles.
    ''' </summary>
    Private Sub ConfigureGridDisplay()
        Dim cellStyle As New DataGridViewCellStyle()
        Dim intLoop As Integer

        With cellStyle
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With

        With gridFiltered
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False

            ' Runs before the per-column loop below, which then fixes each column's sizing mode
            ' and a minimum width of 230.
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader)

            .ColumnHeadersVisible = True
            .ShowCellToolTips = True
            .GridColor = Color.White
            .DefaultCellStyle = cellStyle
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
            .RowHeadersVisible = False
            .ScrollBars = ScrollBars.Both

            For intLoop = 0 To gridFiltered.Columns().Count - 1
                .Columns(intLoop).DefaultCellStyle = cellStyle
                .Columns(intLoop).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(intLoop).MinimumWidth = 230
                .Columns(intLoop).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
            Next intLoop

            For intLoop = 0 To gridFiltered.Rows().Count - 1
                .Rows(intLoop).Height = 17
            Next intLoop

            ' Hides the bound table's third column; the table therefore needs at least three
            ' columns, or this index throws.
            .Columns(2).Visible = False
        End With
    End Sub

    Public Sub RefreshGridInfo()
        Dim intRowCount As Integer

        Me.Cursor = Cursors.WaitCursor

        ' Clearing the grid's source before rebinding makes it drop the old columns even when
        ' dtFilter is a different table.
        gridFiltered.DataSource = Nothing   ' Unbound first, so that the grid rebuilds its rows and columns for the new table
        bindSource.DataSource = dtFilter
        gridFiltered.DataSource = bindSource
        Call ConfigureGridDisplay()

        ' Counts rows through the binding manager of bindSource, which equals the bound table's
        ' row count.
        intRowCount = gridFiltered.BindingContext(gridFiltered.DataSource, gridFiltered.DataMember).Count

        ' Selects the first row and moves the binding position to it, so the grid starts with one
        ' row selected for btnRemove to act on.
        If intRowCount > 0 Then
            gridFiltered.Rows(0).Selected = True
            gridFiltered.BindingContext(gridFiltered.DataSource).Position = 0
            gridFiltered.CurrentRow.Selected = True
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' strWhich names the combo to fill; any other string does nothing.
    ''' </summary>
    Private Sub PopulateCombos(ByVal strWhich As String)
        Dim i, j As Integer
        Dim strTemp As String
        Dim blnExists As Boolean
        Dim dtChannels As System.Data.DataTable

        Select Case strWhich
            Case "cboCategory"
                ' The combo shows category names and holds category IDs as values; channels are
                ' matched to it by name, not by ID.
                cboCategory.DataSource = loginObj.CategoryList.Tables(0)
                cboCategory.DisplayMember = "Category_Name"
                cboCategory.ValueMember = "Category_ID"
            Case "cboChannel"
                i = 0 : j = 0
                'Channels to display:
                '----------------------
                'Remove any channels already included in filtering list
                blnExists = False
                ' Starts from the full channel list and keeps only rows whose category name equals
                ' the combo text, ignoring case.
                dtChannels = loginObj.FullChannelsList.Tables(0)
                cboChannel.Text = "" : lblDescription.Text = ""
                cboChannel.Items.Clear()
                For i = 0 To dtChannels.Rows.Count - 1
                    blnExists = False
                    If cboCategory.Text.ToUpper = dtChannels.Rows(i).Item("Category_Name").ToString.ToUpper Then
                        'a match is made on the current category as selected in the genre combo....
                        'see if found already in filtered list
                        strTemp = ""
                        ' The channel ID in grid column 0 is parsed as the text from index 3 up to
                        ' the first "-", trimmed; for example, "Ch 47 - Jazz" gives Substring(3,
                        ' 3) = "47 ", which becomes 47. Every cell must have a "-" at or after
                        ' index 3.
                        For j = 0 To gridFiltered.Rows.Count - 1
                            strTemp = gridFiltered(0, j).Value.ToString
                            If CInt(dtChannels.Rows(i).Item("Channel_ID").ToString) = CInt(strTemp.Substring(3, strTemp.IndexOf("-") - 3).Trim) Then
                                blnExists = True
                                Exit For
                            End If
                        Next j

                        If Not blnExists Then
                            ' Each item carries the channel name as text, the ID as value and the
                            ' description; later code reads these back late-bound as ItemText,
                            ' ItemValue and ItemDesc.
                            cboChannel.Items.Add(New ExtendedComboboxItem(dtChannels.Rows(i).Item("Channel_Name").ToString, CInt(dtChannels.Rows(i).Item("Channel_ID").ToString), dtChannels.Rows(i).Item("Channel_Description").ToString))
                        End If
                    End If
                Next i

                ' Selecting the first channel also raises cboChannel_SelectedIndexChanged; the
                ' label is built here in the same form, with double quotes in the description
                ' turned into single quotes.
                If cboChannel.Items.Count > 0 Then
                    cboChannel.SelectedIndex = 0
                    lblDescription.Text = "Selected ==>  XM " & _
                        cboChannel.SelectedItem.ItemValue.ToString & " - " & _
                        cboChannel.SelectedItem.ItemText.ToString & ":  " & _
                        Replace(cboChannel.SelectedItem.ItemDesc.ToString, Chr(34), "'").ToString
                End If

                If Not dtChannels Is Nothing Then
                    dtChannels.Dispose()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Maps the saved lists to a filter-type index. If any explicit channel's "Channel" text is
    ''' missing from the blocked list, the type is Custom (3). Otherwise equal row counts give
    ''' Default (1) and unequal counts give Custom with Initial Default (2). For example, 5 explicit
    ''' channels all found among 8 blocked ones gives index 2. Load calls it only when the blocked
    ''' list has rows.
    ''' </summary>
    Private Sub DetermineFilteringType()
        Dim strType As String = ""
        Dim i, j As Integer
        Dim dtFiltersExp As DataTable
        Dim blnExists As Boolean

        dtFiltersExp = loginObj.ExplicitChannelsList.Tables(0)

        For i = 0 To dtFiltersExp.Rows.Count - 1
            For j = 0 To dtFilter.Rows.Count - 1
                blnExists = False
                If dtFiltersExp.Rows(i).Item("Channel").ToString = dtFilter.Rows(j).Item("Channel").ToString Then
                    blnExists = True
                    Exit For
                End If
            Next
            If Not blnExists Then
                strType = "Custom"
                Exit For
            End If
        Next i

        If strType <> "Custom" Then
            If dtFiltersExp.Rows.Count <> dtFilter.Rows.Count Then
                strType = "Custom w/ Initial Default"
            Else
                strType = "Default"
            End If
        End If

        ' Setting SelectedIndex raises cboFilterType_SelectedIndexChanged while blnFormLoad is
        ' still True.
        Select Case strType
            Case "Default"
                cboFilterType.SelectedIndex = 1
            Case "Custom w/ Initial Default"
                cboFilterType.SelectedIndex = 2
            Case "Custom"
                cboFilterType.SelectedIndex = 3
            Case Else
                cboFilterType.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Three states. When filtering is off, the protection button is disabled and grey. When it is
    ''' on and locked, the label offers to disable protection and the reset-code button shows. When
    ''' it is on and unlocked, the label offers to enable protection. btnProtection_Click branches
    ''' on this exact label text.
    ''' </summary>
    Private Sub SetProtectionControls()
        With loginObj
            If .ChannelFilteringEnabled Then
                If .ChannelFilteringLocked Then
                    btnProtection.Enabled = True : btnProtection.BackColor = Color.FromArgb(113, 0, 0)
                    lblProtection.Text = "Disable Password Protection"
                    btnResetCode.Visible = True : lblResetCode.Visible = True
                Else
                    btnProtection.Enabled = True : btnProtection.BackColor = Color.FromArgb(113, 0, 0)
                    lblProtection.Text = "Enable Password Protection"
                    btnResetCode.Visible = False : lblResetCode.Visible = False
                End If
            Else
                btnProtection.Enabled = False : btnProtection.BackColor = Color.Silver
                lblProtection.Text = "Enable Password Protection"
                btnResetCode.Visible = False : lblResetCode.Visible = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Cases 0 and 3 show the blocked list and never save. Cases 1 and 2, outside Load, show the
    ''' explicit list and then copy each of its channels into the blocked list. Only types 2 and 3
    ''' enable adding and removing. An index of -1 matches no case and just redraws with the current
    ''' dtFilter.
    ''' </summary>
    Private Sub cboFilterType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFilterType.SelectedIndexChanged
        Dim objChnnl As objChannel
        Dim strChnl As String
        Dim intChnlID, intResult, intLoop As Integer
        Dim blnErr As Boolean
        Dim blnSaveList As Boolean = False

        'None
        'Explicit
        'Custom with Explicit Initial
        'Custom

        Select Case cboFilterType.SelectedIndex
            Case 0
                dtFilter = loginObj.BlockedChannelsList.Tables(0)
                cboCategory.Enabled = False
                cboChannel.Enabled = False
                btnAdd.Enabled = False : btnAdd.BackColor = Color.Silver
                btnRemove.Enabled = False : btnRemove.BackColor = Color.Silver
            Case 1
                dtFilter = loginObj.ExplicitChannelsList.Tables(0)
                cboCategory.Enabled = False
                cboChannel.Enabled = False
                btnAdd.Enabled = False : btnAdd.BackColor = Color.Silver
                btnRemove.Enabled = False : btnRemove.BackColor = Color.Silver
                If Not blnFormLoad Then blnSaveList = True
            Case 2
                dtFilter = loginObj.ExplicitChannelsList.Tables(0)
                ' During Load the saved blocked list already holds the defaults plus any
                ' additions, so it is shown instead of the bare explicit list.
                If blnFormLoad Then dtFilter = loginObj.BlockedChannelsList.Tables(0) ' saved: the defaults and the channels added to them
                cboCategory.Enabled = True
                cboChannel.Enabled = True
                btnAdd.Enabled = True : btnAdd.BackColor = Color.FromArgb(113, 0, 0)
                btnRemove.Enabled = True : btnRemove.BackColor = Color.FromArgb(113, 0, 0)
                If Not blnFormLoad Then blnSaveList = True
            Case 3
                dtFilter = loginObj.BlockedChannelsList.Tables(0)
                cboCategory.Enabled = True
                cboChannel.Enabled = True
                btnAdd.Enabled = True : btnAdd.BackColor = Color.FromArgb(113, 0, 0)
                btnRemove.Enabled = True : btnRemove.BackColor = Color.FromArgb(113, 0, 0)
        End Select

        ' Nothing to save: redraw, refill the channels, relock the type combo and stop.
        If Not blnSaveList Then
            RefreshGridInfo()
            PopulateCombos("cboChannel")
            cboFilterType.Enabled = False
            btnChangeType.Visible = True
            lblChangeType.Visible = True
            SetProtectionControls()
            Exit Sub
        End If

        'Default-based filter types store the explicit channels in the blocked list
        objChnnl = New objChannel
        blnErr = False
        For intLoop = 0 To dtFilter.Rows.Count - 1
            strChnl = dtFilter.Rows(intLoop).Item("Channel").ToString
            ' Same ID parsing as the grid text in PopulateCombos, applied to the "Channel" column.
            intChnlID = CInt(strChnl.Substring(3, strChnl.IndexOf("-") - 3).Trim)
            ' A result above zero stops the copy at that channel; channels copied before it stay
            ' saved.
            intResult = objChnnl.AddToBlockedChannelsList(intChnlID, loginObj.LoginID)
            If intResult > 0 Then
                blnErr = True
                Exit For
            End If
        Next intLoop

        ' Reloads the lists whether or not the copy failed, so the login object matches what was
        ' stored before the redraw below.
        loginObj.RefreshLists()

        If blnErr Then
            MessageBox.Show("There was a problem setting the Channel Filtering option selected.", "Channel Filtering Notification", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        RefreshGridInfo()
        PopulateCombos("cboChannel")
        cboFilterType.Enabled = False
        btnChangeType.Visible = True
        lblChangeType.Visible = True
        SetProtectionControls()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' An empty category text is ignored, so the channel combo keeps its items.
        If cboCategory.Text.Trim = "" Then Exit Sub
        PopulateCombos("cboChannel")
    End Sub

    Private Sub cboChannel_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboChannel.SelectedIndexChanged
        lblDescription.Text = ""
        If cboChannel.Text.Trim <> "" Then
            ' Reads the selected item late-bound; the quote replacement matches the label built in
            ' PopulateCombos.
            lblDescription.Text = "Selected ==>  XM " & _
                cboChannel.SelectedItem.ItemValue.ToString & " - " & _
                cboChannel.SelectedItem.ItemText.ToString & ":  " & _
                Replace(cboChannel.SelectedItem.ItemDesc.ToString, Chr(34), "'").ToString
        End If
    End Sub

    Private Sub chkEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEnable.CheckedChanged
        If chkEnable.Checked Then
            loginObj.ChannelFilteringEnabled = True
        Else
            loginObj.ChannelFilteringEnabled = False
        End If
        ' The protection button is meaningful only while filtering is on, so its state follows the
        ' checkbox.
        SetProtectionControls()
    End Sub

    Private Sub btnChangeType_Click(sender As System.Object, e As System.EventArgs) Handles btnChangeType.Click
        If MessageBox.Show("Changing Filter Types will clear your selections." & _
                vbNewLine & "Are you sure you wish to do this?", _
                "Change Filtering Type", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' The filters are cleared before the index is set to 0, so the None case then shows
            ' the emptied blocked list. If the index was already 0, no change event fires and the
            ' grid is not redrawn here.
            loginObj.ClearChannelFilters()
            cboFilterType.SelectedIndex = 0
            ' The combo is unlocked for one choice; the handler relocks it as soon as a type is
            ' picked.
            cboFilterType.Enabled = True
            btnChangeType.Visible = False
            lblChangeType.Visible = False
        Else
            MessageBox.Show("Operation Aborted.", "Change Filtering Type", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Dim intError As Integer
        Dim objChnnl As objChannel

        'Add selected channel to list of those to be blocked
        If cboChannel.SelectedIndex = -1 OrElse cboChannel.Text.Trim = "" Then Exit Sub

        objChnnl = New objChannel
        ' Blocks one channel; codes 150 and 151 map to the messages below, and 0 means success.
        intError = objChnnl.AddToBlockedChannelsList(CInt(cboChannel.SelectedItem.itemvalue.ToString), loginObj.LoginID)
        If intError > 0 Then
            Dim strErrMsg As String = ""
            Select Case intError
                Case 150 'prob setting selected to blocked
                    strErrMsg = "The attempt to mark the selected channel(s) as blocked failed. Please try again."
                Case 151 'already blocked
                    strErrMsg = "One or more specified channels have already been blocked. Please check the selection(s) and try again."
            End Select
            MessageBox.Show(strErrMsg, "Channel Filtering Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            loginObj.RefreshLists()
            ' Rebinds the reloaded blocked table, then refills the combo so the newly blocked
            ' channel drops out of it.
            dtFilter = loginObj.BlockedChannelsList.Tables(0)
            RefreshGridInfo()
            PopulateCombos("cboChannel")
            MessageBox.Show("The channel was added to the filtering list successfully.", "Channel Filtering Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        If Not objChnnl Is Nothing Then
            objChnnl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Sends every selected grid row in one call, asking for confirmation first and doing nothing
    ''' when no row is selected.
    ''' </summary>
    Private Sub btnRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnRemove.Click
        Dim objChnnl As objChannel
        Dim strWork, strTemp As String
        Dim intLoop, intResult, intChnlID As Integer
        strWork = ""
        objChnnl = New objChannel

        'Remove selected channel from list of those to be blocked
        If gridFiltered.SelectedRows.Count = 0 Then
            Exit Sub
        Else
            If MessageBox.Show("Are you sure you wish to remove the selected channels from the Blocked list?", _
                    "Channel Removal Notification", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                MessageBox.Show("Deletion of selected channels aborted.", _
                     "Channel Removal Notification", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If


        For intLoop = 0 To gridFiltered.SelectedRows().Count - 1
            strTemp = gridFiltered.SelectedRows(intLoop).Cells(0).Value.ToString
            intChnlID = CInt(strTemp.Substring(3, strTemp.IndexOf("-") - 3).Trim)
            ' Builds a comma-separated ID list with a trailing comma; for example, rows for
            ' channels 12 and 47 give "12,47,".
            strWork = strWork & intChnlID.ToString & ","
        Next intLoop

        ' Code 160 maps to the failure message below, and 0 means success.
        intResult = objChnnl.DeleteFromBlockedChannels(strWork, loginObj.LoginID)

        If intResult > 0 Then
            Dim strErrMsg As String = ""
            Select Case intResult
                Case 160
                    strErrMsg = "Deselection of the selected channel(s) failed. Please try again."
            End Select
            MessageBox.Show(strErrMsg, "Channel Removal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            loginObj.RefreshLists()
            ' On success, rebinds and refills as btnAdd_Click does, so the removed channels
            ' reappear in the channel combo.
            dtFilter = loginObj.BlockedChannelsList.Tables(0)
            RefreshGridInfo()
            PopulateCombos("cboChannel")
            MessageBox.Show("The selected channels were removed from the list successfully.", "Channel Removal Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        If Not objChnnl Is Nothing Then
            objChnnl = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Branches on the label text set by SetProtectionControls: enabling asks for a new code, and
    ''' disabling asks for confirmation before clearing it.
    ''' </summary>
    Private Sub btnProtection_Click(sender As System.Object, e As System.EventArgs) Handles btnProtection.Click
        Dim blnGood As Boolean
        Dim intCounter As Integer
        Dim strInput As String = ""

        'Ascertain if setting or clearing the channel filtering lock is necessary and prompt user accordingly
        ' - if setting lock, prompt for a lock/unlock access code, validate same, then save in db, else set values to nothing
        'else, clear user settings and clear password from db
        intCounter = 1 : blnGood = False
        Dim objVal As New objValidations
        If lblProtection.Text = "Enable Password Protection" Then
            'prompt for an access password and verify same before accepting entry
            Do Until intCounter > 3 Or blnGood
                strInput = frmInputbox.InputBox("Please enter an alphanumeric password for future access to Channel Filtering (avoid special characters please - Note: this access code will be case-sensitive):", "Create Access Code", "")
                If strInput.Trim = "" Then
                    MessageBox.Show("A password is required to Enable Password Protection. Please try again.", "Invalid Password", MessageBoxButtons.OK)
                    blnGood = False
                ElseIf Not objVal.ValidateAlphanumericString(strInput) Then
                    MessageBox.Show("A valid alphanumeric password is required to Enable Password Protection. Please try again.", "Invalid Password", MessageBoxButtons.OK)
                    blnGood = False
                Else
                    'set access code and lock variables
                    With loginObj
                        ' Lock and code are set together, only after the entry passes validation.
                        .ChannelFilteringLocked = True
                        .FilteringAccessCode = strInput
                    End With
                    blnGood = True
                End If
                intCounter = intCounter + 1
            Loop

            If Not blnGood Then
                MessageBox.Show("There were 3 unsuccessful attempts to set a password. Aborting command.", "Invalid Password", MessageBoxButtons.OK)
                ' Nothing was changed, so the protection controls are left as they were.
                Exit Sub
            End If

        Else
            'confirm we want to disable protection
            If MessageBox.Show("Are you sure you wish to Disable Password Protection? " & _
                        vbNewLine & "(Doing so will clear your current password.)", _
                        "Disable Password Protection", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                'proceed with disabling protection and clearing password
                With loginObj
                    ' Clears the code and unlocks in one step, so the login object never holds an
                    ' unlocked state with a stale code.
                    .FilteringAccessCode = ""
                    .ChannelFilteringLocked = False
                End With
                'database actions will be performed up the chain...just setting values inside object

            Else
                MessageBox.Show("Disable Password Protection command aborted.", "Disable Password Protection", MessageBoxButtons.OK)
            End If
        End If

        'Update protection controls accordingly
        SetProtectionControls()
    End Sub

    ''' <summary>
    ''' Replaces the access code only; the lock state stays as it is. The new code must be
    ''' non-blank, alphanumeric and typed identically twice.
    ''' </summary>
    Private Sub btnResetCode_Click(sender As System.Object, e As System.EventArgs) Handles btnResetCode.Click
        Dim strPass1, strPass2 As String
        Dim objVal As New objValidations

        strPass2 = frmInputbox.InputBox("Please enter the new alphanumeric password (avoid special characters please - Note: the access code will be case-sensitive):", "Reset Access Code", "")
        If strPass2.Trim = "" Then
            MessageBox.Show("Invalid access code entered. Command aborted.", "Invalid Password", MessageBoxButtons.OK)
            Exit Sub
        End If
        If Not objVal.ValidateAlphanumericString(strPass2) Then
            MessageBox.Show("Invalid access code entered. Command aborted.", "Invalid Password", MessageBoxButtons.OK)
            Exit Sub
        End If

        'confirm password reset has been entered correctly by the user..so prompt for again for same password
        strPass1 = frmInputbox.InputBox("Please confirm the new alphanumeric password entered:", "Confirm New Access Code", "")
        ' Exact string comparison, so a retyped code that differs in any character aborts without
        ' changing anything.
        If strPass1 <> strPass2 Then
            MessageBox.Show("Confirmation failed. Command aborted.", "Invalid Confirmation", MessageBoxButtons.OK)
            Exit Sub
        End If

        'save valid code...database actions will be performed up the chain...just setting values inside object
        loginObj.FilteringAccessCode = strPass2
    End Sub

    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        ' Starts the shrink and stops any grow still running; without that stop, both timers would
        ' change the height at once.
        intNewHeight = intTrueHeight

        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        'let the form expand slowly...
        Me.Height = Me.Height + 5
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        'let the form become invisible slowly...;)
        Me.Height = Me.Height - 5
        If Me.Height - 5 <= 0 Then
            Me.Height = 0
            tmrFadeOut.Enabled = False

            'set parent form's var that designates no child forms reside
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""

            'close this form for good
            Close()
        End If
    End Sub
End Class
