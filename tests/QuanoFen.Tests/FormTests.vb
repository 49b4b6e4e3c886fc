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

End Class
