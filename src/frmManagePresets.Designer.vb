<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManagePresets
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
        Me.tmrFadeIn = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFadeOut = New System.Windows.Forms.Timer(Me.components)
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblChannel = New System.Windows.Forms.Label
        Me.lblCategory = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblPosition = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.pct30 = New System.Windows.Forms.PictureBox
        Me.pct29 = New System.Windows.Forms.PictureBox
        Me.pct28 = New System.Windows.Forms.PictureBox
        Me.pct27 = New System.Windows.Forms.PictureBox
        Me.pct26 = New System.Windows.Forms.PictureBox
        Me.pct25 = New System.Windows.Forms.PictureBox
        Me.pct24 = New System.Windows.Forms.PictureBox
        Me.pct23 = New System.Windows.Forms.PictureBox
        Me.pct22 = New System.Windows.Forms.PictureBox
        Me.pct21 = New System.Windows.Forms.PictureBox
        Me.pct20 = New System.Windows.Forms.PictureBox
        Me.pct19 = New System.Windows.Forms.PictureBox
        Me.pct18 = New System.Windows.Forms.PictureBox
        Me.pct17 = New System.Windows.Forms.PictureBox
        Me.pct16 = New System.Windows.Forms.PictureBox
        Me.pct15 = New System.Windows.Forms.PictureBox
        Me.pct14 = New System.Windows.Forms.PictureBox
        Me.pct13 = New System.Windows.Forms.PictureBox
        Me.pct12 = New System.Windows.Forms.PictureBox
        Me.pct11 = New System.Windows.Forms.PictureBox
        Me.pct10 = New System.Windows.Forms.PictureBox
        Me.pct9 = New System.Windows.Forms.PictureBox
        Me.pct8 = New System.Windows.Forms.PictureBox
        Me.pct7 = New System.Windows.Forms.PictureBox
        Me.pct6 = New System.Windows.Forms.PictureBox
        Me.pct5 = New System.Windows.Forms.PictureBox
        Me.pct4 = New System.Windows.Forms.PictureBox
        Me.pct3 = New System.Windows.Forms.PictureBox
        Me.pct2 = New System.Windows.Forms.PictureBox
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.pctHide = New System.Windows.Forms.PictureBox
        Me.btnMove = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnClear = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnLoad = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.pct30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrFadeIn
        '
        '
        'tmrFadeOut
        '
        '
        'lblDescription
        '
        Me.lblDescription.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.White
        Me.lblDescription.Location = New System.Drawing.Point(100, 60)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(245, 15)
        Me.lblDescription.TabIndex = 19
        Me.lblDescription.Text = "-------------------------------------------"
        '
        'lblChannel
        '
        Me.lblChannel.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChannel.ForeColor = System.Drawing.Color.White
        Me.lblChannel.Location = New System.Drawing.Point(100, 42)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(245, 15)
        Me.lblChannel.TabIndex = 18
        Me.lblChannel.Text = "-------------------------------------------"
        '
        'lblCategory
        '
        Me.lblCategory.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.White
        Me.lblCategory.Location = New System.Drawing.Point(100, 24)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(245, 15)
        Me.lblCategory.TabIndex = 17
        Me.lblCategory.Text = "-------------------------------------------"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(4, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 15)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Description:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Channel:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(4, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 15)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Genre:"
        '
        'lblPosition
        '
        Me.lblPosition.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosition.ForeColor = System.Drawing.Color.White
        Me.lblPosition.Location = New System.Drawing.Point(100, 6)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(245, 15)
        Me.lblPosition.TabIndex = 21
        Me.lblPosition.Text = "-------------------------------------------"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 15)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Preset:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(4, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 35)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "- A"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Lucida Sans Unicode", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(4, 190)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(432, 35)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "- B"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(4, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(432, 35)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "- C"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pct30
        '
        Me.pct30.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct30.Location = New System.Drawing.Point(361, 231)
        Me.pct30.Name = "pct30"
        Me.pct30.Size = New System.Drawing.Size(26, 24)
        Me.pct30.TabIndex = 53
        Me.pct30.TabStop = False
        '
        'pct29
        '
        Me.pct29.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct29.Location = New System.Drawing.Point(322, 231)
        Me.pct29.Name = "pct29"
        Me.pct29.Size = New System.Drawing.Size(26, 24)
        Me.pct29.TabIndex = 52
        Me.pct29.TabStop = False
        '
        'pct28
        '
        Me.pct28.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct28.Location = New System.Drawing.Point(283, 231)
        Me.pct28.Name = "pct28"
        Me.pct28.Size = New System.Drawing.Size(26, 24)
        Me.pct28.TabIndex = 51
        Me.pct28.TabStop = False
        '
        'pct27
        '
        Me.pct27.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct27.Location = New System.Drawing.Point(244, 231)
        Me.pct27.Name = "pct27"
        Me.pct27.Size = New System.Drawing.Size(26, 24)
        Me.pct27.TabIndex = 50
        Me.pct27.TabStop = False
        '
        'pct26
        '
        Me.pct26.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct26.Location = New System.Drawing.Point(205, 231)
        Me.pct26.Name = "pct26"
        Me.pct26.Size = New System.Drawing.Size(26, 24)
        Me.pct26.TabIndex = 49
        Me.pct26.TabStop = False
        '
        'pct25
        '
        Me.pct25.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct25.Location = New System.Drawing.Point(166, 231)
        Me.pct25.Name = "pct25"
        Me.pct25.Size = New System.Drawing.Size(26, 24)
        Me.pct25.TabIndex = 48
        Me.pct25.TabStop = False
        '
        'pct24
        '
        Me.pct24.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct24.Location = New System.Drawing.Point(127, 231)
        Me.pct24.Name = "pct24"
        Me.pct24.Size = New System.Drawing.Size(26, 24)
        Me.pct24.TabIndex = 47
        Me.pct24.TabStop = False
        '
        'pct23
        '
        Me.pct23.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct23.Location = New System.Drawing.Point(88, 231)
        Me.pct23.Name = "pct23"
        Me.pct23.Size = New System.Drawing.Size(26, 24)
        Me.pct23.TabIndex = 46
        Me.pct23.TabStop = False
        '
        'pct22
        '
        Me.pct22.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct22.Location = New System.Drawing.Point(49, 231)
        Me.pct22.Name = "pct22"
        Me.pct22.Size = New System.Drawing.Size(26, 24)
        Me.pct22.TabIndex = 45
        Me.pct22.TabStop = False
        '
        'pct21
        '
        Me.pct21.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct21.BackgroundImage = My.Resources.Resources.Preset_Selected
        Me.pct21.Location = New System.Drawing.Point(11, 231)
        Me.pct21.Name = "pct21"
        Me.pct21.Size = New System.Drawing.Size(26, 24)
        Me.pct21.TabIndex = 44
        Me.pct21.TabStop = False
        '
        'pct20
        '
        Me.pct20.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct20.Location = New System.Drawing.Point(361, 195)
        Me.pct20.Name = "pct20"
        Me.pct20.Size = New System.Drawing.Size(26, 24)
        Me.pct20.TabIndex = 42
        Me.pct20.TabStop = False
        '
        'pct19
        '
        Me.pct19.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct19.Location = New System.Drawing.Point(322, 195)
        Me.pct19.Name = "pct19"
        Me.pct19.Size = New System.Drawing.Size(26, 24)
        Me.pct19.TabIndex = 41
        Me.pct19.TabStop = False
        '
        'pct18
        '
        Me.pct18.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct18.Location = New System.Drawing.Point(283, 195)
        Me.pct18.Name = "pct18"
        Me.pct18.Size = New System.Drawing.Size(26, 24)
        Me.pct18.TabIndex = 40
        Me.pct18.TabStop = False
        '
        'pct17
        '
        Me.pct17.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct17.Location = New System.Drawing.Point(244, 195)
        Me.pct17.Name = "pct17"
        Me.pct17.Size = New System.Drawing.Size(26, 24)
        Me.pct17.TabIndex = 39
        Me.pct17.TabStop = False
        '
        'pct16
        '
        Me.pct16.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct16.Location = New System.Drawing.Point(205, 195)
        Me.pct16.Name = "pct16"
        Me.pct16.Size = New System.Drawing.Size(26, 24)
        Me.pct16.TabIndex = 38
        Me.pct16.TabStop = False
        '
        'pct15
        '
        Me.pct15.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct15.Location = New System.Drawing.Point(166, 195)
        Me.pct15.Name = "pct15"
        Me.pct15.Size = New System.Drawing.Size(26, 24)
        Me.pct15.TabIndex = 37
        Me.pct15.TabStop = False
        '
        'pct14
        '
        Me.pct14.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct14.Location = New System.Drawing.Point(127, 195)
        Me.pct14.Name = "pct14"
        Me.pct14.Size = New System.Drawing.Size(26, 24)
        Me.pct14.TabIndex = 36
        Me.pct14.TabStop = False
        '
        'pct13
        '
        Me.pct13.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct13.Location = New System.Drawing.Point(88, 195)
        Me.pct13.Name = "pct13"
        Me.pct13.Size = New System.Drawing.Size(26, 24)
        Me.pct13.TabIndex = 35
        Me.pct13.TabStop = False
        '
        'pct12
        '
        Me.pct12.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct12.Location = New System.Drawing.Point(49, 195)
        Me.pct12.Name = "pct12"
        Me.pct12.Size = New System.Drawing.Size(26, 24)
        Me.pct12.TabIndex = 34
        Me.pct12.TabStop = False
        '
        'pct11
        '
        Me.pct11.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct11.BackgroundImage = My.Resources.Resources.Preset_Active
        Me.pct11.Location = New System.Drawing.Point(11, 195)
        Me.pct11.Name = "pct11"
        Me.pct11.Size = New System.Drawing.Size(26, 24)
        Me.pct11.TabIndex = 33
        Me.pct11.TabStop = False
        '
        'pct10
        '
        Me.pct10.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct10.Location = New System.Drawing.Point(361, 159)
        Me.pct10.Name = "pct10"
        Me.pct10.Size = New System.Drawing.Size(26, 24)
        Me.pct10.TabIndex = 31
        Me.pct10.TabStop = False
        '
        'pct9
        '
        Me.pct9.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct9.Location = New System.Drawing.Point(322, 159)
        Me.pct9.Name = "pct9"
        Me.pct9.Size = New System.Drawing.Size(26, 24)
        Me.pct9.TabIndex = 30
        Me.pct9.TabStop = False
        '
        'pct8
        '
        Me.pct8.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct8.Location = New System.Drawing.Point(283, 159)
        Me.pct8.Name = "pct8"
        Me.pct8.Size = New System.Drawing.Size(26, 24)
        Me.pct8.TabIndex = 29
        Me.pct8.TabStop = False
        '
        'pct7
        '
        Me.pct7.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct7.Location = New System.Drawing.Point(244, 159)
        Me.pct7.Name = "pct7"
        Me.pct7.Size = New System.Drawing.Size(26, 24)
        Me.pct7.TabIndex = 28
        Me.pct7.TabStop = False
        '
        'pct6
        '
        Me.pct6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct6.Location = New System.Drawing.Point(205, 159)
        Me.pct6.Name = "pct6"
        Me.pct6.Size = New System.Drawing.Size(26, 24)
        Me.pct6.TabIndex = 27
        Me.pct6.TabStop = False
        '
        'pct5
        '
        Me.pct5.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct5.Location = New System.Drawing.Point(166, 159)
        Me.pct5.Name = "pct5"
        Me.pct5.Size = New System.Drawing.Size(26, 24)
        Me.pct5.TabIndex = 26
        Me.pct5.TabStop = False
        '
        'pct4
        '
        Me.pct4.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct4.Location = New System.Drawing.Point(127, 159)
        Me.pct4.Name = "pct4"
        Me.pct4.Size = New System.Drawing.Size(26, 24)
        Me.pct4.TabIndex = 25
        Me.pct4.TabStop = False
        '
        'pct3
        '
        Me.pct3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct3.Location = New System.Drawing.Point(88, 159)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(26, 24)
        Me.pct3.TabIndex = 24
        Me.pct3.TabStop = False
        '
        'pct2
        '
        Me.pct2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct2.Location = New System.Drawing.Point(49, 159)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(26, 24)
        Me.pct2.TabIndex = 23
        Me.pct2.TabStop = False
        '
        'pct1
        '
        Me.pct1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.pct1.BackgroundImage = My.Resources.Resources.Preset_Inactive
        Me.pct1.Location = New System.Drawing.Point(11, 159)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(26, 24)
        Me.pct1.TabIndex = 22
        Me.pct1.TabStop = False
        '
        'pctHide
        '
        Me.pctHide.BackgroundImage = My.Resources.Resources.Hide_Form
        Me.pctHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pctHide.InitialImage = Nothing
        Me.pctHide.Location = New System.Drawing.Point(414, 267)
        Me.pctHide.Name = "pctHide"
        Me.pctHide.Size = New System.Drawing.Size(24, 21)
        Me.pctHide.TabIndex = 13
        Me.pctHide.TabStop = False
        '
        'btnMove
        '
        Me.btnMove.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMove.ForeColor = System.Drawing.Color.Black
        Me.btnMove.Location = New System.Drawing.Point(8, 105)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(20, 17)
        Me.btnMove.TabIndex = 64
        Me.btnMove.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(29, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 18)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Reposition Current Preset"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(199, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Delete Current Preset"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Location = New System.Drawing.Point(178, 105)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(20, 17)
        Me.btnDelete.TabIndex = 65
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(348, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 18)
        Me.Label10.TabIndex = 60
        Me.Label10.Text = "Clear All Presets"
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(327, 105)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(20, 17)
        Me.btnClear.TabIndex = 66
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(435, 20)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "__________________________________________________________________________________________"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Mael", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(4, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(435, 20)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "__________________________________________________________________________________________"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(370, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 18)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Load Preset"
        '
        'btnLoad
        '
        Me.btnLoad.Font = New System.Drawing.Font("Garamond", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoad.ForeColor = System.Drawing.Color.Black
        Me.btnLoad.Location = New System.Drawing.Point(350, 29)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(20, 17)
        Me.btnLoad.TabIndex = 63
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Lucida Sans Unicode", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 273)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(396, 16)
        Me.Label14.TabIndex = 65
        Me.Label14.Text = "Presets - A (1-10) ; B (11-20) ; C (21-30)"
        '
        'frmManagePresets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(443, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.pct30)
        Me.Controls.Add(Me.pct29)
        Me.Controls.Add(Me.pct28)
        Me.Controls.Add(Me.pct27)
        Me.Controls.Add(Me.pct26)
        Me.Controls.Add(Me.pct25)
        Me.Controls.Add(Me.pct24)
        Me.Controls.Add(Me.pct23)
        Me.Controls.Add(Me.pct22)
        Me.Controls.Add(Me.pct21)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.pct20)
        Me.Controls.Add(Me.pct19)
        Me.Controls.Add(Me.pct18)
        Me.Controls.Add(Me.pct17)
        Me.Controls.Add(Me.pct16)
        Me.Controls.Add(Me.pct15)
        Me.Controls.Add(Me.pct14)
        Me.Controls.Add(Me.pct13)
        Me.Controls.Add(Me.pct12)
        Me.Controls.Add(Me.pct11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pct10)
        Me.Controls.Add(Me.pct9)
        Me.Controls.Add(Me.pct8)
        Me.Controls.Add(Me.pct7)
        Me.Controls.Add(Me.pct6)
        Me.Controls.Add(Me.pct5)
        Me.Controls.Add(Me.pct4)
        Me.Controls.Add(Me.pct3)
        Me.Controls.Add(Me.pct2)
        Me.Controls.Add(Me.pct1)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pctHide)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmManagePresets"
        Me.ShowInTaskbar = False
        Me.Text = "frmManagePresets"
        CType(Me.pct30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pct1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pctHide As System.Windows.Forms.PictureBox
    Friend WithEvents tmrFadeIn As System.Windows.Forms.Timer
    Friend WithEvents tmrFadeOut As System.Windows.Forms.Timer
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pct1 As System.Windows.Forms.PictureBox
    Friend WithEvents pct2 As System.Windows.Forms.PictureBox
    Friend WithEvents pct3 As System.Windows.Forms.PictureBox
    Friend WithEvents pct4 As System.Windows.Forms.PictureBox
    Friend WithEvents pct5 As System.Windows.Forms.PictureBox
    Friend WithEvents pct6 As System.Windows.Forms.PictureBox
    Friend WithEvents pct7 As System.Windows.Forms.PictureBox
    Friend WithEvents pct8 As System.Windows.Forms.PictureBox
    Friend WithEvents pct9 As System.Windows.Forms.PictureBox
    Friend WithEvents pct10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pct20 As System.Windows.Forms.PictureBox
    Friend WithEvents pct19 As System.Windows.Forms.PictureBox
    Friend WithEvents pct18 As System.Windows.Forms.PictureBox
    Friend WithEvents pct17 As System.Windows.Forms.PictureBox
    Friend WithEvents pct16 As System.Windows.Forms.PictureBox
    Friend WithEvents pct15 As System.Windows.Forms.PictureBox
    Friend WithEvents pct14 As System.Windows.Forms.PictureBox
    Friend WithEvents pct13 As System.Windows.Forms.PictureBox
    Friend WithEvents pct12 As System.Windows.Forms.PictureBox
    Friend WithEvents pct11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pct30 As System.Windows.Forms.PictureBox
    Friend WithEvents pct29 As System.Windows.Forms.PictureBox
    Friend WithEvents pct28 As System.Windows.Forms.PictureBox
    Friend WithEvents pct27 As System.Windows.Forms.PictureBox
    Friend WithEvents pct26 As System.Windows.Forms.PictureBox
    Friend WithEvents pct25 As System.Windows.Forms.PictureBox
    Friend WithEvents pct24 As System.Windows.Forms.PictureBox
    Friend WithEvents pct23 As System.Windows.Forms.PictureBox
    Friend WithEvents pct22 As System.Windows.Forms.PictureBox
    Friend WithEvents pct21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnMove As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
