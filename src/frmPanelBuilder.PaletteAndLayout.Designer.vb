Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        Me.Ex_TackableLow5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_TackableLow5.Image = CType(resources.GetObject("Ex_TackableLow5.Image"), System.Drawing.Image)
        Me.Ex_TackableLow5.Location = New System.Drawing.Point(127, 127)
        Me.Ex_TackableLow5.Name = "Ex_TackableLow5"
        Me.Ex_TackableLow5.Size = New System.Drawing.Size(100, 120)
        Me.Ex_TackableLow5.TabIndex = 72
        Me.Ex_TackableLow5.TabStop = False
        Me.Ex_TackableLow5.Tag = "5"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(158, 102)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(38, 13)
        Me.Label86.TabIndex = 71
        Me.Label86.Text = "45""  H"
        '
        'Ex_TackableLow4
        '
        Me.Ex_TackableLow4.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_TackableLow4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_TackableLow4.Image = CType(resources.GetObject("Ex_TackableLow4.Image"), System.Drawing.Image)
        Me.Ex_TackableLow4.Location = New System.Drawing.Point(127, 9)
        Me.Ex_TackableLow4.Name = "Ex_TackableLow4"
        Me.Ex_TackableLow4.Size = New System.Drawing.Size(100, 90)
        Me.Ex_TackableLow4.TabIndex = 70
        Me.Ex_TackableLow4.TabStop = False
        Me.Ex_TackableLow4.Tag = "4"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(45, 250)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(38, 13)
        Me.Label87.TabIndex = 69
        Me.Label87.Text = "37""  H"
        '
        'Ex_TackableLow3
        '
        Me.Ex_TackableLow3.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_TackableLow3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_TackableLow3.Image = CType(resources.GetObject("Ex_TackableLow3.Image"), System.Drawing.Image)
        Me.Ex_TackableLow3.Location = New System.Drawing.Point(14, 173)
        Me.Ex_TackableLow3.Name = "Ex_TackableLow3"
        Me.Ex_TackableLow3.Size = New System.Drawing.Size(100, 74)
        Me.Ex_TackableLow3.TabIndex = 68
        Me.Ex_TackableLow3.TabStop = False
        Me.Ex_TackableLow3.Tag = "3"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(45, 139)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(38, 13)
        Me.Label88.TabIndex = 67
        Me.Label88.Text = "30""  H"
        '
        'Ex_TackableLow2
        '
        Me.Ex_TackableLow2.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_TackableLow2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_TackableLow2.Image = CType(resources.GetObject("Ex_TackableLow2.Image"), System.Drawing.Image)
        Me.Ex_TackableLow2.Location = New System.Drawing.Point(14, 76)
        Me.Ex_TackableLow2.Name = "Ex_TackableLow2"
        Me.Ex_TackableLow2.Size = New System.Drawing.Size(100, 58)
        Me.Ex_TackableLow2.TabIndex = 66
        Me.Ex_TackableLow2.TabStop = False
        Me.Ex_TackableLow2.Tag = "2"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(45, 39)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 13)
        Me.Label89.TabIndex = 65
        Me.Label89.Text = "15""  H"
        '
        'Ex_TackableLow1
        '
        Me.Ex_TackableLow1.BackColor = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(152, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Ex_TackableLow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ex_TackableLow1.Image = CType(resources.GetObject("Ex_TackableLow1.Image"), System.Drawing.Image)
        Me.Ex_TackableLow1.Location = New System.Drawing.Point(14, 9)
        Me.Ex_TackableLow1.Name = "Ex_TackableLow1"
        Me.Ex_TackableLow1.Size = New System.Drawing.Size(100, 30)
        Me.Ex_TackableLow1.TabIndex = 64
        Me.Ex_TackableLow1.TabStop = False
        Me.Ex_TackableLow1.Tag = "1"
        '
        'frmPanelBuilder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(838, 444)
        Me.Controls.Add(Me.pnlGroup)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MnuToolBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPanelBuilder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPanelBuilder"
        Me.TopMost = True
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.mnuPopupTile.ResumeLayout(False)
        Me.MnuToolBar.ResumeLayout(False)
        Me.MnuToolBar.PerformLayout()
        Me.mnuPopupPanel.ResumeLayout(False)
        Me.pnlGroup.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.tlbPanelType.ResumeLayout(False)
        Me.tlbPanelType.PerformLayout()
        CType(Me.C1DockingTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab.ResumeLayout(False)
        Me.c1dtpPanelTypes.ResumeLayout(False)
        Me.c1dtpProperties.ResumeLayout(False)
        Me.pnlDesign.ResumeLayout(False)
        Me.pnlType.ResumeLayout(False)
        Me.pnlSideLabel.ResumeLayout(False)
        Me.pnlSideLabel.PerformLayout()
        Me.pnlLabel0.ResumeLayout(False)
        CType(Me.outsidePic_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLabel3.ResumeLayout(False)
        Me.pnlLabel3.PerformLayout()
        CType(Me.outsidePic_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLabel2.ResumeLayout(False)
        CType(Me.outsidePic_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLabel1.ResumeLayout(False)
        CType(Me.outsidePic_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InsidePanel0.ResumeLayout(False)
        Me.InsidePanel2.ResumeLayout(False)
        Me.InsidePanel3.ResumeLayout(False)
        Me.InsidePanel1.ResumeLayout(False)
        Me.OutsidePanel3.ResumeLayout(False)
        Me.OutsidePanel2.ResumeLayout(False)
        Me.OutsidePanel0.ResumeLayout(False)
        Me.OutsidePanel1.ResumeLayout(False)
        Me.pnlTopTrim.ResumeLayout(False)
        Me.pnlTopTrim.PerformLayout()
        CType(Me.picTopTrimOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InsidePanel_raceway.ResumeLayout(False)
        Me.OutsidePanel_raceway.ResumeLayout(False)
        Me.picHeightBox.ResumeLayout(False)
        Me.picHeightBox.PerformLayout()
        Me.Tab_Page13.ResumeLayout(False)
        Me.tpgHingedDoor.ResumeLayout(False)
        Me.tpgHingedDoor.PerformLayout()
        CType(Me.optionPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Door, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgSlidingDoor.ResumeLayout(False)
        Me.tpgSlidingDoor.PerformLayout()
        CType(Me.Ex_Sliding80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Sliding65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Sliding50, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page7.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Ex_PassThru2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page1.ResumeLayout(False)
        Me.PlainsTile.ResumeLayout(False)
        Me.PlainsTile.PerformLayout()
        CType(Me.Ex_Plains2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Plains1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page3.ResumeLayout(False)
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        CType(Me.Ex_Markerboard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Markerboard1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page11.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        CType(Me.Ex_ClearGlass2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_ClearGlass1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        CType(Me.Ex_FrostedGlass2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_FrostedGlass1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page10.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.ex_Painted3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex_Painted1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex_Painted2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page8.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.ex_hardSurface3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex_hardSurface2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex_hardSurface1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page12.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.Ex_PowerData5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerData4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerData3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerData2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerData1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Ex_PowerDataLow5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerDataLow4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerDataLow3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerDataLow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_PowerDataLow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page2.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.Ex_Slotted1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.Ex_SecureFit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page6.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.Ex_StackingFrame_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_StackingFrame_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page5.ResumeLayout(False)
        Me.tbBase.ResumeLayout(False)
        Me.tbBase.PerformLayout()
        CType(Me.Ex_BaseFrame_P_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_P_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_P_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_P_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbOpen.ResumeLayout(False)
        Me.tbOpen.PerformLayout()
        CType(Me.Ex_BaseFrame_O_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_O_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_O_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_BaseFrame_O_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page4.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.Ex_Special5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Special1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.Ex_Custom3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Custom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Custom1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Page9.ResumeLayout(False)
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        CType(Me.Ex_Tackable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Tackable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Tackable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Tackable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_Tackable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.Ex_TackableLow5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_TackableLow4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_TackableLow3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_TackableLow2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ex_TackableLow1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
