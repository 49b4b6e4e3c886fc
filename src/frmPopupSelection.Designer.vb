<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopupSelection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblChannel = New System.Windows.Forms.Label
        Me.lblArtist = New System.Windows.Forms.Label
        Me.lblSong = New System.Windows.Forms.Label
        Me.btnGoTo = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.tmrClose = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblChannel
        '
        Me.lblChannel.Location = New System.Drawing.Point(8, 8)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(264, 16)
        Me.lblChannel.TabIndex = 0
        '
        'lblArtist
        '
        Me.lblArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblArtist.Location = New System.Drawing.Point(8, 28)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(264, 16)
        Me.lblArtist.TabIndex = 1
        '
        'lblSong
        '
        Me.lblSong.Location = New System.Drawing.Point(8, 48)
        Me.lblSong.Name = "lblSong"
        Me.lblSong.Size = New System.Drawing.Size(264, 16)
        Me.lblSong.TabIndex = 2
        '
        'btnGoTo
        '
        Me.btnGoTo.Location = New System.Drawing.Point(102, 72)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(96, 23)
        Me.btnGoTo.TabIndex = 3
        Me.btnGoTo.Text = "Go to Channel"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(206, 72)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(66, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'frmPopupSelection
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(280, 103)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.lblSong)
        Me.Controls.Add(Me.btnGoTo)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPopupSelection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Now Playing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents lblSong As System.Windows.Forms.Label
    Friend WithEvents btnGoTo As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents tmrClose As System.Windows.Forms.Timer
End Class
