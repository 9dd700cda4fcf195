' Lets the user drag tiles from a palette of pictures, or drag tiles already placed, onto the
' outside or inside face of a panel, and snaps each accepted drop onto a level. A drag runs in
' three steps that share the Dragging flag, the mouseX/mouseY grab offsets and the current tile
' index. A MouseDown handler calls TileMouseDown. Each MouseMove calls TileMouseMove, which
' repositions the tile and sets its Placeable state through CheckIf_OK_ToPlaceTile. MouseUp calls
' TileMouseUp, which reads that state and either snaps the tile with SnapTileIntoPlace or returns
' or clears it; glass and pass-thru tiles on the outside also get a matching inside back piece
' from PlaceGlazeOpenBack.
#Region "Imports"
Imports DragButton
#End Region

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

    ''' <summary>
    ''' Context menu that cTile_MouseDown attaches to each tile it is pressed on, except back
    ''' pieces, which get none.
    ''' </summary>
    Protected WithEvents mnuPopupTile As System.Windows.Forms.ContextMenuStrip
#End Region

#Region "Tile Events"

    ''' <summary>
    ''' Runs on each mouse move of a drag, whichever control receives it. It first tests the tile's
    ''' bounds against the visible outside frames, then the inside ones, and the side of the first
    ''' frame that contains the tile decides what CheckIf_OK_ToPlaceTile tests. It then moves the
    ''' tile after the cursor, held inside pnlGroup's left, top and right edges and above the status
    ''' bar.
    ''' </summary>
    Private Sub TileMouseMove(ByVal Index As Integer)
        If Dragging Then
            ' 100 is the "no tile" index (FindAvailableTileIndex, FindTile_OppositeSide_Idx), so a
            ' move for it is ignored.
            If Index = 100 Then Exit Sub
            Dim intButtonEdge As Integer
            Dim intButtonBottom As Integer '                                                            Used when checking allowed placement areas
            Dim intPanelRight As Integer '                                                              Used when checking allowed placement areas
            Dim intPanelBottom As Integer '                                                             Used when checking allowed placement areas
            Dim intPanelInRight As Integer '                                                            Used when checking allowed placement areas
            Dim intPanelInBottom As Integer '                                                           Used when checking allowed placement areas
            ' ptnew is the new top-left: the cursor in form coordinates, plus the negated grab
            ' point that TileMouseDown stored, plus 2. Grabbed at (10,5) with the cursor at
            ' (200,150), mouseX and mouseY are -10 and -5, so ptnew is (192,147).
            Dim ptnew As Point = PointToClient(MousePosition)
            ptnew.Offset(mouseX + 2, mouseY + 2)
            '****************************************************
            '****************************************************
            intButtonEdge = cTile(Index).Left + cTile(Index).Width
            intButtonBottom = cTile(Index).Top + cTile(Index).Height
            ' Frame edges are in panel coordinates, so panelLeft and panelTop shift them into form
            ' coordinates to compare with the tile. Every outside test uses panel 0's right and
            ' bottom, and every inside test uses Insidepanel 0's right with that same bottom; only
            ' each frame's own left and top differ.
            intPanelRight = Outsidepanel(0).Left + Outsidepanel(0).Width + panelLeft
            intPanelBottom = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
            intPanelInRight = Insidepanel(0).Left + Insidepanel(0).Width + panelLeft
            intPanelInBottom = intPanelBottom
            '****************************************************
            'Check for Panelation
            '****************************************************
            If intButtonEdge < intPanelRight + TILEDRIFTALLOWANCE And intButtonBottom <= intPanelBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Outsidepanel(0).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Outsidepanel(0).Top - TILEDRIFTALLOWANCE + panelTop And _
                Outsidepanel(0).Visible = True Then
                ' A frame matches when the tile's right and bottom lie before the limit plus
                ' TILEDRIFTALLOWANCE and its left and top lie past the frame's left and top less
                ' the allowance. These tests read where the previous move left the tile, because
                ' the tile is moved only after them. Outside frames are tried before inside ones,
                ' and the first match ends the chain.
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Outsidepanel(1).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Outsidepanel(1).Top - TILEDRIFTALLOWANCE + panelTop And _
                Outsidepanel(1).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Outsidepanel(2).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Outsidepanel(2).Top - TILEDRIFTALLOWANCE + panelTop And _
                Outsidepanel(2).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Outsidepanel(3).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Outsidepanel(3).Top - TILEDRIFTALLOWANCE + panelTop And _
                Outsidepanel(3).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
                '****************************************************
                'Check for InsertPanelation
                '****************************************************
            ElseIf intButtonEdge < intPanelInRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelInBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Insidepanel(0).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Insidepanel(0).Top - TILEDRIFTALLOWANCE + panelTop And _
                Insidepanel(0).Visible = True Then
                ' A match on an inside frame asks CheckIf_OK_ToPlaceTile about the Tile side,
                ' which refuses glass and pass-thru tiles.
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelInBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Insidepanel(1).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Insidepanel(1).Top - TILEDRIFTALLOWANCE + panelTop And _
                Insidepanel(1).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelInBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Insidepanel(2).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Insidepanel(2).Top - TILEDRIFTALLOWANCE + panelTop And _
                Insidepanel(2).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + TILEDRIFTALLOWANCE And intButtonBottom < intPanelInBottom + TILEDRIFTALLOWANCE And _
                cTile(Index).Left > Insidepanel(3).Left - TILEDRIFTALLOWANCE + panelLeft And _
                cTile(Index).Top > Insidepanel(3).Top - TILEDRIFTALLOWANCE + panelTop And _
                Insidepanel(3).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            Else
                ' Over no visible frame, the tile is marked not placeable and the status bar says
                ' so, on every such move.
                CanNotPlace(Index)
            End If
            ' Each edge is checked both for the cursor target and for the tile's present place, so
            ' a tile already beyond an edge is pulled back even if the cursor is not. The lowest
            ' allowed top is StatusBar.Top less the tile height, e.g. 560 for a 40-high tile with
            ' the status bar at 600. The rightmost allowed left is pnlGroup's right less the tile
            ' width.
            If ptnew.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                If ptnew.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                ElseIf ptnew.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then
                    cTile(Index).TileMove(pnlGroup.Left, StatusBar.Top - cTile(Index).Height)
                Else
                    cTile(Index).TileMove(pnlGroup.Left, ptnew.Y)
                End If
            ElseIf ptnew.Y < pnlGroup.Top Or cTile(Index).Top < pnlGroup.Top Then
                If ptnew.X < pnlGroup.Left Or cTile(Index).Left < pnlGroup.Left Then
                    cTile(Index).TileMove(pnlGroup.Left, pnlGroup.Top)
                ElseIf ptnew.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, pnlGroup.Top)
                Else
                    cTile(Index).TileMove(ptnew.X, pnlGroup.Top)
                End If
            ElseIf ptnew.Y > StatusBar.Top - cTile(Index).Height Or cTile(Index).Top > StatusBar.Top - cTile(Index).Height Then
                If ptnew.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                    cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, StatusBar.Top - cTile(Index).Height)
                Else
                    cTile(Index).TileMove(ptnew.X, StatusBar.Top - cTile(Index).Height)
                End If
            ElseIf ptnew.X > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Or cTile(Index).Left > pnlGroup.Width + pnlGroup.Left - cTile(Index).Width Then
                cTile(Index).TileMove(pnlGroup.Width + pnlGroup.Left - cTile(Index).Width, ptnew.Y)
            Else
                ' Within all four bounds the tile simply follows the cursor.
                cTile(Index).Location = ptnew
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans tiles 0 to 16 in order and returns the first placed tile, other than Index, that is on
    ''' the same Level but on the other side, or 100 when there is none. With tile 3 outside on
    ''' level 2 and tile 7 inside on level 2, asking for 3 gives 7 if no lower tile matches.
    ''' </summary>
    Public Function FindTile_OppositeSide_Idx(ByVal Index As Short) As Short
        Dim X As Short
        For X = 0 To 16
            If Not X = Index Then
                If cTile(X).Placed Then
                    If cTile(Index).Level = cTile(X).Level And Not (cTile(Index).PanelLocation = cTile(X).PanelLocation) Then
                        Return X
                    End If
                End If

            End If
        Next
        Return 100

    End Function

    ''' <summary>
    ''' Creates the inside back piece of the glass or pass-thru tile at Index in a free tile slot.
    ''' It copies height, level, caption, colour and stacking from the front tile and sets the back
    ''' type that matches the front type. SnapTileIntoPlace then puts it inside at the Top derived
    ''' from the copied level, which also gives it a part number, and CheckForStrays runs last.
    ''' </summary>
    Private Sub PlaceGlazeOpenBack(ByVal Index As Integer)
        Dim newIndex As Short = mTileInfo.FindAvailableTileIndex
        Dim t As HAPAD = cTile(newIndex)
        t.Visible = False
        t.Complete = cTile(Index).Complete
        t.Index = newIndex
        t.TileHeight = cTile(Index).TileHeight
        t.Level = cTile(Index).Level
        t.Placed = True
        t.Placeable = PBDragButton.PlacementConstants.NotPlaceable
        t.PanelLocation = PBDragButton.PanelLocations.Tile
        t.Caption = cTile(Index).Caption
        t.StackOnLevel = cTile(Index).StackOnLevel
        t.Visible = True
        ' Glass back pieces are also disabled; a pass-thru back piece stays enabled but gets no
        ' menu, and cTile_MouseDown refuses to drag it.
        If cTile(Index).Type = HAPAD.TileTypes.Glass_Clear Then
            t.Type = HAPAD.TileTypes.Glass_Clear_Bk
            t.ContextMenuStrip = Nothing
            t.Enabled = False
        ElseIf cTile(Index).Type = HAPAD.TileTypes.Glass_Frosted Then
            t.Type = HAPAD.TileTypes.Glass_Frosted_Bk
            t.ContextMenuStrip = Nothing
            t.Enabled = False
        ElseIf cTile(Index).Type = HAPAD.TileTypes.PassThru Then
            t.Type = HAPAD.TileTypes.passThru_Bk
            t.ContextMenuStrip = Nothing
        End If

        ' The part number is emptied here; SnapTileIntoPlace fills it again through
        ' FindPartNumber_Tile.
        t.PartNumber = ""
        t.ButtonColor = cTile(Index).ButtonColor
        SnapTileIntoPlace(newIndex, t.PanelLocation)
        mTileInfo.CheckForStrays()
    End Sub

    ''' <summary>
    ''' Clicks are ignored while runcatalog is set, which TileMouseUp does for the length of its
    ''' CatalogReader call. A left click without Ctrl starts a drag of a placed tile; any other
    ''' click stops dragging and prepares the context menu.
    ''' </summary>
    Private Sub cTile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If runcatalog Then Exit Sub
        Dim Index As Short
        Index = CType(sender, HAPAD).Index
        mTileInfo.IntcurrentTile = Index
        ' The menu is reassigned on every press, and back pieces get none.
        If Not cTile(Index).Type = HAPAD.TileTypes.passThru_Bk And Not cTile(Index).Type = HAPAD.TileTypes.Glass_Clear_Bk And Not cTile(Index).Type = HAPAD.TileTypes.Glass_Frosted_Bk Then
            cTile(Index).ContextMenuStrip = mnuPopupTile
        Else
            cTile(Index).ContextMenuStrip = Nothing
        End If
        If e.Button = MouseButtons.Left And CtrL_Down = False Then
            ' Door tiles, pass-thru back pieces and tiles recorded on a pass-thru (OnPassThruIndex
            ' of 0 or more) can't be dragged; cTile_MouseMove shows the drag cursor under the same
            ' conditions.
            If cTile(Index).WithOnDoor = True Or cTile(Index).Type = HAPAD.TileTypes.passThru_Bk Then Exit Sub
            If cTile(Index).OnPassThruIndex >= 0 Then Exit Sub
            Me.Cursor = cCursors.customCursors(0)
            TileMouseDown(Index, cTile(Index).Type, cTile(Index).TileHeight, e, True)
        Else
            Dragging = False
            ' The colour item shows only for tiles whose Tag reads Fabric; Tag must not be Nothing
            ' here, as ToString is called on it.
            Select Case cTile(Index).Tag.ToString
                Case "Fabric"

                    mnuTileColor.Visible = True
                Case Else

                    mnuTileColor.Visible = False
            End Select
        End If
    End Sub

    Private Sub cTile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Leaving a tile clears its tooltip and restores the default cursor, whatever the drag
        ' state.
        SetToolTips(sender, "", "", ToolTipIcon.None)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Integer
        Index = CType(sender, HAPAD).Index
        ' Moves drive the drag only while the left button is down and Ctrl is up; otherwise the
        ' move counts as a hover.
        If Dragging = True And e.Button = MouseButtons.Left And CtrL_Down = False Then
            TileMouseMove(Index)
        Else
            If CtrL_Down = False Then
                If cTile(Index).WithOnDoor = False And cTile(Index).OnPassThruIndex < 0 And Not cTile(Index).Type = HAPAD.TileTypes.passThru_Bk Then
                    Me.Cursor = cCursors.customCursors(1)
                End If
                Status_Text_Icon("Right click for Options", Nothing)
            End If
        End If
    End Sub

    Private Sub cTile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Short
        Index = CType(sender, HAPAD).Index
        ' There is no button test here: any release during a drag without Ctrl ends it as a move
        ' of a placed tile, and the cursor returns to the hover cursor.
        If Dragging = True And CtrL_Down = False Then
            TileMouseUp(Index, True)
            Dragging = False
            Me.Cursor = cCursors.customCursors(1)
        End If
    End Sub

    Private Sub cTile_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short
        Index = CType(sender, HAPAD).Index
        ' Tiles with no type draw no caption.
        If Not cTile(Index).Type = HAPAD.TileTypes.NotSet Then
            RenderText(e, Index)
        End If
    End Sub

    ''' <summary>
    ''' Centres the caption in the tile. For an 80 x 40 tile and a 50 x 14 caption, the box starts
    ''' at (15,13).
    ''' </summary>
    Private Sub RenderText(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Integer)
        Dim iWidth As Integer, iHeight As Integer
        Dim sizeText As SizeF = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
        iWidth = CInt(sizeText.Width)
        iHeight = CInt(sizeText.Height)

        Dim textFlags As TextFormatFlags = TextFormatFlags.SingleLine Or TextFormatFlags.NoClipping
        ' NoClipping lets the caption draw past the measured box, since MeasureString and
        ' TextRenderer can size the same text differently. The centre offsets use / and are
        ' rounded to Integer on conversion.
        TextRenderer.DrawText(e.Graphics, cTile(index).Caption, cTile(index).Font, _
            New Rectangle((cTile(index).Width - iWidth) / 2, _
                          (cTile(index).Height - iHeight) / 2, iWidth, iHeight), _
            SystemColors.ControlText, textFlags)
    End Sub

    ''' <summary>
    ''' Tile pictures of the palette; Load joins them to the ExTile_ handlers. The Tag of a picture is
    ''' its place on the page, which is also its height: 1 to 5 are 15, 30, 37, 45 and 60 inches.
    ''' </summary>
    Private Function TilePictures() As PictureBox()
        Return New PictureBox() {Ex_Tackable1, Ex_Tackable2, Ex_Tackable3, Ex_Tackable4, Ex_Tackable5, _
            Ex_TackableLow1, Ex_TackableLow2, Ex_TackableLow3, Ex_TackableLow4, Ex_TackableLow5, _
            Ex_PowerData1, Ex_PowerData2, Ex_PowerData3, Ex_PowerData4, Ex_PowerData5, _
            Ex_PowerDataLow1, Ex_PowerDataLow2, Ex_PowerDataLow3, Ex_PowerDataLow4, Ex_PowerDataLow5, _
            Ex_Special1, Ex_Special2, Ex_Special3, Ex_Special4, Ex_Special5, _
            Ex_Plains1, Ex_Plains2, Ex_Markerboard1, Ex_Markerboard2, _
            Ex_ClearGlass1, Ex_ClearGlass2, Ex_FrostedGlass1, Ex_FrostedGlass2, _
            Ex_PassThru2, Ex_Slotted1, Ex_SecureFit1, ex_Painted1, ex_Painted2, ex_Painted3, _
            ex_hardSurface1, ex_hardSurface2, ex_hardSurface3, Ex_Custom1, Ex_Custom2, Ex_Custom3}
    End Function

    ''' <summary>
    ''' Starts dragging a new tile from a palette picture, but only for the left button, only while
    ''' panel frame 0 is showing and only when a free tile slot exists. The free tile is laid
    ''' exactly over the picture, so the grab point inside the picture is also the grab point inside
    ''' the tile.
    ''' </summary>
    Private Sub ExTile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        If Not cPanel(0).Visible Then
            Status_Text_Icon("Place a panel frame first.", Nothing)
            Exit Sub
        End If
        Dim Index As Short = FindAvailableTileIndex()
        If Index = 100 Then
            Status_Text_Icon("All tiles are in use.", Nothing)
            Exit Sub
        End If
        Dim pic As PictureBox = CType(sender, PictureBox)
        IntcurrentTile = Index
        With cTile(Index)
            .Index = Index
            .Type = TileTypeOfPicture(pic)
            .TileHeight = TileHeightOfPicture(pic)
            ' The picture's top-left, converted from screen to form coordinates.
            .Location = PointToClient(pic.PointToScreen(Point.Empty))
            .Visible = True
            .BringToFront()
        End With
        Me.Cursor = cCursors.customCursors(0)
        ' Because placed is False, Placeable is left as it is. The picture keeps the mouse capture
        ' from this press, which is why its MouseMove and MouseUp handlers carry the drag on.
        TileMouseDown(Index, cTile(Index).Type, cTile(Index).TileHeight, e, False)
    End Sub

    Private Sub ExTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Dragging Then
            ' During a drag the moved tile is IntcurrentTile, set on mouse down; the sender here
            ' is the picture, not the tile.
            TileMouseMove(IntcurrentTile)
        Else
            Dim pic As PictureBox = CType(sender, PictureBox)
            ' The doubled quote mark puts a single quote, an inch sign, after the height.
            Status_Text_Icon(ConvertTileType_TT_STR(TileTypeOfPicture(pic)) & " " & ConvertTileHeight_TH_STR(TileHeightOfPicture(pic)) & """H - drag it onto the panel.", Nothing)
        End If
    End Sub

    Private Sub ExTile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Dragging Then
            ' Because placed is False, a drop that isn't placeable clears the new tile instead of
            ' putting it back.
            TileMouseUp(IntcurrentTile, False)
            Dragging = False
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub ExTile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' During a drag the status text belongs to the placement checks and is left alone.
        If Not Dragging Then Status_Text_Icon("", Nothing)
    End Sub

    ''' <summary>
    ''' Maps a picture to a tile type by its lower-cased name prefix. The Low prefixes must be
    ''' tested before their shorter forms, since ex_tackable also starts ex_tackablelow. Any name
    ''' not matched, such as the Ex_Custom pictures, gives CustomKit.
    ''' </summary>
    Private Function TileTypeOfPicture(ByVal pic As PictureBox) As HAPAD.TileTypes
        Dim n As String = pic.Name.ToLower
        If n.StartsWith("ex_tackablelow") Then Return HAPAD.TileTypes.Fab_Low_emitting
        If n.StartsWith("ex_tackable") Then Return HAPAD.TileTypes.Tackable
        If n.StartsWith("ex_powerdatalow") Then Return HAPAD.TileTypes.Power_Data_Low_emitting
        If n.StartsWith("ex_powerdata") Then Return HAPAD.TileTypes.Power_Data
        If n.StartsWith("ex_special") Then Return HAPAD.TileTypes.Special
        If n.StartsWith("ex_plains") Then Return HAPAD.TileTypes.Plains
        If n.StartsWith("ex_markerboard") Then Return HAPAD.TileTypes.Markerboard
        If n.StartsWith("ex_clearglass") Then Return HAPAD.TileTypes.Glass_Clear
        If n.StartsWith("ex_frostedglass") Then Return HAPAD.TileTypes.Glass_Frosted
        If n.StartsWith("ex_passthru") Then Return HAPAD.TileTypes.PassThru
        If n.StartsWith("ex_slotted") Then Return HAPAD.TileTypes.Slotted_Tool
        If n.StartsWith("ex_securefit") Then Return HAPAD.TileTypes.SecurenFit
        If n.StartsWith("ex_painted") Then Return HAPAD.TileTypes.Painted
        If n.StartsWith("ex_hardsurface") Then Return HAPAD.TileTypes.HardSurface
        Return HAPAD.TileTypes.CustomKit
    End Function

    Private Function TileHeightOfPicture(ByVal pic As PictureBox) As HAPAD.TileHeights
        ' Indexed by the picture's Tag. Slot 0 repeats TH_15, so Tags 1 to 5 map straight to 15,
        ' 30, 37, 45 and 60, and Tag 3 gives TH_37. A Tag below 0 or above 5 falls outside the
        ' array and raises an exception.
        Dim heights() As HAPAD.TileHeights = {HAPAD.TileHeights.TH_15, HAPAD.TileHeights.TH_15, HAPAD.TileHeights.TH_30, _
            HAPAD.TileHeights.TH_37, HAPAD.TileHeights.TH_45, HAPAD.TileHeights.TH_60}
        Return heights(cmm.ConvertStrToInt(pic.Tag.ToString))
    End Function

    ''' <summary>
    ''' Starts dragging a tile; the grab point stays under the cursor.
    ''' </summary>
    Private Sub TileMouseDown(ByVal Index As Short, ByVal type As HAPAD.TileTypes, ByVal height As HAPAD.TileHeights, _
                              ByVal e As System.Windows.Forms.MouseEventArgs, ByVal placed As Boolean)
        ' Dragging and Captured_Index hold for the rest of the drag.
        Dragging = True
        Captured_Index = Index
        ' A placed tile starts InPlace, so a press and release with no move in between goes
        ' through TileMouseUp's placing branch and is snapped where it lies.
        If placed Then cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
        ' The grab point is stored negated so TileMouseMove can add it to the cursor position to
        ' get the tile's top-left.
        mouseX = -e.X
        mouseY = -e.Y
        cTile(Index).BringToFront()
    End Sub

    ''' <summary>
    ''' Ends a drag: a placeable tile snaps onto its level and side; otherwise a new tile is cleared
    ''' and a placed one goes back where it was.
    ''' </summary>
    Private Sub TileMouseUp(ByVal Index As Short, ByVal placed As Boolean)
        Dim t As HAPAD = cTile(Index)
        If t.Placeable = PBDragButton.PlacementConstants.InPlace Then
            Dim side As PBDragButton.PanelLocations = PBDragButton.PanelLocations.Panel
            ' The tile centre chooses the side: at or right of Insidepanel 0's left edge it goes
            ' inside. With that edge at 300, panelLeft 20 and a tile 80 wide at left 290, the
            ' centre is 330, which is not less than 320, so the Tile side is used.
            If t.Left + t.Width \ 2 >= Insidepanel(0).Left + panelLeft Then side = PBDragButton.PanelLocations.Tile
            SnapTileIntoPlace(Index, side)
            ' Only a new tile from the palette goes through the catalog step and the options
            ' check.
            If Not placed Then
                If boolCatalogView Then
                    ' The drag ends before the dialog, or a mouse move meanwhile takes the tile away.
                    Dragging = False
                    runcatalog = True
                    ' The third argument is one of two literals, chosen by WithOnDoor.
                    CatalogReader(Index, t.PartNumber, IIf(t.WithOnDoor, "42", "36"), False, False, False)
                    runcatalog = False
                    ' If the tile is no longer placed after the catalog step, the rest of the drop
                    ' is skipped.
                    If Not t.Placed Then Exit Sub
                End If
                If t.GTable_Counter = 0 Then IncompleteOptions(Index)
            End If
            If t.Type = HAPAD.TileTypes.Glass_Clear Or t.Type = HAPAD.TileTypes.Glass_Frosted Or t.Type = HAPAD.TileTypes.PassThru Then
                ' A moved tile leaves its old back piece behind as a stray; one that stayed keeps it.
                CheckForStrays()
                ' A back piece is matched by Top alone among placed back pieces, whatever its side
                ' and left; a new one is made only if none shares the tile's Top.
                Dim hasBack As Boolean = False
                For i As Integer = 0 To 16
                    If cTile(i).Placed And cTile(i).Top = t.Top And (cTile(i).Type = HAPAD.TileTypes.Glass_Clear_Bk Or _
                        cTile(i).Type = HAPAD.TileTypes.Glass_Frosted_Bk Or cTile(i).Type = HAPAD.TileTypes.passThru_Bk) Then hasBack = True
                Next
                If Not hasBack Then PlaceGlazeOpenBack(Index)
            End If
            ' The part number is assigned again after any back piece is made, then the tile's
            ' properties are refreshed and typeChanged is raised.
            AssignTilePartnumber(Index)
            UpdatePadProperty(Index)
            typeChanged = True
        Else
            CanNotPlace(Index)
            If placed Then
                ' A moved tile that can't go here returns to the place SnapTileIntoPlace recorded
                ' for it.
                t.Location = New Point(t.PlacedLeft, t.PlacedTop)
                t.Placeable = PBDragButton.PlacementConstants.NotPlaceable
            Else
                ClearTile(Index)
            End If
        End If
    End Sub

    ''' <summary>
    ''' TileMouseMove calls this on every refused move, and TileMouseUp reads the Placeable value it
    ''' sets.
    ''' </summary>
    Private Sub CanNotPlace(ByVal Index As Integer)
        cTile(Index).Placeable = PBDragButton.PlacementConstants.NotPlaceable
        Status_Text_Icon("The tile can not be placed here.", Nothing)
    End Sub

    ''' <summary>
    ''' Where the bottom of a tile dropped at its current place comes to rest: the nearest of the 15"
    ''' lines above the bottom of panel 0, the frame tops and the tops of the tiles on that side.
    ''' </summary>
    Private Function SnapTop(ByVal Index As Integer, ByVal location As PBDragButton.PanelLocations) As Integer
        ' Seats are the fixed frame lines plus the tops of the other placed tiles on the same side
        ' that are parented to the form; tiles parented elsewhere are ignored. The list can't be
        ' empty, since FrameSeats adds eight lines.
        Dim seats As List(Of Integer) = FrameSeats()
        For i As Integer = 0 To 16
            If i <> Index And cTile(i).Placed And cTile(i).PanelLocation = location And cTile(i).Parent Is Me Then seats.Add(cTile(i).Top)
        Next
        Dim tileBottom As Integer = cTile(Index).Top + cTile(Index).Height
        Dim best As Integer = seats(0)
        For Each s As Integer In seats
            ' The seat nearest the tile's bottom wins, the earlier one on a tie. A tile 60 high at
            ' top 100 has its bottom at 160; with seats 180, 150 and 120 it picks 150 and returns
            ' top 90.
            If Math.Abs(s - tileBottom) < Math.Abs(best - tileBottom) Then best = s
        Next
        Return best - cTile(Index).Height
    End Function

    ''' <summary>
    ''' The lines a tile can rest on whatever tiles are placed: the 15" lines above the bottom of
    ''' panel 0 and the tops of the visible frames.
    ''' </summary>
    Private Function FrameSeats() As List(Of Integer)
        Dim bottom As Integer = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
        Dim seats As New List(Of Integer)
        For k As Integer = 0 To 7
            seats.Add(bottom - 30 * k)
        Next
        For i As Integer = 0 To 3
            If Outsidepanel(i).Visible Then seats.Add(Outsidepanel(i).Top + panelTop)
        Next
        Return seats
    End Function

    ''' <summary>
    ''' A tile fits where it lies within the frames of its side without covering another tile; a
    ''' door or sliding door takes no tiles of the user's, only its add-on frames do. Glass and
    ''' pass-thru tiles go outside and need the same room inside for their back piece.
    ''' </summary>
    Private Function CheckIf_OK_ToPlaceTile(ByVal Index As Integer, ByVal location As PBDragButton.PanelLocations) As Boolean
        Dim t As HAPAD = cTile(Index)
        ' The test uses the top SnapTop gives on this side, not where the tile is being held.
        Dim top As Integer = SnapTop(Index, location)
        Dim bottom As Integer = top + t.Height
        ' The top may not rise above the frame at index cPanel(0).StackOnCount, and the bottom may
        ' not fall below the base frame.
        If top < Outsidepanel(cPanel(0).StackOnCount).Top + panelTop Then Return False
        If bottom > Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop Then Return False
        If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Or cPanel(0).Type = cHAPanel.PanelTypes.PT_Sliding Then
            ' On a door or sliding panel the bottom must be at or above the base frame's top,
            ' which keeps the tile on the add-on frames.
            If bottom > Outsidepanel(0).Top + panelTop Then Return False
        End If
        Dim backToo As Boolean = t.Type = HAPAD.TileTypes.Glass_Clear Or t.Type = HAPAD.TileTypes.Glass_Frosted Or t.Type = HAPAD.TileTypes.PassThru
        ' Their back piece always goes inside, so they go outside.
        If backToo And location = PBDragButton.PanelLocations.Tile Then Return False
        For i As Integer = 0 To 16
            If i <> Index And cTile(i).Placed And cTile(i).Parent Is Me Then
                ' Glass and pass-thru tiles are checked against tiles on both sides, since their
                ' back piece takes the same rows inside.
                If cTile(i).PanelLocation = location Or backToo Then
                    ' The tile's own back piece moves with it.
                    If Not (t.Placed And cTile(i).Top = t.PlacedTop And cTile(i).PanelLocation <> t.PanelLocation) Then
                        ' Overlap uses half-open spans, so touching edges are allowed: a tile from
                        ' 100 to 160 and one from 160 to 220 don't overlap.
                        If top < cTile(i).Top + cTile(i).Height And cTile(i).Top < bottom Then Return False
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Puts the tile on its side and level and records where it was placed.
    ''' </summary>
    Private Sub SnapTileIntoPlace(ByVal Index As Short, ByVal location As PBDragButton.PanelLocations)
        Dim t As HAPAD = cTile(Index)
        ' Each side holds one column: the tile's left is set to that side's frame 0 left, shifted
        ' into form coordinates, plus TILEDRIFTALLOWANCE.
        Dim pnl As Panel = IIf(location = PBDragButton.PanelLocations.Tile, Insidepanel(0), Outsidepanel(0))
        t.Left = pnl.Left + panelLeft + TILEDRIFTALLOWANCE
        ' Each level is 30 pixels, so a back piece on level 3 sits 60 above Tile_Level1.
        If t.Type = HAPAD.TileTypes.Glass_Clear_Bk Or t.Type = HAPAD.TileTypes.Glass_Frosted_Bk Or t.Type = HAPAD.TileTypes.passThru_Bk Then
            ' A back piece stands behind its front tile, on the level copied from it.
            t.Top = Tile_Level1 - 30 * (t.Level - 1)
        Else
            t.Top = SnapTop(Index, location)
        End If
        ' Level is recomputed from the final Top for every tile, back pieces included.
        t.Level = CheckTileLevel(t.Top)
        t.PanelLocation = location
        ' The frame the tile stands on: 0 is the base frame, 1 to 3 the add-ons.
        t.StackOnLevel = 0
        ' StackOnLevel ends as the highest i whose frame i-1 has its top at or below the tile's
        ' bottom. With two add-ons, frame 0's top at 400, frame 1's at 300 and the bottom at 350,
        ' it is 1.
        For i As Integer = 1 To cPanel(0).StackOnCount
            If t.Top + t.Height <= Outsidepanel(i - 1).Top + panelTop Then t.StackOnLevel = i
        Next
        t.Placed = True
        t.Placeable = PBDragButton.PlacementConstants.NotPlaceable
        ' These Placed values are what TileMouseUp restores when a later drag of this tile is
        ' refused, and what CheckIf_OK_ToPlaceTile uses to skip the tile's own back piece.
        t.PlacedLeft = t.Left
        t.PlacedTop = t.Top
        t.PlacedLevel = t.Level
        t.PlacedLocation = location
        t.Place_Type = t.Type
        ' The part number is looked up with the literal xx, then AssignTilePartnumber runs on it.
        t.PartNumber = FindPartNumber_Tile(Index, t.HeightSTR, "xx")
        AssignTilePartnumber(Index)
        t.BringToFront()
    End Sub

    ''' <summary>
    ''' Takes off every tile but a door's own tiles, which go with the door (ClearFrame).
    ''' </summary>
    Private Sub ClearAllTiles()
        For i As Integer = 0 To 16
            ' Placed door tiles are skipped; every other tile is re-parented to the form before
            ' ClearTile.
            If cTile(i).Placed And cTile(i).WithOnDoor Then Continue For
            cTile(i).Parent = Me
            ClearTile(i)
        Next
        ' The property grid is emptied so it shows no cleared tile, and typeChanged is raised.
        ElementPropertyGrid.SelectedObject = Nothing
        typeChanged = True
    End Sub

    Private Sub pnlGroup_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlGroup.MouseMove
        ' Moves over pnlGroup during a drag drive the current tile too; otherwise the status text
        ' is cleared.
        If Dragging Then
            TileMouseMove(IntcurrentTile)
        Else
            Status_Text_Icon("", Nothing)
        End If
    End Sub
#End Region

End Class
