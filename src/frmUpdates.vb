''' <summary>
''' Shows strDetails, which the caller sets before the form loads.
''' </summary>
Public Class frmUpdates
    Public strDetails As String

    Private Sub frmUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDetails.Text = strDetails
        btnOK.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Also returns DialogResult.OK to the caller.
        System.Diagnostics.Process.Start("http://www.product-site.example")
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
