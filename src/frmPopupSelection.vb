''' <summary>
''' The pop-up for a selection: channel, artist and song. With caller "" (a song change) it closes
''' by itself after intDuration seconds; for "Featured" and "Notify" the user either goes to that
''' channel (blnResponse = True) or closes it (blnResponse = False).
''' </summary>
Public Class frmPopupSelection
    Public caller As String = ""
    Public strA As String = ""
    Public strS As String = ""
    Public strCh As String = ""
    Public intDuration As Integer
    Public blnResponse As Boolean

    ' The caller may show the same instance again, so each showing is prepared here
    Private Sub frmPopupSelection_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        blnResponse = False
        lblChannel.Text = strCh
        lblArtist.Text = strA
        lblSong.Text = strS
        Select Case caller
            Case "Featured"
                Me.Text = "Featured Artist"
            Case "Notify"
                Me.Text = "NotifyMe!"
        End Select
        btnGoTo.Visible = (caller <> "")
        If caller = "" Then
            tmrClose.Interval = Math.Max(1, intDuration) * 1000
            tmrClose.Enabled = True
        End If
    End Sub

    Private Sub btnGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoTo.Click
        blnResponse = True
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub tmrClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClose.Tick
        tmrClose.Enabled = False
        Me.Close()
    End Sub

End Class
