Option Strict On
''' <summary>
''' Panel that slides open under its parent window. Set myParent and loginObj before showing it,
''' because Load reads both.
''' </summary>
Public Class frmManageMemory

    'Public Variables
    Public loginObj As objLogin
    Dim intNewHeight As Integer
    Public intParentTop As Integer
    Public intParentLeft As Integer
    Dim intTrueHeight As Integer
    Public myParent As frmController
    Dim htiRow As Integer = -1
    Dim objTooltipGrid As ToolTip

    Private Sub frmManageMemory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the form topmost
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        ' This matches the designer's client height of 338. With no border, it is the full height
        ' the panel grows to.
        intTrueHeight = 338

        'Set the location and starting size
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)

        'Start the up timer
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True
        ' Pending messages run here before the height is forced back to 0, so the first tick grows
        ' from nothing.
        Application.DoEvents()
        intNewHeight = 0
        Me.Height = 0

        'Set the Tooltip
        objTooltipGrid = New ToolTip()

        'Fill the grid with the memory items
        Call RefreshGridInfo()
    End Sub

    Private Sub frmManageMemory_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not objTooltipGrid Is Nothing Then
            objTooltipGrid.Dispose()
        End If
        tmrFadeIn.Dispose()
    End Sub

    ''' <summary>
    ''' This must run after the grid is bound, since columns and rows exist only once DataSource is
    ''' set.
    ''' </summary>
    Private Sub ConfigureGridDisplay()
        'Define some variables
        Dim myDGVPropsCellTag As New DataGridViewCellStyle
        Dim counter As Integer

        'Assign the new styles
        With myDGVPropsCellTag
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With
        With gridMemory
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AutoResizeColumns(Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader)
            .ColumnHeadersVisible = True
            .ShowCellToolTips = True
            .GridColor = Color.White
            .DefaultCellStyle = myDGVPropsCellTag
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
            .RowHeadersVisible = False
            .ScrollBars = ScrollBars.Both
            'Set the column formatting
            For counter = 0 To gridMemory.Columns.Count - 1
                ' Every column shares this one style object, so changing it later changes all
                ' columns.
                .Columns.Item(counter).DefaultCellStyle = myDGVPropsCellTag
                .Columns.Item(counter).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns.Item(counter).MinimumWidth = 150
                .Columns.Item(counter).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
            Next
            'Set the row formatting
            For counter = 0 To gridMemory.Rows.Count - 1
                ' Only rows present now get this height. RefreshGridInfo reruns this after each
                ' rebinding.
                .Rows.Item(counter).Height = 17
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the first table of the memory list, sorted by Artist, and selects the
    ''' top row. The table must contain an Artist column, or setting Sort throws.
    ''' </summary>
    Public Sub RefreshGridInfo()
        Dim BindingSource As New BindingSource

        'Place the wait cursor
        Me.Cursor = Cursors.WaitCursor

        BindingSource.DataSource = loginObj.MemoryItemsList.Tables(0)
        BindingSource.Sort = "Artist"

        gridMemory.DataSource = BindingSource

        'Format the data grid
        Call ConfigureGridDisplay()

        ' With zero rows nothing is selected, so CurrentRow is never touched on an empty list.
        Dim intCount As Integer = gridMemory.BindingContext.Item(gridMemory.DataSource, gridMemory.DataMember).Count
        If intCount > 0 Then
            gridMemory.Rows.Item(0).Selected = True
            ' Moving the binding position to 0 makes the first row current as well as selected.
            gridMemory.BindingContext.Item(gridMemory.DataSource).Position = 0
            gridMemory.CurrentRow.Selected = True
        End If

        'Return the cursor to it's default state
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletes each selected row by its artist, CD name and track. If the user answers Yes with no
    ''' rows selected, nothing happens and no message is shown.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim intCount As Integer
        Dim strMessage As String

        'Get a confirmation to proceed from the user
        If MessageBox.Show("Are you sure you wish to delete the selected Memory items?", "Memory Selections Removal", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            'Rows selected proceed
            intCount = 0
            Dim intReturnCode As Integer
            Dim objSelection As New objSelection
            Dim strArtist As String
            Dim strCDName As String
            Dim strTrack As String
            ' Lists and grid are refreshed only after the loop, because rebinding the grid would
            ' replace the SelectedRows being read.
            If gridMemory.SelectedRows.Count > 0 Then
                'There are items selected, loop through the collection and remove them
                For intCount = 0 To gridMemory.SelectedRows.Count - 1
                    'Get the information about the selected item
                    strArtist = gridMemory.SelectedRows.Item(intCount).Cells.Item(0).Value.ToString
                    strCDName = gridMemory.SelectedRows.Item(intCount).Cells.Item(1).Value.ToString
                    strTrack = gridMemory.SelectedRows.Item(intCount).Cells.Item(2).Value.ToString
                    'Attempt to remove the item
                    intReturnCode = objSelection.DeleteSelection(loginObj.LoginID, "MEMORY", strArtist, strCDName, strTrack)
                    'Check for error
                    If intReturnCode > 0 Then
                        'Had an error, warn the user
                        strMessage = ""
                        Select Case intReturnCode
                            Case 201
                                strMessage = "Deletion of the selected song info failed. Please try again."
                        End Select
                        'Display the error message
                        MessageBox.Show(strMessage, "Memory Management Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next
                'Items removed successfully
                'Refresh the login lists
                loginObj.RefreshLists()
                'Refresh the grid
                Call RefreshGridInfo()
                'Cleanup
                If Not objSelection Is Nothing Then : objSelection = Nothing : End If
                'Warn the user
                MessageBox.Show("The selected Memory items were successfully deleted.", "Memory Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Memory Selections removal aborted.", "Memory Management", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Get a confirmation to proceed from the user
        If MessageBox.Show("Are you sure you wish to remove ALL Memory selections?", "Memory Management", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim intReturnCode As Integer
            'Attempt to remove the item
            intReturnCode = loginObj.ClearAllSelections("Memory")
            'Check for error
            If intReturnCode > 0 Then
                'Had an error, warn the user
                Dim strMessage As String = ""
                ' Only code 203 has message text; any other nonzero code shows an empty error box.
                Select Case intReturnCode
                    Case 203
                        strMessage = "Deletion of all Memory selections for the current user failed.  Please try again."
                End Select
                MessageBox.Show(strMessage, "Memory Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'Items removed successfully
                'Refresh the login lists
                loginObj.RefreshLists()
                'Refresh the grid
                Call RefreshGridInfo()
                'Warn the user
                MessageBox.Show("All Memory selections for the current user were successfully removed.", "Memory Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("Memory Selections removal aborted.", "Memory Management", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Me.Cursor = Cursors.WaitCursor
        'Open the report viewer form and display the selected report
        Dim frmReportViewer As New frmReportGenerator
        ' Login and report name are set before Show so the viewer has them when it opens.
        With frmReportViewer
            .strLogin = loginObj.LoginID
            .strRpt = "Memory_Selections"
            .Show()
        End With
        Me.Cursor = Cursors.Default
        If Not frmReportViewer Is Nothing AndAlso Not frmReportViewer.Visible Then : frmReportViewer.Dispose() : End If ' left open when the PDF could not be opened
    End Sub

#Region "Control Event Code"

    Private Sub pctHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctHide.Click
        ' Fade-out shrinks from the current height and then closes the panel.
        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

#End Region


#Region "Timers"

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        'Check whether new height has been reached
        Me.Height = Me.Height + 5
        ' Grows 5 pixels per tick. From 0 that takes 68 ticks; the last one overshoots to 340 and
        ' is clamped back to 338.
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Me.Height = Me.Height - 5
        ' Stops once the height is 5 or less. From 338 that happens after 67 ticks, at 3 pixels.
        If Me.Height - 5 <= 0 Then
            'Form is all the way faded away, kill it
            Me.Height = Nothing
            tmrFadeOut.Enabled = False
            ' Parent flags are cleared before Close so the parent sees no child open.
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""
            Me.Close()
        End If
    End Sub

#End Region

#Region "Form Grid Code"

    ''' <summary>
    ''' Shows double quotes as single quotes and empty text as one space. FormattingApplied stops
    ''' the grid from formatting the value further.
    ''' </summary>
    Private Sub gridMemory_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridMemory.CellFormatting
        If Not e.Value Is Nothing Then
            Dim strValue As String = e.Value.ToString
            strValue = Replace(strValue, """", "'")
            ' Replace returns Nothing for an empty string, and VB compares Nothing as equal to "",
            ' so both cases become a space.
            If strValue = "" Then strValue = " "
            With e
                .Value = strValue
                .FormattingApplied = True
            End With
        End If
    End Sub

    Private Sub gridMemory_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles gridMemory.CellToolTipTextNeeded
        ' The header row has index -1 and no data cells.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        'Define Variables
        Dim strPUnit As String
        Dim strEventDate As String
        Dim strEvent As String

        'Get the data from the selected row of data
        strPUnit = Replace(gridMemory.Item(0, e.RowIndex).Value.ToString, """", "'")
        ' Every cell of a row gets the same tooltip: Artist, Song and Album from columns 0, 1 and
        ' 2.
        strEventDate = Replace(gridMemory.Item(1, e.RowIndex).Value.ToString, """", "'")
        strEvent = Replace(gridMemory.Item(2, e.RowIndex).Value.ToString, """", "'")

        'Check for null values
        If strPUnit Is Nothing Then strPUnit = ""
        ' Replace returns Nothing when a cell's text is empty; these checks turn that back into
        ' "".
        If strEventDate Is Nothing Then strEventDate = ""
        If strEvent Is Nothing Then strEvent = ""

        'Assign the Tooltip text to the cell Tooltip
        e.ToolTipText = "Artist:  " & strPUnit & vbCrLf & "Song:  " & strEventDate & vbCrLf & "Album:  " & strEvent

    End Sub

#End Region

End Class
