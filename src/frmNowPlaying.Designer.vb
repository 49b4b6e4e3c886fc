<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNowPlaying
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblChNum = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblCategory = New System.Windows.Forms.Label
        Me.lblArtist = New System.Windows.Forms.Label
        Me.lblSong = New System.Windows.Forms.Label
        Me.lblAlbum = New System.Windows.Forms.Label
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnEmail = New System.Windows.Forms.Button
        Me.pctHide = New System.Windows.Forms.PictureBox
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblChNum
        '
        Me.lblChNum.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.lblChNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChNum.Font = New System.Drawing.Font("FuturaBlack BT", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChNum.ForeColor = System.Drawing.Color.White
        Me.lblChNum.Location = New System.Drawing.Point(7, 9)
        Me.lblChNum.Name = "lblChNum"
        Me.lblChNum.Size = New System.Drawing.Size(56, 33)
        Me.lblChNum.TabIndex = 0
        Me.lblChNum.Text = "307"
        Me.lblChNum.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(67, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Channel:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(67, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Details:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(43, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Song:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(43, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Artist:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(43, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Album:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(9, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(468, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "__________________________________________________________________________________________"
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.White
        Me.lblDescription.Location = New System.Drawing.Point(136, 27)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(336, 15)
        Me.lblDescription.TabIndex = 7
        '
        'lblCategory
        '
        Me.lblCategory.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.White
        Me.lblCategory.Location = New System.Drawing.Point(136, 9)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(336, 15)
        Me.lblCategory.TabIndex = 8
        '
        'lblArtist
        '
        Me.lblArtist.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtist.ForeColor = System.Drawing.Color.White
        Me.lblArtist.Location = New System.Drawing.Point(105, 58)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(339, 15)
        Me.lblArtist.TabIndex = 9
        '
        'lblSong
        '
        Me.lblSong.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSong.ForeColor = System.Drawing.Color.White
        Me.lblSong.Location = New System.Drawing.Point(105, 76)
        Me.lblSong.Name = "lblSong"
        Me.lblSong.Size = New System.Drawing.Size(339, 15)
        Me.lblSong.TabIndex = 10
        '
        'lblAlbum
        '
        Me.lblAlbum.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbum.ForeColor = System.Drawing.Color.White
        Me.lblAlbum.Location = New System.Drawing.Point(105, 94)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(339, 15)
        Me.lblAlbum.TabIndex = 11
        '
        'tmrFadeIn
        '
        '
        'tmrFadeOut
        '
        '
        'btnEmail
        '
        Me.btnEmail.BackgroundImage = My.Resources.Resources.Email
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEmail.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.ForeColor = System.Drawing.Color.Black
        Me.btnEmail.Location = New System.Drawing.Point(12, 75)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(20, 17)
        Me.btnEmail.TabIndex = 13
        Me.btnEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnEmail, "Make Song Request")
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(450, 90)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 12
        Me.pctHide.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pctHide, "Hide Window")
        '
        'frmNowPlaying
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 116)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.lblAlbum)
        Me.Controls.Add(Me.lblSong)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblChNum)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNowPlaying"
        Me.ShowInTaskbar = False
        Me.Text = "frmNowPlaying"
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblChNum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents lblSong As System.Windows.Forms.Label
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEmail As System.Windows.Forms.Button
End Class
