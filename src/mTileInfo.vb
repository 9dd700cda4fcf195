''' <summary>
''' Provides helper routines for the tile slots cTile(0) to cTile(16): finding a free slot,
''' converting tile locations, heights and types between enum values and strings, building part
''' numbers, and mapping a tile's top to a level. CheckForStrays removes placed clear, frosted or
''' pass-through backing tiles that have no front tile at the same height. It does this through
''' ClearTile, which resets a slot and sets Placed to False. FindAvailableTileIndex and
''' CheckIfTilesPlaced read that Placed flag, so a cleared slot becomes free again. Module fields
''' hold a door tile type and a pass-through tile type, both starting as Tackable, each with a
''' Boolean flag that starts False.
''' </summary>
Module mTileInfo

    ''' <summary>
    ''' The value of Both, 3, equals Inside (2) plus Outside (1); None is 0.
    ''' </summary>
    Public Enum FabricTileLocationOnPassThruFrame
        Both = 3
        Inside = 2
        Outside = 1
        None = 0
    End Enum

    Public doorTile As HAPAD.TileTypes = HAPAD.TileTypes.Tackable
    Public doorTileChanged As Boolean = False
    Public passthruTile As HAPAD.TileTypes = HAPAD.TileTypes.Tackable
    Public passthruTileChanged As Boolean = False
    Public IntcurrentTile As Short

    ''' <summary>
    ''' Used as the prefix for every tile part number built here, except tackable and low-emitting
    ''' fabric tiles on a door, which use HRVD.
    ''' </summary>
    Private Const PN_Prefix_T As String = "HRVT"

    ''' <summary>
    ''' Returns the first of slots 0 to 16 whose Placed is False, or 100 when every slot is placed,
    ''' so callers must check for 100 before indexing cTile.
    ''' </summary>
    Public Function FindAvailableTileIndex() As Short
        On Error Resume Next
        Dim Index As Short

        For Index = 0 To 16
            If Not cTile(Index).Placed Then
                Return Index
            End If
        Next
        Return 100
    End Function
    ''' <summary>
    ''' Only Inside maps to "In"; every other location, including PL_None, maps to "Out".
    ''' </summary>
    Public Function ConvertTileLocation_Str(ByVal tl As DragButton.PBDragButton.PanelLocations) As String

        If tl = DragButton.PBDragButton.PanelLocations.Inside Then
            Return "In"
        Else
            Return "Out"
        End If
    End Function
    ''' <summary>
    ''' Heights become two-digit strings, except TH_0, which becomes "0". Any unlisted value returns
    ''' Nothing.
    ''' </summary>
    Public Function ConvertTileHeight_TH_STR(ByVal TileHeight As HAPAD.TileHeights) As String

        Select Case TileHeight
            Case HAPAD.TileHeights.TH_7 : Return "07"
            Case HAPAD.TileHeights.TH_15 : Return "15"
            Case HAPAD.TileHeights.TH_37 : Return "37"
            Case HAPAD.TileHeights.TH_45 : Return "45"
            Case HAPAD.TileHeights.TH_60 : Return "60"
            Case HAPAD.TileHeights.TH_30 : Return "30"
            Case HAPAD.TileHeights.TH_0 : Return "0"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' The reverse of ConvertTileHeight_TH_STR, which also accepts "7". Unknown text, including
    ''' "0", falls through to TH_0. Example: TH_7 gives "07", which maps back to TH_7.
    ''' </summary>
    Public Function ConvertTileHeight_STR_TH(ByVal TileHeight As String) As HAPAD.TileHeights
        Select Case TileHeight
            Case "7", "07" : Return HAPAD.TileHeights.TH_7
            Case "15" : Return HAPAD.TileHeights.TH_15
            Case "37" : Return HAPAD.TileHeights.TH_37
            Case "45" : Return HAPAD.TileHeights.TH_45
            Case "60" : Return HAPAD.TileHeights.TH_60
            Case "30" : Return HAPAD.TileHeights.TH_30
        End Select
        Return HAPAD.TileHeights.TH_0
    End Function
    ''' <summary>
    ''' An integer that is not a defined TileTypes value shows a message box and returns None_PT,
    ''' not an undefined enum value.
    ''' </summary>
    Public Function ConvertTileType_Num_TT(ByVal TypeNumber As Integer) As HAPAD.TileTypes
        If Not [Enum].IsDefined(GetType(HAPAD.TileTypes), TypeNumber) Then
            MsgBox(TypeNumber & " is not defined.")
            Return HAPAD.TileTypes.None_PT
        End If
        Return CType(TypeNumber, HAPAD.TileTypes)
    End Function
    ''' <summary>
    ''' Both backing glass types return an empty string, both power-data types return "Power Data",
    ''' and any unlisted type returns Nothing.
    ''' </summary>
    Public Function ConvertTileType_TT_STR(ByVal ttype As HAPAD.TileTypes) As String
        Select Case ttype
            Case HAPAD.TileTypes.None_PT : Return "None"
            Case HAPAD.TileTypes.Markerboard : Return "Markerboard"
            Case HAPAD.TileTypes.Special : Return "Special"
            Case HAPAD.TileTypes.Glass_Clear : Return "Clear Glass"
            Case HAPAD.TileTypes.Glass_Clear_Bk : Return ""
            Case HAPAD.TileTypes.Glass_Frosted : Return "Frosted Glass"
            Case HAPAD.TileTypes.Glass_Frosted_Bk : Return ""
            Case HAPAD.TileTypes.Plains : Return "Plains"
            Case HAPAD.TileTypes.Power_Data, HAPAD.TileTypes.Power_Data_Low_emitting : Return "Power Data"
            Case HAPAD.TileTypes.SecurenFit : Return "SecureFit"
            Case HAPAD.TileTypes.Slotted_Tool : Return "Slotted Tool"
            Case HAPAD.TileTypes.Tackable : Return "Tackable Fabric"
            Case HAPAD.TileTypes.Fab_Low_emitting : Return "Fab Low-emitting"
            Case HAPAD.TileTypes.Painted : Return "Painted"
            Case HAPAD.TileTypes.PassThru : Return "PassThru"
            Case HAPAD.TileTypes.HardSurface : Return "Hard Surface"
            Case HAPAD.TileTypes.CustomKit : Return "Custom Kit"
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' A part number is a prefix, then height, then width, then a type suffix. Example: a Tackable
    ''' tile with height "15" and width "24" gives "HRVT1524T", or "HRVD1524T" when it is on a door.
    ''' Special tiles append their own SpecialPartNumber. None_PT and unlisted types, including the
    ''' backing types, give an empty string.
    ''' </summary>
    Public Function FindPartNumber_Tile(ByVal Index As Integer, ByVal TheHeight As String, ByVal TheWidth As String) As String
        Dim PartNumber1 As String = TheHeight & TheWidth

        Select Case cTile(Index).Type
            Case HAPAD.TileTypes.None_PT
                Return ""
            Case HAPAD.TileTypes.Glass_Clear
                Return PN_Prefix_T & PartNumber1 & "G"
            Case HAPAD.TileTypes.Glass_Frosted
                Return PN_Prefix_T & PartNumber1 & "R"
            Case HAPAD.TileTypes.Markerboard
                Return PN_Prefix_T & PartNumber1 & "M"
            Case HAPAD.TileTypes.Plains
                Return PN_Prefix_T & PartNumber1 & "ST"
            Case HAPAD.TileTypes.Power_Data
                Return PN_Prefix_T & PartNumber1 & "E"
            Case HAPAD.TileTypes.SecurenFit
                Return PN_Prefix_T & PartNumber1 & "V"
            Case HAPAD.TileTypes.Slotted_Tool
                Return PN_Prefix_T & PartNumber1 & "W"
            Case HAPAD.TileTypes.Special
                Return PN_Prefix_T & PartNumber1 & cTile(Index).SpecialPartNumber
            Case HAPAD.TileTypes.Tackable
                If cTile(Index).WithOnDoor Then
                    Return "HRVD" & PartNumber1 & "T"
                Else
                    Return PN_Prefix_T & PartNumber1 & "T"
                End If
            Case HAPAD.TileTypes.PassThru
                Return PN_Prefix_T & PartNumber1 & "P"
            Case HAPAD.TileTypes.Painted
                Return PN_Prefix_T & PartNumber1 & "PM"
            Case HAPAD.TileTypes.HardSurface
                Return PN_Prefix_T & PartNumber1 & "HS"
            Case HAPAD.TileTypes.Fab_Low_emitting
                If cTile(Index).WithOnDoor Then
                    Return "HRVD" & PartNumber1 & "TCA"
                Else
                    Return PN_Prefix_T & PartNumber1 & "TCA"
                End If
            Case HAPAD.TileTypes.Power_Data_Low_emitting
                Return PN_Prefix_T & PartNumber1 & "ECA"
            Case HAPAD.TileTypes.CustomKit
                Return PN_Prefix_T & PartNumber1 & "CK"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Gives the same number as a CustomKit tile but does not need a tile slot.
    ''' </summary>
    Public Function FindPartNumber_CustomMountingKit(ByVal theHeight As String, ByVal theWidth As String) As String
        Return PN_Prefix_T & theHeight & theWidth & "CK"
    End Function
    ''' <summary>
    ''' Each level's band is bounded by midpoints of adjacent Tile_Level values, so the chain works
    ''' only when Tile_Level1 through Tile_Level7 descend. A top exactly on a midpoint takes the
    ''' higher level because earlier branches are tested first.
    ''' </summary>
    Public Function CheckTileLevel(ByVal tileTop As Integer) As Short

        ' Example: if Tile_Level1 is 100 and Tile_Level2 is 80, the first threshold is 90. A top
        ' of 95 returns 1, and a top of 85 goes on to the next test.
        If tileTop >= (Tile_Level1 + Tile_Level2) / 2 Then
            Return 1
        ElseIf ((tileTop <= (Tile_Level1 + Tile_Level2) / 2) And (tileTop >= (Tile_Level2 + Tile_Level3) / 2)) Then
            Return 2
        ElseIf ((tileTop <= (Tile_Level2 + Tile_Level3) / 2) And (tileTop >= (Tile_Level3 + Tile_Level4) / 2)) Then
            Return 3
        ElseIf ((tileTop <= (Tile_Level3 + Tile_Level4) / 2) And (tileTop >= (Tile_Level4 + Tile_Level5) / 2)) Then
            Return 4
        ElseIf ((tileTop <= (Tile_Level4 + Tile_Level5) / 2) And (tileTop >= (Tile_Level5 + Tile_Level6) / 2)) Then
            Return 5
        ElseIf ((tileTop <= (Tile_Level5 + Tile_Level6) / 2) And (tileTop >= (Tile_Level6 + Tile_Level7) / 2)) Then
            Return 6
        ElseIf tileTop <= (Tile_Level6 + Tile_Level7) Then
            Return 7
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Returns True as soon as any slot from 0 to 16 has Placed set.
    ''' </summary>
    Public Function CheckIfTilesPlaced() As Boolean
        Dim Index As Short
        For Index = 0 To 16
            If cTile(Index).Placed Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' For each placed backing tile, searches for another placed front tile (clear glass, frosted
    ''' glass or pass-through) at nearly the same Top. Any of the three front types counts, not only
    ''' the matching kind. A backing tile with no such partner is cleared.
    ''' </summary>
    Public Sub CheckForStrays()
        Dim tileIndex As Integer
        Dim otherIndex As Integer

        Dim ThereIsAnotherTileThere As Boolean 'a tile is either not present or an asscociated Frost or Clear is found

        For tileIndex = 0 To 16
            If cTile(tileIndex).Type = HAPAD.TileTypes.Glass_Frosted_Bk Or cTile(tileIndex).Type = HAPAD.TileTypes.Glass_Clear_Bk Or cTile(tileIndex).Type = HAPAD.TileTypes.passThru_Bk Then

                If cTile(tileIndex).Placed Then
                    For otherIndex = 0 To 16
                        If otherIndex <> tileIndex Then
                            If cTile(otherIndex).Placed Then
                                ' The comparison is strict: for a backing tile at Top 100, a front
                                ' tile matches only if its Top is strictly between 98 and 102.
                                If cTile(otherIndex).Top > cTile(tileIndex).Top - 2 And cTile(otherIndex).Top < (cTile(tileIndex).Top + 2) Then
                                    If cTile(otherIndex).Type = HAPAD.TileTypes.Glass_Clear _
                                    Or cTile(otherIndex).Type = HAPAD.TileTypes.Glass_Frosted _
                                    Or cTile(otherIndex).Type = HAPAD.TileTypes.PassThru Then
                                        ThereIsAnotherTileThere = True
                                        Exit For
                                    End If
                                End If
                            End If
                        End If

                    Next
                    If Not ThereIsAnotherTileThere Then
                        'no tile is there delete the fab tile 
                        If cTile(tileIndex).Type = HAPAD.TileTypes.passThru_Bk Then
                            If cTile(tileIndex).FabricTileIndex >= 0 Then
                                ClearTile(cTile(tileIndex).FabricTileIndex)
                                cTile(cTile(tileIndex).FabricTileIndex).Parent = cTile(tileIndex).Parent
                            End If
                        End If
                        ClearTile(tileIndex)
                    Else
                        ' Resetting the flag after a match makes the next backing tile start its
                        ' search from False; without it, a later stray tile would be kept.
                        ThereIsAnotherTileThere = False
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets a slot to empty. Setting Placed to False makes the slot available to
    ''' FindAvailableTileIndex, and Type None_PT makes FindPartNumber_Tile return an empty string
    ''' for it.
    ''' </summary>
    Public Sub ClearTile(ByVal Index As Integer)
        With cTile(Index)
            .Visible = False
            .BringToFront()
            .StackOnLevel = 0
            .Enabled = True
            '
            .Type = HAPAD.TileTypes.None_PT
            .TileHeight = HAPAD.TileHeights.TH_15
            '
            .Left = 32000
            .Top = 32000
            '
            .Level = -1
            .OnPassThruFrame = False
            .PanelLocation = DragButton.PBDragButton.PanelLocations.PL_None
            .PartNumber = ""
            .Picture = Nothing
            '
            .PlacedLeft = 32000
            .PlacedTop = 32000
            .PlacedLevel = -1
            .PlacedLocation = DragButton.PBDragButton.PanelLocations.PL_None
            .Place_Type = HAPAD.TileTypes.None_PT
            .Placeable = DragButton.PBDragButton.PlacementConstants.NotPlaceable
            '
            .GTable_Counter = 0
            .TileON_Counter = 0
            ' The option data is dropped entirely; the arrays exist again only after
            ' ReadCatalogTempFile re-creates them with ReDim.
            .TileON_Level = Nothing
            .TileOptionDescriptions = ""
            .TileOptions = ""
            .sifData = Nothing
            .SpecialPartNumber = Nothing
            .Complete = False
            ' A value of -1 means no linked pass-through or fabric tile. ReadCatalogTempFile tests
            ' OnPassThruIndex < 0, and CheckForStrays tests FabricTileIndex >= 0.
            .OnPassThruIndex = -1
            .FabricTileIndex = -1
            .FabricSide = HAPAD.FabricTileSide.None
            .Placed = False
        End With
    End Sub

End Module
