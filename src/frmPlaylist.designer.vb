<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlaylist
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboChannel = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbImmediate = New System.Windows.Forms.RadioButton()
        Me.rbScheduled = New System.Windows.Forms.RadioButton()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pctHide = New System.Windows.Forms.PictureBox()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.cboDuration = New System.Windows.Forms.ComboBox()
        Me.lblDuration = New System.Windows.Forms.Label()
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(348, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Playlist Logging"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(1, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(353, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "__________________________________________________________________________________________"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(87, 229)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 80
        Me.Label10.Text = "Apply Settings"
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(66, 228)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(20, 17)
        Me.btnApply.TabIndex = 108
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'tmrFadeOut
        '
        '
        'tmrFadeIn
        '
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(94, 30)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(252, 20)
        Me.txtName.TabIndex = 101
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(10, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "Playlist Name:"
        '
        'cboChannel
        '
        Me.cboChannel.FormattingEnabled = True
        Me.cboChannel.Location = New System.Drawing.Point(94, 78)
        Me.cboChannel.Name = "cboChannel"
        Me.cboChannel.Size = New System.Drawing.Size(159, 21)
        Me.cboChannel.TabIndex = 103
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(10, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 18)
        Me.Label17.TabIndex = 117
        Me.Label17.Text = "Set Channel:"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(94, 54)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(159, 21)
        Me.cboCategory.TabIndex = 102
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(10, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 18)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Select Genre:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(6, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(342, 20)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "__________________________________________________________________________________________"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rbImmediate
        '
        Me.rbImmediate.CausesValidation = False
        Me.rbImmediate.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbImmediate.ForeColor = System.Drawing.Color.White
        Me.rbImmediate.Location = New System.Drawing.Point(57, 134)
        Me.rbImmediate.Name = "rbImmediate"
        Me.rbImmediate.Size = New System.Drawing.Size(234, 19)
        Me.rbImmediate.TabIndex = 105
        Me.rbImmediate.Text = "Immediate (Begins after Applying Settings)"
        Me.rbImmediate.UseVisualStyleBackColor = True
        '
        'rbScheduled
        '
        Me.rbScheduled.CausesValidation = False
        Me.rbScheduled.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbScheduled.ForeColor = System.Drawing.Color.White
        Me.rbScheduled.Location = New System.Drawing.Point(57, 156)
        Me.rbScheduled.Name = "rbScheduled"
        Me.rbScheduled.Size = New System.Drawing.Size(234, 33)
        Me.rbScheduled.TabIndex = 106
        Me.rbScheduled.Text = "Scheduled (Begins at specified time below for the current session)"
        Me.rbScheduled.UseVisualStyleBackColor = True
        '
        'dtStart
        '
        Me.dtStart.CustomFormat = "MM'/'dd'/'yyyy ':' hh':'mm tt"
        Me.dtStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStart.Location = New System.Drawing.Point(132, 192)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.ShowUpDown = True
        Me.dtStart.Size = New System.Drawing.Size(138, 20)
        Me.dtStart.TabIndex = 107
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.ForeColor = System.Drawing.Color.White
        Me.lblStart.Location = New System.Drawing.Point(60, 195)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(69, 18)
        Me.lblStart.TabIndex = 122
        Me.lblStart.Text = "Start Time:"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(201, 229)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Cancel Logging"
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(180, 228)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(20, 17)
        Me.btnCancel.TabIndex = 109
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = Global.QuanoFen.My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(328, 228)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 83
        Me.pctHide.TabStop = False
        '
        'lblMinutes
        '
        Me.lblMinutes.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.ForeColor = System.Drawing.Color.White
        Me.lblMinutes.Location = New System.Drawing.Point(153, 105)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(45, 18)
        Me.lblMinutes.TabIndex = 132
        Me.lblMinutes.Text = "Minutes"
        Me.lblMinutes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboDuration
        '
        Me.cboDuration.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDuration.FormattingEnabled = True
        Me.cboDuration.Items.AddRange(New Object() {"30", "45", "60", "90", "120", "180"})
        Me.cboDuration.Location = New System.Drawing.Point(94, 102)
        Me.cboDuration.Name = "cboDuration"
        Me.cboDuration.Size = New System.Drawing.Size(60, 23)
        Me.cboDuration.TabIndex = 104
        '
        'lblDuration
        '
        Me.lblDuration.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.ForeColor = System.Drawing.Color.White
        Me.lblDuration.Location = New System.Drawing.Point(10, 105)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(81, 18)
        Me.lblDuration.TabIndex = 130
        Me.lblDuration.Text = "Duration:"
        '
        'frmPlaylist
        '
        Me.AcceptButton = Me.btnApply
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(355, 252)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMinutes)
        Me.Controls.Add(Me.cboDuration)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dtStart)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.rbScheduled)
        Me.Controls.Add(Me.rbImmediate)
        Me.Controls.Add(Me.cboChannel)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlaylist"
        Me.ShowInTaskbar = False
        Me.Text = "Song Request"
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboChannel As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbImmediate As System.Windows.Forms.RadioButton
    Friend WithEvents rbScheduled As System.Windows.Forms.RadioButton
    Friend WithEvents dtStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents cboDuration As System.Windows.Forms.ComboBox
    Friend WithEvents lblDuration As System.Windows.Forms.Label
End Class
