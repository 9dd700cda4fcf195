Partial Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPanelBuilder))
        Me.btPrint.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(23, 22)
        Me.btPrint.Tag = "Print"
        Me.btPrint.ToolTipText = "Print.."
        Me.btPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPrintPreview.Image = CType(resources.GetObject("btPrintPreview.Image"), System.Drawing.Image)
        Me.btPrintPreview.ImageTransparentColor = System.Drawing.Color.White
        Me.btPrintPreview.Name = "btPrintPreview"
        Me.btPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.btPrintPreview.Tag = "Preview"
        Me.btPrintPreview.ToolTipText = "Preview Panel Type "
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        Me.btPN.Checked = True
        Me.btPN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btPN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btPN.Image = CType(resources.GetObject("btPN.Image"), System.Drawing.Image)
        Me.btPN.ImageTransparentColor = System.Drawing.Color.White
        Me.btPN.Name = "btPN"
        Me.btPN.Size = New System.Drawing.Size(23, 22)
        Me.btPN.Tag = "PN"
        Me.btPN.ToolTipText = "Show Part Number"
        Me.btGraphic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btGraphic.Image = CType(resources.GetObject("btGraphic.Image"), System.Drawing.Image)
        Me.btGraphic.ImageTransparentColor = System.Drawing.Color.White
        Me.btGraphic.Name = "btGraphic"
        Me.btGraphic.Size = New System.Drawing.Size(23, 22)
        Me.btGraphic.Tag = "Graph"
        Me.btGraphic.ToolTipText = "Show Tile Graphic"
        Me.btCatalogView.Checked = True
        Me.btCatalogView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btCatalogView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btCatalogView.Image = CType(resources.GetObject("btCatalogView.Image"), System.Drawing.Image)
        Me.btCatalogView.ImageTransparentColor = System.Drawing.Color.White
        Me.btCatalogView.Name = "btCatalogView"
        Me.btCatalogView.Size = New System.Drawing.Size(23, 22)
        Me.btCatalogView.Tag = "Catalog"
        Me.btCatalogView.ToolTipText = "Catalog View"
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        Me.btOnTop.Checked = True
        Me.btOnTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btOnTop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btOnTop.Image = CType(resources.GetObject("btOnTop.Image"), System.Drawing.Image)
        Me.btOnTop.ImageTransparentColor = System.Drawing.Color.White
        Me.btOnTop.Name = "btOnTop"
        Me.btOnTop.Size = New System.Drawing.Size(23, 22)
        Me.btOnTop.Tag = "OnTop"
        Me.btOnTop.ToolTipText = "Always on Top"
        Me.btStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btStatus.Image = CType(resources.GetObject("btStatus.Image"), System.Drawing.Image)
        Me.btStatus.ImageTransparentColor = System.Drawing.Color.White
        Me.btStatus.Name = "btStatus"
        Me.btStatus.Size = New System.Drawing.Size(23, 22)
        Me.btStatus.Tag = "Status"
        Me.btStatus.ToolTipText = "Show Status Bar"
        Me.btToolTip.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btToolTip.Image = CType(resources.GetObject("btToolTip.Image"), System.Drawing.Image)
        Me.btToolTip.ImageTransparentColor = System.Drawing.Color.White
        Me.btToolTip.Name = "btToolTip"
        Me.btToolTip.Size = New System.Drawing.Size(23, 22)
        Me.btToolTip.Tag = "Tip"
        Me.btToolTip.ToolTipText = "Tool Tips"
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        Me.btHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btHelp.Image = CType(resources.GetObject("btHelp.Image"), System.Drawing.Image)
        Me.btHelp.ImageTransparentColor = System.Drawing.Color.White
        Me.btHelp.Name = "btHelp"
        Me.btHelp.Size = New System.Drawing.Size(23, 22)
        Me.btHelp.Tag = "Help"
        Me.btHelp.ToolTipText = "About"
        Me.btExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btExit.Image = CType(resources.GetObject("btExit.Image"), System.Drawing.Image)
        Me.btExit.ImageTransparentColor = System.Drawing.Color.White
        Me.btExit.Name = "btExit"
        Me.btExit.Size = New System.Drawing.Size(23, 22)
        Me.btExit.Tag = "Exit"
        Me.btExit.ToolTipText = "Exit"
        Me.mnuPopupPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCPanel, Me.mnuCatalogView_Panel, Me.ToolStripSeparator10, Me.mnuCRemoveTop, Me.mnuCRemoveAll, Me.mnuCClearAll, Me.ToolStripSeparator8, Me.mnuCMatch, Me.ToolStripSeparator9, Me.mnuCProperties})
        Me.mnuPopupPanel.Name = "mnuPopupPanel"
        Me.mnuPopupPanel.Size = New System.Drawing.Size(246, 176)
        Me.mnuCPanel.Image = CType(resources.GetObject("mnuCPanel.Image"), System.Drawing.Image)
        Me.mnuCPanel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCPanel.Name = "mnuCPanel"
        Me.mnuCPanel.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuCPanel.Size = New System.Drawing.Size(245, 22)
        Me.mnuCPanel.Text = "Panel Options"
        Me.mnuCatalogView_Panel.Image = CType(resources.GetObject("mnuCatalogView_Panel.Image"), System.Drawing.Image)
        Me.mnuCatalogView_Panel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCatalogView_Panel.Name = "mnuCatalogView_Panel"
        Me.mnuCatalogView_Panel.Size = New System.Drawing.Size(245, 22)
        Me.mnuCatalogView_Panel.Text = "Catalog View"
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(242, 6)
        Me.mnuCRemoveTop.Image = CType(resources.GetObject("mnuCRemoveTop.Image"), System.Drawing.Image)
        Me.mnuCRemoveTop.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveTop.Name = "mnuCRemoveTop"
        Me.mnuCRemoveTop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuCRemoveTop.Size = New System.Drawing.Size(245, 22)
        Me.mnuCRemoveTop.Text = "Remove Top Add-On"
        Me.mnuCRemoveAll.Image = CType(resources.GetObject("mnuCRemoveAll.Image"), System.Drawing.Image)
        Me.mnuCRemoveAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCRemoveAll.Name = "mnuCRemoveAll"
        Me.mnuCRemoveAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuCRemoveAll.Size = New System.Drawing.Size(245, 22)
        Me.mnuCRemoveAll.Text = "Remove All Add-On"
        Me.mnuCClearAll.Image = CType(resources.GetObject("mnuCClearAll.Image"), System.Drawing.Image)
        Me.mnuCClearAll.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCClearAll.Name = "mnuCClearAll"
        Me.mnuCClearAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuCClearAll.Size = New System.Drawing.Size(245, 22)
        Me.mnuCClearAll.Text = "Clear All Tiles"
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(242, 6)
        Me.mnuCMatch.Image = CType(resources.GetObject("mnuCMatch.Image"), System.Drawing.Image)
        Me.mnuCMatch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCMatch.Name = "mnuCMatch"
        Me.mnuCMatch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuCMatch.Size = New System.Drawing.Size(245, 22)
        Me.mnuCMatch.Text = "Match Inside to Outside"
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(242, 6)
        Me.mnuCProperties.Image = CType(resources.GetObject("mnuCProperties.Image"), System.Drawing.Image)
        Me.mnuCProperties.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuCProperties.Name = "mnuCProperties"
        Me.mnuCProperties.Size = New System.Drawing.Size(245, 22)
        Me.mnuCProperties.Text = "Properties"
        Me.pnlGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroup.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlGroup.Controls.Add(Me.TabG_13)
        Me.pnlGroup.Controls.Add(Me.TabG_7)
        Me.pnlGroup.Controls.Add(Me.TabG_11)
        Me.pnlGroup.Controls.Add(Me.TabG_2)
        Me.pnlGroup.Controls.Add(Me.TabG_1)
        Me.pnlGroup.Controls.Add(Me.TabG_9)
        Me.pnlGroup.Controls.Add(Me.TabG_6)
        Me.pnlGroup.Controls.Add(Me.TabG_5)
        Me.pnlGroup.Controls.Add(Me.TabG_8)
        Me.pnlGroup.Controls.Add(Me.TabG_3)
        Me.pnlGroup.Controls.Add(Me.pnlDesign)
        Me.pnlGroup.Controls.Add(Me.Label1)
        Me.pnlGroup.Controls.Add(Me.TabG_12)
        Me.pnlGroup.Controls.Add(Me.TabG_4)
        Me.pnlGroup.Controls.Add(Me.TabG_10)
        Me.pnlGroup.Controls.Add(Me.Tab_Page5)
        Me.pnlGroup.Controls.Add(Me.Tab_Page4)
        Me.pnlGroup.Controls.Add(Me.Tab_Page9)
        Me.pnlGroup.Controls.Add(Me.Tab_Page13)
        Me.pnlGroup.Controls.Add(Me.Tab_Page7)
        Me.pnlGroup.Controls.Add(Me.Tab_Page1)
        Me.pnlGroup.Controls.Add(Me.Tab_Page3)
        Me.pnlGroup.Controls.Add(Me.Tab_Page11)
        Me.pnlGroup.Controls.Add(Me.Tab_Page10)
        Me.pnlGroup.Controls.Add(Me.Tab_Page8)
        Me.pnlGroup.Controls.Add(Me.Tab_Page12)
        Me.pnlGroup.Controls.Add(Me.Tab_Page2)
        Me.pnlGroup.Controls.Add(Me.Tab_Page6)
        Me.pnlGroup.Location = New System.Drawing.Point(0, 52)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(838, 365)
        Me.pnlGroup.TabIndex = 94
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label20)
        Me.FlowLayoutPanel1.Controls.Add(Me.cboTypes)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.FlowLayoutPanel1.Controls.Add(Me.txtPanelTypeDescription)
        Me.FlowLayoutPanel1.Controls.Add(Me.tlbPanelType)
        Me.FlowLayoutPanel1.Controls.Add(Me.C1DockingTab)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(670, 1)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(164, 363)
        Me.FlowLayoutPanel1.TabIndex = 88
        Me.Label20.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label20.Location = New System.Drawing.Point(3, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 15)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Panel Type Name"
        Me.cboTypes.FormattingEnabled = True
        Me.cboTypes.Location = New System.Drawing.Point(3, 18)
        Me.cboTypes.MaxLength = 20
        Me.cboTypes.Name = "cboTypes"
        Me.cboTypes.Size = New System.Drawing.Size(157, 21)
        Me.cboTypes.TabIndex = 1
        Me.cboTypes.TabStop = False
        Me.Label21.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label21.Location = New System.Drawing.Point(3, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(157, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Panel Type Description"
        Me.txtPanelTypeDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPanelTypeDescription.Location = New System.Drawing.Point(3, 61)
        Me.txtPanelTypeDescription.Name = "txtPanelTypeDescription"
        Me.txtPanelTypeDescription.Size = New System.Drawing.Size(157, 20)
        Me.txtPanelTypeDescription.TabIndex = 4
        Me.tlbPanelType.AutoSize = False
        Me.tlbPanelType.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tlbPanelType.Dock = System.Windows.Forms.DockStyle.None
        Me.tlbPanelType.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlbPanelType.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpenPanelType, Me.btnSavePanelType, Me.btnPreviewPanelType, Me.ToolStripButton1, Me.mnuDeleteType, Me.mnuRefreshType})
        Me.tlbPanelType.Location = New System.Drawing.Point(0, 84)
        Me.tlbPanelType.Name = "tlbPanelType"
        Me.tlbPanelType.Size = New System.Drawing.Size(162, 22)
        Me.tlbPanelType.TabIndex = 67
        Me.btnOpenPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpenPanelType.Image = CType(resources.GetObject("btnOpenPanelType.Image"), System.Drawing.Image)
        Me.btnOpenPanelType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnOpenPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnOpenPanelType.Name = "btnOpenPanelType"
        Me.btnOpenPanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnOpenPanelType.Tag = "Open"
        Me.btnOpenPanelType.ToolTipText = "Open selected panel type"
        Me.btnSavePanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSavePanelType.Image = CType(resources.GetObject("btnSavePanelType.Image"), System.Drawing.Image)
        Me.btnSavePanelType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSavePanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnSavePanelType.Name = "btnSavePanelType"
        Me.btnSavePanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnSavePanelType.Tag = "Save"
        Me.btnSavePanelType.ToolTipText = "Save panel type"
        Me.btnPreviewPanelType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewPanelType.Image = CType(resources.GetObject("btnPreviewPanelType.Image"), System.Drawing.Image)
        Me.btnPreviewPanelType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPreviewPanelType.ImageTransparentColor = System.Drawing.Color.White
        Me.btnPreviewPanelType.Name = "btnPreviewPanelType"
        Me.btnPreviewPanelType.Size = New System.Drawing.Size(23, 19)
        Me.btnPreviewPanelType.Tag = "Preview"
        Me.btnPreviewPanelType.ToolTipText = "Preview Panel Type(s)"
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 19)
        Me.ToolStripButton1.Tag = "Select"
        Me.ToolStripButton1.ToolTipText = "Select all panel types"
        Me.mnuDeleteType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDeleteType.Image = CType(resources.GetObject("mnuDeleteType.Image"), System.Drawing.Image)
        Me.mnuDeleteType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuDeleteType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuDeleteType.Name = "mnuDeleteType"
        Me.mnuDeleteType.Size = New System.Drawing.Size(23, 19)
        Me.mnuDeleteType.Tag = "Delete"
        Me.mnuDeleteType.ToolTipText = "Delete selected panel type(s)"
        Me.mnuRefreshType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuRefreshType.Image = CType(resources.GetObject("mnuRefreshType.Image"), System.Drawing.Image)
        Me.mnuRefreshType.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuRefreshType.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuRefreshType.Name = "mnuRefreshType"
        Me.mnuRefreshType.Size = New System.Drawing.Size(23, 19)
        Me.mnuRefreshType.Tag = "Refresh"
        Me.C1DockingTab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.C1DockingTab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.C1DockingTab.Controls.Add(Me.c1dtpPanelTypes)
        Me.C1DockingTab.Controls.Add(Me.c1dtpProperties)
        Me.C1DockingTab.Indent = 2
        Me.C1DockingTab.Location = New System.Drawing.Point(3, 109)
        Me.C1DockingTab.Name = "C1DockingTab"
        Me.C1DockingTab.Padding = New System.Drawing.Point(3, 0)
        Me.C1DockingTab.SelectedTabBold = True
        Me.C1DockingTab.Size = New System.Drawing.Size(157, 249)
        Me.C1DockingTab.TabIndex = 89
        Me.C1DockingTab.TabSizeMode = CType(1, C1.Win.C1Command.TabSizeModeEnum)
        Me.C1DockingTab.TabsSpacing = 5
        Me.C1DockingTab.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab.VisualStyle = CType(5, C1.Win.C1Command.VisualStyle)
        Me.C1DockingTab.VisualStyleBase = CType(5, C1.Win.C1Command.VisualStyle)
        Me.c1dtpPanelTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpPanelTypes.Controls.Add(Me.lstTypesList)
        Me.c1dtpPanelTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpPanelTypes.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpPanelTypes.Name = "c1dtpPanelTypes"
        Me.c1dtpPanelTypes.Size = New System.Drawing.Size(157, 231)
        Me.c1dtpPanelTypes.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpPanelTypes.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpPanelTypes.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpPanelTypes.TabForeColorSelected = System.Drawing.SystemColors.ControlText
        Me.c1dtpPanelTypes.TabIndex = 0
        Me.c1dtpPanelTypes.Text = "Panel Types"
        Me.lstTypesList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstTypesList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTypesList.FormattingEnabled = True
        Me.lstTypesList.Location = New System.Drawing.Point(0, 0)
        Me.lstTypesList.Name = "lstTypesList"
        Me.lstTypesList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstTypesList.Size = New System.Drawing.Size(157, 223)
        Me.lstTypesList.TabIndex = 2
        Me.lstTypesList.TabStop = False
        Me.c1dtpProperties.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.c1dtpProperties.Controls.Add(Me.ToptrimPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.lblProperties)
        Me.c1dtpProperties.Controls.Add(Me.PanelPropertyGrid)
        Me.c1dtpProperties.Controls.Add(Me.ElementPropertyGrid)
        Me.c1dtpProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1dtpProperties.Location = New System.Drawing.Point(0, 0)
        Me.c1dtpProperties.Name = "c1dtpProperties"
        Me.c1dtpProperties.Size = New System.Drawing.Size(157, 231)
        Me.c1dtpProperties.TabBackColor = System.Drawing.Color.Silver
        Me.c1dtpProperties.TabBackColorSelected = System.Drawing.Color.Lime
        Me.c1dtpProperties.TabForeColor = System.Drawing.Color.Black
        Me.c1dtpProperties.TabIndex = 1
        Me.c1dtpProperties.Text = "Properties"
        Me.ToptrimPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ToptrimPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToptrimPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToptrimPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToptrimPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ToptrimPropertyGrid.Location = New System.Drawing.Point(0, 19)
        Me.ToptrimPropertyGrid.Name = "ToptrimPropertyGrid"
        Me.ToptrimPropertyGrid.Size = New System.Drawing.Size(158, 217)
        Me.ToptrimPropertyGrid.TabIndex = 224
        Me.ToptrimPropertyGrid.ToolbarVisible = False
        Me.ToptrimPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblProperties.BackColor = System.Drawing.Color.DimGray
        Me.lblProperties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProperties.ForeColor = System.Drawing.Color.White
        Me.lblProperties.Location = New System.Drawing.Point(0, 0)
        Me.lblProperties.Name = "lblProperties"
        Me.lblProperties.Size = New System.Drawing.Size(157, 16)
        Me.lblProperties.TabIndex = 4
        Me.lblProperties.Text = "Panel Properties:"
        Me.lblProperties.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.PanelPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PanelPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelPropertyGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.PanelPropertyGrid.Location = New System.Drawing.Point(0, 19)
        Me.PanelPropertyGrid.Name = "PanelPropertyGrid"
        Me.PanelPropertyGrid.Size = New System.Drawing.Size(157, 215)
        Me.PanelPropertyGrid.TabIndex = 1
        Me.PanelPropertyGrid.ToolbarVisible = False
        Me.PanelPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.ElementPropertyGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ElementPropertyGrid.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ElementPropertyGrid.CommandsDisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ElementPropertyGrid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ElementPropertyGrid.LineColor = System.Drawing.SystemColors.ButtonFace
        Me.ElementPropertyGrid.Location = New System.Drawing.Point(0, 19)
        Me.ElementPropertyGrid.Name = "ElementPropertyGrid"
        Me.ElementPropertyGrid.Size = New System.Drawing.Size(157, 215)
        Me.ElementPropertyGrid.TabIndex = 215
        Me.ElementPropertyGrid.ToolbarVisible = False
        Me.ElementPropertyGrid.ViewForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.TabG_13.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_13.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_13.BackgroundImage = CType(resources.GetObject("TabG_13.BackgroundImage"), System.Drawing.Image)
        Me.TabG_13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_13.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.TabG_13.FlatAppearance.BorderSize = 2
        Me.TabG_13.Location = New System.Drawing.Point(634, 228)
        Me.TabG_13.Name = "TabG_13"
        Me.TabG_13.Size = New System.Drawing.Size(30, 60)
        Me.TabG_13.TabIndex = 61
        Me.TabG_13.Tag = "13"
        Me.TabG_13.UseVisualStyleBackColor = False
        Me.TabG_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_6.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_6.BackgroundImage = CType(resources.GetObject("TabG_6.BackgroundImage"), System.Drawing.Image)
        Me.TabG_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_6.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.TabG_6.FlatAppearance.BorderSize = 2
        Me.TabG_6.Location = New System.Drawing.Point(634, 153)
        Me.TabG_6.Name = "TabG_6"
        Me.TabG_6.Size = New System.Drawing.Size(30, 60)
        Me.TabG_6.TabIndex = 31
        Me.TabG_6.Tag = "6"
        Me.TabG_6.UseVisualStyleBackColor = False
        Me.TabG_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.TabG_5.BackColor = System.Drawing.SystemColors.Control
        Me.TabG_5.BackgroundImage = CType(resources.GetObject("TabG_5.BackgroundImage"), System.Drawing.Image)
        Me.TabG_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabG_5.FlatAppearance.BorderColor = System.Drawing.Color.Fuchsia
        Me.TabG_5.FlatAppearance.BorderSize = 2
        Me.TabG_5.Location = New System.Drawing.Point(634, 83)
        Me.TabG_5.Name = "TabG_5"
        Me.TabG_5.Size = New System.Drawing.Size(30, 60)
        Me.TabG_5.TabIndex = 14
        Me.TabG_5.Tag = "5"
        Me.TabG_5.UseVisualStyleBackColor = False
        Me.pnlDesign.BackColor = System.Drawing.Color.White
        Me.pnlDesign.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlDesign.Controls.Add(Me.pnlType)
        Me.pnlDesign.Controls.Add(Me.picHeightBox)
        Me.pnlDesign.Location = New System.Drawing.Point(10, 10)
        Me.pnlDesign.Name = "pnlDesign"
        Me.pnlDesign.Size = New System.Drawing.Size(357, 345)
        Me.pnlDesign.TabIndex = 2
        Me.pnlType.BackColor = System.Drawing.Color.White
        Me.pnlType.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlType.Controls.Add(Me.InsideTopcap)
        Me.pnlType.Controls.Add(Me.pnlSideLabel)
        Me.pnlType.Controls.Add(Me.OutSideTopcap)
        Me.pnlType.Controls.Add(Me.pnlLabel0)
        Me.pnlType.Controls.Add(Me.pnlLabel3)
        Me.pnlType.Controls.Add(Me.pnlLabel2)
        Me.pnlType.Controls.Add(Me.pnlLabel1)
        Me.pnlType.Controls.Add(Me.InsidePanel0)
        Me.pnlType.Controls.Add(Me.InsidePanel2)
        Me.pnlType.Controls.Add(Me.InsidePanel3)
        Me.pnlType.Controls.Add(Me.InsidePanel1)
        Me.pnlType.Controls.Add(Me.OutsidePanel3)
        Me.pnlType.Controls.Add(Me.OutsidePanel2)
        Me.pnlType.Controls.Add(Me.OutsidePanel0)
        Me.pnlType.Controls.Add(Me.OutsidePanel1)
        Me.pnlType.Controls.Add(Me.pnlTopTrim)
        Me.pnlType.Controls.Add(Me.InsidePanel_raceway)
        Me.pnlType.Controls.Add(Me.OutsidePanel_raceway)
        Me.pnlType.Location = New System.Drawing.Point(35, 79)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(320, 255)
        Me.pnlType.TabIndex = 183
        Me.pnlType.Visible = False
        Me.InsideTopcap.BackColor = System.Drawing.Color.Fuchsia
        Me.InsideTopcap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.InsideTopcap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InsideTopcap.Location = New System.Drawing.Point(116, 15)
        Me.InsideTopcap.Name = "InsideTopcap"
        Me.InsideTopcap.Size = New System.Drawing.Size(107, 2)
        Me.InsideTopcap.TabIndex = 185
        Me.pnlSideLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlSideLabel.Controls.Add(Me.lblDoorSwing)
        Me.pnlSideLabel.Controls.Add(Me.lblInside)
        Me.pnlSideLabel.Controls.Add(Me.lblOutside)
        Me.pnlSideLabel.Location = New System.Drawing.Point(0, 237)
        Me.pnlSideLabel.Name = "pnlSideLabel"
        Me.pnlSideLabel.Size = New System.Drawing.Size(223, 16)
        Me.pnlSideLabel.TabIndex = 95
        Me.lblDoorSwing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDoorSwing.AutoSize = True
        Me.lblDoorSwing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorSwing.ForeColor = System.Drawing.Color.Maroon
        Me.lblDoorSwing.Location = New System.Drawing.Point(104, 1)
        Me.lblDoorSwing.Name = "lblDoorSwing"
        Me.lblDoorSwing.Size = New System.Drawing.Size(14, 14)
        Me.lblDoorSwing.TabIndex = 186
        Me.lblDoorSwing.Text = "R"
        Me.lblInside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInside.AutoSize = True
        Me.lblInside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInside.ForeColor = System.Drawing.Color.Black
        Me.lblInside.Location = New System.Drawing.Point(158, 1)
        Me.lblInside.Name = "lblInside"
        Me.lblInside.Size = New System.Drawing.Size(35, 14)
        Me.lblInside.TabIndex = 8
        Me.lblInside.Text = "Inside"
        Me.lblOutside.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOutside.AutoSize = True
        Me.lblOutside.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutside.ForeColor = System.Drawing.Color.Black
        Me.lblOutside.Location = New System.Drawing.Point(30, 1)
        Me.lblOutside.Name = "lblOutside"
        Me.lblOutside.Size = New System.Drawing.Size(44, 14)
        Me.lblOutside.TabIndex = 7
        Me.lblOutside.Text = "Outside"
        Me.OutSideTopcap.BackColor = System.Drawing.Color.Fuchsia
        Me.OutSideTopcap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OutSideTopcap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OutSideTopcap.Location = New System.Drawing.Point(0, 15)
        Me.OutSideTopcap.Name = "OutSideTopcap"
        Me.OutSideTopcap.Size = New System.Drawing.Size(107, 2)
        Me.OutSideTopcap.TabIndex = 184
        Me.pnlLabel0.BackColor = System.Drawing.Color.Transparent
        Me.pnlLabel0.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlLabel0.Controls.Add(Me.lblPanelOut0)
        Me.pnlLabel0.Controls.Add(Me.outsidePic_0)
        Me.pnlLabel0.Location = New System.Drawing.Point(228, 98)
        Me.pnlLabel0.Name = "pnlLabel0"
        Me.pnlLabel0.Size = New System.Drawing.Size(90, 14)
        Me.pnlLabel0.TabIndex = 188
        Me.pnlLabel0.Tag = "0"
        Me.lblPanelOut0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPanelOut0.BackColor = System.Drawing.Color.Transparent
        Me.lblPanelOut0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelOut0.ForeColor = System.Drawing.Color.Black
        Me.lblPanelOut0.Location = New System.Drawing.Point(0, 0)
        Me.lblPanelOut0.Name = "lblPanelOut0"
        Me.lblPanelOut0.Size = New System.Drawing.Size(81, 13)
        Me.lblPanelOut0.TabIndex = 176
        Me.lblPanelOut0.Tag = "0"
        Me.lblPanelOut0.Text = "Panel Fr"
        Me.lblPanelOut0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.outsidePic_0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.outsidePic_0.BackColor = System.Drawing.Color.Transparent
        Me.outsidePic_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outsidePic_0.Image = CType(resources.GetObject("outsidePic_0.Image"), System.Drawing.Image)
        Me.outsidePic_0.Location = New System.Drawing.Point(80, 0)
        Me.outsidePic_0.Name = "outsidePic_0"
        Me.outsidePic_0.Size = New System.Drawing.Size(11, 11)
        Me.outsidePic_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.outsidePic_0.TabIndex = 180
        Me.outsidePic_0.TabStop = False
        Me.outsidePic_0.Tag = "0"
        Me.pnlLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLabel3.BackColor = System.Drawing.Color.Transparent
        Me.pnlLabel3.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlLabel3.Controls.Add(Me.outsidePic_3)
        Me.pnlLabel3.Controls.Add(Me.lblPanelOut3)
        Me.pnlLabel3.Location = New System.Drawing.Point(228, 31)
        Me.pnlLabel3.Name = "pnlLabel3"
        Me.pnlLabel3.Size = New System.Drawing.Size(90, 14)
        Me.pnlLabel3.TabIndex = 191
        Me.pnlLabel3.Tag = "3"
        Me.outsidePic_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.outsidePic_3.BackColor = System.Drawing.Color.Transparent
        Me.outsidePic_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outsidePic_3.Image = CType(resources.GetObject("outsidePic_3.Image"), System.Drawing.Image)
        Me.outsidePic_3.Location = New System.Drawing.Point(79, 0)
        Me.outsidePic_3.Name = "outsidePic_3"
        Me.outsidePic_3.Size = New System.Drawing.Size(11, 11)
        Me.outsidePic_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.outsidePic_3.TabIndex = 180
        Me.outsidePic_3.TabStop = False
        Me.outsidePic_3.Tag = "3"
        Me.lblPanelOut3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPanelOut3.AutoSize = True
        Me.lblPanelOut3.BackColor = System.Drawing.Color.Transparent
        Me.lblPanelOut3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelOut3.ForeColor = System.Drawing.Color.Black
        Me.lblPanelOut3.Location = New System.Drawing.Point(0, 0)
        Me.lblPanelOut3.Name = "lblPanelOut3"
        Me.lblPanelOut3.Size = New System.Drawing.Size(81, 14)
        Me.lblPanelOut3.TabIndex = 176
        Me.lblPanelOut3.Tag = "3"
        Me.lblPanelOut3.Text = "Stacking Frame"
        Me.lblPanelOut3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLabel2.BackColor = System.Drawing.Color.Transparent
        Me.pnlLabel2.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlLabel2.Controls.Add(Me.lblPanelOut2)
        Me.pnlLabel2.Controls.Add(Me.outsidePic_2)
        Me.pnlLabel2.Location = New System.Drawing.Point(228, 53)
        Me.pnlLabel2.Name = "pnlLabel2"
        Me.pnlLabel2.Size = New System.Drawing.Size(90, 14)
        Me.pnlLabel2.TabIndex = 190
        Me.pnlLabel2.Tag = "2"
        Me.lblPanelOut2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPanelOut2.BackColor = System.Drawing.Color.Transparent
        Me.lblPanelOut2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelOut2.ForeColor = System.Drawing.Color.Black
        Me.lblPanelOut2.Location = New System.Drawing.Point(0, 0)
        Me.lblPanelOut2.Name = "lblPanelOut2"
        Me.lblPanelOut2.Size = New System.Drawing.Size(81, 13)
        Me.lblPanelOut2.TabIndex = 176
        Me.lblPanelOut2.Tag = "2"
        Me.lblPanelOut2.Text = "Stacking Frame"
        Me.lblPanelOut2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.outsidePic_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.outsidePic_2.BackColor = System.Drawing.Color.Transparent
        Me.outsidePic_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outsidePic_2.Image = CType(resources.GetObject("outsidePic_2.Image"), System.Drawing.Image)
        Me.outsidePic_2.Location = New System.Drawing.Point(80, 0)
        Me.outsidePic_2.Name = "outsidePic_2"
        Me.outsidePic_2.Size = New System.Drawing.Size(11, 11)
        Me.outsidePic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.outsidePic_2.TabIndex = 180
        Me.outsidePic_2.TabStop = False
        Me.outsidePic_2.Tag = "2"
        Me.pnlLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLabel1.BackColor = System.Drawing.Color.Transparent
        Me.pnlLabel1.ContextMenuStrip = Me.mnuPopupPanel
        Me.pnlLabel1.Controls.Add(Me.lblPanelOut1)
        Me.pnlLabel1.Controls.Add(Me.outsidePic_1)
        Me.pnlLabel1.Location = New System.Drawing.Point(228, 75)
        Me.pnlLabel1.Name = "pnlLabel1"
        Me.pnlLabel1.Size = New System.Drawing.Size(90, 14)
        Me.pnlLabel1.TabIndex = 189
        Me.pnlLabel1.Tag = "1"
        Me.lblPanelOut1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPanelOut1.BackColor = System.Drawing.Color.Transparent
        Me.lblPanelOut1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelOut1.ForeColor = System.Drawing.Color.Black
        Me.lblPanelOut1.Location = New System.Drawing.Point(0, 0)
        Me.lblPanelOut1.Name = "lblPanelOut1"
        Me.lblPanelOut1.Size = New System.Drawing.Size(81, 13)
        Me.lblPanelOut1.TabIndex = 176
        Me.lblPanelOut1.Tag = "1"
        Me.lblPanelOut1.Text = "Stacking Frame"
        Me.lblPanelOut1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.outsidePic_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.outsidePic_1.BackColor = System.Drawing.Color.Transparent
        Me.outsidePic_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.outsidePic_1.Image = CType(resources.GetObject("outsidePic_1.Image"), System.Drawing.Image)
        Me.outsidePic_1.Location = New System.Drawing.Point(80, 0)
        Me.outsidePic_1.Name = "outsidePic_1"
        Me.outsidePic_1.Size = New System.Drawing.Size(11, 11)
        Me.outsidePic_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.outsidePic_1.TabIndex = 180
        Me.outsidePic_1.TabStop = False
        Me.outsidePic_1.Tag = "1"
        Me.InsidePanel0.BackColor = System.Drawing.Color.White
        Me.InsidePanel0.BackgroundImage = My.Resources.Resources.PanelFrame
        Me.InsidePanel0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel0.Controls.Add(Me.InSideMark5)
        Me.InsidePanel0.Controls.Add(Me.InSideMark3)
        Me.InsidePanel0.Controls.Add(Me.InSideMark4)
        Me.InsidePanel0.Controls.Add(Me.insideBeam)
        Me.InsidePanel0.Controls.Add(Me.InsideMark2)
        Me.InsidePanel0.Controls.Add(Me.insideMark0)
        Me.InsidePanel0.Controls.Add(Me.InsideMark1)
        Me.InsidePanel0.Location = New System.Drawing.Point(116, 107)
        Me.InsidePanel0.Name = "InsidePanel0"
        Me.InsidePanel0.Size = New System.Drawing.Size(107, 120)
        Me.InsidePanel0.TabIndex = 150
        Me.InsidePanel0.Tag = "0"
        Me.InSideMark5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InSideMark5.BackColor = System.Drawing.Color.Black
        Me.InSideMark5.Location = New System.Drawing.Point(97, 92)
        Me.InSideMark5.Name = "InSideMark5"
        Me.InSideMark5.Size = New System.Drawing.Size(9, 1)
        Me.InSideMark5.TabIndex = 186
        Me.InSideMark3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InSideMark3.BackColor = System.Drawing.Color.Black
        Me.InSideMark3.Location = New System.Drawing.Point(97, 32)
        Me.InSideMark3.Name = "InSideMark3"
        Me.InSideMark3.Size = New System.Drawing.Size(9, 1)
        Me.InSideMark3.TabIndex = 184
        Me.InSideMark4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InSideMark4.BackColor = System.Drawing.Color.Black
        Me.InSideMark4.Location = New System.Drawing.Point(97, 62)
        Me.InSideMark4.Name = "InSideMark4"
        Me.InSideMark4.Size = New System.Drawing.Size(9, 1)
        Me.InSideMark4.TabIndex = 185
        Me.insideBeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.insideBeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.insideBeam.Location = New System.Drawing.Point(4, 72)
        Me.insideBeam.Name = "insideBeam"
        Me.insideBeam.Size = New System.Drawing.Size(99, 6)
        Me.insideBeam.TabIndex = 183
        Me.InsideMark2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsideMark2.BackColor = System.Drawing.Color.Black
        Me.InsideMark2.Location = New System.Drawing.Point(0, 92)
        Me.InsideMark2.Name = "InsideMark2"
        Me.InsideMark2.Size = New System.Drawing.Size(9, 1)
        Me.InsideMark2.TabIndex = 181
        Me.insideMark0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.insideMark0.BackColor = System.Drawing.Color.Black
        Me.insideMark0.Location = New System.Drawing.Point(0, 32)
        Me.insideMark0.Name = "insideMark0"
        Me.insideMark0.Size = New System.Drawing.Size(9, 1)
        Me.insideMark0.TabIndex = 170
        Me.InsideMark1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsideMark1.BackColor = System.Drawing.Color.Black
        Me.InsideMark1.Location = New System.Drawing.Point(0, 62)
        Me.InsideMark1.Name = "InsideMark1"
        Me.InsideMark1.Size = New System.Drawing.Size(9, 1)
        Me.InsideMark1.TabIndex = 172
        Me.InsidePanel2.BackColor = System.Drawing.Color.White
        Me.InsidePanel2.BackgroundImage = My.Resources.Resources.PanelFrame
        Me.InsidePanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel2.Controls.Add(Me.Label72)
        Me.InsidePanel2.Controls.Add(Me.Label53)
        Me.InsidePanel2.Controls.Add(Me.Label48)
        Me.InsidePanel2.Controls.Add(Me.Label39)
        Me.InsidePanel2.Controls.Add(Me.Label40)
        Me.InsidePanel2.Location = New System.Drawing.Point(116, 77)
        Me.InsidePanel2.Name = "InsidePanel2"
        Me.InsidePanel2.Size = New System.Drawing.Size(107, 30)
        Me.InsidePanel2.TabIndex = 155
        Me.InsidePanel2.Tag = "2"
        Me.InsidePanel2.Visible = False
        Me.Label72.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.BackColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(97, 2)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(9, 1)
        Me.Label72.TabIndex = 184
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.BackColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(0, 2)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(9, 1)
        Me.Label53.TabIndex = 183
        Me.Label48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label48.BackColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(0, 32)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 1)
        Me.Label48.TabIndex = 182
        Me.Label39.BackColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(0, 153)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(115, 1)
        Me.Label39.TabIndex = 175
        Me.Label40.BackColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(0, 135)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(115, 1)
        Me.Label40.TabIndex = 174
        Me.InsidePanel3.BackColor = System.Drawing.Color.White
        Me.InsidePanel3.BackgroundImage = CType(resources.GetObject("InsidePanel3.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel3.Controls.Add(Me.Label70)
        Me.InsidePanel3.Controls.Add(Me.Label49)
        Me.InsidePanel3.Controls.Add(Me.Label36)
        Me.InsidePanel3.Controls.Add(Me.Label37)
        Me.InsidePanel3.Location = New System.Drawing.Point(116, 47)
        Me.InsidePanel3.Name = "InsidePanel3"
        Me.InsidePanel3.Size = New System.Drawing.Size(107, 30)
        Me.InsidePanel3.TabIndex = 156
        Me.InsidePanel3.Tag = "3"
        Me.InsidePanel3.Visible = False
        Me.Label70.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.BackColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(97, 2)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(9, 1)
        Me.Label70.TabIndex = 183
        Me.Label49.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.BackColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(0, 2)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(9, 1)
        Me.Label49.TabIndex = 182
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(0, 153)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(115, 1)
        Me.Label36.TabIndex = 175
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(0, 135)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 1)
        Me.Label37.TabIndex = 174
        Me.InsidePanel1.BackColor = System.Drawing.Color.White
        Me.InsidePanel1.BackgroundImage = CType(resources.GetObject("InsidePanel1.BackgroundImage"), System.Drawing.Image)
        Me.InsidePanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.InsidePanel1.Controls.Add(Me.Label71)
        Me.InsidePanel1.Controls.Add(Me.Label52)
        Me.InsidePanel1.Controls.Add(Me.Label19)
        Me.InsidePanel1.Controls.Add(Me.Label42)
        Me.InsidePanel1.Controls.Add(Me.Label43)
        Me.InsidePanel1.Location = New System.Drawing.Point(116, 17)
        Me.InsidePanel1.Name = "InsidePanel1"
        Me.InsidePanel1.Size = New System.Drawing.Size(107, 30)
        Me.InsidePanel1.TabIndex = 154
        Me.InsidePanel1.Tag = "1"
        Me.InsidePanel1.Visible = False
        Me.Label71.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.BackColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(97, 2)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(9, 1)
        Me.Label71.TabIndex = 184
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(0, 2)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(9, 1)
        Me.Label52.TabIndex = 183
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(0, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 1)
        Me.Label19.TabIndex = 182
        Me.Label42.BackColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(0, 153)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(115, 1)
        Me.Label42.TabIndex = 175
        Me.Label43.BackColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(0, 135)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(115, 1)
        Me.Label43.TabIndex = 174
        Me.OutsidePanel3.BackColor = System.Drawing.Color.White
        Me.OutsidePanel3.BackgroundImage = CType(resources.GetObject("OutsidePanel3.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel3.Controls.Add(Me.Label69)
        Me.OutsidePanel3.Controls.Add(Me.Label50)
        Me.OutsidePanel3.Controls.Add(Me.Label33)
        Me.OutsidePanel3.Controls.Add(Me.Label34)
        Me.OutsidePanel3.Location = New System.Drawing.Point(0, 17)
        Me.OutsidePanel3.Name = "OutsidePanel3"
        Me.OutsidePanel3.Size = New System.Drawing.Size(107, 30)
        Me.OutsidePanel3.TabIndex = 153
        Me.OutsidePanel3.Tag = "3"
        Me.OutsidePanel3.Visible = False
        Me.Label69.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label69.BackColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(97, 2)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(9, 1)
        Me.Label69.TabIndex = 183
        Me.Label50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.BackColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(0, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(9, 1)
        Me.Label50.TabIndex = 182
        Me.Label33.BackColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(0, 153)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(115, 1)
        Me.Label33.TabIndex = 175
        Me.Label34.BackColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(0, 135)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 1)
        Me.Label34.TabIndex = 174
        Me.OutsidePanel2.BackColor = System.Drawing.Color.White
        Me.OutsidePanel2.BackgroundImage = CType(resources.GetObject("OutsidePanel2.BackgroundImage"), System.Drawing.Image)
        Me.OutsidePanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel2.Controls.Add(Me.Label68)
        Me.OutsidePanel2.Controls.Add(Me.Label51)
        Me.OutsidePanel2.Controls.Add(Me.Label28)
        Me.OutsidePanel2.Controls.Add(Me.Label29)
        Me.OutsidePanel2.Location = New System.Drawing.Point(0, 47)
        Me.OutsidePanel2.Name = "OutsidePanel2"
        Me.OutsidePanel2.Size = New System.Drawing.Size(107, 30)
        Me.OutsidePanel2.TabIndex = 152
        Me.OutsidePanel2.Tag = "2"
        Me.OutsidePanel2.Visible = False
        Me.Label68.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.BackColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(97, 2)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(9, 1)
        Me.Label68.TabIndex = 183
        Me.Label51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.BackColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(0, 1)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(9, 1)
        Me.Label51.TabIndex = 182
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(0, 153)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 1)
        Me.Label28.TabIndex = 175
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(0, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(115, 1)
        Me.Label29.TabIndex = 174
        Me.OutsidePanel0.BackColor = System.Drawing.Color.White
        Me.OutsidePanel0.BackgroundImage = My.Resources.Resources.PanelFrame
        Me.OutsidePanel0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OutsidePanel0.Controls.Add(Me.OutsideMark3)
        Me.OutsidePanel0.Controls.Add(Me.OutSideMark4)
        Me.OutsidePanel0.Controls.Add(Me.OutSideMark5)
        Me.OutsidePanel0.Controls.Add(Me.outSideBeam)
        Me.OutsidePanel0.Controls.Add(Me.OutSideMark2)
        Me.OutsidePanel0.Controls.Add(Me.OutSideMark0)
        Me.OutsidePanel0.Controls.Add(Me.OutSideMark1)
        Me.OutsidePanel0.Location = New System.Drawing.Point(0, 107)
        Me.OutsidePanel0.Name = "OutsidePanel0"
        Me.OutsidePanel0.Size = New System.Drawing.Size(107, 120)
        Me.OutsidePanel0.TabIndex = 5
        Me.OutsidePanel0.Tag = "0"
        Me.OutsideMark3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutsideMark3.BackColor = System.Drawing.Color.Black
        Me.OutsideMark3.Location = New System.Drawing.Point(97, 32)
        Me.OutsideMark3.Name = "OutsideMark3"
        Me.OutsideMark3.Size = New System.Drawing.Size(9, 1)
        Me.OutsideMark3.TabIndex = 183
        Me.OutSideMark4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutSideMark4.BackColor = System.Drawing.Color.Black
        Me.OutSideMark4.Location = New System.Drawing.Point(97, 62)
        Me.OutSideMark4.Name = "OutSideMark4"
        Me.OutSideMark4.Size = New System.Drawing.Size(9, 1)
        Me.OutSideMark4.TabIndex = 184
        Me.OutSideMark5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OutSideMark5.BackColor = System.Drawing.Color.Black
        Me.OutSideMark5.Location = New System.Drawing.Point(97, 92)
        Me.OutSideMark5.Name = "OutSideMark5"
        Me.OutSideMark5.Size = New System.Drawing.Size(9, 1)
        Me.OutSideMark5.TabIndex = 185
        Me.outSideBeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.outSideBeam.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.outSideBeam.Location = New System.Drawing.Point(4, 72)
        Me.outSideBeam.Name = "outSideBeam"
    End Sub

End Class
