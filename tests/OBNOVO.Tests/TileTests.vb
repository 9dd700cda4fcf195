Imports OBNOVO
Imports DragButton.PBDragButton

Public Class TileTests

    <Fact>
    Public Sub TilesSnapToTheirLevelWithPartNumbersAndGlassGetsItsBack()
        Dim f = NewFormWithFrame(Function(x) x.Ex_BaseFrame_P_3)
        Try
            ' Dropped 2 pixels right of and below level 1 on the outside, the tile snaps to level
            ' 1. Its part number keeps xx for the width, and its caption shows the same number.
            Dim a = DragTile(f, f.Ex_Tackable1, outsidePanelLeft + 2, Tile_Level1 + 2)
            Assert.True(cTile(a).Placed)
            Assert.Equal(1, cTile(a).Level)
            Assert.Equal(PanelLocations.Panel, cTile(a).PanelLocation)
            Assert.Equal("HRVT15xxT", cTile(a).PartNumber)
            Assert.Equal("HRVT15xxT", cTile(a).Caption)
            ' Dropped 1 pixel left of and 3 pixels above level 3, clear glass still lands on level
            ' 3 outside.
            Dim g = DragTile(f, f.Ex_ClearGlass2, outsidePanelLeft - 1, Tile_Level3 - 3)
            Assert.True(cTile(g).Placed)
            Assert.Equal(3, cTile(g).Level)
            Assert.Equal(PanelLocations.Panel, cTile(g).PanelLocation)
            Assert.Equal("HRVT30xxG", cTile(g).PartNumber)
            ' Placing clear glass also places exactly one back piece on the inside, at the same
            ' Top as the glass.
            Dim back = cTile.Single(Function(t) t.Placed And t.Type = HAPAD.TileTypes.Glass_Clear_Bk)
            Assert.Equal(PanelLocations.Tile, back.PanelLocation)
            Assert.Equal(cTile(g).Top, back.Top)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TilesOffThePanelsOrOnATakenPlaceAreRefused()
        Dim f = NewFormWithFrame(Function(x) x.Ex_BaseFrame_P_0)
        Try
            ' Of the five drops, only this first one is expected to stick. A second tile at level
            ' 1 or level 3, a drop at (5, 5) away from the panels, and clear glass on the inside
            ' at level 2 are each refused.
            Dim a = DragTile(f, f.Ex_Plains2, outsidePanelLeft, Tile_Level2)
            Assert.True(cTile(a).Placed)
            Dim b = DragTile(f, f.Ex_Plains1, outsidePanelLeft, Tile_Level1)
            Assert.False(cTile(b).Placed)
            Dim c = DragTile(f, f.Ex_Plains1, outsidePanelLeft, Tile_Level3)
            Assert.False(cTile(c).Placed)
            Dim d = DragTile(f, f.Ex_Plains1, 5, 5)
            Assert.False(cTile(d).Placed)
            Dim g = DragTile(f, f.Ex_ClearGlass1, insidePanelLeft, Tile_Level2)
            Assert.False(cTile(g).Placed)
            Assert.Equal(1, cTile.Count(Function(t) t.Placed))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAndClearAllTakeTilesOff_ADoorKeepsItsOwnUntilNew()
        Dim f = NewFormWithFrame(Function(x) x.Ex_Door)
        Try
            ' Picking the stacking frame adds an add-on to the door, which already holds four
            ' placed tiles marked WithOnDoor.
            Invoke(f.Ex_StackingFrame_1, "OnMouseDown", Left())
            Assert.Equal(4, cTile.Count(Function(t) t.Placed And t.WithOnDoor))
            ' Frosted glass at the add-on's top brings its back piece along, so the count goes
            ' from 4 to 6.
            Dim a = DragTile(f, f.Ex_FrostedGlass1, outsidePanelLeft, FrameTop(f, 1))
            Assert.Equal(6, cTile.Count(Function(t) t.Placed))
            ' Delete acts on IntcurrentTile, so the glass is made current first. Removing it also
            ' removes its back piece, which brings the count back to 4.
            IntcurrentTile = a
            f.mnuDeleteTile.PerformClick()
            Assert.Equal(4, cTile.Count(Function(t) t.Placed))
            DragTile(f, f.Ex_Markerboard1, insidePanelLeft, FrameTop(f, 1))
            Assert.Equal(5, cTile.Count(Function(t) t.Placed))
            ' Clear All leaves the door's four tiles in place; only New takes those off as well.
            f.mnuClearAll.PerformClick()
            Assert.Equal(4, cTile.Count(Function(t) t.Placed And t.WithOnDoor))
            Assert.Equal(4, cTile.Count(Function(t) t.Placed))
            f.mnuNew.PerformClick()
            Assert.Equal(0, cTile.Count(Function(t) t.Placed))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub APlacedTileDraggedAgainMovesWithItsBackPiece()
        Dim f = NewFormWithFrame(Function(x) x.Ex_BaseFrame_P_3)
        Try
            Dim g = DragTile(f, f.Ex_FrostedGlass2, outsidePanelLeft, Tile_Level2)
            Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            ' The form's tile handlers are called with the tile as sender, the same path taken
            ' when a placed tile is grabbed again.
            Invoke(f, "cTile_MouseDown", cTile(g), e)
            ' As in DragTile, the cursor is put at the target before the moves, and several moves
            ' are made so the last one judges the new place.
            Cursor.Position = f.PointToScreen(New Point(outsidePanelLeft + 3, Tile_Level4 + 3))
            For k As Integer = 1 To 3
                Invoke(f, "cTile_MouseMove", cTile(g), e)
            Next
            Invoke(f, "cTile_MouseUp", cTile(g), e)
            ' The glass moves to level 4, and its single back piece follows it to the same Top
            ' instead of being left behind or doubled.
            Assert.Equal(4, cTile(g).Level)
            Dim backs = cTile.Where(Function(t) t.Placed And t.Type = HAPAD.TileTypes.Glass_Frosted_Bk).ToList()
            Assert.Equal(1, backs.Count)
            Assert.Equal(cTile(g).Top, backs(0).Top)
            ' A grab and release with no move in between keeps both pieces placed.
            Invoke(f, "cTile_MouseDown", cTile(g), e)
            Invoke(f, "cTile_MouseUp", cTile(g), e)
            Assert.Equal(2, cTile.Count(Function(t) t.Placed))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MatchCopiesTheOutsideTilesInside()
        Dim f = NewFormWithFrame(Function(x) x.Ex_BaseFrame_P_3)
        Try
            ' Two tiles go outside at levels 2 and 3, and a plain tile goes inside at level 1,
            ' which Match is not expected to keep.
            DragTile(f, f.Ex_Tackable2, outsidePanelLeft, Tile_Level2)
            DragTile(f, f.Ex_Markerboard1, outsidePanelLeft, Tile_Level3)
            DragTile(f, f.Ex_Plains1, insidePanelLeft, Tile_Level1)
            f.mnuMatch.PerformClick()
            ' After Match, the inside holds only copies of the outside tiles at their own levels,
            ' and the inside plains tile is gone.
            Dim inside = cTile.Where(Function(t) t.Placed And t.PanelLocation = PanelLocations.Tile).OrderBy(Function(t) t.Level).ToList()
            Assert.Equal(2, inside.Count)
            Assert.Equal(HAPAD.TileTypes.Tackable, inside(0).Type)
            Assert.Equal(2, inside(0).Level)
            Assert.Equal(HAPAD.TileTypes.Markerboard, inside(1).Type)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SpecialTileTakesItsNumberThroughTheInputDialog()
        Dim f = NewFormWithFrame(Function(x) x.Ex_BaseFrame_P_3)
        Try
            Dim s = DragTile(f, f.Ex_Special1, outsidePanelLeft, Tile_Level1)
            ' The input command acts on the current tile.
            IntcurrentTile = s
            ' The dialog is answered with a lower-case number. The tile stores it upper-cased and
            ' appends it to its part number after the xx width.
            WithDialogs(Sub() f.mnuInput.PerformClick(),
                        Sub(d)
                            CType(d, frmInput).txtInput.Text = "ab12"
                            Click(d, "OK")
                        End Sub)
            Assert.Equal("AB12", cTile(s).SpecialPartNumber)
            Assert.Equal("HRVT15xxAB12", cTile(s).PartNumber)
        Finally
            f.Close()
        End Try
    End Sub

End Class
