<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManageFiltering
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
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnRemove = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.lblResetCode = New System.Windows.Forms.Label
        Me.btnResetCode = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboFilterType = New System.Windows.Forms.ComboBox
        Me.pctHide = New System.Windows.Forms.PictureBox
        Me.gridFiltered = New System.Windows.Forms.DataGridView
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.cboChannel = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblChangeType = New System.Windows.Forms.Label
        Me.btnChangeType = New System.Windows.Forms.Button
        Me.lblProtection = New System.Windows.Forms.Label
        Me.btnProtection = New System.Windows.Forms.Button
        Me.chkEnable = New System.Windows.Forms.CheckBox
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFiltered, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Channel/Content Filtering"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(2, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(474, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "__________________________________________________________________________________________"
        '
        'tmrFadeIn
        '
        '
        'tmrFadeOut
        '
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(154, 289)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(212, 18)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Remove Selected Channel from Filtered List"
        '
        'btnRemove
        '
        Me.btnRemove.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Location = New System.Drawing.Point(133, 288)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(20, 17)
        Me.btnRemove.TabIndex = 88
        Me.btnRemove.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(154, 269)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 18)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "Add Selected Channel to Filtered List"
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Location = New System.Drawing.Point(133, 268)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(20, 17)
        Me.btnAdd.TabIndex = 87
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'lblResetCode
        '
        Me.lblResetCode.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResetCode.ForeColor = System.Drawing.Color.White
        Me.lblResetCode.Location = New System.Drawing.Point(223, 324)
        Me.lblResetCode.Name = "lblResetCode"
        Me.lblResetCode.Size = New System.Drawing.Size(105, 18)
        Me.lblResetCode.TabIndex = 78
        Me.lblResetCode.Text = "Reset Access Code"
        '
        'btnResetCode
        '
        Me.btnResetCode.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetCode.ForeColor = System.Drawing.Color.Black
        Me.btnResetCode.Location = New System.Drawing.Point(202, 324)
        Me.btnResetCode.Name = "btnResetCode"
        Me.btnResetCode.Size = New System.Drawing.Size(20, 17)
        Me.btnResetCode.TabIndex = 90
        Me.btnResetCode.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnResetCode.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(2, 190)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(474, 20)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "__________________________________________________________________________________________"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 30)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Select the Filtering Type to Apply:"
        '
        'cboFilterType
        '
        Me.cboFilterType.FormattingEnabled = True
        Me.cboFilterType.Items.AddRange(New Object() {"None", "Default Filter (Based on Explicit Channels)", "Custom Filter w/ Initial Default", "Custom Filter"})
        Me.cboFilterType.Location = New System.Drawing.Point(118, 32)
        Me.cboFilterType.Name = "cboFilterType"
        Me.cboFilterType.Size = New System.Drawing.Size(222, 21)
        Me.cboFilterType.TabIndex = 81
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(452, 320)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 13
        Me.pctHide.TabStop = False
        '
        'gridFiltered
        '
        Me.gridFiltered.BackgroundColor = System.Drawing.Color.Gray
        Me.gridFiltered.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridFiltered.Location = New System.Drawing.Point(6, 90)
        Me.gridFiltered.Name = "gridFiltered"
        Me.gridFiltered.ReadOnly = True
        Me.gridFiltered.RowHeadersVisible = False
        Me.gridFiltered.Size = New System.Drawing.Size(466, 106)
        Me.gridFiltered.TabIndex = 84
        Me.gridFiltered.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(4, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Select Genre:"
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(76, 214)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(152, 21)
        Me.cboCategory.TabIndex = 85
        '
        'cboChannel
        '
        Me.cboChannel.FormattingEnabled = True
        Me.cboChannel.Location = New System.Drawing.Point(316, 214)
        Me.cboChannel.Name = "cboChannel"
        Me.cboChannel.Size = New System.Drawing.Size(158, 21)
        Me.cboChannel.TabIndex = 86
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(236, 216)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Select Channel:"
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.White
        Me.lblDescription.Location = New System.Drawing.Point(22, 240)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(432, 18)
        Me.lblDescription.TabIndex = 87
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(6, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(206, 18)
        Me.Label11.TabIndex = 88
        Me.Label11.Text = "Current Channels Selected for Filtering"
        '
        'lblChangeType
        '
        Me.lblChangeType.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeType.ForeColor = System.Drawing.Color.White
        Me.lblChangeType.Location = New System.Drawing.Point(398, 35)
        Me.lblChangeType.Name = "lblChangeType"
        Me.lblChangeType.Size = New System.Drawing.Size(76, 18)
        Me.lblChangeType.TabIndex = 90
        Me.lblChangeType.Text = "Change Type"
        '
        'btnChangeType
        '
        Me.btnChangeType.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeType.ForeColor = System.Drawing.Color.Black
        Me.btnChangeType.Location = New System.Drawing.Point(377, 34)
        Me.btnChangeType.Name = "btnChangeType"
        Me.btnChangeType.Size = New System.Drawing.Size(20, 17)
        Me.btnChangeType.TabIndex = 82
        Me.btnChangeType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnChangeType.UseVisualStyleBackColor = True
        '
        'lblProtection
        '
        Me.lblProtection.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtection.ForeColor = System.Drawing.Color.White
        Me.lblProtection.Location = New System.Drawing.Point(25, 324)
        Me.lblProtection.Name = "lblProtection"
        Me.lblProtection.Size = New System.Drawing.Size(148, 18)
        Me.lblProtection.TabIndex = 92
        Me.lblProtection.Text = "Enable Password Protection"
        '
        'btnProtection
        '
        Me.btnProtection.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProtection.ForeColor = System.Drawing.Color.Black
        Me.btnProtection.Location = New System.Drawing.Point(4, 324)
        Me.btnProtection.Name = "btnProtection"
        Me.btnProtection.Size = New System.Drawing.Size(20, 17)
        Me.btnProtection.TabIndex = 89
        Me.btnProtection.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnProtection.UseVisualStyleBackColor = True
        '
        'chkEnable
        '
        Me.chkEnable.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnable.ForeColor = System.Drawing.Color.White
        Me.chkEnable.Location = New System.Drawing.Point(378, 69)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(104, 24)
        Me.chkEnable.TabIndex = 83
        Me.chkEnable.Text = "Enable Filtering"
        Me.chkEnable.UseVisualStyleBackColor = True
        '
        'frmManageFiltering
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(479, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblProtection)
        Me.Controls.Add(Me.btnProtection)
        Me.Controls.Add(Me.lblChangeType)
        Me.Controls.Add(Me.btnChangeType)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.cboChannel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.gridFiltered)
        Me.Controls.Add(Me.cboFilterType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblResetCode)
        Me.Controls.Add(Me.btnResetCode)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkEnable)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmManageFiltering"
        Me.ShowInTaskbar = False
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFiltered, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblResetCode As System.Windows.Forms.Label
    Friend WithEvents btnResetCode As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboFilterType As System.Windows.Forms.ComboBox
    Friend WithEvents gridFiltered As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents cboChannel As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblChangeType As System.Windows.Forms.Label
    Friend WithEvents btnChangeType As System.Windows.Forms.Button
    Friend WithEvents lblProtection As System.Windows.Forms.Label
    Friend WithEvents btnProtection As System.Windows.Forms.Button
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
End Class
