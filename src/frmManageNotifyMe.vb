Public Class frmManageNotifyMe
    ''' <summary>
    ''' loginObj, myParent, intParentTop and intParentLeft must all be set before Show. Load reads
    ''' myParent.loginObj for TopMost but loginObj for the data.
    ''' </summary>
    Public loginObj As objLogin 'Object holding the login info. 

    Private intNewHeight As Integer 'Amount we need to change the pictureboxes height.
    Public intParentTop As Integer 'Needs to be set by calling procedure.
    Public intParentLeft As Integer 'Needs to be set by calling procedure.
    Private intTrueHeight As Integer 'The full heightof the window.
    Public myParent As frmController 'The parent window.
    Private htiRow As Integer = -1 'Reset row number.
    Private objTooltipGrid As ToolTip

    Private Sub frmManageNotifyMe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the AlwaysOnTop property.
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        'Store the full height of the window.
        intTrueHeight = 338

        'Set the window position on the screen.
        Me.SetBounds((intParentLeft + 250), (intParentTop + 31), 479, 0)

        'Start the show, we need to move the height up to the max.
        tmrFadeIn.Interval = 1
        ' At about 5 pixels per tick from height 0, the window takes 68 ticks to pass 338, and the
        ' last tick clamps it to 338.
        tmrFadeIn.Enabled = True
        System.Windows.Forms.Application.DoEvents()

        'Reset the height.
        intNewHeight = 0
        ' The height is forced back to 0 after DoEvents, so the slide starts from a closed window.
        Me.Height = 0

        'Declare the ToolTip.
        objTooltipGrid = New ToolTip

        'Set up the grid.
        Call RefreshGridInfo()
    End Sub
    ''' <summary>
    ''' Only the tooltip and the fade-in timer are disposed here. tmrFadeOut belongs to components
    ''' and goes with Dispose.
    ''' </summary>
    Private Sub frmManageNotifyMe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Dispose of the tooltip if it exists.
        If Not (objTooltipGrid Is Nothing) Then
            objTooltipGrid.Dispose()
        End If

        'Kill this too.
        tmrFadeIn.Dispose()
    End Sub
    Private Sub ConfigureGridDisplay()
        Dim myGridStyle As New DataGridViewCellStyle
        Dim intNumColumns As Integer
        Dim i As Integer

        'Configure gridStyle information.
        With myGridStyle
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With

        With Me.gridNotifyMe
            'Configure the default style of the grid so that every cell is formatted
            'in the same way. Change grid settings.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader)
            .ColumnHeadersVisible = True
            .ShowCellToolTips = True  'use custom cell tool tip
            .GridColor = Color.White
            .DefaultCellStyle = myGridStyle
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = True
            .RowHeadersVisible = False
            .ScrollBars = ScrollBars.Both

            'Configure all the column attributes.
            intNumColumns = gridNotifyMe.Columns.Count - 1
            For i = 0 To intNumColumns
                .Columns(i).DefaultCellStyle = myGridStyle
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                ' With two visible columns, 2 x 230 = 460 fits inside the 470-pixel grid.
                .Columns(i).MinimumWidth = 230
                .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
            Next

            'Configure all the rows.
            For i = 0 To gridNotifyMe.Rows.Count - 1
                .Rows(i).Height = 17
            Next

            ' Column 2 is hidden here and skipped in CellFormatting. Artist and song must stay in
            ' columns 0 and 1, and the bound table needs at least three columns or this line
            ' throws.
            .Columns(2).Visible = False
        End With
    End Sub
    Public Sub RefreshGridInfo()
        Dim objSource As New BindingSource
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor

        'Bind the grid to the dataset.
        objSource.DataSource = loginObj.NMList.Tables(0)
        ' Sorting needs a column named "Artist" in NMList.Tables(0).
        objSource.Sort = "Artist"
        Me.gridNotifyMe.DataSource = objSource

        'Maintain grid configuration between table switches.
        Call ConfigureGridDisplay()

        'Reset row selection.
        i = gridNotifyMe.BindingContext(gridNotifyMe.DataSource, gridNotifyMe.DataMember).Count
        ' CurrentRow is only touched when rows exist, since an empty list has no current row.
        If i > 0 Then
            gridNotifyMe.Rows(0).Selected = True
            gridNotifyMe.BindingContext(gridNotifyMe.DataSource).Position = 0
            gridNotifyMe.CurrentRow.Selected = True
        End If

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim intResult As Integer
        Dim i As Integer

        If MessageBox.Show("Are you sure you wish to delete the selected 'NotifyMe!' items?", _
                            "'NotifyMe!' Selections Removal", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            'Begin by wrapping the selection info in an objSelection object.
            Dim objSelect As New objSelection

            'Determine if any rows are actually selected.
            If gridNotifyMe.SelectedRows.Count > 0 Then
                'Loop through the grid and attempt to log each selection.
                For i = 0 To gridNotifyMe.SelectedRows.Count - 1
                    'Get some stuff from the grid.
                    Dim strArtist As String = gridNotifyMe.SelectedRows(i).Cells(0).Value.ToString
                    Dim strSong As String = gridNotifyMe.SelectedRows(i).Cells(1).Value.ToString

                    ' Rows are deleted one at a time. On a failure the Exit Sub below leaves
                    ' earlier rows deleted and skips the list reload and grid refresh.
                    intResult = objSelect.DeleteSelection(loginObj.LoginID, "NOTIFY_ME", strArtist, strSong, "")

                    'Check the result.
                    If intResult > 0 Then
                        'Some manner of failure occurred.
                        Dim strError As String = ""   'holds the error message

                        'Determine course of action based on intResult value.
                        Select Case intResult
                            Case 201
                                strError = "Deletion of the selected song info failed. Please try again."
                            ' Any positive code other than 201 shows the error box with an empty
                            ' message.
                            Case Else

                        End Select

                        'Display the error message.
                        MessageBox.Show(strError, "NotifyMe! Management Error", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                        'Kill the loop.
                        Exit Sub
                    End If
                Next

                'Reload the NotifyMeList object.
                loginObj.RefreshLists()

                'Refresh the grid.
                Call RefreshGridInfo()

                'Kill the object.
                If Not (objSelect Is Nothing) Then
                    objSelect = Nothing
                End If

                'Display a nice confirmation message.
                MessageBox.Show("The selected ""NotifyMe!"" items were successfully deleted.", _
                                "NotifyMe! Management", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Else
                ' With nothing selected the handler does nothing and shows no message.
                Exit Sub
            End If
        Else
            MessageBox.Show("""NotifyMe!"" Selections removal aborted.", "NotifyMe! Management", MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim intResult As Integer

        If MessageBox.Show("Are you sure you wish to remove ALL ""NotifyMe!"" selections?", "NotifyMe! Management", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            'Pass the request off to the loginObj object to handle.
            intResult = loginObj.ClearAllSelections("Notify_Me")

            'Check the result code.
            If intResult > 0 Then
                'Some manner of failure occurred.
                Dim strError As String = ""   'holds the error message

                'Determine exactly what happened and advise the user accordingly.
                Select Case intResult
                    Case 203
                        strError = "Deletion of all ""NotifyMe!"" selections for the current user failed.  Please try again."
                    ' Any positive code other than 203 shows the error box with an empty message.
                    Case Else
                        'Possible addition of more errors.
                End Select

                'Display the error message.
                MessageBox.Show(strError, "NotifyMe! Management", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' The lists are reloaded first, so RefreshGridInfo binds to the fresh NMList
                ' table.
                loginObj.RefreshLists()

                Call RefreshGridInfo()

                MessageBox.Show("All ""NotifyMe!"" selections for the current user were successfully removed.", "NotifyMe! Management", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            MessageBox.Show("""NotifyMe!"" Selections removal aborted.", "NotifyMe! Management", MessageBoxButtons.OK)
        End If
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Set the cursor to an hourglass.
        Me.Cursor = Cursors.WaitCursor

        ' The report window is modeless, so the cursor is reset as soon as Show returns.
        Dim frmMe As New frmReportGenerator

        frmMe.strLogin = loginObj.LoginID
        frmMe.strRpt = "Notify_Me_Selections"

        'Call the report.
        frmMe.Show()

        'Reset cursor.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        'Set end constraint.
        intNewHeight = intTrueHeight

        'Begin fading.
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub
    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        'Incrementally rease the height of the window by 5 until full.
        Me.Height += 5

        ' Without this clamp the last step would leave the height at 340, not 338.
        If Me.Height >= intTrueHeight Then
            'Reset height to maximum.
            Me.Height = intTrueHeight

            'Disable this timer.
            tmrFadeIn.Enabled = False
        End If
    End Sub
    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        'Incrementally decrease the height of the window by 5 until zero.
        Me.Height -= 5

        ' The check tests the height less 5, so the window closes once a step leaves 5 or less.
        ' From 338 that is the 67th tick, at a height of 3, rather than waiting for an exact 0.
        If Me.Height - 5 <= 0 Then
            'Reset height to 0.
            Me.Height = 0

            'Disable this timer.
            tmrFadeOut.Enabled = False

            'Reset myParent's active child settings before closing this window.
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""

            'Disable this window and then close it.
            Me.Close()
        End If
    End Sub
    Private Sub gridNotifyMe_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridNotifyMe.CellFormatting
        If e.ColumnIndex <> 2 Then
            If Not (e.Value Is Nothing) Then
                Dim strInfo As String = e.Value.ToString

                strInfo = Replace(strInfo, Chr(34), Chr(39))

                ' Only the displayed text is changed. Cell values keep their double quotes, so
                ' btnRemove_Click sends the stored artist and song, not the shown ones.
                e.Value = strInfo
            End If

            ' This is set for every column but the hidden one, including when the value is
            ' Nothing, so the grid applies no further formatting of its own.
            e.FormattingApplied = True
        End If
    End Sub
    Private Sub gridNotifyMe_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles gridNotifyMe.CellToolTipTextNeeded
        'If the user is screwing around outside of a cell, ignore.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' The tooltip always shows columns 0 and 1 of the hovered row, whatever column is hovered,
        ' with the same quote swap as the display.
        Dim strText As String = Replace(gridNotifyMe.Item(0, e.RowIndex).Value.ToString, Chr(34), Chr(39))
        Dim strText2 As String = Replace(gridNotifyMe.Item(1, e.RowIndex).Value.ToString, Chr(34), Chr(39))

        'Set tooltip text as comprised of data from certain columns in the grid.
        If strText Is Nothing Then strText = ""
        If strText2 Is Nothing Then strText2 = ""

        e.ToolTipText = "Artist:  " & strText & vbNewLine & "Song:  " & strText2
    End Sub
End Class
