<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWhatsOn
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.pctHide = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.gridWhatsOn = New System.Windows.Forms.DataGridView
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbPresets = New System.Windows.Forms.RadioButton
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridWhatsOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Currently Playing..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(2, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(476, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "__________________________________________________________________________________" & _
            "________"
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(450, 298)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 13
        Me.pctHide.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(416, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "** List Refreshes Every 30 seconds"
        '
        'tmrFadeIn
        '
        '
        'tmrFadeOut
        '
        '
        'gridWhatsOn
        '
        Me.gridWhatsOn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridWhatsOn.Location = New System.Drawing.Point(4, 56)
        Me.gridWhatsOn.Name = "gridWhatsOn"
        Me.gridWhatsOn.ReadOnly = True
        Me.gridWhatsOn.RowHeadersVisible = False
        Me.gridWhatsOn.Size = New System.Drawing.Size(470, 238)
        Me.gridWhatsOn.TabIndex = 15
        Me.gridWhatsOn.TabStop = False
        '
        'BackgroundWorker1
        '
        '
        'rbAll
        '
        Me.rbAll.CausesValidation = False
        Me.rbAll.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.ForeColor = System.Drawing.Color.White
        Me.rbAll.Location = New System.Drawing.Point(102, 32)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(136, 19)
        Me.rbAll.TabIndex = 106
        Me.rbAll.Text = "All Available Channels"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'rbPresets
        '
        Me.rbPresets.CausesValidation = False
        Me.rbPresets.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPresets.ForeColor = System.Drawing.Color.White
        Me.rbPresets.Location = New System.Drawing.Point(258, 32)
        Me.rbPresets.Name = "rbPresets"
        Me.rbPresets.Size = New System.Drawing.Size(136, 19)
        Me.rbPresets.TabIndex = 107
        Me.rbPresets.Text = "My Preset Channels"
        Me.rbPresets.UseVisualStyleBackColor = True
        '
        'frmWhatsOn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.rbPresets)
        Me.Controls.Add(Me.rbAll)
        Me.Controls.Add(Me.gridWhatsOn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmWhatsOn"
        Me.ShowInTaskbar = False
        Me.Text = "frmWhatsOn"
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridWhatsOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents gridWhatsOn As System.Windows.Forms.DataGridView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbPresets As System.Windows.Forms.RadioButton
End Class
