''' <summary>
''' Shows a small notice in the lower-right corner of the primary screen with the alarm time and
''' alarm channel, then closes itself. Load looks up the channel's name and description in the login
''' object's channel list and fills the labels. It then starts a fade-in timer that slides the form
''' up from below the bottom edge, and a one-second timer that counts down the status text and
''' closes the form. The loginObj field must be set before the form loads, because Load reads it
''' directly.
''' </summary>
Public Class frmAlarmInfo

    Public loginObj As objLogin

    Private intcounter As Integer = 0
    ''' <summary>
    ''' Seconds the notice stays open; the close timer closes the form on the tick where intcounter
    ''' reaches this value.
    ''' </summary>
    Private intDisplay As Integer = 5
    ''' <summary>
    ''' Pixels the form has risen above the bottom of the working area; starting at 0 leaves the
    ''' form just below the visible area.
    ''' </summary>
    Private intLocation As Integer = 0

    Private Sub frmAlarmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set the form location
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height)
        Me.intLocation = 0

        With Me.loginObj
            ' Get the name of the alarm channel
            Dim objDS As DataSet = .FullChannelsList
            Dim strChannel As String = ""
            For intctr As Integer = 0 To objDS.Tables(0).Rows.Count - 1
                ' Channel IDs are compared as text; if none matches, strChannel stays empty and
                ' the label ends with a bare dash.
                If objDS.Tables(0).Rows(intctr).Item("Channel_ID").ToString = .AlarmChannel.ToString Then
                    strChannel = objDS.Tables(0).Rows(intctr).Item("Channel_Name").ToString & " (" & objDS.Tables(0).Rows(intctr).Item("Channel_Description").ToString & ")"
                    Exit For
                End If
            Next intctr

            Me.lblSettings.Text = "Alarm Time:  " & .AlarmTime.ToLongTimeString & vbCrLf & _
                "Alarm Playback Channel:" & vbCrLf & _
                "XM" & .AlarmChannel.ToString & " - " & strChannel
        End With

        Me.lblStatus.Text = "Closing in " & intDisplay.ToString & " seconds..."

        ' Start the fade in
        Me.tmrFadeIn.Interval = 5
        Me.tmrFadeIn.Enabled = True

        ' Refresh the form
        System.Windows.Forms.Application.DoEvents()

        ' Start the close timer
        Me.tmrClose.Interval = 1000
        Me.tmrClose.Enabled = True

    End Sub
    Private Sub frmAlarmInfo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Always try to destroy objects
        If Not Me.tmrFadeIn Is Nothing Then
            Me.tmrFadeIn.Dispose()
        End If

    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick

        ' Move the form up 4 pixels
        Me.intLocation += 4
        ' Each 5 ms tick raises the form 4 pixels; the timer stops once the whole form height is
        ' above the bottom edge.
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.intLocation)

        ' Check height
        If Me.intLocation >= Me.Height Then
            ' Disable the timer
            Me.tmrFadeIn.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The label shows intDisplay (5) at load, then 4, 3, 2 and 1.
    ''' </summary>
    Private Sub tmrClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClose.Tick

        ' Increment counter
        Me.intcounter += 1

        ' Check counter
        If Me.intcounter = Me.intDisplay Then
            ' Disable the close timer
            Me.tmrClose.Enabled = False

            ' Close
            Me.Close()

        ElseIf Me.intcounter = Me.intDisplay - 1 Then
            Me.lblStatus.Text = "Closing in " & (Me.intDisplay - Me.intcounter).ToString & " second..."
        Else
            Me.lblStatus.Text = "Closing in " & (Me.intDisplay - Me.intcounter).ToString & " seconds..."
        End If

    End Sub

End Class
