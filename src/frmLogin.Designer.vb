<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.gbLogin = New System.Windows.Forms.Panel
        Me.btnClear = New System.Windows.Forms.Button
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnExitAcct = New System.Windows.Forms.Button
        Me.btnLoginAcct = New System.Windows.Forms.Button
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gbDefault = New System.Windows.Forms.Panel
        Me.lblDefault = New System.Windows.Forms.Label
        Me.rbLogin = New System.Windows.Forms.RadioButton
        Me.rbAuto = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnExitAuto = New System.Windows.Forms.Button
        Me.btnLoginAuto = New System.Windows.Forms.Button
        Me.pctInProgress = New System.Windows.Forms.PictureBox
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.gbLogin.SuspendLayout()
        Me.gbDefault.SuspendLayout()
        CType(Me.pctInProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbLogin
        '
        Me.gbLogin.Controls.Add(Me.btnClear)
        Me.gbLogin.Controls.Add(Me.chkDefault)
        Me.gbLogin.Controls.Add(Me.Label3)
        Me.gbLogin.Controls.Add(Me.btnExitAcct)
        Me.gbLogin.Controls.Add(Me.btnLoginAcct)
        Me.gbLogin.Controls.Add(Me.txtPassword)
        Me.gbLogin.Controls.Add(Me.txtUserID)
        Me.gbLogin.Controls.Add(Me.Label1)
        Me.gbLogin.Controls.Add(Me.Label2)
        Me.gbLogin.Location = New System.Drawing.Point(134, 2)
        Me.gbLogin.Name = "gbLogin"
        Me.gbLogin.Size = New System.Drawing.Size(300, 164)
        Me.gbLogin.TabIndex = 6
        '
        'btnClear
        '
        Me.btnClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClear.Location = New System.Drawing.Point(122, 136)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(71, 23)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "Clear"
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.Location = New System.Drawing.Point(86, 105)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(122, 17)
        Me.chkDefault.TabIndex = 3
        Me.chkDefault.Text = "Set as Default Login"
        Me.chkDefault.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(16, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, 32)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Thanks for using XModule - SmartBar Edition!  Please login below!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExitAcct
        '
        Me.btnExitAcct.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExitAcct.Location = New System.Drawing.Point(204, 136)
        Me.btnExitAcct.Name = "btnExitAcct"
        Me.btnExitAcct.Size = New System.Drawing.Size(71, 23)
        Me.btnExitAcct.TabIndex = 6
        Me.btnExitAcct.Text = "Exit"
        '
        'btnLoginAcct
        '
        Me.btnLoginAcct.Location = New System.Drawing.Point(37, 136)
        Me.btnLoginAcct.Name = "btnLoginAcct"
        Me.btnLoginAcct.Size = New System.Drawing.Size(72, 23)
        Me.btnLoginAcct.TabIndex = 4
        Me.btnLoginAcct.Text = "Login"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(81, 73)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtPassword.TabIndex = 2
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(81, 47)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(200, 20)
        Me.txtUserID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Password:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "User ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbDefault
        '
        Me.gbDefault.Controls.Add(Me.lblDefault)
        Me.gbDefault.Controls.Add(Me.rbLogin)
        Me.gbDefault.Controls.Add(Me.rbAuto)
        Me.gbDefault.Controls.Add(Me.Label4)
        Me.gbDefault.Controls.Add(Me.btnExitAuto)
        Me.gbDefault.Controls.Add(Me.btnLoginAuto)
        Me.gbDefault.Location = New System.Drawing.Point(448, 2)
        Me.gbDefault.Name = "gbDefault"
        Me.gbDefault.Size = New System.Drawing.Size(300, 164)
        Me.gbDefault.TabIndex = 7
        '
        'lblDefault
        '
        Me.lblDefault.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefault.Location = New System.Drawing.Point(28, 70)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.Size = New System.Drawing.Size(246, 16)
        Me.lblDefault.TabIndex = 15
        Me.lblDefault.Text = "User ID:"
        Me.lblDefault.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rbLogin
        '
        Me.rbLogin.AutoSize = True
        Me.rbLogin.Location = New System.Drawing.Point(72, 96)
        Me.rbLogin.Name = "rbLogin"
        Me.rbLogin.Size = New System.Drawing.Size(152, 17)
        Me.rbLogin.TabIndex = 8
        Me.rbLogin.TabStop = True
        Me.rbLogin.Text = "Login for Different Account"
        Me.rbLogin.UseVisualStyleBackColor = True
        '
        'rbAuto
        '
        Me.rbAuto.AutoSize = True
        Me.rbAuto.Location = New System.Drawing.Point(72, 50)
        Me.rbAuto.Name = "rbAuto"
        Me.rbAuto.Size = New System.Drawing.Size(134, 17)
        Me.rbAuto.TabIndex = 7
        Me.rbAuto.TabStop = True
        Me.rbAuto.Text = "Automatic Login Using:"
        Me.rbAuto.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(24, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(254, 32)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Thanks for using XModule - SmartBar Edition! Select login option below!"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExitAuto
        '
        Me.btnExitAuto.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExitAuto.Location = New System.Drawing.Point(153, 136)
        Me.btnExitAuto.Name = "btnExitAuto"
        Me.btnExitAuto.Size = New System.Drawing.Size(94, 23)
        Me.btnExitAuto.TabIndex = 10
        Me.btnExitAuto.Text = "Exit"
        '
        'btnLoginAuto
        '
        Me.btnLoginAuto.Location = New System.Drawing.Point(50, 136)
        Me.btnLoginAuto.Name = "btnLoginAuto"
        Me.btnLoginAuto.Size = New System.Drawing.Size(94, 23)
        Me.btnLoginAuto.TabIndex = 9
        Me.btnLoginAuto.Text = "Login"
        '
        'pctInProgress
        '
        Me.pctInProgress.BackgroundImage = My.Resources.Resources.Initializing
        Me.pctInProgress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctInProgress.InitialImage = My.Resources.Resources.Login_Status
        Me.pctInProgress.Location = New System.Drawing.Point(138, 52)
        Me.pctInProgress.Name = "pctInProgress"
        Me.pctInProgress.Size = New System.Drawing.Size(290, 34)
        Me.pctInProgress.TabIndex = 10
        Me.pctInProgress.TabStop = False
        Me.pctInProgress.Visible = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = My.Resources.Resources.Logo
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(130, 170)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 169)
        Me.ControlBox = False
        Me.Controls.Add(Me.pctInProgress)
        Me.Controls.Add(Me.gbDefault)
        Me.Controls.Add(Me.gbLogin)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                                      XModule: SmartBar - Login Window"
        Me.gbLogin.ResumeLayout(False)
        Me.gbLogin.PerformLayout()
        Me.gbDefault.ResumeLayout(False)
        Me.gbDefault.PerformLayout()
        CType(Me.pctInProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbLogin As System.Windows.Forms.Panel
    Friend WithEvents btnExitAcct As System.Windows.Forms.Button
    Friend WithEvents btnLoginAcct As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents gbDefault As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExitAuto As System.Windows.Forms.Button
    Friend WithEvents btnLoginAuto As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents rbAuto As System.Windows.Forms.RadioButton
    Friend WithEvents lblDefault As System.Windows.Forms.Label
    Friend WithEvents rbLogin As System.Windows.Forms.RadioButton
    Friend WithEvents pctInProgress As System.Windows.Forms.PictureBox

End Class
