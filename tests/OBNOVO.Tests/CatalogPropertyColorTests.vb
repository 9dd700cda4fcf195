Imports OBNOVO
Imports PBComm
Imports DragButton.PBDragButton

''' <summary>
''' Catalog options, the property page and pass-thru fabric tiles, colours.
''' </summary>
Public Class CatalogPropertyColorTests

    ''' <summary>Answers a catalog dialog by picking the given codes (where a list offers them) and
    ''' OK, noting what it showed preselected; any other dialog gets OK.</summary>
    Private Function Pick(ByVal shown As List(Of String), ByVal ParamArray codes() As String) As Action(Of Form)
        ' The handler records the catalog lists' current selections before changing any of them,
        ' so `shown` holds what the dialog preselected. A code matches only an item beginning with
        ' the code and then "  -". For example, "SL" does not select "SLV  -  Silver edge trim".
        ' If several items in one list match, the last one wins. A list with no match keeps its
        ' preselection, so Pick(Nothing) with no codes just confirms what the dialog offered.
        Return Sub(d)
                   Dim cat = TryCast(d, frmCatalogReader)
                   If cat Is Nothing Then
                       Click(d, "OK")
                       Exit Sub
                   End If
                   If shown IsNot Nothing Then shown.AddRange(cat.cboOptions.Select(Function(c) CStr(c.SelectedItem)))
                   For Each cbo In cat.cboOptions
                       For k = 0 To cbo.Items.Count - 1
                           Dim item As String = CStr(cbo.Items(k))
                           ' The test compares item text only, so a code offered in more than one
                           ' group is selected in each of those groups.
                           If codes.Any(Function(c) item.StartsWith(c & "  -")) Then cbo.SelectedIndex = k
                       Next
                   Next
                   ' The stub's OK button carries DialogResult.OK, so clicking it closes a modal
                   ' dialog with that result.
                   cat.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Places a frame of the given type and height through the form's PlaceFrame member. Every
    ''' dialog this raises is answered with Pick(Nothing): catalog lists keep their preselection,
    ''' and any other dialog gets OK.
    ''' </summary>
    Private Sub PlaceFrame(ByVal f As frmPanelBuilder, ByVal pt As cHAPanel.PanelTypes, ByVal ph As cHAPanel.PanelHeights)
        WithDialogs(Sub() Invoke(f, "PlaceFrame", pt, ph), Pick(Nothing))
    End Sub

    ''' <summary>Drags a tile from the palette onto the outside panel, up pixels above its bottom.</summary>
    Private Function DropTile(ByVal f As frmPanelBuilder, ByVal pic As PictureBox, ByVal up As Integer, _
                              Optional ByVal answer As Action(Of Form) = Nothing) As Short
        ' The mouse down on the palette picture is what makes IntcurrentTile name the dragged
        ' tile, so the index is read immediately afterwards.
        Invoke(pic, "OnMouseDown", Left())
        Dim i As Short = IntcurrentTile
        Dim pnl As Panel = CType(Field(f, "Outsidepanel"), Panel())(0)
        ' The tile's bottom edge is put `up` pixels above the bottom of the first outside panel,
        ' offset by the form's panelLeft and panelTop and 2 px in from the panel's left edge. With
        ' up = 0 it sits on the panel bottom. With up = 30 a second tile lands higher than the
        ' first.
        cTile(i).Location = New Point(pnl.Left + Field(f, "panelLeft") + 2, pnl.Bottom + Field(f, "panelTop") - up - cTile(i).Height)
        ' Placeable is set only when the form accepts the spot, and it must be set before the
        ' mouse up so that handler finds the tile in place. The answer handler then answers
        ' whatever dialog the mouse up opens, such as the catalog when catalog view is on.
        If Invoke(f, "CheckIf_OK_ToPlaceTile", CInt(i), PanelLocations.Panel) Then cTile(i).Placeable = PlacementConstants.InPlace
        WithDialogs(Sub() Invoke(pic, "OnMouseUp", Left()), answer)
        Return i
    End Function

    Private Sub CatalogView(ByVal f As frmPanelBuilder, ByVal isOn As Boolean)
        ' The toolbar handler is invoked only when the button's state differs from the wanted one,
        ' so calling this twice with the same value does not flip the view back.
        If f.btCatalogView.Checked <> isOn Then Invoke(f, "MnuToolBar_ItemClicked", Nothing, New ToolStripItemClickedEventArgs(f.btCatalogView))
    End Sub

    ''' <summary>Changes a property through the grid's own item and raises the grid's change handler.</summary>
    Private Sub ChangeInGrid(ByVal f As frmPanelBuilder, ByVal grid As PropertyGrid, ByVal handler As String, ByVal name As String, ByVal value As Object)
        ' The search starts from the root rather than the selected item, so a property in another
        ' category can still be found.
        Dim root As GridItem = grid.SelectedGridItem
        Do While root.Parent IsNot Nothing
            root = root.Parent
        Loop
        ' First throws when no grid item has a descriptor with that name, which fails the test at
        ' this point.
        Dim item As GridItem = Items(root).First(Function(g) g.PropertyDescriptor IsNot Nothing AndAlso g.PropertyDescriptor.Name = name)
        ' The old value is read before SetValue, so the event arguments carry the previous value
        ' as a real grid edit would.
        Dim old As Object = item.Value
        item.PropertyDescriptor.SetValue(grid.SelectedObject, value)
        ' Setting the value through the descriptor does not raise the grid's PropertyValueChanged
        ' event, so the form's handler is called here by name.
        Invoke(f, handler, grid, New PropertyValueChangedEventArgs(item, old))
    End Sub

    Private Function Items(ByVal g As GridItem) As IEnumerable(Of GridItem)
        ' Flattens the tree depth-first: each item is followed by all of its descendants.
        Return g.GridItems.Cast(Of GridItem).SelectMany(Function(x) New GridItem() {x}.Concat(Items(x)))
    End Function

    ''' <summary>Answers the colour picker with colour c (the dialog shows its choice in a plain panel).</summary>
    Private Function PickColor(ByVal c As Color) As Action(Of Form)
        Return Sub(d)
                   ' Only direct children of the dialog whose type is exactly Panel are changed.
                   ' OfType alone would also return derived panels such as FlowLayoutPanel.
                   For Each p In d.Controls.OfType(Of Panel)().Where(Function(x) x.GetType() Is GetType(Panel))
                       p.BackColor = c
                   Next
                   Click(d, "OK")
               End Sub
    End Function

    <Fact>
    Public Sub TileCatalogOpensOnPlacement_PopupEditsEarlierChoices_QuestionMarksShowIncomplete()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Base, cHAPanel.PanelHeights.PH_65)
            ' With catalog view on, dropping the tile opens the catalog, which the drop answers
            ' with G1BL and SLV.
            CatalogView(f, True)
            Dim i = DropTile(f, f.Ex_Tackable1, 0, Pick(Nothing, "G1BL", "SLV"))
            With cTile(i)
                Assert.True(.Placed)
                Assert.Equal(New Point(.PlacedLeft, .PlacedTop), .Location)
                Assert.Equal("Tackable fabric tile 15""H x 36""W", .sifData.PD)
                ' The chosen codes appear in group order, each followed by one space.
                Assert.Equal("G1BL SLV ", .TileOptions)
                Assert.True(.Complete)
                Assert.Equal(Color.Green, .picOption.BackColor)
            End With

            Dim shown As New List(Of String)
            ' Reopening the catalog for the same tile shows the earlier choices as preselected,
            ' which `shown` captures. "??" then replaces only the first group's choice, and the
            ' second group keeps SLV.
            WithDialogs(Sub() f.mnuCatalogView_Tile.PerformClick(), Pick(shown, "??"))
            Assert.Equal({"G1BL  -  Grade 1 fabric, blue", "SLV  -  Silver edge trim"}, shown)
            With cTile(i)
                Assert.Equal("?? SLV ", .TileOptions)
                Assert.False(.Complete)
                Assert.Equal(Color.Red, .picOption.BackColor)
                ' The property page prefixes incomplete options with "Incomplete: ".
                Assert.Equal("Incomplete: ?? SLV ", CType(f.ElementPropertyGrid.SelectedObject, cPadProperty).Options)
                ' The hover handler is called directly so the tooltip text is set without a real
                ' mouse.
                Invoke(cTile(i), "picOption_MouseHover", .picOption, EventArgs.Empty)
                Assert.Contains("INCOMPLETE OPTIONS", .ToolTip.GetToolTip(.picOption))
            End With
        Finally
            ' Catalog view is turned off even when an assertion fails.
            CatalogView(f, False)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FrameAndTopTrimCatalogFromTheirMarkers_HoverShowsOptions()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Door, cHAPanel.PanelHeights.PH_95)
            ' Before any options are chosen, moving over the frame marker reports the frame as
            ' incomplete in red.
            Invoke(f, "outsidePic_MouseMove", f.outsidePic_0, Left())
            Assert.Equal("Option incomplete. Right click for Options.", f.ToolStripStatusLabel0.Text)
            Assert.Equal(Color.Red, f.outsidePic_0.BackColor)

            ' A mouse down on the frame marker opens the frame's catalog, answered with SLV and
            ' KEY.
            WithDialogs(Sub() Invoke(f, "outsidePic_MouseDown", f.outsidePic_0, Left()), Pick(Nothing, "SLV", "KEY"))
            Assert.Equal("SLV KEY ", cPanel(0).FrameOptions)
            Assert.Equal(Color.Green, f.outsidePic_0.BackColor)
            ' The hover text combines the frame's description with the descriptions of its chosen
            ' options.
            Dim tip As String = f.ShowPanelColorOption(0, f.outsidePic_0)
            Assert.Contains("Door frame 95""H x 42""W", tip)
            Assert.Contains("Keyed lever lock", tip)

            ' The top trim has its own marker and catalog, independent of the frame options set
            ' above.
            WithDialogs(Sub() Invoke(f, "picTopTrimOption_MouseDown", f.picTopTrimOption, Left()), Pick(Nothing, "MPL"))
            Assert.True(cPanel(0).TopTrimOptionComplete)
            Assert.Equal(Color.Green, f.picTopTrimOption.BackColor)
            Assert.Equal("MPL ", CType(f.ToptrimPropertyGrid.SelectedObject, cTopTrimProperty).Options)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DoorSwingChangedInPropertyGrid_UpdatesDoorLabel()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Door, cHAPanel.PanelHeights.PH_95)
            Assert.IsType(Of cDoorProperty)(f.PanelPropertyGrid.SelectedObject)
            ' Swing is changed through the door property page, which must be the grid's selected
            ' object, as checked above.
            ChangeInGrid(f, f.PanelPropertyGrid, "PanelPropertyGrid_PropertyValueChanged", "Swing", cDoorProperty.Swings.Right)
            Assert.True(cPanel(0).DoorSwingRight)
            Assert.Equal("R", f.lblDoorSwing.Text)
            Assert.Equal("HRVD9542", cPanel(0).PartNumber)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PassThruKitOption_PutsFabricTilesOnBothPieces_GridSideMovesAndRemovesThem()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Base, cHAPanel.PanelHeights.PH_65)
            ' Dropping this pass-thru piece also places a back piece of type passThru_Bk, whose
            ' index is found below.
            Dim p = DropTile(f, f.Ex_PassThru2, 0)
            Dim b = Array.FindIndex(cTile, Function(t) t.Placed And t.Type = HAPAD.TileTypes.passThru_Bk)
            ' The pass-thru option menu acts on the current tile, so the front piece is made
            ' current first.
            IntcurrentTile = p
            ' Choosing both sides and low-emitting fabric gives each of the two pieces its own
            ' fabric tile.
            WithDialogs(Sub() f.mnuPassThruOption.PerformClick(), _
                        Sub(d)
                            CType(d, frmTileOption).optBoth.Checked = True
                            CType(d, frmTileOption).optLowemitting.Checked = True
                            Click(d, "Close")
                        End Sub)
            Dim fp = cTile(p).FabricTileIndex
            Dim fb = cTile(b).FabricTileIndex
            Assert.True(fp >= 0 And fb >= 0)
            ' Each pair is (fabric tile index, piece index). Each fabric tile is a child of its
            ' piece at 0,0, shares the piece's panel location, and starts incomplete.
            For Each pair In {Tuple.Create(fp, CInt(p)), Tuple.Create(fb, b)}
                With cTile(pair.Item1)
                    Assert.Same(cTile(pair.Item2), .Parent)
                    Assert.Equal(pair.Item2, CInt(.OnPassThruIndex))
                    Assert.Equal(Point.Empty, .Location)
                    Assert.Equal(cTile(pair.Item2).PanelLocation, .PanelLocation)
                    Assert.Equal(HAPAD.TileTypes.Fab_Low_emitting, .Type)
                    Assert.Equal(HAPAD.TileHeights.TH_7, .TileHeight)
                    Assert.False(.Complete)
                End With
            Next

            ' Outside only: the inside fabric tile goes; inside only: the outside one moves in.
            ChangeInGrid(f, f.ElementPropertyGrid, "ElementPropertyGrid_PropertyValueChanged", "Fabric", HAPAD.FabricTileSide.Outside)
            ' With outside only, the back piece's fabric tile is taken off: its index becomes -1
            ' and the fabric tile goes back to the form unplaced.
            Assert.Equal(-1, CInt(cTile(b).FabricTileIndex))
            Assert.False(cTile(fb).Placed)
            Assert.Same(f, cTile(fb).Parent)
            ChangeInGrid(f, f.ElementPropertyGrid, "ElementPropertyGrid_PropertyValueChanged", "Fabric", HAPAD.FabricTileSide.Inside)
            Assert.Equal(-1, CInt(cTile(p).FabricTileIndex))
            ' With inside only, the front piece's fabric tile fp is reused on the back piece and
            ' moves to the inside.
            Assert.Equal(fp, cTile(b).FabricTileIndex)
            Assert.Same(cTile(b), cTile(fp).Parent)
            Assert.Equal(PanelLocations.Inside, cTile(fp).PanelLocation)
            ChangeInGrid(f, f.ElementPropertyGrid, "ElementPropertyGrid_PropertyValueChanged", "Fabric", HAPAD.FabricTileSide.None)
            ' With no fabric, only the two pass-thru pieces remain among the placed tiles.
            Assert.Equal(2, cTile.Count(Function(t) t.Placed))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EditColorPicker_DefaultColourBothWays_KeptInSettings()
        Dim f = NewMainForm()
        ' The test writes FabricColor to the saved user settings, so the old value is kept here
        ' and written back in the Finally block.
        Dim saved As Color = Global.OBNOVO.My.MySettings.Default.FabricColor
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Base, cHAPanel.PanelHeights.PH_65)
            Dim i = DropTile(f, f.Ex_Tackable1, 0)
            ' The second tile is dropped 30 px higher so the two tiles do not take the same spot.
            Dim j = DropTile(f, f.Ex_Tackable1, 30)
            Dim red As Color = Color.FromArgb(200, 30, 60)
            IntcurrentTile = i
            ' The colour picker is answered with red for tile i, the current tile.
            WithDialogs(Sub() f.mnuEditColor.PerformClick(), PickColor(red))
            ' Tiles of the same colour follow the edited one.
            For Each t In {cTile(i), cTile(j)}
                Assert.Equal(red.ToArgb, t.ButtonColor.ToArgb)
                ' The expected color is computed with the same cColorACAD lookup rather than a
                ' fixed value.
                Assert.Equal(New cColorACAD().FindACAD_Color(red), t.ACADColor)
            Next
            ' Default-to-tile copies the current tile's colour into the status bar swatch and the
            ' saved setting.
            f.mnuDefaultToTile.PerformClick()
            Assert.Equal(red.ToArgb, f.picStatusBarColor.BackColor.ToArgb)
            Assert.Equal(red.ToArgb, Global.OBNOVO.My.MySettings.Default.FabricColor.ToArgb)

            Dim blue As Color = Color.FromArgb(20, 40, 200)
            ' Clicking the swatch opens the picker for the default colour only; no tile changes
            ' here.
            WithDialogs(Sub() Invoke(f, "picStatusBarColor_Click", Nothing, EventArgs.Empty), PickColor(blue))
            Assert.Equal(blue.ToArgb, Global.OBNOVO.My.MySettings.Default.FabricColor.ToArgb)
            IntcurrentTile = j
            ' Tile-to-default changes only the current tile j, so tile i stays red.
            f.mnuTileToDefault.PerformClick()
            Assert.Equal(blue.ToArgb, cTile(j).ButtonColor.ToArgb)
            Assert.Equal(red.ToArgb, cTile(i).ButtonColor.ToArgb)
        Finally
            ' Save is needed; otherwise the restored value stays only in memory.
            Global.OBNOVO.My.MySettings.Default.FabricColor = saved
            Global.OBNOVO.My.MySettings.Default.Save()
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReadCatalog_EditSendsEarlierChoices_AnyQuestionMarksIncomplete_CancelKeepsEditClearsNewTile()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f, cHAPanel.PanelTypes.PT_Door, cHAPanel.PanelHeights.PH_95)
            ' The frame's catalog is opened directly for panel 0 and answered with GRA and KEY.
            WithDialogs(Sub() CatalogReader(0, cPanel(0).PartNumber, "36", True), Pick(Nothing, "GRA", "KEY"))
            Assert.Equal("GRA KEY ", cPanel(0).FrameOptions)
            Assert.True(cPanel(0).Complete)

            ' "??" in the first group leaves the frame incomplete although the last option is set.
            Dim shown As New List(Of String)
            ' In the call with the extra True, the earlier choices are sent in as the
            ' preselection, which `shown` checks.
            WithDialogs(Sub() CatalogReader(0, cPanel(0).PartNumber, "36", True, True), Pick(shown, "??"))
            Assert.Equal({"GRA  -  Graphite metallic paint", "KEY  -  Keyed lever lock"}, shown)
            Assert.Equal("?? KEY ", cPanel(0).FrameOptions)
            Assert.False(cPanel(0).Complete)
            ' With no answer passed, the frame options stay as they were.
            WithDialogs(Sub() CatalogReader(0, cPanel(0).PartNumber, "36", True, True))
            Assert.Equal("?? KEY ", cPanel(0).FrameOptions)

            PlaceFrame(f, cHAPanel.PanelTypes.PT_Base, cHAPanel.PanelHeights.PH_65)
            Dim i = DropTile(f, f.Ex_Tackable1, 0)
            Assert.True(cTile(i).Placed)
            ' Cancel is cleared first, so the assertion below proves this call set it.
            Cancel = False
            ' Opening the catalog for a newly placed tile with no answer leaves that tile unplaced
            ' and Cancel set.
            WithDialogs(Sub() CatalogReader(i, cTile(i).PartNumber, "36"))
            Assert.False(cTile(i).Placed)
            Assert.True(Cancel)
        Finally
            f.Close()
        End Try
    End Sub

End Class
