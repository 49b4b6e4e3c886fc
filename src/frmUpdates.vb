''' <summary>
''' Shows the update details the caller puts in strDetails before loading, with focus on OK. OK
''' tries to open the product web site in the default browser, shows any failure in a message box,
''' and closes either way; Cancel just closes.
''' </summary>
Public Class frmUpdates
    Public strDetails As String

    Private Sub frmUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDetails.Text = strDetails
        btnOK.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            System.Diagnostics.Process.Start("http://www.product-site.example")
        Catch ex As Exception
            MessageBox.Show("There was a problem opening the QuanoFen web site. " & ex.Message, "QuanoFen Update Notification", MessageBoxButtons.OK)
        End Try
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
