<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProgramSchedule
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
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pctHide = New System.Windows.Forms.PictureBox
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.gridSchedule = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboWeekdays = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblThisDate = New System.Windows.Forms.Label
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(4, 4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(472, 30)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "This Week on XM..."
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(2, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(476, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "__________________________________________________________________________________" & _
            "________"
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(450, 386)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 13
        Me.pctHide.TabStop = False
        '
        'tmrFadeIn
        '
        '
        'tmrFadeOut
        '
        '
        'gridSchedule
        '
        Me.gridSchedule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridSchedule.Location = New System.Drawing.Point(4, 76)
        Me.gridSchedule.Name = "gridSchedule"
        Me.gridSchedule.ReadOnly = True
        Me.gridSchedule.RowHeadersVisible = False
        Me.gridSchedule.Size = New System.Drawing.Size(470, 306)
        Me.gridSchedule.TabIndex = 18
        Me.gridSchedule.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(116, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "View Events for"
        '
        'cboWeekdays
        '
        Me.cboWeekdays.Font = New System.Drawing.Font("Letter Gothic MT", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWeekdays.FormattingEnabled = True
        Me.cboWeekdays.Location = New System.Drawing.Point(198, 50)
        Me.cboWeekdays.Name = "cboWeekdays"
        Me.cboWeekdays.Size = New System.Drawing.Size(94, 22)
        Me.cboWeekdays.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(2, 392)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(416, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "** For Additional Information:  http://www.xmradio.com/onxm/"
        '
        'lblThisDate
        '
        Me.lblThisDate.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThisDate.ForeColor = System.Drawing.Color.White
        Me.lblThisDate.Location = New System.Drawing.Point(294, 51)
        Me.lblThisDate.Name = "lblThisDate"
        Me.lblThisDate.Size = New System.Drawing.Size(74, 16)
        Me.lblThisDate.TabIndex = 19
        Me.lblThisDate.Text = "00/00/0000"
        '
        'frmProgramSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 411)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblThisDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboWeekdays)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gridSchedule)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProgramSchedule"
        Me.ShowInTaskbar = False
        Me.Text = "frmWhatsOn"
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents gridSchedule As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboWeekdays As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblThisDate As System.Windows.Forms.Label
End Class
