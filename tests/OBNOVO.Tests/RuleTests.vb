Imports OBNOVO

''' <summary>
''' The part number, conversion, level and catalog-file rules the program rests on.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub FramePartNumbersFollowTheFrameType()
        ' Each expected number contains the height string passed in, with a prefix and ending that
        ' depend on the frame type.
        Assert.Equal("HRVD9542", FindPartNumber_Panel(cHAPanel.PanelTypes.PT_Door, "95", "36"))
        Assert.Equal("HH16542SD", FindPartNumber_Panel(cHAPanel.PanelTypes.PT_Sliding, "65", "xx"))
        Assert.Equal("HRFF50xxP", FindPartNumber_Panel(cHAPanel.PanelTypes.PT_OpenBase, "50", "xx"))
        Assert.Equal("HRVF35xxP", FindPartNumber_Panel(cHAPanel.PanelTypes.PT_Base, "35", "xx"))
        Assert.Equal("HRVF15xx", FindPartNumber_Panel(cHAPanel.PanelTypes.PT_Stack, "15", "xx"))
        ' FindPartNumber_Full fills the xx placeholder with the width, so HRVF65xxP with 36 gives
        ' HRVF6536P. A number without xx, as on the next line, comes back unchanged.
        Assert.Equal("HRVF6536P", FindPartNumber_Full("HRVF65xxP", "36"))
        Assert.Equal("HRVF65P", FindPartNumber_Full("HRVF65P", "36"))
    End Sub

    <Fact>
    Public Sub HeightsTypesAndSidesConvertBothWays()
        ' Every enum value must survive the trip to a string and back, so no two panel heights or
        ' tile heights may share a string form.
        For Each ph As cHAPanel.PanelHeights In [Enum].GetValues(GetType(cHAPanel.PanelHeights))
            Assert.Equal(ph, ConvertPanelHeight_STR_PH(ConvertPanelHeight_PH_STR(ph)))
        Next
        For Each th As HAPAD.TileHeights In [Enum].GetValues(GetType(HAPAD.TileHeights))
            Assert.Equal(th, ConvertTileHeight_STR_TH(ConvertTileHeight_TH_STR(th)))
        Next
        ' A location parses from a digit or from a word, and an empty string gives PL_None. In the
        ' tile form, Tile reads as In and Panel as Out.
        Assert.Equal(DragButton.PBDragButton.PanelLocations.PL_Inside, ConvertLocation_STR_PL("2"))
        Assert.Equal(DragButton.PBDragButton.PanelLocations.PL_Outside, ConvertLocation_STR_PL("outside"))
        Assert.Equal(DragButton.PBDragButton.PanelLocations.PL_None, ConvertLocation_STR_PL(""))
        Assert.Equal("In", ConvertTileLocation_Str(DragButton.PBDragButton.PanelLocations.Tile))
        Assert.Equal("Out", ConvertTileLocation_Str(DragButton.PBDragButton.PanelLocations.Panel))
        Assert.Equal(cHAPanel.PanelTypes.PT_Stack, ConvertPanelType_Num_PT(5))
    End Sub

    <Fact>
    Public Sub TileLevelsAreTheBandsAboveTheBottomOfTheFrame()
        ' The seven levels are set 30 pixels apart, with level 1 lowest on the form. The expected
        ' results put each boundary halfway: 285, midway between 300 and 270, still counts as
        ' level 1, while 284 is level 2.
        Tile_Level1 = 300 : Tile_Level2 = 270 : Tile_Level3 = 240 : Tile_Level4 = 210
        Tile_Level5 = 180 : Tile_Level6 = 150 : Tile_Level7 = 120
        Assert.Equal(1, CheckTileLevel(300))
        Assert.Equal(1, CheckTileLevel(285))
        Assert.Equal(2, CheckTileLevel(284))
        Assert.Equal(4, CheckTileLevel(210))
        Assert.Equal(7, CheckTileLevel(120))
    End Sub

    <Fact>
    Public Sub OptionTipsAndPlaceholderPartNumbers()
        ' A count of 1 gives the code, 14 spaces, a tab, the description and a carriage return,
        ' and a count of 0 gives nothing. PartNumber_XXChange is expected to turn HRVT1536 into
        ' HRVT1x36 and to leave an empty number empty.
        Assert.Equal("A" & Space(14) & vbTab & "Desc" & vbCr, OptionsOnToolTip(1, "A", "Desc"))
        Assert.Equal("", OptionsOnToolTip(0, "A", "Desc"))
        Assert.Equal("HRVT1x36", PartNumber_XXChange("HRVT1536"))
        Assert.Equal("", PartNumber_XXChange(""))
    End Sub

    <Fact>
    Public Sub CatalogAnswerFileIsCountedAndReadIntoTheTile()
        Dim f = NewMainForm()
        Dim x As String = IO.Path.GetTempFileName()
        Try
            ' The file holds two groups (G0, G1) and three options (PO lines). The last two
            ' options fall under G1, and one of them has ?? as its number.
            IO.File.WriteAllLines(x, {"PN=HRVT1536T", "PD=Tile", "PL=108.00", "G0=Edge", "PO=0", "OG=Edge", "ON=GRA", "OD=Graphite", "OL=0.00",
                                      "G1=Fabric", "PO=1", "OG=Fabric", "ON=??", "OD=INCOMPLETE OPTIONS", "OL=", "PO=2", "ON=X2", "OD=Second"})
            ' OptionCount counts the PO lines and GTableCount the G lines, giving 3 and 2 here.
            Assert.Equal(3, OptionCount(x))
            Assert.Equal(2, GTableCount(x))
            ' The answer is read into cTile(4). ONs and OGs are indexed by group first, so GRA
            ' sits at (1,1) and the second group's name at (2,1). TileOptions joins every option
            ' number, each followed by a space, and the ?? option is expected to leave the tile
            ' not complete.
            ReadCatalogTempFile(4, x, "", False)
            With cTile(4)
                Assert.Equal(2, .GTable_Counter)
                Assert.Equal(1, .TileON_Level(1))
                Assert.Equal(2, .TileON_Level(2))
                Assert.Equal("GRA", .sifData.ONs(1, 1))
                Assert.Equal("Fabric", .sifData.OGs(2, 1))
                Assert.Equal("GRA ?? X2 ", .TileOptions)
                Assert.Equal("Tile", .sifData.PD)
                Assert.False(.Complete)
            End With
        Finally
            IO.File.Delete(x)
            f.Close()
        End Try
    End Sub

End Class
