''' <summary>
''' Shows a week's program highlights for one chosen weekday in a grid, and slides the form open and
''' shut by changing its height on timers. Load places the form next to the parent, starts it at
''' zero height and selects today's weekday, which fires SelectedIndexChanged and so runs
''' RetrieveProgramSchedule for the first time. That method works out the Sunday-to-Saturday week
''' and builds an MMDDYYYY string for the chosen day. It fetches page text through objSession, cuts
''' it into events and binds a five-column DataTable to the grid, then ConfigureGridDisplay styles
''' the generated columns. Clicking pctHide runs the shrink timer, which clears the parent's child
''' flags and closes the form.
''' </summary>
Public Class frmProgramSchedule

    Private intNewHeight As Integer
    ''' <summary>
    ''' The parent's screen position, which must be set before Load; the form opens 250 pixels right
    ''' of and 31 pixels below it.
    ''' </summary>
    Public intParentTop As Integer
    Public intParentLeft As Integer
    ''' <summary>
    ''' Full open height: the target of the fade-in and the start of the fade-out, set to 411 in
    ''' Load.
    ''' </summary>
    Private intTrueHeight As Integer
    ''' <summary>
    ''' Must be set before the form loads, because Load reads its loginObj.AlwaysOnTop. The fade-out
    ''' also clears its blnActiveChild and strWhichChild.
    ''' </summary>
    Public myParent As frmController
    Private intLastChannel As Integer
    Private htiRow As Integer = -1
    ''' <summary>
    ''' Created at the end of Load and disposed in FormClosing.
    ''' </summary>
    Private objTooltipGrid As ToolTip

    Private Sub frmProgramSchedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set TopMost property
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        'Ensure size

        intTrueHeight = 411


        'Position the window
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)

        'Begin fade-in
        tmrFadeIn.Interval = 1
        ' The timer's ticks run on the UI thread, growing the form 5 pixels at a time until it
        ' reaches intTrueHeight.
        tmrFadeIn.Enabled = True
        Application.DoEvents()
        intNewHeight = 0
        ' The form starts from zero height so the fade-in grows it from nothing.
        Me.Height = 0

        'Populate weekdays combobox
        cboWeekdays.Items.Add("Sunday")
        ' Item order matters: index 0 is Sunday, matching the Select below.
        ' RetrieveProgramSchedule also matches on these exact texts, so renaming an item would
        ' leave its date empty.
        cboWeekdays.Items.Add("Monday")
        cboWeekdays.Items.Add("Tuesday")
        cboWeekdays.Items.Add("Wednesday")
        cboWeekdays.Items.Add("Thursday")
        cboWeekdays.Items.Add("Friday")
        cboWeekdays.Items.Add("Saturday")


        ' Setting SelectedIndex fires SelectedIndexChanged, so the first schedule fetch happens
        ' here; on a Wednesday, for example, index 3 is chosen.
        Select Case Now.DayOfWeek
            Case DayOfWeek.Sunday
                cboWeekdays.SelectedIndex = 0
            Case DayOfWeek.Monday
                cboWeekdays.SelectedIndex = 1
            Case DayOfWeek.Tuesday
                cboWeekdays.SelectedIndex = 2
            Case DayOfWeek.Wednesday
                cboWeekdays.SelectedIndex = 3
            Case DayOfWeek.Thursday
                cboWeekdays.SelectedIndex = 4
            Case DayOfWeek.Friday
                cboWeekdays.SelectedIndex = 5
            Case DayOfWeek.Saturday
                cboWeekdays.SelectedIndex = 6
        End Select

        'Instantiate new tooltip for the grid
        objTooltipGrid = New ToolTip()

    End Sub

    ''' <summary>
    ''' The tooltip is checked for Nothing because it is only created at the end of Load.
    ''' </summary>
    Private Sub frmProgramSchedule_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Clean-up
        If objTooltipGrid IsNot Nothing Then objTooltipGrid.Dispose()
        tmrFadeIn.Dispose()

    End Sub

    ''' <summary>
    ''' Must run after the grid is bound, because it indexes Columns 0, 1 and 4, which exist only
    ''' once binding has generated the five DataTable columns.
    ''' </summary>
    Private Sub ConfigureGridDisplay()

        'Set grid display properties
        Dim styleGrid As New DataGridViewCellStyle()
        Dim idx As Integer

        With styleGrid
            .BackColor = Color.FromArgb(254, 213, 214)
            .ForeColor = SystemColors.ControlText
            .Font = New Font("Letter Gothic MT", 8)
            .Alignment = DataGridViewContentAlignment.MiddleLeft
            .SelectionBackColor = Color.FromArgb(50, 45, 45)
            .SelectionForeColor = Color.White
            .WrapMode = DataGridViewTriState.True
        End With

        With gridSchedule
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' With WrapMode set, rows grow to fit long event details rather than cutting them off.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
            .ColumnHeadersVisible = True
            .ShowCellToolTips = False
            .GridColor = Color.White
            .DefaultCellStyle = styleGrid
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .RowHeadersVisible = False
            For idx = 0 To gridSchedule.Columns.Count - 1
                .Columns(idx).DefaultCellStyle = styleGrid
                .Columns(idx).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            .Columns(0).Width = 180
            ' Column 1 is Channel_ID, which is kept for data but hidden from view.
            .Columns(1).Visible = False
            .Columns(4).Width = 260
        End With

    End Sub

    Private Sub RetrieveProgramSchedule()

        Dim bsProgramSchedule As New BindingSource()
        Dim objSession As New objSession()
        Dim dtProgramStartDate, dtProgramEndDate As Date
        Dim strDate As String = ""
        Dim objColum As DataColumn
        Dim objDataRow As DataRow
        Dim objScheduleTable As DataTable
        Dim idx As Integer
        Dim arrPageContents() As String, arrTimeslots() As String, arrTimeslots2() As String
        Dim arrProgramming() As String
        Dim strTime, strChannel, strTitle, strDescription, strCatID, strPageContents As String

        'Start by setting the dates
        Select Case Now().DayOfWeek
            ' Moves back to the Sunday that starts the current week; on a Thursday, for instance,
            ' it goes back 4 days.
            Case DayOfWeek.Sunday
                dtProgramStartDate = Now().Date
            Case DayOfWeek.Monday
                dtProgramStartDate = Now().Date.AddDays(-1)
            Case DayOfWeek.Tuesday
                dtProgramStartDate = Now().Date.AddDays(-2)
            Case DayOfWeek.Wednesday
                dtProgramStartDate = Now().Date.AddDays(-3)
            Case DayOfWeek.Thursday
                dtProgramStartDate = Now().Date.AddDays(-4)
            Case DayOfWeek.Friday
                dtProgramStartDate = Now().Date.AddDays(-5)
            Case DayOfWeek.Saturday
                dtProgramStartDate = Now().Date.AddDays(-6)
        End Select

        ' The week ends on the Saturday, six days after the start.
        dtProgramEndDate = dtProgramStartDate.AddDays(6)
        lblTitle.Text = "XM Programming Highlights" & vbNewLine & "" & dtProgramStartDate.DayOfWeek.ToString() & " " & dtProgramStartDate.ToShortDateString() & " - " & dtProgramEndDate.DayOfWeek.ToString() & " " & dtProgramEndDate.ToShortDateString()

        'Create a date string in MMDDYYYY format for the selected weekday
        Select Case cboWeekdays.Text
            ' Each case adds the weekday's offset to the Sunday and zero-pads month and day, so
            ' month 3 and day 5 give "0305" followed by the four-digit year. If the combo text
            ' matches no case, strDate stays empty and the Substring calls below throw.
            Case "Sunday"
                strDate = IIf(dtProgramStartDate.Month < 10, "0" & dtProgramStartDate.Month.ToString(), dtProgramStartDate.Month.ToString()).ToString() & IIf(dtProgramStartDate.Day < 10, "0" & dtProgramStartDate.Day.ToString(), dtProgramStartDate.Day.ToString()).ToString() & dtProgramStartDate.Year.ToString()
            Case "Monday"
                strDate = IIf((dtProgramStartDate.AddDays(1).Month < 10), "0" & dtProgramStartDate.AddDays(1).Month.ToString(), dtProgramStartDate.AddDays(1).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(1).Day < 10, "0" & dtProgramStartDate.AddDays(1).Day.ToString(), dtProgramStartDate.AddDays(1).Day.ToString()).ToString() & dtProgramStartDate.AddDays(1).Year.ToString()
            Case "Tuesday"
                strDate = IIf((dtProgramStartDate.AddDays(2).Month < 10), "0" & dtProgramStartDate.AddDays(2).Month.ToString(), dtProgramStartDate.AddDays(2).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(2).Day < 10, "0" & dtProgramStartDate.AddDays(2).Day.ToString(), dtProgramStartDate.AddDays(2).Day.ToString()).ToString() & dtProgramStartDate.AddDays(2).Year.ToString()
            Case "Wednesday"
                strDate = IIf((dtProgramStartDate.AddDays(3).Month < 10), "0" & dtProgramStartDate.AddDays(3).Month.ToString(), dtProgramStartDate.AddDays(3).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(3).Day < 10, "0" & dtProgramStartDate.AddDays(3).Day.ToString(), dtProgramStartDate.AddDays(3).Day.ToString()).ToString() & dtProgramStartDate.AddDays(3).Year.ToString()
            Case "Thursday"
                strDate = IIf((dtProgramStartDate.AddDays(4).Month < 10), "0" & dtProgramStartDate.AddDays(4).Month.ToString(), dtProgramStartDate.AddDays(4).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(4).Day < 10, "0" & dtProgramStartDate.AddDays(4).Day.ToString(), dtProgramStartDate.AddDays(4).Day.ToString()).ToString() & dtProgramStartDate.AddDays(4).Year.ToString()
            Case "Friday"
                strDate = IIf((dtProgramStartDate.AddDays(5).Month < 10), "0" & dtProgramStartDate.AddDays(5).Month.ToString(), dtProgramStartDate.AddDays(5).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(5).Day < 10, "0" & dtProgramStartDate.AddDays(5).Day.ToString(), dtProgramStartDate.AddDays(5).Day.ToString()).ToString() & dtProgramStartDate.AddDays(5).Year.ToString()
            Case "Saturday"
                strDate = IIf((dtProgramStartDate.AddDays(6).Month < 10), "0" & dtProgramStartDate.AddDays(6).Month.ToString(), dtProgramStartDate.AddDays(6).Month.ToString()).ToString() & IIf(dtProgramStartDate.AddDays(6).Day < 10, "0" & dtProgramStartDate.AddDays(6).Day.ToString(), dtProgramStartDate.AddDays(6).Day.ToString()).ToString() & dtProgramStartDate.AddDays(6).Year.ToString()
        End Select

        ' Turns MMDDYYYY back into MM/DD/YYYY by slicing at fixed positions.
        lblThisDate.Text = strDate.Substring(0, 2) & "/" & strDate.Substring(2, 2) & "/" & strDate.Substring(4, 4)

        'Show busy cursor
        Me.Cursor = Cursors.WaitCursor

        'Retrieve the list of programming from XM
        strPageContents = objSession.RetrieveXMProgrammingSchedule(strDate)

        'Initialize and prepare "program schedule" datatable
        objScheduleTable = New DataTable("dtSchedule")

        'Event
        objColum = New DataColumn("Event", Type.GetType("System.String"))
        ' The order columns are added in fixes the indexes 0 to 4 used by objDataRow(n) below and
        ' by ConfigureGridDisplay.
        objScheduleTable.Columns.Add(objColum)

        'Channel ID
        objColum = New DataColumn("Channel_ID", Type.GetType("System.Int32"))
        objScheduleTable.Columns.Add(objColum)

        'Channel Name
        objColum = New DataColumn("Channel", Type.GetType("System.String"))
        objScheduleTable.Columns.Add(objColum)

        'Time
        objColum = New DataColumn("Time", Type.GetType("System.String"))
        objScheduleTable.Columns.Add(objColum)

        'Details
        objColum = New DataColumn("Event Details", Type.GetType("System.String"))
        objScheduleTable.Columns.Add(objColum)

        'First, split the output into an array where each element is a programming event
        arrPageContents = Split(strPageContents, "<div class=" & Chr(34) & "highlights_time" & Chr(34) & ">")

        ' Element 0 is the text before the first time marker and holds no event, so the loop
        ' starts one past it; a page with no markers yields an empty table.
        For idx = arrPageContents.GetLowerBound(0) + 1 To arrPageContents.GetUpperBound(0)

            objDataRow = objScheduleTable.NewRow()

            'Retrieve and parse time
            arrProgramming = Split(arrPageContents(idx), "<a href=" & Chr(34) & Chr(34) & ">")
            ' InStr is 1-based, so subtracting 1 gives the length of the text before the first
            ' "<br />". If that tag is absent InStr returns 0 and Substring throws.
            strTime = arrProgramming(0).Substring(0, InStr(arrProgramming(0), "<br />") - 1)
            ' Order matters: " AM" is replaced before "AM", so "9 AM" becomes "9:00am" rather than
            ' "9 :00am". The binary, case-sensitive comparison leaves the new lowercase "am"
            ' untouched by the next line. "Mid." is handled before "Mid" for the same reason.
            strTime = Replace(strTime, " AM", ":00am", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, "AM", ":00am", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, " PM", ":00pm", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, "PM", ":00pm", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, "Mid.", "12:00am", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, "Mid", "12:00am", 1, -1, CompareMethod.Binary)
            strTime = Replace(strTime, "Noon", "12:00pm", 1, -1, CompareMethod.Binary)
            objDataRow(3) = Replace(strTime, vbTab, "", 1, -1, CompareMethod.Binary)

            'Retrieve and parse title
            strTitle = arrProgramming(1).Substring(0, InStr(arrProgramming(1), "</a>") - 1)

            'Retrieve Channel name
            strChannel = arrProgramming(2).Substring(0, InStr(arrProgramming(2), "</a>") - 1)

            ' The ID is whatever follows the first two characters of the channel text, converted
            ' to Integer. A non-numeric remainder makes the conversion throw.
            objDataRow(1) = CType(strChannel.Substring(2), Integer)

            ' The visible Channel column holds the channel text and the title, with "&amp;" turned
            ' back into "&".
            objDataRow(2) = strChannel & ": " & Replace(Replace(strTitle, "&amp;", "&", 1, -1, CompareMethod.Binary), vbTab, "", 1, -1, CompareMethod.Binary)


            'Retrieve and parse category code
            arrTimeslots = Split(arrPageContents(idx), "<strong>")
            ' The category is the text inside the first strong tag and goes into the Event column
            ' (index 0).
            strCatID = arrTimeslots(1).Substring(0, InStr(arrTimeslots(1), "</strong>") - 1)
            objDataRow(0) = Replace(strCatID, vbTab, "", 1, -1, CompareMethod.Binary)

            'Retrive and parse description
            arrTimeslots2 = Split(arrPageContents(idx), "</strong><br />")
            ' The description runs from the end of the category's "</strong><br />" up to the next
            ' "</div>".
            strDescription = arrTimeslots2(1).Substring(0, InStr(arrTimeslots2(1), "</div>") - 1)
            objDataRow(4) = Replace(strDescription, vbTab, "", 1, -1, CompareMethod.Binary)

            objScheduleTable.Rows.Add(objDataRow)

        Next

        ' The grid is bound through a BindingSource, and binding generates one grid column per
        ' DataTable column.
        bsProgramSchedule.DataSource = objScheduleTable
        gridSchedule.DataSource = bsProgramSchedule
        gridSchedule.Refresh()
        ' Styling comes after binding, so the column indexes it uses exist.
        ConfigureGridDisplay()
        Me.Cursor = Cursors.Default

        If objScheduleTable IsNot Nothing Then
            objScheduleTable.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Every weekday change fetches and rebuilds the grid for that day.
    ''' </summary>
    Private Sub cboWeekdays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWeekdays.SelectedIndexChanged
        RetrieveProgramSchedule()
    End Sub

    ''' <summary>
    ''' Starts the fade-out, which ends by closing the form.
    ''' </summary>
    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click

        'Set the height values so the form disspears
        intNewHeight = intTrueHeight
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out

    End Sub

    ''' <summary>
    ''' Grows 5 pixels per tick. From 0, the 83rd tick reaches 415, which is clamped back to 411
    ''' before the timer stops.
    ''' </summary>
    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick

        'Increase the height '
        Me.Height += 5

        'That's big enough - stop the timer
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Shrinks 5 pixels per tick and stops once another step would reach zero. From 411, the 82nd
    ''' tick leaves a height of 1, so the height is set to 0.
    ''' </summary>
    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick

        'Decrease the height '
        Me.Height -= 5

        'That's small enough - stop the timer
        If Me.Height - 5 <= 0 Then
            Me.Height = 0
            tmrFadeOut.Enabled = False
            ' Clears the parent's record of an open child before closing, so the controller no
            ' longer treats this form as active; Close then runs FormClosing.
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""
            Me.Close()

        End If

    End Sub


End Class
