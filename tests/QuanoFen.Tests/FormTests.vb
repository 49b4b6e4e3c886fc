''' <summary>
''' Drives three of the program's smaller forms as a user would, with Click pressing buttons and
''' Dialogs closing each modal box and recording its caption. The email form must refuse an empty
''' message with a notification, then report a failure when sending through the SMTP address
''' 127.0.0.1. The update form's OK must hide it, and a song popup given a one-second duration must
''' close itself within 0.9 to 5 seconds, showing channel, artist and song, with no go-to button and
''' no response.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub EmailRefusesAnEmptyMessageAndShowsASendFailure()
        Using frm As New frmEmail With {.strFrom = "me@example.com", .strTo = "ch7@example.com", .strSMTP = "127.0.0.1"}
            frm.Show()
            Assert.Equal({"Song Request Notification"}, Dialogs(Sub() Click(frm, "btnSend")))
            frm.Controls.Find("txtMessage", True)(0).Text = "Please play something"
            Assert.Equal({"Song Request Failure"}, Dialogs(Sub() Click(frm, "btnSend")))
        End Using
    End Sub

    <Fact>
    Public Sub TheUpdateDialogsOKClosesItWithoutEndingTheProgram()
        Using frm As New frmUpdates With {.strDetails = "Version 2.0"}
            frm.Show()
            Dialogs(Sub() Click(frm, "btnOK"))
            Assert.False(frm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ASongPopupShowsTheSelectionAndClosesByItself()
        Using frm As New frmPopupSelection With {.caller = "", .strA = "Chic", .strS = "Le Freak", .strCh = "XM 7: The 70S", .intDuration = 1}
            Dim watch As Stopwatch = Stopwatch.StartNew()
            frm.ShowDialog()
            Assert.InRange(watch.ElapsedMilliseconds, 900, 5000)
            Assert.Equal("XM 7: The 70S|Chic|Le Freak", frm.lblChannel.Text & "|" & frm.lblArtist.Text & "|" & frm.lblSong.Text)
            Assert.False(frm.btnGoTo.Visible)
            Assert.False(frm.blnResponse)
        End Using
    End Sub

End Class
