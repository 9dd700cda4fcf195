Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        Me.Label81.Text = "45""  H"
        Me.Ex_PowerDataLow4.BackColor = System.Drawing.Color.DarkCyan
        Me.Ex_PowerDataLow4.Image = My.Resources.Resources.AcousticPower45
        Me.Ex_PowerDataLow4.Location = New System.Drawing.Point(127, 9)
        Me.Ex_PowerDataLow4.Name = "Ex_PowerDataLow4"
        Me.Ex_PowerDataLow4.Size = New System.Drawing.Size(100, 90)
        Me.Ex_PowerDataLow4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerDataLow4.TabIndex = 80
        Me.Ex_PowerDataLow4.TabStop = False
        Me.Ex_PowerDataLow4.Tag = "4"
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(45, 250)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(38, 13)
        Me.Label82.TabIndex = 79
        Me.Label82.Text = "37""  H"
        Me.Ex_PowerDataLow3.BackColor = System.Drawing.Color.DarkCyan
        Me.Ex_PowerDataLow3.Image = My.Resources.Resources.AcousticPower37
        Me.Ex_PowerDataLow3.Location = New System.Drawing.Point(14, 173)
        Me.Ex_PowerDataLow3.Name = "Ex_PowerDataLow3"
        Me.Ex_PowerDataLow3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_PowerDataLow3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerDataLow3.TabIndex = 78
        Me.Ex_PowerDataLow3.TabStop = False
        Me.Ex_PowerDataLow3.Tag = "3"
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(45, 139)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(38, 13)
        Me.Label83.TabIndex = 77
        Me.Label83.Text = "30""  H"
        Me.Ex_PowerDataLow2.BackColor = System.Drawing.Color.DarkCyan
        Me.Ex_PowerDataLow2.Image = My.Resources.Resources.AcousticPower30
        Me.Ex_PowerDataLow2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_PowerDataLow2.Name = "Ex_PowerDataLow2"
        Me.Ex_PowerDataLow2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_PowerDataLow2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerDataLow2.TabIndex = 76
        Me.Ex_PowerDataLow2.TabStop = False
        Me.Ex_PowerDataLow2.Tag = "2"
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(45, 39)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(38, 13)
        Me.Label84.TabIndex = 75
        Me.Label84.Text = "15""  H"
        Me.Ex_PowerDataLow1.BackColor = System.Drawing.Color.DarkCyan
        Me.Ex_PowerDataLow1.Image = My.Resources.Resources.AcousticPower15
        Me.Ex_PowerDataLow1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_PowerDataLow1.Name = "Ex_PowerDataLow1"
        Me.Ex_PowerDataLow1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_PowerDataLow1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerDataLow1.TabIndex = 74
        Me.Ex_PowerDataLow1.TabStop = False
        Me.Ex_PowerDataLow1.Tag = "1"
        Me.Tab_Page2.Controls.Add(Me.TabPage14)
        Me.Tab_Page2.Controls.Add(Me.TabPage5)
        Me.Tab_Page2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page2.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page2.Name = "Tab_Page2"
        Me.Tab_Page2.Padding = New System.Drawing.Point(23, 3)
        Me.Tab_Page2.SelectedIndex = 0
        Me.Tab_Page2.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page2.TabIndex = 51
        Me.Tab_Page2.TabStop = False
        Me.Tab_Page2.Tag = "2"
        Me.TabPage14.BackColor = System.Drawing.Color.White
        Me.TabPage14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage14.Controls.Add(Me.Label41)
        Me.TabPage14.Controls.Add(Me.Ex_Slotted1)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(242, 278)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "Slotted Tool Tiles"
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(45, 39)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 13)
        Me.Label41.TabIndex = 65
        Me.Label41.Text = "15""  H"
        Me.Ex_Slotted1.Image = CType(resources.GetObject("Ex_Slotted1.Image"), System.Drawing.Image)
        Me.Ex_Slotted1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Slotted1.Name = "Ex_Slotted1"
        Me.Ex_Slotted1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Slotted1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Slotted1.TabIndex = 64
        Me.Ex_Slotted1.TabStop = False
        Me.Ex_Slotted1.Tag = "1"
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Ex_SecureFit1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(242, 278)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "SecureFit Tiles"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(45, 39)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 13)
        Me.Label44.TabIndex = 65
        Me.Label44.Text = "15""  H"
        Me.Ex_SecureFit1.Image = CType(resources.GetObject("Ex_SecureFit1.Image"), System.Drawing.Image)
        Me.Ex_SecureFit1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_SecureFit1.Name = "Ex_SecureFit1"
        Me.Ex_SecureFit1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_SecureFit1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_SecureFit1.TabIndex = 64
        Me.Ex_SecureFit1.TabStop = False
        Me.Ex_SecureFit1.Tag = "1"
        Me.Tab_Page6.Controls.Add(Me.TabPage13)
        Me.Tab_Page6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page6.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page6.Name = "Tab_Page6"
        Me.Tab_Page6.Padding = New System.Drawing.Point(80, 3)
        Me.Tab_Page6.SelectedIndex = 0
        Me.Tab_Page6.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page6.TabIndex = 38
        Me.Tab_Page6.TabStop = False
        Me.Tab_Page6.Tag = "6"
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.BackColor = System.Drawing.Color.White
        Me.TabPage13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage13.Controls.Add(Me.Label7)
        Me.TabPage13.Controls.Add(Me.Label4)
        Me.TabPage13.Controls.Add(Me.Label5)
        Me.TabPage13.Controls.Add(Me.Label3)
        Me.TabPage13.Controls.Add(Me.lblStackingFrameNumber1)
        Me.TabPage13.Controls.Add(Me.Ex_StackingFrame_2)
        Me.TabPage13.Controls.Add(Me.Label6)
        Me.TabPage13.Controls.Add(Me.Ex_StackingFrame_1)
        Me.TabPage13.Controls.Add(Me.lblStackingFrameNumber2)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(242, 278)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "Stacking Frames"
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(173, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Total"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(109, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Frame"
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(34, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "15""H"
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(31, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Height"
        Me.lblStackingFrameNumber1.AutoSize = True
        Me.lblStackingFrameNumber1.BackColor = System.Drawing.Color.Transparent
        Me.lblStackingFrameNumber1.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackingFrameNumber1.Location = New System.Drawing.Point(182, 113)
        Me.lblStackingFrameNumber1.Name = "lblStackingFrameNumber1"
        Me.lblStackingFrameNumber1.Size = New System.Drawing.Size(13, 13)
        Me.lblStackingFrameNumber1.TabIndex = 4
        Me.lblStackingFrameNumber1.Tag = "1"
        Me.lblStackingFrameNumber1.Text = "0"
        Me.Ex_StackingFrame_2.BackColor = System.Drawing.Color.Transparent
        Me.Ex_StackingFrame_2.Image = CType(resources.GetObject("Ex_StackingFrame_2.Image"), System.Drawing.Image)
        Me.Ex_StackingFrame_2.Location = New System.Drawing.Point(110, 162)
        Me.Ex_StackingFrame_2.Name = "Ex_StackingFrame_2"
        Me.Ex_StackingFrame_2.Size = New System.Drawing.Size(32, 28)
        Me.Ex_StackingFrame_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_StackingFrame_2.TabIndex = 24
        Me.Ex_StackingFrame_2.TabStop = False
        Me.Ex_StackingFrame_2.Tag = "2"
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(34, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "30""H"
        Me.Ex_StackingFrame_1.BackColor = System.Drawing.Color.Transparent
        Me.Ex_StackingFrame_1.Image = CType(resources.GetObject("Ex_StackingFrame_1.Image"), System.Drawing.Image)
        Me.Ex_StackingFrame_1.Location = New System.Drawing.Point(110, 111)
        Me.Ex_StackingFrame_1.Name = "Ex_StackingFrame_1"
        Me.Ex_StackingFrame_1.Size = New System.Drawing.Size(32, 14)
        Me.Ex_StackingFrame_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_StackingFrame_1.TabIndex = 23
        Me.Ex_StackingFrame_1.TabStop = False
        Me.Ex_StackingFrame_1.Tag = "1"
        Me.lblStackingFrameNumber2.AutoSize = True
        Me.lblStackingFrameNumber2.BackColor = System.Drawing.Color.Transparent
        Me.lblStackingFrameNumber2.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStackingFrameNumber2.Location = New System.Drawing.Point(182, 170)
        Me.lblStackingFrameNumber2.Name = "lblStackingFrameNumber2"
        Me.lblStackingFrameNumber2.Size = New System.Drawing.Size(13, 13)
        Me.lblStackingFrameNumber2.TabIndex = 5
        Me.lblStackingFrameNumber2.Tag = "2"
        Me.lblStackingFrameNumber2.Text = "0"
        Me.Tab_Page5.Controls.Add(Me.tbBase)
        Me.Tab_Page5.Controls.Add(Me.tbOpen)
        Me.Tab_Page5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page5.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page5.Name = "Tab_Page5"
        Me.Tab_Page5.Padding = New System.Drawing.Point(29, 3)
        Me.Tab_Page5.SelectedIndex = 0
        Me.Tab_Page5.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page5.TabIndex = 32
        Me.Tab_Page5.Tag = "5"
        Me.tbBase.BackColor = System.Drawing.Color.White
        Me.tbBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBase.Controls.Add(Me.Label76)
        Me.tbBase.Controls.Add(Me.Ex_BaseFrame_P_2)
        Me.tbBase.Controls.Add(Me.Ex_BaseFrame_P_3)
        Me.tbBase.Controls.Add(Me.Ex_BaseFrame_P_0)
        Me.tbBase.Controls.Add(Me.Ex_BaseFrame_P_1)
        Me.tbBase.Controls.Add(Me._lblComm_21)
        Me.tbBase.Controls.Add(Me._lblComm_20)
        Me.tbBase.Controls.Add(Me._lblComm_17)
        Me.tbBase.Controls.Add(Me._lblComm_3)
        Me.tbBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBase.Location = New System.Drawing.Point(4, 22)
        Me.tbBase.Name = "tbBase"
        Me.tbBase.Padding = New System.Windows.Forms.Padding(3)
        Me.tbBase.Size = New System.Drawing.Size(242, 278)
        Me.tbBase.TabIndex = 0
        Me.tbBase.Text = "W/ Raceway"
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(40, 10)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(160, 14)
        Me.Label76.TabIndex = 63
        Me.Label76.Text = "Base Panel Frame w/ Raceway"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ex_BaseFrame_P_2.Image = CType(resources.GetObject("Ex_BaseFrame_P_2.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_P_2.Location = New System.Drawing.Point(133, 101)
        Me.Ex_BaseFrame_P_2.Name = "Ex_BaseFrame_P_2"
        Me.Ex_BaseFrame_P_2.Size = New System.Drawing.Size(32, 50)
        Me.Ex_BaseFrame_P_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_P_2.TabIndex = 62
        Me.Ex_BaseFrame_P_2.TabStop = False
        Me.Ex_BaseFrame_P_2.Tag = "2"
        Me.Ex_BaseFrame_P_3.Image = CType(resources.GetObject("Ex_BaseFrame_P_3.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_P_3.Location = New System.Drawing.Point(192, 90)
        Me.Ex_BaseFrame_P_3.Name = "Ex_BaseFrame_P_3"
        Me.Ex_BaseFrame_P_3.Size = New System.Drawing.Size(32, 61)
        Me.Ex_BaseFrame_P_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_P_3.TabIndex = 61
        Me.Ex_BaseFrame_P_3.TabStop = False
        Me.Ex_BaseFrame_P_3.Tag = "3"
        Me.Ex_BaseFrame_P_0.Image = CType(resources.GetObject("Ex_BaseFrame_P_0.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_P_0.Location = New System.Drawing.Point(15, 123)
        Me.Ex_BaseFrame_P_0.Name = "Ex_BaseFrame_P_0"
        Me.Ex_BaseFrame_P_0.Size = New System.Drawing.Size(32, 28)
        Me.Ex_BaseFrame_P_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_P_0.TabIndex = 59
        Me.Ex_BaseFrame_P_0.TabStop = False
        Me.Ex_BaseFrame_P_0.Tag = "0"
        Me.Ex_BaseFrame_P_1.Image = CType(resources.GetObject("Ex_BaseFrame_P_1.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_P_1.Location = New System.Drawing.Point(74, 112)
        Me.Ex_BaseFrame_P_1.Name = "Ex_BaseFrame_P_1"
        Me.Ex_BaseFrame_P_1.Size = New System.Drawing.Size(32, 39)
        Me.Ex_BaseFrame_P_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_P_1.TabIndex = 58
        Me.Ex_BaseFrame_P_1.TabStop = False
        Me.Ex_BaseFrame_P_1.Tag = "1"
        Me._lblComm_21.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_21.Location = New System.Drawing.Point(181, 157)
        Me._lblComm_21.Name = "_lblComm_21"
        Me._lblComm_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_21.Size = New System.Drawing.Size(55, 29)
        Me._lblComm_21.TabIndex = 47
        Me._lblComm_21.Text = "65""H Frame"
        Me._lblComm_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._lblComm_20.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_20.Location = New System.Drawing.Point(123, 157)
        Me._lblComm_20.Name = "_lblComm_20"
        Me._lblComm_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_20.Size = New System.Drawing.Size(52, 29)
        Me._lblComm_20.TabIndex = 46
        Me._lblComm_20.Text = "50""H Frame"
        Me._lblComm_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._lblComm_17.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_17.Location = New System.Drawing.Point(63, 157)
        Me._lblComm_17.Name = "_lblComm_17"
        Me._lblComm_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_17.Size = New System.Drawing.Size(55, 29)
        Me._lblComm_17.TabIndex = 45
        Me._lblComm_17.Text = "42""H Frame"
        Me._lblComm_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me._lblComm_3.BackColor = System.Drawing.Color.Transparent
        Me._lblComm_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblComm_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblComm_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblComm_3.Location = New System.Drawing.Point(4, 157)
        Me._lblComm_3.Name = "_lblComm_3"
        Me._lblComm_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblComm_3.Size = New System.Drawing.Size(55, 29)
        Me._lblComm_3.TabIndex = 42
        Me._lblComm_3.Text = "35""H Frame"
        Me._lblComm_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tbOpen.BackColor = System.Drawing.Color.White
        Me.tbOpen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbOpen.Controls.Add(Me.Label77)
        Me.tbOpen.Controls.Add(Me.Ex_BaseFrame_O_2)
        Me.tbOpen.Controls.Add(Me.Ex_BaseFrame_O_3)
        Me.tbOpen.Controls.Add(Me.Ex_BaseFrame_O_0)
        Me.tbOpen.Controls.Add(Me.Ex_BaseFrame_O_1)
        Me.tbOpen.Controls.Add(Me.Label65)
        Me.tbOpen.Controls.Add(Me.Label66)
        Me.tbOpen.Controls.Add(Me.Label74)
        Me.tbOpen.Controls.Add(Me.Label75)
        Me.tbOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOpen.Location = New System.Drawing.Point(4, 22)
        Me.tbOpen.Name = "tbOpen"
        Me.tbOpen.Size = New System.Drawing.Size(242, 278)
        Me.tbOpen.TabIndex = 1
        Me.tbOpen.Text = "Open Footed"
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(41, 10)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(159, 14)
        Me.Label77.TabIndex = 71
        Me.Label77.Text = "Base Panel Frame Open Footed"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ex_BaseFrame_O_2.Image = CType(resources.GetObject("Ex_BaseFrame_O_2.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_O_2.Location = New System.Drawing.Point(133, 101)
        Me.Ex_BaseFrame_O_2.Name = "Ex_BaseFrame_O_2"
        Me.Ex_BaseFrame_O_2.Size = New System.Drawing.Size(32, 50)
        Me.Ex_BaseFrame_O_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_O_2.TabIndex = 70
        Me.Ex_BaseFrame_O_2.TabStop = False
        Me.Ex_BaseFrame_O_2.Tag = "2"
        Me.Ex_BaseFrame_O_3.Image = CType(resources.GetObject("Ex_BaseFrame_O_3.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_O_3.Location = New System.Drawing.Point(192, 90)
        Me.Ex_BaseFrame_O_3.Name = "Ex_BaseFrame_O_3"
        Me.Ex_BaseFrame_O_3.Size = New System.Drawing.Size(32, 61)
        Me.Ex_BaseFrame_O_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_O_3.TabIndex = 69
        Me.Ex_BaseFrame_O_3.TabStop = False
        Me.Ex_BaseFrame_O_3.Tag = "3"
        Me.Ex_BaseFrame_O_0.Image = CType(resources.GetObject("Ex_BaseFrame_O_0.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_O_0.Location = New System.Drawing.Point(15, 123)
        Me.Ex_BaseFrame_O_0.Name = "Ex_BaseFrame_O_0"
        Me.Ex_BaseFrame_O_0.Size = New System.Drawing.Size(32, 28)
        Me.Ex_BaseFrame_O_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_O_0.TabIndex = 68
        Me.Ex_BaseFrame_O_0.TabStop = False
        Me.Ex_BaseFrame_O_0.Tag = "0"
        Me.Ex_BaseFrame_O_1.Image = CType(resources.GetObject("Ex_BaseFrame_O_1.Image"), System.Drawing.Image)
        Me.Ex_BaseFrame_O_1.Location = New System.Drawing.Point(74, 112)
        Me.Ex_BaseFrame_O_1.Name = "Ex_BaseFrame_O_1"
        Me.Ex_BaseFrame_O_1.Size = New System.Drawing.Size(32, 39)
        Me.Ex_BaseFrame_O_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_BaseFrame_O_1.TabIndex = 67
        Me.Ex_BaseFrame_O_1.TabStop = False
        Me.Ex_BaseFrame_O_1.Tag = "1"
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(181, 157)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(55, 29)
        Me.Label65.TabIndex = 66
        Me.Label65.Text = "65""H Frame"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(123, 157)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(52, 29)
        Me.Label66.TabIndex = 65
        Me.Label66.Text = "50""H Frame"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(63, 157)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(55, 29)
        Me.Label74.TabIndex = 64
        Me.Label74.Text = "42""H Frame"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(4, 157)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(55, 29)
        Me.Label75.TabIndex = 63
        Me.Label75.Text = "35""H Frame"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Tab_Page4.Controls.Add(Me.TabPage24)
        Me.Tab_Page4.Controls.Add(Me.TabPage7)
        Me.Tab_Page4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page4.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page4.Name = "Tab_Page4"
        Me.Tab_Page4.Padding = New System.Drawing.Point(12, 3)
        Me.Tab_Page4.SelectedIndex = 0
        Me.Tab_Page4.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page4.TabIndex = 55
        Me.Tab_Page4.TabStop = False
        Me.Tab_Page4.Tag = "4"
        Me.TabPage24.AutoScrollMargin = New System.Drawing.Size(17, 0)
        Me.TabPage24.BackColor = System.Drawing.Color.White
        Me.TabPage24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage24.Controls.Add(Me.Ex_Special5)
        Me.TabPage24.Controls.Add(Me.Label22)
        Me.TabPage24.Controls.Add(Me.Ex_Special4)
        Me.TabPage24.Controls.Add(Me.Ex_Special3)
        Me.TabPage24.Controls.Add(Me.Label24)
        Me.TabPage24.Controls.Add(Me.Ex_Special2)
        Me.TabPage24.Controls.Add(Me.Label31)
        Me.TabPage24.Controls.Add(Me.Ex_Special1)
        Me.TabPage24.Controls.Add(Me.Label2)
        Me.TabPage24.Controls.Add(Me.Label23)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(242, 278)
        Me.TabPage24.TabIndex = 1
        Me.TabPage24.Text = "Special Tiles"
        Me.TabPage24.ToolTipText = "Power/Communications - Square Profile"
        Me.Ex_Special5.Image = CType(resources.GetObject("Ex_Special5.Image"), System.Drawing.Image)
        Me.Ex_Special5.Location = New System.Drawing.Point(127, 137)
        Me.Ex_Special5.Name = "Ex_Special5"
        Me.Ex_Special5.Size = New System.Drawing.Size(100, 120)
        Me.Ex_Special5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special5.TabIndex = 72
        Me.Ex_Special5.TabStop = False
        Me.Ex_Special5.Tag = "5"
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(158, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "45""  H"
        Me.Ex_Special4.Image = CType(resources.GetObject("Ex_Special4.Image"), System.Drawing.Image)
        Me.Ex_Special4.Location = New System.Drawing.Point(127, 9)
        Me.Ex_Special4.Name = "Ex_Special4"
        Me.Ex_Special4.Size = New System.Drawing.Size(100, 90)
        Me.Ex_Special4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special4.TabIndex = 70
        Me.Ex_Special4.TabStop = False
        Me.Ex_Special4.Tag = "4"
        Me.Ex_Special3.Image = CType(resources.GetObject("Ex_Special3.Image"), System.Drawing.Image)
        Me.Ex_Special3.Location = New System.Drawing.Point(14, 183)
        Me.Ex_Special3.Name = "Ex_Special3"
        Me.Ex_Special3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_Special3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special3.TabIndex = 68
        Me.Ex_Special3.TabStop = False
        Me.Ex_Special3.Tag = "3"
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(45, 139)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 13)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "30""  H"
        Me.Ex_Special2.Image = CType(resources.GetObject("Ex_Special2.Image"), System.Drawing.Image)
        Me.Ex_Special2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_Special2.Name = "Ex_Special2"
        Me.Ex_Special2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Special2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special2.TabIndex = 66
        Me.Ex_Special2.TabStop = False
        Me.Ex_Special2.Tag = "2"
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(45, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 65
        Me.Label31.Text = "15""  H"
        Me.Ex_Special1.Image = CType(resources.GetObject("Ex_Special1.Image"), System.Drawing.Image)
        Me.Ex_Special1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Special1.Name = "Ex_Special1"
        Me.Ex_Special1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Special1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Special1.TabIndex = 64
        Me.Ex_Special1.TabStop = False
        Me.Ex_Special1.Tag = "1"
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(158, 259)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "60""  H"
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(45, 259)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(38, 13)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "37""  H"
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage7.Controls.Add(Me.Label73)
        Me.TabPage7.Controls.Add(Me.Label90)
        Me.TabPage7.Controls.Add(Me.Label91)
        Me.TabPage7.Controls.Add(Me.Ex_Custom3)
        Me.TabPage7.Controls.Add(Me.Ex_Custom2)
        Me.TabPage7.Controls.Add(Me.Ex_Custom1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(242, 278)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Custom Material Mounting Kit"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(45, 250)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(38, 13)
        Me.Label73.TabIndex = 74
        Me.Label73.Text = "37""  H"
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(45, 139)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(38, 13)
        Me.Label90.TabIndex = 73
        Me.Label90.Text = "30""  H"
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(45, 39)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(38, 13)
        Me.Label91.TabIndex = 72
        Me.Label91.Text = "15""  H"
        Me.Ex_Custom3.Image = CType(resources.GetObject("Ex_Custom3.Image"), System.Drawing.Image)
        Me.Ex_Custom3.Location = New System.Drawing.Point(14, 173)
        Me.Ex_Custom3.Name = "Ex_Custom3"
        Me.Ex_Custom3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_Custom3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Custom3.TabIndex = 71
        Me.Ex_Custom3.TabStop = False
        Me.Ex_Custom3.Tag = "3"
        Me.Ex_Custom2.Image = CType(resources.GetObject("Ex_Custom2.Image"), System.Drawing.Image)
        Me.Ex_Custom2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_Custom2.Name = "Ex_Custom2"
        Me.Ex_Custom2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Custom2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Custom2.TabIndex = 70
        Me.Ex_Custom2.TabStop = False
        Me.Ex_Custom2.Tag = "2"
        Me.Ex_Custom1.Image = CType(resources.GetObject("Ex_Custom1.Image"), System.Drawing.Image)
        Me.Ex_Custom1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Custom1.Name = "Ex_Custom1"
        Me.Ex_Custom1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Custom1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Custom1.TabIndex = 69
        Me.Ex_Custom1.TabStop = False
        Me.Ex_Custom1.Tag = "1"
        Me.Tab_Page9.Controls.Add(Me.TabPage25)
        Me.Tab_Page9.Controls.Add(Me.TabPage4)
        Me.Tab_Page9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page9.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page9.Name = "Tab_Page9"
        Me.Tab_Page9.Padding = New System.Drawing.Point(24, 3)
        Me.Tab_Page9.SelectedIndex = 0
        Me.Tab_Page9.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page9.TabIndex = 56
        Me.Tab_Page9.TabStop = False
        Me.Tab_Page9.Tag = "9"
        Me.TabPage25.AutoScroll = True
        Me.TabPage25.BackColor = System.Drawing.Color.White
        Me.TabPage25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage25.Controls.Add(Me.Label10)
        Me.TabPage25.Controls.Add(Me.Ex_Tackable5)
        Me.TabPage25.Controls.Add(Me.Label57)
        Me.TabPage25.Controls.Add(Me.Ex_Tackable4)
        Me.TabPage25.Controls.Add(Me.Label58)
        Me.TabPage25.Controls.Add(Me.Ex_Tackable3)
        Me.TabPage25.Controls.Add(Me.Label59)
        Me.TabPage25.Controls.Add(Me.Ex_Tackable2)
        Me.TabPage25.Controls.Add(Me.Label61)
        Me.TabPage25.Controls.Add(Me.Ex_Tackable1)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(242, 278)
        Me.TabPage25.TabIndex = 0
        Me.TabPage25.Text = "Fabric Tiles"
        Me.TabPage25.ToolTipText = "Tackable Acoustical Tiles"
        Me.TabPage25.UseVisualStyleBackColor = True
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(158, 250)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "60""  H"
        Me.Ex_Tackable5.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Tackable5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_Tackable5.Image = CType(resources.GetObject("Ex_Tackable5.Image"), System.Drawing.Image)
        Me.Ex_Tackable5.Location = New System.Drawing.Point(127, 127)
        Me.Ex_Tackable5.Name = "Ex_Tackable5"
        Me.Ex_Tackable5.Size = New System.Drawing.Size(100, 120)
        Me.Ex_Tackable5.TabIndex = 62
        Me.Ex_Tackable5.TabStop = False
        Me.Ex_Tackable5.Tag = "5"
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(158, 102)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 13)
        Me.Label57.TabIndex = 61
        Me.Label57.Text = "45""  H"
        Me.Ex_Tackable4.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Tackable4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_Tackable4.Image = CType(resources.GetObject("Ex_Tackable4.Image"), System.Drawing.Image)
        Me.Ex_Tackable4.Location = New System.Drawing.Point(127, 9)
        Me.Ex_Tackable4.Name = "Ex_Tackable4"
        Me.Ex_Tackable4.Size = New System.Drawing.Size(100, 90)
        Me.Ex_Tackable4.TabIndex = 60
        Me.Ex_Tackable4.TabStop = False
        Me.Ex_Tackable4.Tag = "4"
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(45, 250)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 13)
        Me.Label58.TabIndex = 59
        Me.Label58.Text = "37""  H"
        Me.Ex_Tackable3.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Tackable3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_Tackable3.Image = CType(resources.GetObject("Ex_Tackable3.Image"), System.Drawing.Image)
        Me.Ex_Tackable3.Location = New System.Drawing.Point(14, 173)
        Me.Ex_Tackable3.Name = "Ex_Tackable3"
        Me.Ex_Tackable3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_Tackable3.TabIndex = 58
        Me.Ex_Tackable3.TabStop = False
        Me.Ex_Tackable3.Tag = "3"
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(45, 139)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(38, 13)
        Me.Label59.TabIndex = 57
        Me.Label59.Text = "30""  H"
        Me.Ex_Tackable2.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Tackable2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_Tackable2.Image = CType(resources.GetObject("Ex_Tackable2.Image"), System.Drawing.Image)
        Me.Ex_Tackable2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_Tackable2.Name = "Ex_Tackable2"
        Me.Ex_Tackable2.Size = New System.Drawing.Size(100, 58)
        Me.Ex_Tackable2.TabIndex = 56
        Me.Ex_Tackable2.TabStop = False
        Me.Ex_Tackable2.Tag = "2"
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(45, 39)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(38, 13)
        Me.Label61.TabIndex = 53
        Me.Label61.Text = "15""  H"
        Me.Ex_Tackable1.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_Tackable1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_Tackable1.Image = CType(resources.GetObject("Ex_Tackable1.Image"), System.Drawing.Image)
        Me.Ex_Tackable1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Tackable1.Name = "Ex_Tackable1"
        Me.Ex_Tackable1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Tackable1.TabIndex = 52
        Me.Ex_Tackable1.TabStop = False
        Me.Ex_Tackable1.Tag = "1"
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.Label85)
        Me.TabPage4.Controls.Add(Me.Ex_TackableLow5)
        Me.TabPage4.Controls.Add(Me.Label86)
        Me.TabPage4.Controls.Add(Me.Ex_TackableLow4)
        Me.TabPage4.Controls.Add(Me.Label87)
        Me.TabPage4.Controls.Add(Me.Ex_TackableLow3)
        Me.TabPage4.Controls.Add(Me.Label88)
        Me.TabPage4.Controls.Add(Me.Ex_TackableLow2)
        Me.TabPage4.Controls.Add(Me.Label89)
        Me.TabPage4.Controls.Add(Me.Ex_TackableLow1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(242, 278)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Fabric Low Emitting"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(158, 250)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(38, 13)
        Me.Label85.TabIndex = 73
        Me.Label85.Text = "60""  H"
        Me.Ex_TackableLow5.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
    End Sub

End Class
