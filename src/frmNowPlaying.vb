''' <summary>
''' Shows the current channel and song in a panel that slides open beside the parent controller
''' window and slides shut on request. Callers must set myParent, the parent offsets and the channel
''' and selection objects before the form loads, because Load reads them. Load places the form at
''' zero height, starts a timer that grows it to full height, and fills the labels through
''' RefreshSelectionInfo, which can be called again later to update them. The hide picture starts a
''' shrinking timer, which closes the form at zero height and clears the parent's active-child
''' record. The email button opens a song-request dialog only after it has checked the channel
''' address, the user address and the SMTP server.
''' </summary>
Public Class frmNowPlaying
    Public strUserID As String

    Public selectionObj As objSelection
    Public channelObj As objChannel

    Private intNewHeight As Integer
    Public intParentTop As Integer
    Public intParentLeft As Integer

    ''' <summary>
    ''' Full open height; the fade-in timer stops growing the form once it reaches this value.
    ''' </summary>
    Private intTrueHeight As Integer

    Public myParent As frmController

    Private Sub frmNowPlaying_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load parameter settings
        Me.TopMost = myParent.loginObj.AlwaysOnTop

        intTrueHeight = 116
        ' The form opens at zero height, offset from the parent, e.g. a parent at left 100, top
        ' 200 puts it at (350, 231).
        Me.SetBounds(intParentLeft + 250, intParentTop + 31, 479, 0)

        ' Each tick adds 5 pixels, so 24 ticks reach 120, which is clamped back to 116.
        tmrFadeIn.Interval = 1
        tmrFadeIn.Enabled = True

        Application.DoEvents()

        intNewHeight = 0
        Me.Height = 0

        RefreshSelectionInfo()
    End Sub

    Private Sub frmNowPlaying_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        tmrFadeIn.Dispose()
    End Sub

    Public Sub RefreshSelectionInfo()
        Dim strExplictNote As String = ""

        ' Each block runs only when its object is set, so a missing channel or selection leaves
        ' the earlier label text in place.
        If channelObj Is Nothing = False Then
            If channelObj.IsExplicit = True Then
                ' Explicit channels show their number in dark red and get a note on the
                ' description.
                lblChNum.BackColor = Color.FromArgb(96, 96, 96)
                lblChNum.ForeColor = Color.FromArgb(113, 0, 0)
                strExplictNote = " - (Explicit Language)"

            Else
                lblChNum.BackColor = Color.FromArgb(96, 96, 96)
                lblChNum.ForeColor = Color.White
            End If

            lblChNum.Text = channelObj.ChannelID.ToString()
            ' e.g. category "Rock", ID 12, name "Hits" gives "Rock / XM 12: Hits".
            lblCategory.Text = channelObj.CategoryName & " / XM " & channelObj.ChannelID & ": " & channelObj.ChannelName
            lblDescription.Text = channelObj.ChannelDescription + strExplictNote
        End If

        If selectionObj Is Nothing = False Then
            lblArtist.Text = selectionObj.ArtistName
            lblSong.Text = selectionObj.SongTitle
            lblAlbum.Text = selectionObj.AlbumTitle
        End If
    End Sub

#Region "Buttons"
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        If Me.channelObj Is Nothing = False Then
            ' A whitespace-only address is also treated as missing here, and the exact
            ' empty-string check further down adds nothing for that case.
            If Me.channelObj.EmailAddress.Trim() = "" Then
                MessageBox.Show("This channel has no Email Address associated with it. Song requests are not possible.", "Song Request Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("This channel has no Email Address associated with it. Song requests are not possible.", "Song Request Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If myParent.loginObj.SMTPServer = "" Then
            MessageBox.Show("Outgoing email server details are not available. Cancelling request.", "Song Request Notification", MessageBoxButtons.OK)
            Exit Sub
        End If

        If myParent.loginObj.EmailAddress = "" Then
            MessageBox.Show("No Email Address for the current user is available. Cancelling request.", "Song Request Notification", MessageBoxButtons.OK)
            Exit Sub
        End If

        If Me.channelObj.EmailAddress = "" Then
            MessageBox.Show("No Email Address for the current channel is available. Cancelling request.", "Song Request Notification", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim formWidth As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
        Dim formHeight As Integer = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height

        Dim frmNewEmail As New frmEmail
        frmNewEmail.strFrom = myParent.loginObj.EmailAddress
        frmNewEmail.strTo = channelObj.EmailAddress
        frmNewEmail.strSMTP = myParent.loginObj.SMTPServer
        ' Centres the 330x373 dialog on the primary working area, e.g. 1920x1040 gives left 795
        ' and top CInt(333.5), which is 334.
        frmNewEmail.SetBounds(CInt(formWidth / 2 - 165), CInt(formHeight / 2 - 373 / 2), 330, 373)
        frmNewEmail.ShowDialog(Me)
        ' ShowDialog blocks until the dialog closes, so it is safe to dispose it here.
        frmNewEmail.Dispose()
    End Sub

    Private Sub pctHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pctHide.Click
        intNewHeight = intTrueHeight
        ' Shrinking starts from whatever height the fade-in had reached.
        tmrFadeOut.Interval = 1
        tmrFadeOut.Enabled = True
        tmrFadeIn.Enabled = False ' a fade-in still running would undo the fade-out
    End Sub

    Private Sub tmrFadeIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFadeIn.Tick
        Me.Height += 5

        ' 116 is not a multiple of 5, so the last step overshoots and has to be clamped.
        If Me.Height >= intTrueHeight Then
            Me.Height = intTrueHeight
            tmrFadeIn.Enabled = False
        End If
    End Sub

    Private Sub tmrFadeOut_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFadeOut.Tick
        Me.Height -= 5

        ' The check looks one step ahead, so from 116 the form shrinks to 1 and then snaps to 0.
        If (Me.Height - 5) <= 0 Then
            Me.Height = 0

            tmrFadeOut.Enabled = False
            ' Clears the parent's record of an open child so the controller can open another one.
            myParent.blnActiveChild = False
            myParent.strWhichChild = ""

            Me.Close()
        End If
    End Sub
#End Region
End Class
