#Region "Imports"
Imports DragButton
#End Region

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"

    Protected WithEvents mnuPopupTile As System.Windows.Forms.ContextMenuStrip
#End Region

#Region "Tile Events"

    Private Sub TileMouseMove(ByVal Index As Integer)
        If Dragging Then
            ' 100 is the value FindTile_OppositeSide_Idx returns when no tile matches, so a move
            ' for that index is ignored.
            If Index = 100 Then Exit Sub
            Dim intButtonEdge As Integer
            Dim intButtonBottom As Integer '                                                            Used when checking allowed placement areas
            Dim intPanelRight As Integer '                                                              Used when checking allowed placement areas
            Dim intPanelBottom As Integer '                                                             Used when checking allowed placement areas
            Dim intPanelInRight As Integer '                                                            Used when checking allowed placement areas
            Dim intPanelInBottom As Integer '                                                           Used when checking allowed placement areas
            Dim ptnew As New Point
            ptnew = PointToClient(MousePosition)
            ' The new location is the cursor in form coordinates shifted by mouseX and mouseY plus
            ' 2. A cursor at (200,150) with mouseX -10 and mouseY -5 gives (192,147).
            ptnew.Offset(mouseX + 2, mouseY + 2)
            '****************************************************
            '****************************************************
            intButtonEdge = cTile(Index).Left + cTile(Index).Width
            intButtonBottom = cTile(Index).Top + cTile(Index).Height
            ' Panel bounds are shifted by panelLeft and panelTop into the same coordinates as the
            ' tile. A panel at Left 20, Width 300 with panelLeft 40 ends at 360.
            intPanelRight = Outsidepanel(0).Left + Outsidepanel(0).Width + panelLeft
            intPanelBottom = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
            intPanelInRight = Insidepanel(0).Left + Insidepanel(0).Width + panelLeft
            ' Inner panels share the outer panel's bottom limit.
            intPanelInBottom = intPanelBottom
            '****************************************************
            'Check for Panelation
            '****************************************************
            If intButtonEdge < intPanelRight + 3 And intButtonBottom <= intPanelBottom + 3 And _
                cTile(Index).Left > Outsidepanel(0).Left - 3 + panelLeft And _
                cTile(Index).Top > Outsidepanel(0).Top - 3 + panelTop And _
                Outsidepanel(0).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + 3 And intButtonBottom < intPanelBottom + 3 And _
                cTile(Index).Left > Outsidepanel(1).Left - 3 + panelLeft And _
                cTile(Index).Top > Outsidepanel(1).Top - 3 + panelTop And _
                Outsidepanel(1).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + 3 And intButtonBottom < intPanelBottom + 3 And _
                cTile(Index).Left > Outsidepanel(2).Left - 3 + panelLeft And _
                cTile(Index).Top > Outsidepanel(2).Top - 3 + panelTop And _
                Outsidepanel(2).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelRight + 3 And intButtonBottom < intPanelBottom + 3 And _
                cTile(Index).Left > Outsidepanel(3).Left - 3 + panelLeft And _
                cTile(Index).Top > Outsidepanel(3).Top - 3 + panelTop And _
                Outsidepanel(3).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Panel) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
                '****************************************************
                'Check for InsertPanelation
                '****************************************************
            ElseIf intButtonEdge < intPanelInRight + 3 And intButtonBottom < intPanelInBottom + 3 And _
                cTile(Index).Left > Insidepanel(0).Left - 3 + panelLeft And _
                cTile(Index).Top > Insidepanel(0).Top - 3 + panelTop And _
                Insidepanel(0).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + 3 And intButtonBottom < intPanelInBottom + 3 And _
                cTile(Index).Left > Insidepanel(1).Left - 3 + panelLeft And _
                cTile(Index).Top > Insidepanel(1).Top - 3 + panelTop And _
                Insidepanel(1).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + 3 And intButtonBottom < intPanelInBottom + 3 And _
                cTile(Index).Left > Insidepanel(2).Left - 3 + panelLeft And _
                cTile(Index).Top > Insidepanel(2).Top - 3 + panelTop And _
                Insidepanel(2).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            ElseIf intButtonEdge < intPanelInRight + 3 And intButtonBottom < intPanelInBottom + 3 And _
                cTile(Index).Left > Insidepanel(3).Left - 3 + panelLeft And _
                cTile(Index).Top > Insidepanel(3).Top - 3 + panelTop And _
                Insidepanel(3).Visible = True Then
                If CheckIf_OK_ToPlaceTile(Index, PBDragButton.PanelLocations.Tile) = True Then
                    cTile(Index).Placeable = PBDragButton.PlacementConstants.InPlace
                Else
                    CanNotPlace(Index)
                End If
            Else
                ' Outside every visible panel the tile is marked as not placeable.
                CanNotPlace(Index)
            End If
            ' Clamp the tile to the work area: left pnlGroup.Left, top pnlGroup.Top, right
            ' pnlGroup.Left + pnlGroup.Width - tile width, bottom StatusBar.Top - tile height.
            ' With Left 10, Width 500 and a 60 wide tile, X stops at 450. Both the new point and
            ' the current position are tested, so a tile already outside is pulled back in.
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
                ' Only a point inside all four limits is used as is.
                cTile(Index).Location = ptnew
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the first placed tile, other than Index, on the same level but at a different panel
    ''' location, or 100 when there is none. Only indexes 0 to 16 are scanned, so cTile must hold at
    ''' least 17 tiles.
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
    ''' Adds a back piece for a glass or pass-through tile. It always goes in the Tile location and
    ''' copies level, height, caption and colour from the front tile. It can never be dragged.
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
        If cTile(Index).Type = HAPAD.TileTypes.Glass_Clear Then
            t.Type = HAPAD.TileTypes.Glass_Clear_Bk
            ' Glass backs get no menu and are disabled. The pass-through back only loses its menu.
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

        t.PartNumber = ""
        MsgBox(t.picOption.Visible.ToString)
        t.ButtonColor = cTile(Index).ButtonColor
        SnapTileIntoPlace(newIndex, t.PanelLocation)
        ' Runs after the back piece has been snapped into place.
        mTileInfo.CheckForStrays()
        t = Nothing
    End Sub

    Private Sub cTile_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' While runcatalog is set, clicks on tiles do nothing.
        If runcatalog Then Exit Sub
        Dim Index As Short
        Index = CType(sender, HAPAD).Index
        mTileInfo.IntcurrentTile = Index
        ' Back pieces never get the tile popup menu.
        If Not cTile(Index).Type = HAPAD.TileTypes.passThru_Bk And Not cTile(Index).Type = HAPAD.TileTypes.Glass_Clear_Bk And Not cTile(Index).Type = HAPAD.TileTypes.Glass_Frosted_Bk Then
            cTile(Index).ContextMenuStrip = mnuPopupTile
        Else
            cTile(Index).ContextMenuStrip = Nothing
        End If
        If e.Button = MouseButtons.Left And CtrL_Down = False Then
            ' Tiles with WithOnDoor set, pass-through backs, and tiles sitting on a pass-through
            ' (OnPassThruIndex 0 or more) cannot be dragged.
            If cTile(Index).WithOnDoor = True Or cTile(Index).Type = HAPAD.TileTypes.passThru_Bk Then Exit Sub
            If cTile(Index).OnPassThruIndex >= 0 Then Exit Sub
            Me.Cursor = cCursors.customCursors(0)
            TileMouseDown(Index, cTile(Index).Type, cTile(Index).TileHeight, e, True)
        Else
            ' A right click, or any click with Ctrl held, cancels dragging. The colour item is
            ' offered only for tiles tagged "Fabric".
            Dragging = False
            Select Case cTile(Index).Tag.ToString
                Case "Fabric"

                    mnuTileColor.Visible = True
                Case Else

                    mnuTileColor.Visible = False
            End Select
        End If
    End Sub

    Private Sub cTile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        SetToolTips(sender, "", "", ToolTipIcon.None)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cTile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Integer
        Index = CType(sender, HAPAD).Index
        ' A move counts as a drag only while the left button is held and Ctrl is up.
        If Dragging = True And e.Button = MouseButtons.Left And CtrL_Down = False Then
            TileMouseMove(Index)
        Else
            If CtrL_Down = False Then
                ' The move cursor is shown only for tiles that mouse-down would let the user drag.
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
        If Dragging = True And CtrL_Down = False Then
            TileMouseUp(Index, True)
            ' Cleared after TileMouseUp, so TileMouseUp still runs while the drag is active.
            Dragging = False
            Me.Cursor = cCursors.customCursors(1)
        End If
    End Sub

    Private Sub cTile_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim Index As Short
        Index = CType(sender, HAPAD).Index
        ' Tiles whose type is NotSet get no caption.
        If Not CType(cTile(Index).Type, HAPAD.TileTypes) = HAPAD.TileTypes.NotSet Then
            RenderText(e, Index)
        End If
    End Sub

    ''' <summary>
    ''' Centres the caption in the tile. For an 80 x 40 tile and a 50 x 14 caption, the box starts
    ''' at (15,13). The halves are Doubles converted to Integer, so 15.5 becomes 16 and 16.5 also
    ''' becomes 16.
    ''' </summary>
    Private Sub RenderText(ByVal e As System.Windows.Forms.PaintEventArgs, ByVal index As Integer)
        Dim iWidth As Integer, iHeight As Integer
        Dim sizeText As New SizeF
        sizeText = e.Graphics.MeasureString(cTile(index).Caption, cTile(index).Font)
        iWidth = CInt(sizeText.Width)
        iHeight = CInt(sizeText.Height)

        Dim textFlags As TextFormatFlags = TextFormatFlags.Default
        TextRenderer.DrawText(e.Graphics, cTile(index).Caption, Me.Font, _
            New Rectangle((cTile(index).Width - iWidth) / 2, _
                          (cTile(index).Height - iHeight) / 2, iWidth, iHeight), _
            SystemColors.ControlText, textFlags)
    End Sub
#End Region

End Class
