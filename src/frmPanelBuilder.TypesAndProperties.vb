Imports C1.Win.C1Command
Imports PBComm
Imports PBComm.cTYPE


Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Proects Members"


    ''' <summary>
    ''' Copies the outside tile at Outside_index onto the inside tile slot Inside_index, placing it
    ''' at location. A parentIndex of -1 or 100 means no parent. Any other value nests the copy
    ''' inside that tile at 0,0 and links the two tiles both ways.
    ''' </summary>
    Private Sub DoMatch(ByVal Inside_index As Short, ByVal location As DragButton.PBDragButton.PanelLocations,
                        ByVal Outside_index As Integer, Optional ByVal parentIndex As Short = -1)
        With cTile(Inside_index)
            .Index = Inside_index
            .Enabled = True
            .Placed = True
            .Placeable = DragButton.PBDragButton.PlacementConstants.NotPlaceable
            .Type = cTile(Outside_index).Type
            .Height = cTile(Outside_index).Height
            .TileHeight = cTile(Outside_index).TileHeight
            .Caption = cTile(Outside_index).Caption
            .ButtonColor = cTile(Outside_index).ButtonColor
            .ACADColor = cTile(Outside_index).ACADColor
            .StackOnLevel = cTile(Outside_index).StackOnLevel
            .Level = cTile(Outside_index).Level
            .PanelLocation = location
            .FabricTileIndex = cTile(Outside_index).FabricTileIndex
            .FabricSide = cTile(Outside_index).FabricSide
            If parentIndex >= 0 And parentIndex <> 100 Then
                .Left = 0
                .Top = 0
                .Parent = cTile(parentIndex)
                .OnPassThruIndex = parentIndex
                ' The parent keeps a back reference to the nested tile, and OnPassThruIndex on the
                ' child is what later hides and disables Delete in the tile popup menu.
                cTile(parentIndex).FabricTileIndex = Inside_index
            Else
                .Top = cTile(Outside_index).Top
                ' Without a parent, the copy keeps the outside tile's vertical position and takes
                ' its horizontal position from the inside panel.
                .Left = insidePanelLeft
            End If
            .PlacedLocation = .PanelLocation
            .Place_Type = cTile(Outside_index).Type
            .PartNumber = cTile(Outside_index).PartNumber
            .Caption = cTile(Outside_index).Caption
            .Picture = cTile(Outside_index).Picture
            .TileON_Counter = cTile(Outside_index).TileON_Counter
            .TileON_Level = cTile(Outside_index).TileON_Level
            .GTable_Counter = cTile(Outside_index).GTable_Counter
            ' The placed position is recorded after the parent branch so it holds the final Top
            ' and Left, which is 0,0 for a nested tile.
            .PlacedTop = .Top
            .PlacedLeft = .Left
            .sifData = cTile(Outside_index).sifData
            .TileOptions = cTile(Outside_index).TileOptions
            .TileOptionDescriptions = cTile(Outside_index).TileOptionDescriptions
            .Complete = cTile(Outside_index).Complete
            .BringToFront()
            .Visible = True
        End With

    End Sub

    ''' <summary>
    ''' A tile shows its part number or its type name, as the Part Number view says, and its option
    ''' marker is green when its options are complete and red when not.
    ''' </summary>
    Private Sub AssignTilePartnumber(ByVal Index As Integer)
        With cTile(Index)
            If boolViewPartNumber And .PartNumber <> "" Then
                .Caption = .PartNumber
            Else
                .Caption = .TypeSTR
            End If
            .picOption.BackColor = IIf(.Complete, Color.Green, Color.Red)
            .Invalidate()
        End With
    End Sub

    Private Sub AssignPanelPartnumber(ByVal Index As Integer)
        With cPanel(Index)
            If boolViewPartNumber Then
                lblpanelout(Index).Text = .PartNumber
            Else
                lblpanelout(Index).Text = ConvertPanelTypes_PT_STR(.Type)
            End If
            outsidePic(Index).BackColor = IIf(.Complete, Color.Green, Color.Red)
        End With
    End Sub

    Private Sub AssignAllPartNumber()
        For i As Integer = 0 To 16
            If cTile(i).Placed Then AssignTilePartnumber(i)
        Next
        For i As Integer = 0 To 3
            If cPanel(i).Visible Then AssignPanelPartnumber(i)
        Next
    End Sub

    ''' <summary>
    ''' Placed tiles show the surface picture when the Graphic view is on; back pieces never do.
    ''' </summary>
    Private Sub AssignAllTileImage()
        For i As Integer = 0 To 16
            With cTile(i)
                If .Placed And boolViewImgOnTile And .Type <> HAPAD.TileTypes.Glass_Clear_Bk _
                   And .Type <> HAPAD.TileTypes.Glass_Frosted_Bk And .Type <> HAPAD.TileTypes.passThru_Bk Then
                    .Picture = My.Resources.Surface
                Else
                    .Picture = Nothing
                End If
            End With
        Next
    End Sub

    Private Sub mnuTileToDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTileToDefault.Click
        ' Copies the default fabric colour onto the current tile, together with its matching ACAD
        ' colour, and marks the panel type as changed.
        cTile(IntcurrentTile).ButtonColor = picStatusBarColor.BackColor
        cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(picStatusBarColor.BackColor)
        typeChanged = True
    End Sub

    Private Sub mnuDefaultToTile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDefaultToTile.Click
        ' Copies the current tile colour back to the default colour and stores it in the settings.
        picStatusBarColor.BackColor = cTile(IntcurrentTile).ButtonColor
        My.Settings.FabricColor = picStatusBarColor.BackColor
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens the colour picker with the ten palette entries (indexes 1 to 10) as space-separated
    ''' lists. For example, red then lime gives "255 65280". With EditTile set, a confirmed colour
    ''' recolours tiles. Otherwise it only changes the default fabric colour in the status bar.
    ''' </summary>
    Private Sub EditTileColor(ByVal LoadColor As Color, ByVal EditTile As Boolean)
        Dim colorcount As Short
        Dim paletteColors As String = ""
        Dim paletteLabels As String = ""
        ' The form drops TopMost so the picker dialog is not hidden behind it. TopMost is restored
        ' at the end, also when the picker is cancelled.
        TopMost = False
        For colorcount = 1 To 10
            If paletteColors = "" Then
                paletteColors = ColorTranslator.ToOle(ColorColor(colorcount))
            Else
                paletteColors = paletteColors & " " & ColorTranslator.ToOle(ColorColor(colorcount))
            End If
        Next
        For colorcount = 1 To 10
            If colorcount = 1 Then
                paletteLabels = UCase(ColorText(colorcount))
            Else
                paletteLabels = paletteLabels & " " & UCase(ColorText(colorcount))
            End If
        Next
        cColor.LoadColorPicker(LoadColor, paletteColors, paletteLabels)
        If cColor.OkToChangeColor() Then
            If EditTile Then
                Dim i As Short
                ' Every placed tile in slots 0 to 16 that still has the previous colour gets the
                ' new one, and its ACAD colour is looked up again to stay in step.
                For i = 0 To 16
                    If cTile(i).Placed Then
                        If cTile(i).ButtonColor = cColor.PreviouseColor Then
                            cTile(i).ButtonColor = cColor.ColorToChangeTo
                            cTile(i).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
                        End If
                    End If
                Next
                ' The current tile is set explicitly, so it changes even if its colour did not
                ' match the previous colour.
                cTile(IntcurrentTile).ButtonColor = cColor.ColorToChangeTo
                cTile(IntcurrentTile).ACADColor = cColor.FindACAD_Color(cColor.ColorToChangeTo)
                typeChanged = True
            Else
                picStatusBarColor.BackColor = cColor.ColorToChangeTo
            End If

            ' The palette, which may have been edited in the picker, is copied back so the next
            ' call offers the same entries.
            For colorcount = 1 To 10
                ColorColor(colorcount) = cColor.ColorPal_Color(colorcount)
                ColorText(colorcount) = cColor.ColorPal_Label(colorcount)
            Next
            UpdatePadProperty(IntcurrentTile)
            newProperty = True
            ' newProperty stays True while the grid is rebuilt, so the SelectedGridItemChanged
            ' handlers exit early and selecting the Color row does not reopen the colour picker.
            ShowPropertyWindow(True)
            PropertyWindowUpdated(True)
            newProperty = False
        End If
        TopMost = boolAlwaysOnTop
    End Sub

    Private Sub mnuPopupTile_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnuPopupTile.Opening
        'Allows the option popup to be display only when the tile is an option tile.
        'The local IntcurrentTile is needed becasue the OptionTile will pass a new current tile without having 
        'extra code to handle the change of mouse coordinations.
        If cTile(IntcurrentTile).Type = HAPAD.TileTypes.Special Then
            mnuInput.Visible = True
        Else
            mnuInput.Visible = False
        End If
        If cTile(IntcurrentTile).Type = HAPAD.TileTypes.PassThru Then
            mnuPassThruOption.Visible = True
        Else
            mnuPassThruOption.Visible = False
        End If
        ' Delete is hidden for a tile nested on a pass-through and disabled for tiles that sit on
        ' a door.
        If cTile(IntcurrentTile).OnPassThruIndex < 0 Then
            mnuDeleteTile.Visible = True
        Else
            mnuDeleteTile.Visible = False
        End If

        If cTile(IntcurrentTile).WithOnDoor Then
            mnuDeleteTile.Enabled = False
        ElseIf cTile(IntcurrentTile).OnPassThruIndex >= 0 Then
            mnuDeleteTile.Enabled = False
        Else
            mnuDeleteTile.Enabled = True
        End If
    End Sub

    Private Sub mnuEditColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEditColor.Click
        EditTileColor(cTile(IntcurrentTile).ButtonColor, True)
    End Sub

    Private Sub picStatusBarColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picStatusBarColor.Click
        EditTileColor(picStatusBarColor.BackColor, False)
        ' The setting is saved even when the picker was cancelled. In that case it stores the
        ' unchanged colour.
        My.Settings.FabricColor = picStatusBarColor.BackColor
        My.Settings.Save()
    End Sub
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        SaveFiles()
    End Sub
    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        SaveAs()
    End Sub
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Menu_Click("Open")
    End Sub
#End Region
#Region "Project Panel Types List Box Dock on C1Dock Tab 0"
    Private Sub lstTypesList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstTypesList.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                ' As the toolbar's Delete, which also clears the work area when the open type goes.
                tlbPanelType_ItemClicked(tlbPanelType, New ToolStripItemClickedEventArgs(mnuDeleteType))
            Case Keys.Enter
                'Is not activated from the dock open icon
                If SelectedListIndex >= 0 Then OpenPanelTypeSelected()
        End Select
    End Sub
    Private Sub lstTypesList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTypesList.DoubleClick
        OpenPanelTypeSelected()
    End Sub
    Private Sub lstTypesList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTypesList.SelectedIndexChanged
        ' Enter in the list and the toolbar's Open read the selection from here.
        SelectedListIndex = lstTypesList.SelectedIndex
    End Sub
    ''' <summary>
    ''' Opens the (first) panel type selected in the list.
    ''' </summary>
    Private Sub OpenPanelTypeSelected()
        If lstTypesList.SelectedIndex < 0 Then Exit Sub
        Dim fileName As String = strTheProjectPath & "\" & lstTypesList.SelectedItem.ToString
        If IsFileOpened(fileName) Then Exit Sub
        If Load_PTY(fileName) Then
            ' The name comes from the file's name, as File > Open takes it.
            strPanelTypeName = IO.Path.GetFileNameWithoutExtension(lstTypesList.SelectedItem.ToString)
            PicturePanelType()
        End If
    End Sub

    ''' <summary>
    ''' True when fileName is the panel type already in the work area, or when it can't be opened
    ''' (with a message); the caller then doesn't load it.
    ''' </summary>
    Private Function IsFileOpened(ByVal fileName As String) As Boolean
        If FileOpened <> "" AndAlso StrComp(FileOpened.Replace("/", "\"), fileName.Replace("/", "\"), CompareMethod.Text) = 0 Then
            Status_Text_Icon("This panel type is already open.", Nothing)
            Return True
        End If
        Dim fileNum As Integer = FreeFile()
        Try
            FileOpen(fileNum, fileName, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
        Catch ex As Exception
            MsgBox("The file " & fileName & " can not be opened." & vbCr & ex.Message, MsgBoxStyle.Exclamation, "  Open File Error")
            Return True
        Finally
            FileClose(fileNum)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Shows the panel type just loaded (Load_PTY has drawn its frames and tiles with their part
    ''' numbers and pictures): its name, and its frame on the property page.
    ''' </summary>
    Private Sub PicturePanelType()
        cboTypes.Text = strPanelTypeName
        UpdateFrameProperty(0)
        typeChanged = False
        Status_Text_Icon("Panel type " & strPanelTypeName & " opened.", Nothing)
    End Sub

    ''' <summary>
    ''' Returns how many items are selected. SelectedTypes is sized to the whole list
    ''' and keeps each selected name at its list position, leaving other slots empty. An empty list
    ''' gives an empty array and a result of 0.
    ''' </summary>
    Private Function CountSelectedTypes() As Integer
        Dim cnt As Integer, selectedCount As Integer
        Dim maxindex As Integer = Me.lstTypesList.Items.Count - 1
        ReDim SelectedTypes(maxindex)
        For cnt = 0 To maxindex
            If Me.lstTypesList.GetSelected(cnt) Then
                selectedCount += 1
                SelectedTypes(cnt) = Me.lstTypesList.Items(cnt)
            End If
        Next
        Return selectedCount
    End Function
    Private Sub mnuPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        'Show Preview Window
        DoPrintPreview()
    End Sub
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        DoPrint()
    End Sub


    Private Sub MnuToolBar_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
    Handles MnuToolBar.ItemClicked
        On Error GoTo ToolBarError
        ' Each toolbar item's Tag must match one of these labels. A Tag that matches none does
        ' nothing.
        Select Case e.ClickedItem.Tag.ToString()
            Case "New"
                Menu_Click("New")
            Case "Open"
                Menu_Click("Open")
            Case "Save"
                SaveFiles()
            Case "SaveAs"
                SaveAs()
            Case "Print"
                DoPrint()
            Case "Preview"
                DoPrintPreview()
            Case "PN"
                Menu_Click("PN")
            Case "Graph"
                Menu_Click("Graph")
            Case "OnTop"
                Menu_Click("OnTop")
            Case "Status"
                Menu_Click("StatusBar")
            Case "Help"
                Menu_Click("Help")
            Case "Tip"
                boolViewTips = Not boolViewTips
                ShowTips()
            Case "Exit"
                Me.Close()
            Case "Catalog"
                ' The catalog view flag follows the button state and is stored in the settings.
                btCatalogView.Checked = Not btCatalogView.Checked
                boolCatalogView = btCatalogView.Checked
                My.Settings.CatalogView = boolCatalogView
                My.Settings.Save()

        End Select
        Exit Sub
ToolBarError:
        ' A failed save, open or print is reported, not skipped.
        ErrMsg(e.ClickedItem.ToolTipText)
    End Sub
    Private Sub AlwaysOnTop()
        'Sets the current form to alwaystop and adjust all related settings

        TopMost = boolAlwaysOnTop
        btOnTop.Checked = boolAlwaysOnTop
        mnuOnTop.Checked = boolAlwaysOnTop
        My.Settings.AlwaysOnTop = boolAlwaysOnTop
        My.Settings.Save()
    End Sub
    Private Sub ViewStatusbar()
        'Turns the status bar on of off and adjust all related settings
        mnuStatusbar.Checked = boolViewStatusBar
        btStatus.Checked = boolViewStatusBar
        StatusBar.Visible = boolViewStatusBar
        ' The form height switches between two stored heights so the client area stays the same
        ' when the status bar is shown or hidden.
        If boolViewStatusBar = False Then
            Me.Height = HeightNoStatusbar
        Else
            Me.Height = HeightStatusbar
        End If
        My.Settings.ViewStatusBar = boolViewStatusBar
        My.Settings.Save()
    End Sub

    Private Sub ViewPN()
        btPN.Checked = boolViewPartNumber
        mnuPN.Checked = boolViewPartNumber
        My.Settings.ViewPartNumber = boolViewPartNumber
        My.Settings.Save()
        'Since form load do not have the knowledge of panel views, the AssignAllPartNumber must be called only when form load.
        'If is only being call from here, then the second if clause will evaluate as false.(pnlMainPanels(0).Enabled = False Or bypassEvent = True)
        AssignAllPartNumber()
    End Sub

    Private Sub ViewImg()
        btGraphic.Checked = boolViewImgOnTile
        mnuGraphic.Checked = boolViewImgOnTile
        My.Settings.ViewImgOnTile = boolViewImgOnTile
        My.Settings.Save()
        'Since form load do not have the knowledge of panel views, the AssignAllTileImage must be called only when form load.
        'If is only being call from here, then the second if clause will evaluate as false.(pnlMainPanels(0).Enabled = False Or bypassEvent = True)
        AssignAllTileImage()
    End Sub

    Private Sub ShowTips()
        'Displays the tool tip.
        mnuShowTip.Checked = boolViewTips
        btToolTip.Checked = boolViewTips
        mnuMain.ShowItemToolTips = boolViewTips
        MnuToolBar.ShowItemToolTips = boolViewTips
        tlbPanelType.ShowItemToolTips = boolViewTips

        ToolTip.Active = boolViewTips
        My.Settings.ViewTips = boolViewTips
        My.Settings.Save()
    End Sub

    Private Sub sifOption_Color(ByVal tag5IsColor As Boolean)
        'Turn sif option color option on 
        My.Settings.Tag5IsColor = tag5IsColor
        My.Settings.Save()
        bool_TAG5_IsColor = tag5IsColor
        mnuSIFTag5Color.Checked = tag5IsColor
        ' The two SIF tag 5 menu items are mutually exclusive, so exactly one of them is checked.
        mnuSIFTag5SideLevel.Checked = Not tag5IsColor
    End Sub
    Private Sub cboTypes_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboTypes.MouseMove
        If cboTypes.Text.Length < 20 Then
            Status_Text_Icon("Click to change panel type name.", Nothing)
        End If

    End Sub
    Private Sub cboTypes_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.DropDown
        Dim cnt As Integer
        Dim typedName As String
        typedName = cboTypes.Text
        cboTypes.Items.Clear()
        If Outsidepanel(0).Visible Then
            For cnt = 65 To 90 'Use ASCII values. "A" to "Z"
                ' Suggested names are the total height label followed by a letter. For example,
                ' "84" gives "84A" to "84Z". None are offered while the outside panel is hidden.
                cboTypes.Items.Add(lblTotalHeight.Text & Chr(cnt))
            Next
        End If
        ' The typed name is saved before the list is cleared and restored afterwards, so it is
        ' kept.
        cboTypes.Text = typedName
    End Sub


    Private Sub cboTypes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles cboTypes.KeyPress
        e.Handled = cValidation.InvalidKeyChar(e)
    End Sub
    Private Sub cboTypes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTypes.KeyDown
        ' This only shows a status message. The key itself is not cancelled here.
        If cboTypes.Text.Length >= 20 Then
            Status_Text_Icon("Panel type name cannot be longer than 20 characters.", Nothing)
        End If
    End Sub
    Private Sub txtPanelTypeDiscription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.TextChanged
        cPanel(0).TypeDescription = Me.txtPanelTypeDescription.Text
    End Sub
    Private Sub txtPanelTypeDescription_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.MouseHover
        SetToolTips(sender, Me.txtPanelTypeDescription.Text, "", ToolTipIcon.None)
    End Sub
    Private Sub cboTypes_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTypes.MouseLeave
        Status_Text_Icon("", Nothing)
    End Sub
    Private Sub cboTypes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypes.TextChanged
        strPanelTypeName = cboTypes.Text
    End Sub

#End Region
#Region "Property Page Events"
    Private Sub PanelPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) _
        Handles PanelPropertyGrid.PropertyValueChanged
        AssignPanelPartnumber(0)
        ' These names must match the property names of the grid classes exactly, including
        ' "MoutingSize", or the branch never runs.
        If e.ChangedItem.PropertyDescriptor.Name = "LockSet" Or e.ChangedItem.PropertyDescriptor.Name = "Swing" Then
            SetExFrameImage(0)
            ' Lock set, swing and sliding changes redraw the frame image and look up the part
            ' number again from type and height.
            cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")
        ElseIf e.ChangedItem.PropertyDescriptor.Name = "Sliding" Then
            SetExFrameImage(0)
            cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")
        ElseIf e.ChangedItem.PropertyDescriptor.Name = "MoutingSize" Then
            'Update part number accordingly.
            cPanel(0).PartNumber = FindPartNumber_Panel(cPanel(0).Type, ConvertPanelHeight_PH_STR(cPanel(0).pHeight), "xx")
        End If
        AssignPanelPartnumber(0)
        PropertyWindowUpdated(False)
        typeChanged = True
    End Sub
    Private Sub PanelPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles PanelPropertyGrid.SelectedGridItemChanged
        If newProperty = True Then Exit Sub
        ' Category rows are filtered out first because their grid items have no property
        ' descriptor, so reading its Name below would fail.
        If e.NewSelection.Label = "Panel" Or e.NewSelection.Label = "SIF Tag" Or e.NewSelection.Label = "Door Options" Then Exit Sub
        Select Case e.NewSelection.PropertyDescriptor.Name
            Case "Options"
                CatalogView_Panel(selectedPanelIndex, True, False, False)
            Case Else

        End Select
        ' The current grid item is selected again so focus stays on the grid after the catalog
        ' view opens.
        PanelPropertyGrid.SelectedGridItem.Select()
    End Sub
    Private Sub ElementPropertyGrid_SelectedGridItemChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.SelectedGridItemChangedEventArgs) Handles ElementPropertyGrid.SelectedGridItemChanged
        If newProperty = True Then Exit Sub
        If IntcurrentTile < 0 Then Exit Sub
        If e.NewSelection.Label = "Tile" Or e.NewSelection.Label = "SIF Tag" Then Exit Sub
        ' Category rows such as "Tile" and "SIF Tag" are skipped before PropertyDescriptor.Name is
        ' read, because category grid items have no property descriptor.
        Select Case e.NewSelection.PropertyDescriptor.Name
            Case "Options"
                GetTileCatalogView()
            Case "Color"
                If cTile(IntcurrentTile).Tag.ToString() = "Fabric" Then
                    EditTileColor(cTile(IntcurrentTile).ButtonColor, True)
                End If
            Case Else

        End Select
    End Sub
    Private Sub ElementPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) _
        Handles ElementPropertyGrid.PropertyValueChanged

        Dim theTile As HAPAD = cTile(IntcurrentTile)
        Select Case e.ChangedItem.PropertyDescriptor.Name
            'The property name must be spelled as the name on the cPropertyGridClass.
            Case "Fabric"
                ' e.OldValue must be used because the property class has already written the new
                ' side onto the tile. Only a real change of side triggers the pass-through fabric
                ' update.
                If CStr(e.OldValue) <> theTile.FabricSide.ToString() Then
                    ChangePassThruFabricOption()
                End If
        End Select
        theTile.Refresh()
        PropertyWindowUpdated(True)
        typeChanged = True
    End Sub
    ''' <summary>
    ''' Puts, moves or takes away the fabric tiles of the current pass-thru tile as its FabricSide
    ''' says. The pass-thru and its back piece (the back piece in the same row) each carry a 7.5"
    ''' fabric tile of type passthruTile when the bit of their side is in FabricSide (Outside 1, Inside
    ''' 2, BothSide 3). A fabric tile sits in its piece at 0,0, linked both ways as DoMatch links them
    ''' (piece.FabricTileIndex, fabric.OnPassThruIndex). A fabric tile whose side is given up moves
    ''' to the other piece when that one needs one, keeping its options and colour.
    ''' </summary>
    Private Sub ChangePassThruFabricOption()
        Dim side As HAPAD.FabricTileSide = cTile(IntcurrentTile).FabricSide
        Dim host() As Short = {IntcurrentTile, -1}
        Dim wants(1) As Boolean
        Dim spare As New List(Of Short)
        Dim f As Short
        For j As Short = 0 To 16
            If cTile(j).Placed And cTile(j).Type = HAPAD.TileTypes.passThru_Bk Then
                If Math.Abs(cTile(j).Top - cTile(IntcurrentTile).Top) < 2 Then host(1) = j
            End If
        Next
        ' Fabric tiles of sides that no longer carry one are unlinked first.
        For k As Integer = 0 To 1
            If host(k) >= 0 Then
                With cTile(host(k))
                    wants(k) = (side And .PanelLocation) <> 0
                    If Not wants(k) And .FabricTileIndex >= 0 Then
                        spare.Add(.FabricTileIndex)
                        .FabricTileIndex = -1
                    End If
                End With
            End If
        Next
        For k As Integer = 0 To 1
            If wants(k) Then
                f = cTile(host(k)).FabricTileIndex
                If f < 0 Then
                    If spare.Count > 0 Then
                        f = spare(0)
                        spare.RemoveAt(0)
                    Else
                        f = FindAvailableTileIndex()
                        If f = 100 Then
                            Status_Text_Icon("All tiles are in use.", Nothing)
                            Exit For
                        End If
                        With cTile(f)
                            .Index = f
                            .Type = passthruTile
                            .TileHeight = HAPAD.TileHeights.TH_7
                            .Enabled = True
                            .Placed = True
                            .Placeable = DragButton.PBDragButton.PlacementConstants.NotPlaceable
                            .Place_Type = .Type
                            .PartNumber = FindPartNumber_Tile(f, .HeightSTR, "xx")
                        End With
                    End If
                    With cTile(f)
                        .Parent = cTile(host(k))
                        .Left = 0
                        .Top = 0
                        .PlacedLeft = 0
                        .PlacedTop = 0
                        .OnPassThruIndex = host(k)
                        .PanelLocation = cTile(host(k)).PanelLocation
                        .PlacedLocation = .PanelLocation
                        .Level = cTile(host(k)).Level
                        .PlacedLevel = .Level
                        .StackOnLevel = cTile(host(k)).StackOnLevel
                        .Visible = True
                        .BringToFront()
                    End With
                    cTile(host(k)).FabricTileIndex = f
                    ' A new fabric tile gets its options as a placed tile does; being linked, it
                    ' stays when the catalog is cancelled.
                    If cTile(f).GTable_Counter = 0 Then
                        If boolCatalogView Then
                            runcatalog = True
                            CatalogReader(f, cTile(f).PartNumber, IIf(cTile(f).WithOnDoor, "42", "36"), False, False, False)
                            runcatalog = False
                        End If
                        If cTile(f).GTable_Counter = 0 Then IncompleteOptions(f)
                    End If
                End If
                If cTile(f).Type <> passthruTile Then
                    cTile(f).Type = passthruTile
                    cTile(f).Place_Type = passthruTile
                    cTile(f).PartNumber = FindPartNumber_Tile(f, cTile(f).HeightSTR, "xx")
                End If
                AssignTilePartnumber(f)
            End If
        Next
        For Each f In spare
            cTile(f).Parent = Me
            ClearTile(f)
        Next
        typeChanged = True
    End Sub

    Private Sub GetTileCatalogView()
        ' The catalog height is "36" unless the tile sits on a door, where "42" is used. A tile
        ' with a positive TileON_Counter asks the catalog reader for its stacked view.
        Dim tileHeight As String = "36"
        With cTile(IntcurrentTile)
            If .WithOnDoor Then tileHeight = "42"
            If .TileON_Counter > 0 Then
                CatalogReader(IntcurrentTile, .PartNumber, tileHeight, False, True, False)
            Else
                CatalogReader(IntcurrentTile, .PartNumber, tileHeight, False, False, False)
            End If
        End With
        AssignTilePartnumber(IntcurrentTile)
        typeChanged = True
        UpdatePadProperty(IntcurrentTile)
        newProperty = True
        ShowPropertyWindow(True)
        PropertyWindowUpdated(True)
        newProperty = False
    End Sub
    Private Sub ShowPropertyWindow(ByVal tile As Boolean)
        'Bring on properties window to the front; while keeping the record of all the 
        'project panel types listed.

        'If tile is true, this is element, otherwise it is panel.
        If Not tile Then
            lblProperties.Text = "Panel Frame Properties"
            PanelPropertyGrid.BringToFront()
        Else
            ElementPropertyGrid.BringToFront()
            lblProperties.Text = "Tile Properties"
        End If
        C1DockingTab.SelectedTab = c1dtpProperties
    End Sub
    Private Sub PropertyWindowUpdated(ByVal isTile As Boolean)
        'Update the form.
        If Not isTile Then
            PanelPropertyGrid.Update()
            PanelPropertyGrid.Refresh()
        Else
            ElementPropertyGrid.Update()
            ElementPropertyGrid.Refresh()
        End If
    End Sub
    Private Sub UpdateFrameProperty(ByVal I As Integer)
        ' newProperty blocks the SelectedGridItemChanged handler while the grid object is
        ' replaced.
        newProperty = True
        With cPanel(I)
            If .Visible Then
                If EditTopcap Then
                    UpdateToptrimProperty()
                    ' EditTopcap is a one-shot flag. It is cleared after the top trim grid is
                    ' filled, so the next call shows the frame again.
                    EditTopcap = False
                Else
                    ' The old object is cleared first, and the grid class is chosen by panel type:
                    ' door, sliding door, or plain frame.
                    PanelPropertyGrid.SelectedObject = Nothing
                    If .Type = cHAPanel.PanelTypes.PT_Door Then
                        PanelPropertyGrid.SelectedObject = New cDoorProperty(I)
                    ElseIf .Type = cHAPanel.PanelTypes.PT_Sliding Then
                        PanelPropertyGrid.SelectedObject = New cSlidingDoorProperty(I)
                    Else
                        PanelPropertyGrid.SelectedObject = New cPanelFrameProperty(I)
                    End If
                    PanelPropertyGrid.Refresh()
                End If
            End If
        End With
        ShowPropertyWindow(False)
        newProperty = False
    End Sub
    Private Sub UpdateToptrimProperty()
        ToptrimPropertyGrid.SelectedObject = Nothing
        With cPanel(0)
            ToptrimPropertyGrid.SelectedObject = New cTopTrimProperty(.TopTrimOptions, .TopTrimPartNumber, ConvertToptrim_Str(.TopTrim))
        End With
        ToptrimPropertyGrid.Refresh()
        ToptrimPropertyGrid.BringToFront()
        lblProperties.Text = "Top Trim Properties"
        C1DockingTab.SelectedTab = c1dtpProperties
    End Sub
    ''' <summary>
    ''' Only placed tiles get a grid object. Tiles tagged "Fabric" are checked before the
    ''' pass-through type, so they always use the fabric property class.
    ''' </summary>
    Private Sub UpdatePadProperty(ByVal I As Integer)
        ElementPropertyGrid.SelectedObject = Nothing
        newProperty = True
        With cTile(I)
            If .Placed = True Then
                If .Tag.ToString() = "Fabric" Then
                    ElementPropertyGrid.SelectedObject = New cFabricTileProperty(I)
                Else
                    If (.Type = HAPAD.TileTypes.PassThru) Then
                        ElementPropertyGrid.SelectedObject = New cPassThruTileProperty(I)
                    Else
                        ElementPropertyGrid.SelectedObject = New cPadProperty(I)
                    End If
                End If
                ElementPropertyGrid.Refresh()
                ShowPropertyWindow(True)
            End If
        End With
        newProperty = False
    End Sub
#End Region

#Region "Project Window Toolbar Menu Item method"
    Private Sub tlbPanelType_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tlbPanelType.ItemClicked
        'This is written to substitute a C1MAINMENU project window toolbar.
        'C1 controls crash on the computers that running on Windows 98 when reloads the form after the form is moved.

        C1DockingTab.SelectedTab = c1dtpPanelTypes
        Select Case e.ClickedItem.Tag.ToString
            ' saves the types file only, not the project file.
            Case "Save"
                SaveFiles()
            Case "Open"
                If SelectedListIndex < 0 Then
                    MsgBox("Please select one type to open.", MsgBoxStyle.Information, "ProjectPanel for Contoso")
                    Exit Sub
                End If
                OpenPanelTypeSelected()
            Case "Preview"
                SelectedListIndex = CountSelectedTypes()
                ' Any count above 0 means at least one type is selected.
                If SelectedListIndex > 0 Then
                    SetPrintVariables(Me.lstTypesList.Items.Count - 1, SelectedTypes)
                Else
                    MsgBox("Please select panel type(s) to preview.", MsgBoxStyle.Information, "ProjectPanel for Contoso")
                    Exit Sub
                End If
            Case "Delete"
                ' selectedOpenType is only set when the panel type that is currently open is among the
                ' selected types. After a successful delete, the work area is then cleared so it
                ' does not show a type whose file is gone.
                Dim selectedOpenType As String = Nothing
                SelectedListIndex = CountSelectedTypes()
                If SelectedListIndex > 0 Then
                    For i As Integer = 0 To Me.lstTypesList.Items.Count - 1
                        If SelectedTypes(i) = strPanelTypeName & ".pty" Then selectedOpenType = SelectedTypes(i)
                    Next
                End If
                If cmm.DeletPanelTypeSelected(lstTypesList, strTheProjectPath, _
                                              strThe3DSym_Dir, strTheSIFFiles_Dir, ".pty") Then

                    If selectedOpenType = strPanelTypeName & ".pty" Then
                        ClearAllTiles()
                        ClearFrame()
                    End If
                End If
            Case "Refresh"
                lstTypesList.Refresh()
            Case "Select"
                For i As Integer = 0 To Me.lstTypesList.Items.Count - 1
                    Me.lstTypesList.SetSelected(i, True)
                Next
        End Select
    End Sub
#End Region

    Private Sub txtPanelTypeDescription_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        cboTypes.KeyUp, txtPanelTypeDescription.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter in either the name box or the description box saves the type, but only when a
            ' type name has been entered.
            If cboTypes.Text <> "" Then SaveFiles()
        End If
    End Sub
    Private Sub txtPanelTypeDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPanelTypeDescription.TextChanged
        'Used to see if the PanelDescription has changed.

        cPanel(0).TypeDescription = Me.txtPanelTypeDescription.Text

        ' The panel grid is refreshed so it shows the new description at once.
        Me.PanelPropertyGrid.Refresh()
        Me.PanelPropertyGrid.Update()

    End Sub

    Private Sub ShowPanelOptions(Optional ByVal newType As Boolean = False, Optional ByVal pt As cHAPanel.PanelTypes = cHAPanel.PanelTypes.PT_Door)
        ' The top trim is saved before the dialog so a change made in it can be detected
        ' afterwards.
        Dim prevTopTrim As cHAPanel.TopTrims = cPanel(0).TopTrim
        If ShowOptionWindow Then 'When the form is call, it will set the ShowOptionWindow to the opposite of boolShowOptionWindow
            TopMost = False
            Dim frmpanelWindow As New frmPanelOptions(pt, newType)
            frmpanelWindow.ShowDialog()
            frmpanelWindow.Dispose()
            TopMost = boolAlwaysOnTop
        End If
        ' When Cancel is set, neither the top cap nor the door label is updated.
        If Cancel Then
            Exit Sub 'Exit out if cancel is true.
        End If

        If Not newType Then
            With cPanel(0)
                If Outsidepanel(0).Visible Then
                    ' For an existing type, the top cap is redrawn only when the top trim actually
                    ' changed and the outside panel is shown.
                    If Not prevTopTrim = cPanel(0).TopTrim Then
                        SetTopCap(False)
                    End If
                End If
                If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Or cPanel(0).Type = cHAPanel.PanelTypes.PT_Sliding Then SetDoorOptionLabel() 'now puts on the panel button instead of the status bar.
            End With
        Else
            ' A new type gets a top cap unless it is a sliding panel.
            If cPanel(0).Type <> cHAPanel.PanelTypes.PT_Sliding Then SetTopCap(True)
        End If
    End Sub
End Class
