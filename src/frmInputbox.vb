''' <summary>
''' A small dialog that asks for one entry. Its callers ask for the channel-filtering access code,
''' so the entry is masked.
''' </summary>
Public Class frmInputbox

    'Shows the prompt and returns what was typed, or "" when the dialog is cancelled
    Public Shared Function InputBox(ByVal strPrompt As String, ByVal strTitle As String, ByVal strDefault As String) As String
        Using frmEntry As New frmInputbox
            frmEntry.Text = strTitle
            frmEntry.lblPrompt.Text = strPrompt
            frmEntry.txtEntry.Text = strDefault
            If frmEntry.ShowDialog() = DialogResult.OK Then Return frmEntry.txtEntry.Text
        End Using
        Return ""
    End Function

End Class
