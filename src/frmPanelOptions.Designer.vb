<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPanelOptions
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelOptions))
    Me.chkDisplayWindow = New System.Windows.Forms.CheckBox()
    Me.cmdOK = New System.Windows.Forms.Button()
    Me.cmdCancel = New System.Windows.Forms.Button()
    Me.fraDoorSwing = New System.Windows.Forms.GroupBox()
    Me.optLeftSwing = New System.Windows.Forms.RadioButton()
    Me.optRightSwing = New System.Windows.Forms.RadioButton()
    Me._imgDoor_3 = New System.Windows.Forms.PictureBox()
    Me._imgDoor_2 = New System.Windows.Forms.PictureBox()
    Me._imgDoor_0 = New System.Windows.Forms.PictureBox()
    Me._imgDoor_1 = New System.Windows.Forms.PictureBox()
    Me.fraDoorHardware = New System.Windows.Forms.GroupBox()
    Me.optKnob = New System.Windows.Forms.RadioButton()
    Me.optLever = New System.Windows.Forms.RadioButton()
    Me._imgHandle_0 = New System.Windows.Forms.PictureBox()
    Me._imgHandle_1 = New System.Windows.Forms.PictureBox()
    Me.pnlHingedDoor = New System.Windows.Forms.Panel()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.optLowEmittingFabTile = New System.Windows.Forms.RadioButton()
    Me.optStandardFabTile = New System.Windows.Forms.RadioButton()
    Me.pnlSlidingDoor = New System.Windows.Forms.Panel()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.PictureBox2 = New System.Windows.Forms.PictureBox()
    Me.optSlidingRight = New System.Windows.Forms.RadioButton()
    Me.optSlidingLeft = New System.Windows.Forms.RadioButton()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.opt48W = New System.Windows.Forms.RadioButton()
    Me.opt42W = New System.Windows.Forms.RadioButton()
    Me.opt36W = New System.Windows.Forms.RadioButton()
    Me.opt30W = New System.Windows.Forms.RadioButton()
    Me.grpTopTrims = New System.Windows.Forms.GroupBox()
    Me.optNoneTopCap = New System.Windows.Forms.RadioButton()
    Me.optPaintedTopCap = New System.Windows.Forms.RadioButton()
    Me.fraDoorSwing.SuspendLayout()
    CType(Me._imgDoor_3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imgDoor_2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imgDoor_0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imgDoor_1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.fraDoorHardware.SuspendLayout()
    CType(Me._imgHandle_0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me._imgHandle_1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlHingedDoor.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.pnlSlidingDoor.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    Me.grpTopTrims.SuspendLayout()
    Me.SuspendLayout()
    '
    'chkDisplayWindow
    '
    Me.chkDisplayWindow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.chkDisplayWindow.BackColor = System.Drawing.SystemColors.Control
    Me.chkDisplayWindow.Checked = True
    Me.chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkDisplayWindow.Cursor = System.Windows.Forms.Cursors.Default
    Me.chkDisplayWindow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkDisplayWindow.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkDisplayWindow.Location = New System.Drawing.Point(10, 288)
    Me.chkDisplayWindow.Name = "chkDisplayWindow"
    Me.chkDisplayWindow.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.chkDisplayWindow.Size = New System.Drawing.Size(161, 25)
    Me.chkDisplayWindow.TabIndex = 37
    Me.chkDisplayWindow.Text = "Always show this window"
    Me.chkDisplayWindow.UseVisualStyleBackColor = False
    '
    'cmdOK
    '
    Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
    Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdOK.Location = New System.Drawing.Point(200, 285)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdOK.Size = New System.Drawing.Size(78, 29)
    Me.cmdOK.TabIndex = 35
    Me.cmdOK.Text = "&OK"
    Me.cmdOK.UseVisualStyleBackColor = False
    '
    'cmdCancel
    '
    Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
    Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
    Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdCancel.Location = New System.Drawing.Point(284, 285)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.cmdCancel.Size = New System.Drawing.Size(78, 29)
    Me.cmdCancel.TabIndex = 36
    Me.cmdCancel.Text = "&Cancel"
    Me.cmdCancel.UseVisualStyleBackColor = False
    '
    'fraDoorSwing
    '
    Me.fraDoorSwing.BackColor = System.Drawing.SystemColors.Control
    Me.fraDoorSwing.Controls.Add(Me.optLeftSwing)
    Me.fraDoorSwing.Controls.Add(Me.optRightSwing)
    Me.fraDoorSwing.Controls.Add(Me._imgDoor_3)
    Me.fraDoorSwing.Controls.Add(Me._imgDoor_2)
    Me.fraDoorSwing.Controls.Add(Me._imgDoor_0)
    Me.fraDoorSwing.Controls.Add(Me._imgDoor_1)
    Me.fraDoorSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fraDoorSwing.ForeColor = System.Drawing.SystemColors.ControlText
    Me.fraDoorSwing.Location = New System.Drawing.Point(1, 1)
    Me.fraDoorSwing.Name = "fraDoorSwing"
    Me.fraDoorSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.fraDoorSwing.Size = New System.Drawing.Size(175, 170)
    Me.fraDoorSwing.TabIndex = 41
    Me.fraDoorSwing.TabStop = False
    Me.fraDoorSwing.Text = " Door Swing "
    '
    'optLeftSwing
    '
    Me.optLeftSwing.AutoSize = True
    Me.optLeftSwing.BackColor = System.Drawing.SystemColors.Control
    Me.optLeftSwing.Cursor = System.Windows.Forms.Cursors.Default
    Me.optLeftSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLeftSwing.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLeftSwing.Location = New System.Drawing.Point(87, 120)
    Me.optLeftSwing.Name = "optLeftSwing"
    Me.optLeftSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optLeftSwing.Size = New System.Drawing.Size(81, 18)
    Me.optLeftSwing.TabIndex = 26
    Me.optLeftSwing.TabStop = True
    Me.optLeftSwing.Text = " &Left Swing"
    Me.optLeftSwing.UseVisualStyleBackColor = False
    '
    'optRightSwing
    '
    Me.optRightSwing.AutoSize = True
    Me.optRightSwing.BackColor = System.Drawing.SystemColors.Control
    Me.optRightSwing.Checked = True
    Me.optRightSwing.Cursor = System.Windows.Forms.Cursors.Default
    Me.optRightSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optRightSwing.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optRightSwing.Location = New System.Drawing.Point(87, 46)
    Me.optRightSwing.Name = "optRightSwing"
    Me.optRightSwing.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optRightSwing.Size = New System.Drawing.Size(86, 18)
    Me.optRightSwing.TabIndex = 25
    Me.optRightSwing.TabStop = True
    Me.optRightSwing.Text = " &Right Swing"
    Me.optRightSwing.UseVisualStyleBackColor = False
    '
    '_imgDoor_3
    '
    Me._imgDoor_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgDoor_3.Image = CType(resources.GetObject("_imgDoor_3.Image"), System.Drawing.Image)
    Me._imgDoor_3.Location = New System.Drawing.Point(9, 95)
    Me._imgDoor_3.Name = "_imgDoor_3"
    Me._imgDoor_3.Size = New System.Drawing.Size(35, 69)
    Me._imgDoor_3.TabIndex = 27
    Me._imgDoor_3.TabStop = False
    '
    '_imgDoor_2
    '
    Me._imgDoor_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgDoor_2.Image = CType(resources.GetObject("_imgDoor_2.Image"), System.Drawing.Image)
    Me._imgDoor_2.Location = New System.Drawing.Point(46, 95)
    Me._imgDoor_2.Name = "_imgDoor_2"
    Me._imgDoor_2.Size = New System.Drawing.Size(35, 69)
    Me._imgDoor_2.TabIndex = 28
    Me._imgDoor_2.TabStop = False
    '
    '_imgDoor_0
    '
    Me._imgDoor_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgDoor_0.Image = CType(resources.GetObject("_imgDoor_0.Image"), System.Drawing.Image)
    Me._imgDoor_0.Location = New System.Drawing.Point(9, 21)
    Me._imgDoor_0.Name = "_imgDoor_0"
    Me._imgDoor_0.Size = New System.Drawing.Size(35, 69)
    Me._imgDoor_0.TabIndex = 29
    Me._imgDoor_0.TabStop = False
    '
    '_imgDoor_1
    '
    Me._imgDoor_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgDoor_1.Image = CType(resources.GetObject("_imgDoor_1.Image"), System.Drawing.Image)
    Me._imgDoor_1.Location = New System.Drawing.Point(46, 21)
    Me._imgDoor_1.Name = "_imgDoor_1"
    Me._imgDoor_1.Size = New System.Drawing.Size(35, 69)
    Me._imgDoor_1.TabIndex = 30
    Me._imgDoor_1.TabStop = False
    '
    'fraDoorHardware
    '
    Me.fraDoorHardware.BackColor = System.Drawing.SystemColors.Control
    Me.fraDoorHardware.Controls.Add(Me.optKnob)
    Me.fraDoorHardware.Controls.Add(Me.optLever)
    Me.fraDoorHardware.Controls.Add(Me._imgHandle_0)
    Me.fraDoorHardware.Controls.Add(Me._imgHandle_1)
    Me.fraDoorHardware.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.fraDoorHardware.ForeColor = System.Drawing.SystemColors.ControlText
    Me.fraDoorHardware.Location = New System.Drawing.Point(180, 1)
    Me.fraDoorHardware.Name = "fraDoorHardware"
    Me.fraDoorHardware.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.fraDoorHardware.Size = New System.Drawing.Size(175, 170)
    Me.fraDoorHardware.TabIndex = 40
    Me.fraDoorHardware.TabStop = False
    Me.fraDoorHardware.Text = " Hardware "
    '
    'optKnob
    '
    Me.optKnob.BackColor = System.Drawing.SystemColors.Control
    Me.optKnob.Checked = True
    Me.optKnob.Cursor = System.Windows.Forms.Cursors.Default
    Me.optKnob.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optKnob.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optKnob.Location = New System.Drawing.Point(96, 42)
    Me.optKnob.Name = "optKnob"
    Me.optKnob.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optKnob.Size = New System.Drawing.Size(76, 15)
    Me.optKnob.TabIndex = 17
    Me.optKnob.TabStop = True
    Me.optKnob.Text = " &Knob"
    Me.optKnob.UseVisualStyleBackColor = False
    '
    'optLever
    '
    Me.optLever.BackColor = System.Drawing.SystemColors.Control
    Me.optLever.Cursor = System.Windows.Forms.Cursors.Default
    Me.optLever.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLever.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLever.Location = New System.Drawing.Point(96, 120)
    Me.optLever.Name = "optLever"
    Me.optLever.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optLever.Size = New System.Drawing.Size(92, 15)
    Me.optLever.TabIndex = 16
    Me.optLever.TabStop = True
    Me.optLever.Text = " Le&ver"
    Me.optLever.UseVisualStyleBackColor = False
    '
    '_imgHandle_0
    '
    Me._imgHandle_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgHandle_0.Image = CType(resources.GetObject("_imgHandle_0.Image"), System.Drawing.Image)
    Me._imgHandle_0.Location = New System.Drawing.Point(9, 21)
    Me._imgHandle_0.Name = "_imgHandle_0"
    Me._imgHandle_0.Size = New System.Drawing.Size(72, 57)
    Me._imgHandle_0.TabIndex = 18
    Me._imgHandle_0.TabStop = False
    '
    '_imgHandle_1
    '
    Me._imgHandle_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._imgHandle_1.Image = CType(resources.GetObject("_imgHandle_1.Image"), System.Drawing.Image)
    Me._imgHandle_1.Location = New System.Drawing.Point(9, 95)
    Me._imgHandle_1.Name = "_imgHandle_1"
    Me._imgHandle_1.Size = New System.Drawing.Size(72, 56)
    Me._imgHandle_1.TabIndex = 19
    Me._imgHandle_1.TabStop = False
    '
    'pnlHingedDoor
    '
    Me.pnlHingedDoor.Controls.Add(Me.GroupBox3)
    Me.pnlHingedDoor.Controls.Add(Me.fraDoorSwing)
    Me.pnlHingedDoor.Controls.Add(Me.fraDoorHardware)
    Me.pnlHingedDoor.Location = New System.Drawing.Point(3, 58)
    Me.pnlHingedDoor.Name = "pnlHingedDoor"
    Me.pnlHingedDoor.Size = New System.Drawing.Size(357, 218)
    Me.pnlHingedDoor.TabIndex = 42
    '
    'GroupBox3
    '
    Me.GroupBox3.Controls.Add(Me.optLowEmittingFabTile)
    Me.GroupBox3.Controls.Add(Me.optStandardFabTile)
    Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox3.ForeColor = System.Drawing.Color.Black
    Me.GroupBox3.Location = New System.Drawing.Point(1, 170)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(353, 46)
    Me.GroupBox3.TabIndex = 46
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Tackable Fabric Tile"
    '
    'optLowEmittingFabTile
    '
    Me.optLowEmittingFabTile.BackColor = System.Drawing.SystemColors.Control
    Me.optLowEmittingFabTile.Cursor = System.Windows.Forms.Cursors.Default
    Me.optLowEmittingFabTile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLowEmittingFabTile.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLowEmittingFabTile.Location = New System.Drawing.Point(150, 19)
    Me.optLowEmittingFabTile.Name = "optLowEmittingFabTile"
    Me.optLowEmittingFabTile.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optLowEmittingFabTile.Size = New System.Drawing.Size(99, 21)
    Me.optLowEmittingFabTile.TabIndex = 27
    Me.optLowEmittingFabTile.Text = "Low-emitting"
    Me.optLowEmittingFabTile.UseVisualStyleBackColor = False
    '
    'optStandardFabTile
    '
    Me.optStandardFabTile.BackColor = System.Drawing.SystemColors.Control
    Me.optStandardFabTile.Checked = True
    Me.optStandardFabTile.Cursor = System.Windows.Forms.Cursors.Default
    Me.optStandardFabTile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optStandardFabTile.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optStandardFabTile.Location = New System.Drawing.Point(13, 19)
    Me.optStandardFabTile.Name = "optStandardFabTile"
    Me.optStandardFabTile.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optStandardFabTile.Size = New System.Drawing.Size(131, 17)
    Me.optStandardFabTile.TabIndex = 26
    Me.optStandardFabTile.TabStop = True
    Me.optStandardFabTile.Text = "Standard"
    Me.optStandardFabTile.UseVisualStyleBackColor = False
    '
    'pnlSlidingDoor
    '
    Me.pnlSlidingDoor.Controls.Add(Me.GroupBox2)
    Me.pnlSlidingDoor.Controls.Add(Me.GroupBox1)
    Me.pnlSlidingDoor.Location = New System.Drawing.Point(3, 8)
    Me.pnlSlidingDoor.Name = "pnlSlidingDoor"
    Me.pnlSlidingDoor.Size = New System.Drawing.Size(357, 172)
    Me.pnlSlidingDoor.TabIndex = 43
    '
    'GroupBox2
    '
    Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
    Me.GroupBox2.Controls.Add(Me.PictureBox1)
    Me.GroupBox2.Controls.Add(Me.PictureBox2)
    Me.GroupBox2.Controls.Add(Me.optSlidingRight)
    Me.GroupBox2.Controls.Add(Me.optSlidingLeft)
    Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.GroupBox2.Location = New System.Drawing.Point(180, 1)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.GroupBox2.Size = New System.Drawing.Size(175, 170)
    Me.GroupBox2.TabIndex = 40
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Door Sliding"
    '
    'PictureBox1
    '
    Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(20, 93)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(35, 69)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 30
    Me.PictureBox1.TabStop = False
    '
    'PictureBox2
    '
    Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
    Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
    Me.PictureBox2.Location = New System.Drawing.Point(20, 19)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(35, 69)
    Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox2.TabIndex = 31
    Me.PictureBox2.TabStop = False
    '
    'optSlidingRight
    '
    Me.optSlidingRight.AutoSize = True
    Me.optSlidingRight.BackColor = System.Drawing.SystemColors.Control
    Me.optSlidingRight.Checked = True
    Me.optSlidingRight.Cursor = System.Windows.Forms.Cursors.Default
    Me.optSlidingRight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optSlidingRight.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optSlidingRight.Location = New System.Drawing.Point(74, 39)
    Me.optSlidingRight.Name = "optSlidingRight"
    Me.optSlidingRight.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optSlidingRight.Size = New System.Drawing.Size(83, 18)
    Me.optSlidingRight.TabIndex = 17
    Me.optSlidingRight.TabStop = True
    Me.optSlidingRight.Text = "Right Sliding"
    Me.optSlidingRight.UseVisualStyleBackColor = False
    '
    'optSlidingLeft
    '
    Me.optSlidingLeft.AutoSize = True
    Me.optSlidingLeft.BackColor = System.Drawing.SystemColors.Control
    Me.optSlidingLeft.Cursor = System.Windows.Forms.Cursors.Default
    Me.optSlidingLeft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optSlidingLeft.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optSlidingLeft.Location = New System.Drawing.Point(74, 112)
    Me.optSlidingLeft.Name = "optSlidingLeft"
    Me.optSlidingLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optSlidingLeft.Size = New System.Drawing.Size(78, 18)
    Me.optSlidingLeft.TabIndex = 16
    Me.optSlidingLeft.TabStop = True
    Me.optSlidingLeft.Text = "Left Sliding"
    Me.optSlidingLeft.UseVisualStyleBackColor = False
    '
    'GroupBox1
    '
    Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
    Me.GroupBox1.Controls.Add(Me.opt48W)
    Me.GroupBox1.Controls.Add(Me.opt42W)
    Me.GroupBox1.Controls.Add(Me.opt36W)
    Me.GroupBox1.Controls.Add(Me.opt30W)
    Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.GroupBox1.Location = New System.Drawing.Point(1, 1)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.GroupBox1.Size = New System.Drawing.Size(175, 170)
    Me.GroupBox1.TabIndex = 41
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Panel Size for Mount Rail"
    '
    'opt48W
    '
    Me.opt48W.AutoSize = True
    Me.opt48W.BackColor = System.Drawing.SystemColors.Control
    Me.opt48W.Cursor = System.Windows.Forms.Cursors.Default
    Me.opt48W.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opt48W.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opt48W.Location = New System.Drawing.Point(20, 133)
    Me.opt48W.Name = "opt48W"
    Me.opt48W.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.opt48W.Size = New System.Drawing.Size(80, 18)
    Me.opt48W.TabIndex = 28
    Me.opt48W.TabStop = True
    Me.opt48W.Text = "48''W Panel"
    Me.opt48W.UseVisualStyleBackColor = False
    '
    'opt42W
    '
    Me.opt42W.AutoSize = True
    Me.opt42W.BackColor = System.Drawing.SystemColors.Control
    Me.opt42W.Checked = True
    Me.opt42W.Cursor = System.Windows.Forms.Cursors.Default
    Me.opt42W.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opt42W.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opt42W.Location = New System.Drawing.Point(20, 98)
    Me.opt42W.Name = "opt42W"
    Me.opt42W.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.opt42W.Size = New System.Drawing.Size(80, 18)
    Me.opt42W.TabIndex = 27
    Me.opt42W.TabStop = True
    Me.opt42W.Text = "42''W Panel"
    Me.opt42W.UseVisualStyleBackColor = False
    '
    'opt36W
    '
    Me.opt36W.AutoSize = True
    Me.opt36W.BackColor = System.Drawing.SystemColors.Control
    Me.opt36W.Cursor = System.Windows.Forms.Cursors.Default
    Me.opt36W.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opt36W.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opt36W.Location = New System.Drawing.Point(20, 63)
    Me.opt36W.Name = "opt36W"
    Me.opt36W.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.opt36W.Size = New System.Drawing.Size(80, 18)
    Me.opt36W.TabIndex = 26
    Me.opt36W.TabStop = True
    Me.opt36W.Text = "36''W Panel"
    Me.opt36W.UseVisualStyleBackColor = False
    '
    'opt30W
    '
    Me.opt30W.AutoSize = True
    Me.opt30W.BackColor = System.Drawing.SystemColors.Control
    Me.opt30W.Checked = True
    Me.opt30W.Cursor = System.Windows.Forms.Cursors.Default
    Me.opt30W.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opt30W.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opt30W.Location = New System.Drawing.Point(20, 28)
    Me.opt30W.Name = "opt30W"
    Me.opt30W.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.opt30W.Size = New System.Drawing.Size(80, 18)
    Me.opt30W.TabIndex = 25
    Me.opt30W.TabStop = True
    Me.opt30W.Text = "30''W Panel"
    Me.opt30W.UseVisualStyleBackColor = False
    '
    'grpTopTrims
    '
    Me.grpTopTrims.Controls.Add(Me.optNoneTopCap)
    Me.grpTopTrims.Controls.Add(Me.optPaintedTopCap)
    Me.grpTopTrims.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grpTopTrims.ForeColor = System.Drawing.Color.Black
    Me.grpTopTrims.Location = New System.Drawing.Point(4, 8)
    Me.grpTopTrims.Name = "grpTopTrims"
    Me.grpTopTrims.Size = New System.Drawing.Size(355, 46)
    Me.grpTopTrims.TabIndex = 45
    Me.grpTopTrims.TabStop = False
    Me.grpTopTrims.Text = "Top Trim"
    '
    'optNoneTopCap
    '
    Me.optNoneTopCap.BackColor = System.Drawing.SystemColors.Control
    Me.optNoneTopCap.Checked = True
    Me.optNoneTopCap.Cursor = System.Windows.Forms.Cursors.Default
    Me.optNoneTopCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optNoneTopCap.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optNoneTopCap.Location = New System.Drawing.Point(150, 19)
    Me.optNoneTopCap.Name = "optNoneTopCap"
    Me.optNoneTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optNoneTopCap.Size = New System.Drawing.Size(99, 21)
    Me.optNoneTopCap.TabIndex = 27
    Me.optNoneTopCap.TabStop = True
    Me.optNoneTopCap.Text = "No Top Trim"
    Me.optNoneTopCap.UseVisualStyleBackColor = False
    '
    'optPaintedTopCap
    '
    Me.optPaintedTopCap.BackColor = System.Drawing.SystemColors.Control
    Me.optPaintedTopCap.Cursor = System.Windows.Forms.Cursors.Default
    Me.optPaintedTopCap.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optPaintedTopCap.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optPaintedTopCap.Location = New System.Drawing.Point(13, 19)
    Me.optPaintedTopCap.Name = "optPaintedTopCap"
    Me.optPaintedTopCap.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.optPaintedTopCap.Size = New System.Drawing.Size(131, 17)
    Me.optPaintedTopCap.TabIndex = 26
    Me.optPaintedTopCap.Text = "Standard Top Trim"
    Me.optPaintedTopCap.UseVisualStyleBackColor = False
    '
    'frmPanelOptions
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(366, 322)
    Me.Controls.Add(Me.pnlHingedDoor)
    Me.Controls.Add(Me.grpTopTrims)
    Me.Controls.Add(Me.chkDisplayWindow)
    Me.Controls.Add(Me.cmdOK)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.pnlSlidingDoor)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmPanelOptions"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Panel Options"
    Me.TopMost = True
    Me.fraDoorSwing.ResumeLayout(False)
    Me.fraDoorSwing.PerformLayout()
    CType(Me._imgDoor_3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imgDoor_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imgDoor_0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imgDoor_1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.fraDoorHardware.ResumeLayout(False)
    CType(Me._imgHandle_0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me._imgHandle_1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnlHingedDoor.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.pnlSlidingDoor.ResumeLayout(False)
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.grpTopTrims.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
#End Region
	Public WithEvents chkDisplayWindow As System.Windows.Forms.CheckBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents fraDoorSwing As System.Windows.Forms.GroupBox
	Public WithEvents optLeftSwing As System.Windows.Forms.RadioButton
	Public WithEvents optRightSwing As System.Windows.Forms.RadioButton
	Public WithEvents _imgDoor_3 As System.Windows.Forms.PictureBox
	Public WithEvents _imgDoor_2 As System.Windows.Forms.PictureBox
	Public WithEvents _imgDoor_0 As System.Windows.Forms.PictureBox
	Public WithEvents _imgDoor_1 As System.Windows.Forms.PictureBox
  Public WithEvents fraDoorHardware As System.Windows.Forms.GroupBox
  Public WithEvents optKnob As System.Windows.Forms.RadioButton
  Public WithEvents optLever As System.Windows.Forms.RadioButton
  Public WithEvents _imgHandle_0 As System.Windows.Forms.PictureBox
  Public WithEvents _imgHandle_1 As System.Windows.Forms.PictureBox
  Friend WithEvents pnlHingedDoor As System.Windows.Forms.Panel
  Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Public WithEvents opt36W As System.Windows.Forms.RadioButton
  Public WithEvents opt30W As System.Windows.Forms.RadioButton
  Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Public WithEvents optSlidingRight As System.Windows.Forms.RadioButton
  Public WithEvents optSlidingLeft As System.Windows.Forms.RadioButton
  Friend WithEvents pnlSlidingDoor As System.Windows.Forms.Panel
  Public WithEvents opt48W As System.Windows.Forms.RadioButton
  Public WithEvents opt42W As System.Windows.Forms.RadioButton
  Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
  Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
  Friend WithEvents grpTopTrims As System.Windows.Forms.GroupBox
  Public WithEvents optNoneTopCap As System.Windows.Forms.RadioButton
  Public WithEvents optPaintedTopCap As System.Windows.Forms.RadioButton
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Public WithEvents optLowEmittingFabTile As System.Windows.Forms.RadioButton
  Public WithEvents optStandardFabTile As System.Windows.Forms.RadioButton
End Class
