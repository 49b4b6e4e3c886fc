''' <summary>
''' Drops down a channel list panel beside the owning frmController window and fills a grid with the
''' channels in dtSource. The caller must set dtSource, myParent and the parent position fields
''' before the form loads. Load places the form at zero height, and a timer grows it to full height;
''' the hide picture starts a second timer that shrinks it to zero, clears the parent's child fields
''' and closes it. RefreshGridInfo copies dtSource into a six-column table with a padded sort key
''' and binds it sorted. ConfigureGridDisplay hides the two helper columns, which the formatting and
''' tooltip handlers read back by index.
''' </summary>
Public Class frmChannelGuide

#Region " Friend Variables "

    Public strUserID As String
    Public dtSource As DataTable

    Private intNewHeight As Integer
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' Full expanded height, set to 295 in Load; the fade-in timer grows the form to this value and
    ''' clamps there.
    ''' </summary>
    Private intTrueHeight As Integer
    Public myParent As frmController

    Private intLastChannel As Integer

#End Region

#Region " Private Variables "

    Private htiRow As Integer = -1
    Private objTooltipGrid As ToolTip

#End Region

#Region " Form Events "

    Private Sub frmChannelGuide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Check
        Me.TopMost = Me.myParent.loginObj.AlwaysOnTop

        ' Set the true height of the form
        Me.intTrueHeight = 295

        ' Set form location
        Me.SetBounds(Me.intParentLeft + 250, Me.intParentTop + 31, 479, 0)

        ' Animate the expansion
        Me.tmrFadeIn.Interval = 1
        Me.tmrFadeIn.Enabled = True

        ' Refresh
        System.Windows.Forms.Application.DoEvents()

        ' Reset 
        Me.intNewHeight = 0
        ' Height is forced back to 0 after DoEvents, so the expansion starts from zero even if a
        ' tick ran during DoEvents.
        Me.Height = 0

        ' New
        Me.objTooltipGrid = New ToolTip

        ' Set the grid display
        Me.RefreshGridInfo()

    End Sub
    Private Sub frmChannelGuide_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The form disposes dtSource when it closes, so the caller should not reuse that table
        ' afterwards.
        If Not Me.dtSource Is Nothing Then
            Me.dtSource.Dispose()
        End If
        If Not Me.objTooltipGrid Is Nothing Then
            Me.objTooltipGrid.Dispose()
        End If

        Me.tmrFadeIn.Dispose()

    End Sub

#End Region

#Region " Public Functions "

    Private Sub ConfigureGridDisplay()

        ' Configure the dgv
        Dim cellStyle As New System.Windows.Forms.DataGridViewCellStyle
        With cellStyle
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
        End With

        With Me.gridChannels
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            .ColumnHeadersVisible = True
            .ShowCellToolTips = True
            .GridColor = Color.White
            .DefaultCellStyle = cellStyle
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .RowHeadersVisible = False

            ' Style each column and turn off sorting
            For i As Integer = 0 To Me.gridChannels.Columns.Count - 1
                .Columns(i).DefaultCellStyle = cellStyle
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next i

            For i As Integer = 0 To Me.gridChannels.Rows.Count - 1
                .Rows(i).Height = 17
            Next i
            ' Columns 4 and 5 are ModChannel and Explicit, by their order in RefreshGridInfo; they
            ' stay in the bound data for sorting and for the cell handlers, but are hidden from
            ' view.
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from dtSource on each call; dtSource needs Channel_ID, Channel_Name,
    ''' Category_Name, Channel_Description and XL_Channel columns, and double quotes in the text
    ''' become single quotes.
    ''' </summary>
    Public Sub RefreshGridInfo()

        ' Create bind source
        Dim objBS As New BindingSource
        Dim dtTable As DataTable = New DataTable

        Dim dColumn As DataColumn
        Dim dRow As DataRow
        dColumn = New DataColumn("Channel", GetType(System.String))
        dtTable.Columns.Add(dColumn)
        dColumn = New DataColumn("Name", GetType(System.String))
        dtTable.Columns.Add(dColumn)
        dColumn = New DataColumn("Genre", GetType(System.String))
        dtTable.Columns.Add(dColumn)
        dColumn = New DataColumn("Description", GetType(System.String))
        dtTable.Columns.Add(dColumn)
        dColumn = New DataColumn("ModChannel", GetType(System.String))
        dtTable.Columns.Add(dColumn)
        dColumn = New DataColumn("Explicit", GetType(System.String))
        dtTable.Columns.Add(dColumn)

        ' Format our table
        For intRow As Integer = 0 To Me.dtSource.Rows.Count - 1
            dRow = dtTable.NewRow()
            dRow(0) = Me.dtSource.Rows(intRow).Item("Channel_ID").ToString
            dRow(1) = Replace(Me.dtSource.Rows(intRow).Item("Channel_Name").ToString, Chr(34), "'")
            dRow(2) = Replace(Me.dtSource.Rows(intRow).Item("Category_Name").ToString, Chr(34), "'")
            dRow(3) = Replace(Me.dtSource.Rows(intRow).Item("Channel_Description").ToString, Chr(34), "'")

            ' Play with sorting
            If CInt(Me.dtSource.Rows(intRow).Item("Channel_ID").ToString) < 100 Then
                If CInt(Me.dtSource.Rows(intRow).Item("Channel_ID").ToString) < 10 Then
                    dRow(4) = "00" & Me.dtSource.Rows(intRow).Item("Channel_ID").ToString
                Else
                    dRow(4) = "0" & Me.dtSource.Rows(intRow).Item("Channel_ID").ToString
                End If
            Else
                dRow(4) = Me.dtSource.Rows(intRow).Item("Channel_ID").ToString
            End If

            ' When XL_Channel is blank, Explicit stays empty; the cell handlers then treat the row
            ' as not explicit.
            If Not Me.dtSource.Rows(intRow).Item("XL_Channel").ToString.Trim = "" Then
                dRow(5) = Me.dtSource.Rows(intRow).Item("XL_Channel").ToString
            End If
            dtTable.Rows.Add(dRow)
        Next

        ' Sort it
        objBS.DataSource = dtTable
        ' The sort is applied on the BindingSource, so grid row indexes follow the sorted view,
        ' not dtTable's insertion order.
        objBS.Sort = "ModChannel"
        Me.gridChannels.DataSource = objBS
        ' Styling runs after binding because it indexes columns 4 and 5, which exist only once the
        ' table is bound.
        Me.ConfigureGridDisplay()

    End Sub

#End Region

#Region " Control Events "

    ' Hide the form
    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click

        Me.intNewHeight = Me.intTrueHeight
        Me.tmrFadeOut.Interval = 1
        Me.tmrFadeOut.Enabled = True
        Me.tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out

    End Sub
    ''' <summary>
    ''' Each tick grows the form 5 pixels; from 0, it takes 59 ticks to reach 295.
    ''' </summary>
    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick

        ' Display the form
        Me.Height = Me.Height + 5

        ' Check the height
        If Me.Height >= Me.intTrueHeight Then
            Me.Height = Me.intTrueHeight
            Me.tmrFadeIn.Enabled = False
        End If

    End Sub
    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick

        ' Shrink the form
        Me.Height = Me.Height - 5

        ' Check the height
        If (Me.Height - 5) <= 0 Then
            Me.Height = 0
            Me.tmrFadeOut.Enabled = False
            ' Resets the parent's child-tracking fields before closing.
            Me.myParent.blnActiveChild = False
            Me.myParent.strWhichChild = ""
            Me.Close()
        End If

    End Sub

    ' Just format the grid
    Private Sub gridChannels_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles gridChannels.CellFormatting

        ' If row index -1 exit
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' Check the channel explicit state and format
        Dim intExplicit As Integer = CInt(Val(Me.gridChannels(5, e.RowIndex).Value.ToString))
        If intExplicit = 1 Then
            ' This is an explicit channel and highlighted
            e.CellStyle.BackColor = Color.FromArgb(113, 0, 0)
            e.CellStyle.ForeColor = Color.White
        End If

    End Sub

    ' This provides tooltip for the main channel grid
    Private Sub gridChannels_CellToolTipTextNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellToolTipTextNeededEventArgs) Handles gridChannels.CellToolTipTextNeeded

        ' If row index -1 exit
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        ' Build tooltip
        Dim strID As String = Me.gridChannels(0, e.RowIndex).Value.ToString
        ' RefreshGridInfo already turned double quotes into single quotes; these lines turn each
        ' doubled single quote into one for display.
        Dim strName As String = Replace(Me.gridChannels(1, e.RowIndex).Value.ToString, "''", "'")
        Dim strCat As String = Replace(Me.gridChannels(2, e.RowIndex).Value.ToString, "''", "'")
        Dim strDesc As String = Replace(Me.gridChannels(3, e.RowIndex).Value.ToString, "''", "'")
        Dim strExpl As String = Me.gridChannels(5, e.RowIndex).Value.ToString

        ' Check for nothings
        If strID Is Nothing Then
            strID = ""
        End If
        If strName Is Nothing Then
            strName = ""
        End If
        If strCat Is Nothing Then
            strCat = ""
        End If
        If strDesc Is Nothing Then
            strDesc = ""
        End If
        ' An empty Explicit value becomes 0 so the CInt test below does not fail; the [XL] tag
        ' appears only when the value is 1.
        If strExpl = "" Then
            strExpl = "0"
        End If

        e.ToolTipText = "Channel ID:  XM " & strID & vbCrLf & _
                "Channel Name:  " & strName & IIf(CInt(strExpl) = 1, " [XL]", "").ToString & vbCrLf & _
                "Genre:  " & strCat & vbCrLf & _
                "Channel Description:  " & Replace(strDesc, Chr(34), "'")

    End Sub

#End Region

End Class
