Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        '
        'outSideBeam
        '
        Me.outSideBeam.Size = New System.Drawing.Size(99, 6)
        Me.outSideBeam.TabIndex = 182
        '
        'OutSideMark2
        '
        Me.OutSideMark2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutSideMark2.BackColor = System.Drawing.Color.Black
        Me.OutSideMark2.Location = New System.Drawing.Point(0, 92)
        Me.OutSideMark2.Name = "OutSideMark2"
        Me.OutSideMark2.Size = New System.Drawing.Size(9, 1)
        Me.OutSideMark2.TabIndex = 181
        '
        'OutSideMark0
        '
        Me.OutSideMark0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutSideMark0.BackColor = System.Drawing.Color.Black
        Me.OutSideMark0.Location = New System.Drawing.Point(0, 32)
        Me.OutSideMark0.Name = "OutSideMark0"
        Me.OutSideMark0.Size = New System.Drawing.Size(9, 1)
        Me.OutSideMark0.TabIndex = 170
        '
        'OutSideMark1
        '
        Me.OutSideMark1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutSideMark1.BackColor = System.Drawing.Color.Black
        Me.OutSideMark1.Location = New System.Drawing.Point(0, 62)
        Me.OutSideMark1.Name = "OutSideMark1"
        Me.OutSideMark1.Size = New System.Drawing.Size(9, 1)
        Me.OutSideMark1.TabIndex = 172
        '
        'OutsidePanel1
        '
        Me.OutsidePanel1.BackColor = System.Drawing.Color.White
        Me.OutsidePanel1.BackgroundImage = CType(resources.GetObject("OutsidePanel1.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel1.Controls.Add(Me.Label67)
        Me.OutsidePanel1.Controls.Add(Me.Label18)
        Me.OutsidePanel1.Controls.Add(Me.Label26)
        Me.OutsidePanel1.Controls.Add(Me.Label27)
        Me.OutsidePanel1.Location = New System.Drawing.Point(0, 77)
        Me.OutsidePanel1.Name = "OutsidePanel1"
        Me.OutsidePanel1.Size = New System.Drawing.Size(107, 30)
        Me.OutsidePanel1.TabIndex = 151
        Me.OutsidePanel1.Tag = "1"
        Me.OutsidePanel1.Visible = False
        '
        'Label67
        '
        Me.Label67.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label67.BackColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(97, 2)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(9, 1)
        Me.Label67.TabIndex = 183
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(0, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(9, 1)
        Me.Label18.TabIndex = 182
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(0, 153)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 1)
        Me.Label26.TabIndex = 175
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(0, 135)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 1)
        Me.Label27.TabIndex = 174
        '
        'pnlTopTrim
        '
        Me.pnlTopTrim.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopTrim.Controls.Add(Me.picTopTrimOption)
        Me.pnlTopTrim.Controls.Add(Me.lblTopTrim)
        Me.pnlTopTrim.Controls.Add(Me.lblTopTrimText)
        Me.pnlTopTrim.Location = New System.Drawing.Point(0, 0)
        Me.pnlTopTrim.Name = "pnlTopTrim"
        Me.pnlTopTrim.Size = New System.Drawing.Size(223, 15)
        Me.pnlTopTrim.TabIndex = 184
        Me.pnlTopTrim.Visible = False
        '
        'picTopTrimOption
        '
        Me.picTopTrimOption.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picTopTrimOption.BackColor = System.Drawing.Color.Transparent
        Me.picTopTrimOption.ContextMenuStrip = Me.mnuPopupPanel
        Me.picTopTrimOption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTopTrimOption.Image = CType(resources.GetObject("picTopTrimOption.Image"), System.Drawing.Image)
        Me.picTopTrimOption.Location = New System.Drawing.Point(210, 2)
        Me.picTopTrimOption.Name = "picTopTrimOption"
        Me.picTopTrimOption.Size = New System.Drawing.Size(11, 11)
        Me.picTopTrimOption.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTopTrimOption.TabIndex = 186
        Me.picTopTrimOption.TabStop = False
        Me.picTopTrimOption.Tag = "3"
        '
        'lblTopTrim
        '
        Me.lblTopTrim.AutoSize = True
        Me.lblTopTrim.BackColor = System.Drawing.Color.Transparent
        Me.lblTopTrim.ContextMenuStrip = Me.mnuPopupPanel
        Me.lblTopTrim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTopTrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopTrim.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblTopTrim.Location = New System.Drawing.Point(113, 0)
        Me.lblTopTrim.Name = "lblTopTrim"
        Me.lblTopTrim.Size = New System.Drawing.Size(58, 13)
        Me.lblTopTrim.TabIndex = 184
        Me.lblTopTrim.Text = "Standard"
        '
        'lblTopTrimText
        '
        Me.lblTopTrimText.AutoSize = True
        Me.lblTopTrimText.BackColor = System.Drawing.Color.Transparent
        Me.lblTopTrimText.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTopTrimText.ForeColor = System.Drawing.Color.Black
        Me.lblTopTrimText.Location = New System.Drawing.Point(16, 0)
        Me.lblTopTrimText.Name = "lblTopTrimText"
        Me.lblTopTrimText.Size = New System.Drawing.Size(46, 14)
        Me.lblTopTrimText.TabIndex = 185
        Me.lblTopTrimText.Text = "Top Cap"
        Me.lblTopTrimText.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'InsidePanel_raceway
        '
        Me.InsidePanel_raceway.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InsidePanel_raceway.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.InsidePanel_raceway.BackgroundImage = My.Resources.Resources.openbase
        Me.InsidePanel_raceway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel_raceway.Controls.Add(Me.lblGG4)
        Me.InsidePanel_raceway.Controls.Add(Me.lblGG3)
        Me.InsidePanel_raceway.Cursor = System.Windows.Forms.Cursors.Default
        Me.InsidePanel_raceway.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsidePanel_raceway.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InsidePanel_raceway.Location = New System.Drawing.Point(116, 227)
        Me.InsidePanel_raceway.Name = "InsidePanel_raceway"
        Me.InsidePanel_raceway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsidePanel_raceway.Size = New System.Drawing.Size(107, 10)
        Me.InsidePanel_raceway.TabIndex = 148
        '
        'lblGG4
        '
        Me.lblGG4.BackColor = System.Drawing.Color.Transparent
        Me.lblGG4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGG4.Location = New System.Drawing.Point(68, 2)
        Me.lblGG4.Name = "lblGG4"
        Me.lblGG4.Size = New System.Drawing.Size(15, 4)
        Me.lblGG4.TabIndex = 1
        '
        'lblGG3
        '
        Me.lblGG3.BackColor = System.Drawing.Color.Transparent
        Me.lblGG3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGG3.Location = New System.Drawing.Point(22, 2)
        Me.lblGG3.Name = "lblGG3"
        Me.lblGG3.Size = New System.Drawing.Size(15, 4)
        Me.lblGG3.TabIndex = 0
        '
        'OutsidePanel_raceway
        '
        Me.OutsidePanel_raceway.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OutsidePanel_raceway.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OutsidePanel_raceway.BackgroundImage = My.Resources.Resources.openbase
        Me.OutsidePanel_raceway.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel_raceway.Controls.Add(Me.lblGG2)
        Me.OutsidePanel_raceway.Controls.Add(Me.lblGG1)
        Me.OutsidePanel_raceway.Cursor = System.Windows.Forms.Cursors.Default
        Me.OutsidePanel_raceway.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutsidePanel_raceway.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OutsidePanel_raceway.Location = New System.Drawing.Point(0, 227)
        Me.OutsidePanel_raceway.Name = "OutsidePanel_raceway"
        Me.OutsidePanel_raceway.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OutsidePanel_raceway.Size = New System.Drawing.Size(107, 10)
        Me.OutsidePanel_raceway.TabIndex = 149
        '
        'lblGG2
        '
        Me.lblGG2.BackColor = System.Drawing.Color.Transparent
        Me.lblGG2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGG2.Location = New System.Drawing.Point(68, 2)
        Me.lblGG2.Name = "lblGG2"
        Me.lblGG2.Size = New System.Drawing.Size(15, 4)
        Me.lblGG2.TabIndex = 3
        '
        'lblGG1
        '
        Me.lblGG1.BackColor = System.Drawing.Color.Transparent
        Me.lblGG1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGG1.Location = New System.Drawing.Point(22, 2)
        Me.lblGG1.Name = "lblGG1"
        Me.lblGG1.Size = New System.Drawing.Size(15, 4)
        Me.lblGG1.TabIndex = 2
        '
        'picHeightBox
        '
        Me.picHeightBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.picHeightBox.Controls.Add(Me.lblTotalHeight)
        Me.picHeightBox.Controls.Add(Me.lblBaseHeight)
        Me.picHeightBox.Controls.Add(Me.LabelBaseHeight)
        Me.picHeightBox.Controls.Add(Me.lblNumberOfAddOn)
        Me.picHeightBox.Controls.Add(Me.lblAddOnHeight)
        Me.picHeightBox.Controls.Add(Me.LabelTotalHeight)
        Me.picHeightBox.Controls.Add(Me.LabelStackHeight)
        Me.picHeightBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.picHeightBox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picHeightBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picHeightBox.Location = New System.Drawing.Point(1, 0)
        Me.picHeightBox.Name = "picHeightBox"
        Me.picHeightBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picHeightBox.Size = New System.Drawing.Size(356, 28)
        Me.picHeightBox.TabIndex = 158
        '
        'lblTotalHeight
        '
        Me.lblTotalHeight.AutoSize = True
        Me.lblTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblTotalHeight.Location = New System.Drawing.Point(65, 8)
        Me.lblTotalHeight.Name = "lblTotalHeight"
        Me.lblTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalHeight.Size = New System.Drawing.Size(25, 14)
        Me.lblTotalHeight.TabIndex = 27
        Me.lblTotalHeight.Text = "000"
        '
        'lblBaseHeight
        '
        Me.lblBaseHeight.AutoSize = True
        Me.lblBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaseHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblBaseHeight.Location = New System.Drawing.Point(175, 7)
        Me.lblBaseHeight.Name = "lblBaseHeight"
        Me.lblBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaseHeight.Size = New System.Drawing.Size(19, 14)
        Me.lblBaseHeight.TabIndex = 24
        Me.lblBaseHeight.Text = "00"
        '
        'LabelBaseHeight
        '
        Me.LabelBaseHeight.AutoSize = True
        Me.LabelBaseHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelBaseHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBaseHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBaseHeight.ForeColor = System.Drawing.Color.Black
        Me.LabelBaseHeight.Location = New System.Drawing.Point(109, 7)
        Me.LabelBaseHeight.Name = "LabelBaseHeight"
        Me.LabelBaseHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelBaseHeight.Size = New System.Drawing.Size(68, 14)
        Me.LabelBaseHeight.TabIndex = 25
        Me.LabelBaseHeight.Text = "Base Height:"
        '
        'lblNumberOfAddOn
        '
        Me.lblNumberOfAddOn.AutoSize = True
        Me.lblNumberOfAddOn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfAddOn.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblNumberOfAddOn.Location = New System.Drawing.Point(332, 8)
        Me.lblNumberOfAddOn.Name = "lblNumberOfAddOn"
        Me.lblNumberOfAddOn.Size = New System.Drawing.Size(21, 14)
        Me.lblNumberOfAddOn.TabIndex = 30
        Me.lblNumberOfAddOn.Text = "(0)"
        '
        'lblAddOnHeight
        '
        Me.lblAddOnHeight.AutoSize = True
        Me.lblAddOnHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblAddOnHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAddOnHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddOnHeight.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblAddOnHeight.Location = New System.Drawing.Point(300, 8)
        Me.lblAddOnHeight.Name = "lblAddOnHeight"
        Me.lblAddOnHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAddOnHeight.Size = New System.Drawing.Size(19, 14)
        Me.lblAddOnHeight.TabIndex = 26
        Me.lblAddOnHeight.Text = "00"
        '
        'LabelTotalHeight
        '
        Me.LabelTotalHeight.AutoSize = True
        Me.LabelTotalHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelTotalHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalHeight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelTotalHeight.Location = New System.Drawing.Point(0, 8)
        Me.LabelTotalHeight.Name = "LabelTotalHeight"
        Me.LabelTotalHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalHeight.Size = New System.Drawing.Size(65, 14)
        Me.LabelTotalHeight.TabIndex = 29
        Me.LabelTotalHeight.Text = "Total Height:"
        '
        'LabelStackHeight
        '
        Me.LabelStackHeight.AutoSize = True
        Me.LabelStackHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LabelStackHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelStackHeight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStackHeight.ForeColor = System.Drawing.Color.Black
        Me.LabelStackHeight.Location = New System.Drawing.Point(220, 8)
        Me.LabelStackHeight.Name = "LabelStackHeight"
        Me.LabelStackHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelStackHeight.Size = New System.Drawing.Size(81, 14)
        Me.LabelStackHeight.TabIndex = 28
        Me.LabelStackHeight.Text = "Add-On Height:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 362)
        Me.Label1.TabIndex = 0
        '
        'Tab_Page13
        '
        Me.Tab_Page13.Controls.Add(Me.tpgHingedDoor)
        Me.Tab_Page13.Controls.Add(Me.tpgSlidingDoor)
        Me.Tab_Page13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page13.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page13.Name = "Tab_Page13"
        Me.Tab_Page13.Padding = New System.Drawing.Point(32, 3)
        Me.Tab_Page13.SelectedIndex = 0
        Me.Tab_Page13.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page13.TabIndex = 62
        Me.Tab_Page13.Tag = "13"
        '
        'tpgHingedDoor
        '
        Me.tpgHingedDoor.BackColor = System.Drawing.Color.White
        Me.tpgHingedDoor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgHingedDoor.Controls.Add(Me.Label78)
        Me.tpgHingedDoor.Controls.Add(Me.optionPage)
        Me.tpgHingedDoor.Controls.Add(Me.Ex_Door)
        Me.tpgHingedDoor.Controls.Add(Me.Label54)
        Me.tpgHingedDoor.Location = New System.Drawing.Point(4, 22)
        Me.tpgHingedDoor.Name = "tpgHingedDoor"
        Me.tpgHingedDoor.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgHingedDoor.Size = New System.Drawing.Size(242, 278)
        Me.tpgHingedDoor.TabIndex = 0
        Me.tpgHingedDoor.Text = "Hinged Door"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(67, 10)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(106, 14)
        Me.Label78.TabIndex = 72
        Me.Label78.Text = "Door Panel-Laminate"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'optionPage
        '
        Me.optionPage.Image = CType(resources.GetObject("optionPage.Image"), System.Drawing.Image)
        Me.optionPage.Location = New System.Drawing.Point(224, 0)
        Me.optionPage.Name = "optionPage"
        Me.optionPage.Size = New System.Drawing.Size(17, 16)
        Me.optionPage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.optionPage.TabIndex = 62
        Me.optionPage.TabStop = False
        Me.optionPage.Visible = False
        '
        'Ex_Door
        '
        Me.Ex_Door.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_Door.Image = CType(resources.GetObject("Ex_Door.Image"), System.Drawing.Image)
        Me.Ex_Door.Location = New System.Drawing.Point(102, 81)
        Me.Ex_Door.Name = "Ex_Door"
        Me.Ex_Door.Size = New System.Drawing.Size(37, 77)
        Me.Ex_Door.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Door.TabIndex = 61
        Me.Ex_Door.TabStop = False
        Me.Ex_Door.Tag = "1"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(93, 162)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(55, 29)
        Me.Label54.TabIndex = 47
        Me.Label54.Text = "95""H Door"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpgSlidingDoor
        '
        Me.tpgSlidingDoor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpgSlidingDoor.Controls.Add(Me.Label79)
        Me.tpgSlidingDoor.Controls.Add(Me.Ex_Sliding80)
        Me.tpgSlidingDoor.Controls.Add(Me.Label60)
        Me.tpgSlidingDoor.Controls.Add(Me.Ex_Sliding65)
        Me.tpgSlidingDoor.Controls.Add(Me.Label56)
        Me.tpgSlidingDoor.Controls.Add(Me.Ex_Sliding50)
        Me.tpgSlidingDoor.Controls.Add(Me.Label55)
        Me.tpgSlidingDoor.Location = New System.Drawing.Point(4, 22)
        Me.tpgSlidingDoor.Name = "tpgSlidingDoor"
        Me.tpgSlidingDoor.Size = New System.Drawing.Size(242, 278)
        Me.tpgSlidingDoor.TabIndex = 1
        Me.tpgSlidingDoor.Text = "Sliding Door"
        Me.tpgSlidingDoor.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(88, 10)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(64, 14)
        Me.Label79.TabIndex = 73
        Me.Label79.Text = "Sliding Door"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_Sliding80
        '
        Me.Ex_Sliding80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ex_Sliding80.Image = CType(resources.GetObject("Ex_Sliding80.Image"), System.Drawing.Image)
        Me.Ex_Sliding80.Location = New System.Drawing.Point(161, 83)
        Me.Ex_Sliding80.Name = "Ex_Sliding80"
        Me.Ex_Sliding80.Size = New System.Drawing.Size(37, 77)
        Me.Ex_Sliding80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Sliding80.TabIndex = 67
        Me.Ex_Sliding80.TabStop = False
        Me.Ex_Sliding80.Tag = "3"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(164, 162)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(30, 14)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "80""H"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_Sliding65
        '
        Me.Ex_Sliding65.Image = CType(resources.GetObject("Ex_Sliding65.Image"), System.Drawing.Image)
        Me.Ex_Sliding65.Location = New System.Drawing.Point(97, 98)
        Me.Ex_Sliding65.Name = "Ex_Sliding65"
        Me.Ex_Sliding65.Size = New System.Drawing.Size(37, 62)
        Me.Ex_Sliding65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Sliding65.TabIndex = 65
        Me.Ex_Sliding65.TabStop = False
        Me.Ex_Sliding65.Tag = "2"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(100, 162)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(30, 14)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "65""H"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ex_Sliding50
        '
        Me.Ex_Sliding50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Ex_Sliding50.Image = CType(resources.GetObject("Ex_Sliding50.Image"), System.Drawing.Image)
        Me.Ex_Sliding50.Location = New System.Drawing.Point(33, 113)
        Me.Ex_Sliding50.Name = "Ex_Sliding50"
        Me.Ex_Sliding50.Size = New System.Drawing.Size(37, 47)
        Me.Ex_Sliding50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Sliding50.TabIndex = 63
        Me.Ex_Sliding50.TabStop = False
        Me.Ex_Sliding50.Tag = "1"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(36, 162)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(30, 14)
        Me.Label55.TabIndex = 62
        Me.Label55.Text = "50""H"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tab_Page7
        '
        Me.Tab_Page7.Controls.Add(Me.TabPage2)
        Me.Tab_Page7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page7.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page7.Name = "Tab_Page7"
        Me.Tab_Page7.Padding = New System.Drawing.Point(86, 3)
        Me.Tab_Page7.SelectedIndex = 0
        Me.Tab_Page7.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page7.TabIndex = 60
        Me.Tab_Page7.TabStop = False
        Me.Tab_Page7.Tag = "7"
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.Ex_PassThru2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(242, 278)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Pass-thru Tiles"
        Me.TabPage2.ToolTipText = "Tackable Acoustical Tiles"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(47, 70)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(38, 13)
        Me.Label64.TabIndex = 58
        Me.Label64.Text = "30""  H"
        '
        'Ex_PassThru2
        '
        Me.Ex_PassThru2.Image = CType(resources.GetObject("Ex_PassThru2.Image"), System.Drawing.Image)
        Me.Ex_PassThru2.Location = New System.Drawing.Point(14, 9)
        Me.Ex_PassThru2.Name = "Ex_PassThru2"
        Me.Ex_PassThru2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_PassThru2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PassThru2.TabIndex = 57
        Me.Ex_PassThru2.TabStop = False
        Me.Ex_PassThru2.Tag = "2"
        '
        'Tab_Page1
        '
        Me.Tab_Page1.Controls.Add(Me.PlainsTile)
        Me.Tab_Page1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page1.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page1.Name = "Tab_Page1"
        Me.Tab_Page1.Padding = New System.Drawing.Point(94, 3)
        Me.Tab_Page1.SelectedIndex = 0
        Me.Tab_Page1.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page1.TabIndex = 47
        Me.Tab_Page1.TabStop = False
        Me.Tab_Page1.Tag = "1"
        '
        'PlainsTile
        '
        Me.PlainsTile.AutoScrollMargin = New System.Drawing.Size(17, 0)
        Me.PlainsTile.BackColor = System.Drawing.Color.White
        Me.PlainsTile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PlainsTile.Controls.Add(Me.Label35)
        Me.PlainsTile.Controls.Add(Me.Ex_Plains2)
        Me.PlainsTile.Controls.Add(Me.Label38)
        Me.PlainsTile.Controls.Add(Me.Ex_Plains1)
        Me.PlainsTile.Location = New System.Drawing.Point(4, 22)
        Me.PlainsTile.Name = "PlainsTile"
        Me.PlainsTile.Padding = New System.Windows.Forms.Padding(3)
        Me.PlainsTile.Size = New System.Drawing.Size(242, 278)
        Me.PlainsTile.TabIndex = 0
        Me.PlainsTile.Text = "Plains Tiles"
        Me.PlainsTile.ToolTipText = "Acoustic Element"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(45, 139)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 13)
        Me.Label35.TabIndex = 67
        Me.Label35.Text = "30""  H"
        '
        'Ex_Plains2
        '
        Me.Ex_Plains2.Image = CType(resources.GetObject("Ex_Plains2.Image"), System.Drawing.Image)
        Me.Ex_Plains2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_Plains2.Name = "Ex_Plains2"
        Me.Ex_Plains2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Plains2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Plains2.TabIndex = 66
        Me.Ex_Plains2.TabStop = False
        Me.Ex_Plains2.Tag = "2"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(45, 39)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 13)
        Me.Label38.TabIndex = 65
        Me.Label38.Text = "15""  H"
        '
        'Ex_Plains1
        '
        Me.Ex_Plains1.Image = CType(resources.GetObject("Ex_Plains1.Image"), System.Drawing.Image)
        Me.Ex_Plains1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Plains1.Name = "Ex_Plains1"
        Me.Ex_Plains1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Plains1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Plains1.TabIndex = 64
        Me.Ex_Plains1.TabStop = False
        Me.Ex_Plains1.Tag = "1"
        '
        'Tab_Page3
        '
        Me.Tab_Page3.Controls.Add(Me.TabPage18)
        Me.Tab_Page3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page3.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page3.Name = "Tab_Page3"
        Me.Tab_Page3.Padding = New System.Drawing.Point(77, 3)
        Me.Tab_Page3.SelectedIndex = 0
        Me.Tab_Page3.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page3.TabIndex = 52
        Me.Tab_Page3.TabStop = False
        Me.Tab_Page3.Tag = "3"
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.Color.White
        Me.TabPage18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage18.Controls.Add(Me.Label25)
        Me.TabPage18.Controls.Add(Me.Ex_Markerboard2)
        Me.TabPage18.Controls.Add(Me.Label32)
        Me.TabPage18.Controls.Add(Me.Ex_Markerboard1)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(242, 278)
        Me.TabPage18.TabIndex = 1
        Me.TabPage18.Text = "Markerboard Tiles"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(45, 139)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 67
        Me.Label25.Text = "30""  H"
        '
        'Ex_Markerboard2
        '
        Me.Ex_Markerboard2.Image = CType(resources.GetObject("Ex_Markerboard2.Image"), System.Drawing.Image)
        Me.Ex_Markerboard2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_Markerboard2.Name = "Ex_Markerboard2"
        Me.Ex_Markerboard2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_Markerboard2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markerboard2.TabIndex = 66
        Me.Ex_Markerboard2.TabStop = False
        Me.Ex_Markerboard2.Tag = "2"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(45, 39)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 13)
        Me.Label32.TabIndex = 65
        Me.Label32.Text = "15""  H"
        '
        'Ex_Markerboard1
        '
        Me.Ex_Markerboard1.Image = CType(resources.GetObject("Ex_Markerboard1.Image"), System.Drawing.Image)
        Me.Ex_Markerboard1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_Markerboard1.Name = "Ex_Markerboard1"
        Me.Ex_Markerboard1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_Markerboard1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_Markerboard1.TabIndex = 64
        Me.Ex_Markerboard1.TabStop = False
        Me.Ex_Markerboard1.Tag = "1"
        '
        'Tab_Page11
        '
        Me.Tab_Page11.Controls.Add(Me.TabPage19)
        Me.Tab_Page11.Controls.Add(Me.TabPage20)
        Me.Tab_Page11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page11.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page11.Name = "Tab_Page11"
        Me.Tab_Page11.Padding = New System.Drawing.Point(20, 3)
        Me.Tab_Page11.SelectedIndex = 0
        Me.Tab_Page11.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page11.TabIndex = 53
        Me.Tab_Page11.TabStop = False
        Me.Tab_Page11.Tag = "11"
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.Color.White
        Me.TabPage19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage19.Controls.Add(Me.Label30)
        Me.TabPage19.Controls.Add(Me.Ex_ClearGlass2)
        Me.TabPage19.Controls.Add(Me.Label45)
        Me.TabPage19.Controls.Add(Me.Ex_ClearGlass1)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(242, 278)
        Me.TabPage19.TabIndex = 0
        Me.TabPage19.Text = "Clear Glass Tiles"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(45, 139)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 13)
        Me.Label30.TabIndex = 67
        Me.Label30.Text = "30""  H"
        '
        'Ex_ClearGlass2
        '
        Me.Ex_ClearGlass2.Image = CType(resources.GetObject("Ex_ClearGlass2.Image"), System.Drawing.Image)
        Me.Ex_ClearGlass2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_ClearGlass2.Name = "Ex_ClearGlass2"
        Me.Ex_ClearGlass2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_ClearGlass2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_ClearGlass2.TabIndex = 66
        Me.Ex_ClearGlass2.TabStop = False
        Me.Ex_ClearGlass2.Tag = "2"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(45, 39)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 65
        Me.Label45.Text = "15""  H"
        '
        'Ex_ClearGlass1
        '
        Me.Ex_ClearGlass1.Image = CType(resources.GetObject("Ex_ClearGlass1.Image"), System.Drawing.Image)
        Me.Ex_ClearGlass1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_ClearGlass1.Name = "Ex_ClearGlass1"
        Me.Ex_ClearGlass1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_ClearGlass1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_ClearGlass1.TabIndex = 64
        Me.Ex_ClearGlass1.TabStop = False
        Me.Ex_ClearGlass1.Tag = "1"
        '
        'TabPage20
        '
        Me.TabPage20.BackColor = System.Drawing.Color.White
        Me.TabPage20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage20.Controls.Add(Me.Label46)
        Me.TabPage20.Controls.Add(Me.Ex_FrostedGlass2)
        Me.TabPage20.Controls.Add(Me.Label47)
        Me.TabPage20.Controls.Add(Me.Ex_FrostedGlass1)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(242, 278)
        Me.TabPage20.TabIndex = 1
        Me.TabPage20.Text = "Frosted Glass Tiles"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(45, 139)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 13)
        Me.Label46.TabIndex = 67
        Me.Label46.Text = "30""  H"
        '
        'Ex_FrostedGlass2
        '
        Me.Ex_FrostedGlass2.Image = CType(resources.GetObject("Ex_FrostedGlass2.Image"), System.Drawing.Image)
        Me.Ex_FrostedGlass2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_FrostedGlass2.Name = "Ex_FrostedGlass2"
        Me.Ex_FrostedGlass2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_FrostedGlass2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_FrostedGlass2.TabIndex = 66
        Me.Ex_FrostedGlass2.TabStop = False
        Me.Ex_FrostedGlass2.Tag = "2"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(45, 39)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(38, 13)
        Me.Label47.TabIndex = 65
        Me.Label47.Text = "15""  H"
        '
        'Ex_FrostedGlass1
        '
        Me.Ex_FrostedGlass1.Image = CType(resources.GetObject("Ex_FrostedGlass1.Image"), System.Drawing.Image)
        Me.Ex_FrostedGlass1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_FrostedGlass1.Name = "Ex_FrostedGlass1"
        Me.Ex_FrostedGlass1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_FrostedGlass1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_FrostedGlass1.TabIndex = 64
        Me.Ex_FrostedGlass1.TabStop = False
        Me.Ex_FrostedGlass1.Tag = "1"
        '
        'Tab_Page10
        '
        Me.Tab_Page10.Controls.Add(Me.TabPage1)
        Me.Tab_Page10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page10.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page10.Name = "Tab_Page10"
        Me.Tab_Page10.Padding = New System.Drawing.Point(90, 3)
        Me.Tab_Page10.SelectedIndex = 0
        Me.Tab_Page10.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page10.TabIndex = 59
        Me.Tab_Page10.TabStop = False
        Me.Tab_Page10.Tag = "10"
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.ex_Painted3)
        Me.TabPage1.Controls.Add(Me.ex_Painted1)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.ex_Painted2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(242, 278)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Painted Tiles"
        Me.TabPage1.ToolTipText = "Tackable Acoustical Tiles"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(45, 251)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "37""  H"
        Me.Label9.Visible = False
        '
        'ex_Painted3
        '
        Me.ex_Painted3.Image = CType(resources.GetObject("ex_Painted3.Image"), System.Drawing.Image)
        Me.ex_Painted3.Location = New System.Drawing.Point(14, 173)
        Me.ex_Painted3.Name = "ex_Painted3"
        Me.ex_Painted3.Size = New System.Drawing.Size(100, 74)
        Me.ex_Painted3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ex_Painted3.TabIndex = 64
        Me.ex_Painted3.TabStop = False
        Me.ex_Painted3.Tag = "3"
        Me.ex_Painted3.Visible = False
        '
        'ex_Painted1
        '
        Me.ex_Painted1.Image = CType(resources.GetObject("ex_Painted1.Image"), System.Drawing.Image)
        Me.ex_Painted1.Location = New System.Drawing.Point(14, 9)
        Me.ex_Painted1.Name = "ex_Painted1"
        Me.ex_Painted1.Size = New System.Drawing.Size(100, 30)
        Me.ex_Painted1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ex_Painted1.TabIndex = 60
        Me.ex_Painted1.TabStop = False
        Me.ex_Painted1.Tag = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(45, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "30""  H"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(45, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 61
        Me.Label12.Text = "15""  H"
        '
        'ex_Painted2
        '
        Me.ex_Painted2.Image = CType(resources.GetObject("ex_Painted2.Image"), System.Drawing.Image)
        Me.ex_Painted2.Location = New System.Drawing.Point(14, 76)
        Me.ex_Painted2.Name = "ex_Painted2"
        Me.ex_Painted2.Size = New System.Drawing.Size(100, 60)
        Me.ex_Painted2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ex_Painted2.TabIndex = 62
        Me.ex_Painted2.TabStop = False
        Me.ex_Painted2.Tag = "2"
        '
        'Tab_Page8
        '
        Me.Tab_Page8.Controls.Add(Me.TabPage8)
        Me.Tab_Page8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page8.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page8.Name = "Tab_Page8"
        Me.Tab_Page8.Padding = New System.Drawing.Point(76, 3)
        Me.Tab_Page8.SelectedIndex = 0
        Me.Tab_Page8.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page8.TabIndex = 49
        Me.Tab_Page8.TabStop = False
        Me.Tab_Page8.Tag = "8"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage8.Controls.Add(Me.Label17)
        Me.TabPage8.Controls.Add(Me.ex_hardSurface3)
        Me.TabPage8.Controls.Add(Me.Label62)
        Me.TabPage8.Controls.Add(Me.ex_hardSurface2)
        Me.TabPage8.Controls.Add(Me.Label63)
        Me.TabPage8.Controls.Add(Me.ex_hardSurface1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(242, 278)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Hard Surface Tiles"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(45, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "37""  H"
        '
        'ex_hardSurface3
        '
        Me.ex_hardSurface3.Image = CType(resources.GetObject("ex_hardSurface3.Image"), System.Drawing.Image)
        Me.ex_hardSurface3.Location = New System.Drawing.Point(14, 173)
        Me.ex_hardSurface3.Name = "ex_hardSurface3"
        Me.ex_hardSurface3.Size = New System.Drawing.Size(100, 74)
        Me.ex_hardSurface3.TabIndex = 70
        Me.ex_hardSurface3.TabStop = False
        Me.ex_hardSurface3.Tag = "3"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(45, 140)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(38, 13)
        Me.Label62.TabIndex = 69
        Me.Label62.Text = "30""  H"
        '
        'ex_hardSurface2
        '
        Me.ex_hardSurface2.Image = CType(resources.GetObject("ex_hardSurface2.Image"), System.Drawing.Image)
        Me.ex_hardSurface2.Location = New System.Drawing.Point(14, 76)
        Me.ex_hardSurface2.Name = "ex_hardSurface2"
        Me.ex_hardSurface2.Size = New System.Drawing.Size(100, 60)
        Me.ex_hardSurface2.TabIndex = 68
        Me.ex_hardSurface2.TabStop = False
        Me.ex_hardSurface2.Tag = "2"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(45, 40)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(38, 13)
        Me.Label63.TabIndex = 67
        Me.Label63.Text = "15""  H"
        '
        'ex_hardSurface1
        '
        Me.ex_hardSurface1.Image = CType(resources.GetObject("ex_hardSurface1.Image"), System.Drawing.Image)
        Me.ex_hardSurface1.Location = New System.Drawing.Point(14, 9)
        Me.ex_hardSurface1.Name = "ex_hardSurface1"
        Me.ex_hardSurface1.Size = New System.Drawing.Size(100, 30)
        Me.ex_hardSurface1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ex_hardSurface1.TabIndex = 66
        Me.ex_hardSurface1.TabStop = False
        Me.ex_hardSurface1.Tag = "1"
        '
        'Tab_Page12
        '
        Me.Tab_Page12.Controls.Add(Me.TabPage6)
        Me.Tab_Page12.Controls.Add(Me.TabPage3)
        Me.Tab_Page12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab_Page12.Location = New System.Drawing.Point(378, 60)
        Me.Tab_Page12.Name = "Tab_Page12"
        Me.Tab_Page12.Padding = New System.Drawing.Point(3, 3)
        Me.Tab_Page12.SelectedIndex = 0
        Me.Tab_Page12.Size = New System.Drawing.Size(250, 304)
        Me.Tab_Page12.TabIndex = 48
        Me.Tab_Page12.TabStop = False
        Me.Tab_Page12.Tag = "12"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.Ex_PowerData5)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.Ex_PowerData4)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.Ex_PowerData3)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Ex_PowerData2)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Ex_PowerData1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(242, 278)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Power/Data Fabric Tiles"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(158, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "60""  H"
        '
        'Ex_PowerData5
        '
        Me.Ex_PowerData5.Image = CType(resources.GetObject("Ex_PowerData5.Image"), System.Drawing.Image)
        Me.Ex_PowerData5.Location = New System.Drawing.Point(127, 127)
        Me.Ex_PowerData5.Name = "Ex_PowerData5"
        Me.Ex_PowerData5.Size = New System.Drawing.Size(100, 120)
        Me.Ex_PowerData5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerData5.TabIndex = 72
        Me.Ex_PowerData5.TabStop = False
        Me.Ex_PowerData5.Tag = "5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(158, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "45""  H"
        '
        'Ex_PowerData4
        '
        Me.Ex_PowerData4.Image = CType(resources.GetObject("Ex_PowerData4.Image"), System.Drawing.Image)
        Me.Ex_PowerData4.Location = New System.Drawing.Point(127, 9)
        Me.Ex_PowerData4.Name = "Ex_PowerData4"
        Me.Ex_PowerData4.Size = New System.Drawing.Size(100, 90)
        Me.Ex_PowerData4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerData4.TabIndex = 70
        Me.Ex_PowerData4.TabStop = False
        Me.Ex_PowerData4.Tag = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(45, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "37""  H"
        '
        'Ex_PowerData3
        '
        Me.Ex_PowerData3.Image = CType(resources.GetObject("Ex_PowerData3.Image"), System.Drawing.Image)
        Me.Ex_PowerData3.Location = New System.Drawing.Point(14, 173)
        Me.Ex_PowerData3.Name = "Ex_PowerData3"
        Me.Ex_PowerData3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_PowerData3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerData3.TabIndex = 68
        Me.Ex_PowerData3.TabStop = False
        Me.Ex_PowerData3.Tag = "3"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(45, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 67
        Me.Label15.Text = "30""  H"
        '
        'Ex_PowerData2
        '
        Me.Ex_PowerData2.Image = CType(resources.GetObject("Ex_PowerData2.Image"), System.Drawing.Image)
        Me.Ex_PowerData2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_PowerData2.Name = "Ex_PowerData2"
        Me.Ex_PowerData2.Size = New System.Drawing.Size(100, 60)
        Me.Ex_PowerData2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerData2.TabIndex = 66
        Me.Ex_PowerData2.TabStop = False
        Me.Ex_PowerData2.Tag = "2"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(45, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 13)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "15""  H"
        '
        'Ex_PowerData1
        '
        Me.Ex_PowerData1.Image = CType(resources.GetObject("Ex_PowerData1.Image"), System.Drawing.Image)
        Me.Ex_PowerData1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_PowerData1.Name = "Ex_PowerData1"
        Me.Ex_PowerData1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_PowerData1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerData1.TabIndex = 64
        Me.Ex_PowerData1.TabStop = False
        Me.Ex_PowerData1.Tag = "1"
        '
        'TabPage3
        '
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.Label80)
        Me.TabPage3.Controls.Add(Me.Ex_PowerDataLow5)
        Me.TabPage3.Controls.Add(Me.Label81)
        Me.TabPage3.Controls.Add(Me.Ex_PowerDataLow4)
        Me.TabPage3.Controls.Add(Me.Label82)
        Me.TabPage3.Controls.Add(Me.Ex_PowerDataLow3)
        Me.TabPage3.Controls.Add(Me.Label83)
        Me.TabPage3.Controls.Add(Me.Ex_PowerDataLow2)
        Me.TabPage3.Controls.Add(Me.Label84)
        Me.TabPage3.Controls.Add(Me.Ex_PowerDataLow1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(242, 278)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Low Emitting Fabric Tiles"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(158, 250)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(38, 13)
        Me.Label80.TabIndex = 83
        Me.Label80.Text = "60""  H"
        '
        'Ex_PowerDataLow5
        '
        Me.Ex_PowerDataLow5.BackColor = System.Drawing.Color.DarkCyan
        Me.Ex_PowerDataLow5.Image = My.Resources.Resources.AcousticPower60
        Me.Ex_PowerDataLow5.Location = New System.Drawing.Point(127, 127)
        Me.Ex_PowerDataLow5.Name = "Ex_PowerDataLow5"
        Me.Ex_PowerDataLow5.Size = New System.Drawing.Size(100, 120)
        Me.Ex_PowerDataLow5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Ex_PowerDataLow5.TabIndex = 82
        Me.Ex_PowerDataLow5.TabStop = False
        Me.Ex_PowerDataLow5.Tag = "5"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(158, 102)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(38, 13)
        Me.Label81.TabIndex = 81

    End Sub

End Class
