Imports System.Net.Mail

''' <summary>
''' The song-request e-mail of Now Playing: from the user (strFrom) to the channel (strTo), sent
''' through the user's SMTP server (strSMTP).
''' </summary>
Public Class frmEmail
    ''' <summary>
    ''' The caller sets these three fields before showing the form. Load copies strFrom and strTo
    ''' into the labels only once, but the send reads all three again, so a later change reaches the
    ''' message and not the labels.
    ''' </summary>
    Public strFrom As String = ""
    Public strTo As String = ""
    Public strSMTP As String = ""

    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFrom.Text = "From:  " & strFrom
        lblTo.Text = "To:  " & strTo
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' A message of only spaces counts as empty, while the subject may be left blank.
        If txtMessage.Text.Trim = "" Then
            MessageBox.Show("Please enter a message for the song request.", "Song Request Notification", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtMessage.Focus()
            Exit Sub
        End If

        Try
            ' An empty or badly formed address makes the MailMessage constructor throw, and a
            ' server that cannot be reached makes Send throw. Either failure lands in the Catch,
            ' which leaves the form open so the user can try again.
            Using objMail As New MailMessage(strFrom.Trim, strTo.Trim, txtSubject.Text, txtMessage.Text)
                Dim objSmtp As New SmtpClient(strSMTP.Trim)
                objSmtp.Send(objMail)
            End Using
            MessageBox.Show("The song request was sent.", "Song Request Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("The song request could not be sent:" & vbNewLine & ex.Message, "Song Request Failure", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
