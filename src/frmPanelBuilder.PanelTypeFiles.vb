Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports System.IO
Imports System.Security.AccessControl
Imports DragButton.PBDragButton

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    Private Function Save_PTY(ByVal ptyFilePath As String) As Boolean
        Dim j As Int16
        Dim k As Int32
        Dim heightSection As Int32


        Try

            ' This check comes before any delete, so an empty path changes nothing on disk.
            If ptyFilePath = "" Then
                MsgBox("No file path specified to save to.", MsgBoxStyle.Exclamation, "  No Save Path Specified")
                Cursor = System.Windows.Forms.Cursors.Default
                Return False
            End If

            ' With ReplaceExistingFile set, existing output for this panel type is deleted without
            ' asking.
            If cmm.ReplaceExistingFile Then
                cmm.DeleteFiles(strPanelTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
            Else
                If Dir(ptyFilePath) <> "" Then
                    If cmm.ConfirmFileOverwrite(strPanelTypeName, "ProjectPanel for Abound") Then
                        If cmm.ReplaceExistingFile Then
                            cmm.DeleteFiles(strPanelTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
                        Else
                            ' The result of SaveAs is returned as is, and nothing is written to
                            ' ptyFilePath on this path.
                            Return SaveAs()
                        End If
                    Else
                        ' When the overwrite is declined, typeChanged is cleared and False is
                        ' returned without writing.
                        typeChanged = False
                        Cursor = System.Windows.Forms.Cursors.Default
                        Return False
                    End If
                End If
            End If


            ' Releases file number 1 in case an earlier save left it open, so FileOpen below does
            ' not fail on a number already in use.
            FileClose(1)
            FileOpen(1, ptyFilePath, OpenMode.Output)

            PrintLine(1, "[PanelBuilder Info]")
            PrintLine(1, "Name=" & "ProjectPanel for SOLDAZO Abound")
            PrintLine(1, "Version=" & strVersion)
            PrintLine(1, "Location=" & My.Application.Info.DirectoryPath)
            PrintLine(1, "INI Location=" & strPathINI)
            PrintLine(1, "Panel Type=" & strPanelTypeName)
            PrintLine(1, "Panel Type Discription=" & cPanel(0).TypeDescription)
            PrintLine(1, "")

            PrintLine(1, "[Panels]")
            PrintLine(1, "Base Height=" & cPanel(0).pHeightSTR)
            PrintLine(1, "Total Height=" & cPanel(0).pHeightTotalSTR)
            PrintLine(1, "Total Stack Height=" & cPanel(0).Find_TotalHeight_StackOnsSTR)
            PrintLine(1, "strsifTag3=" & strsifTag3)

            PrintLine(1, "Toptrim=" & CStr(cPanel(0).TopTrim))
            PrintLine(1, 0 & "_trON_Complete=" & cPanel(0).TopTrimOptionComplete.ToString)
            PrintLine(1, 0 & "_" & k & "_trON_Counter=" & cPanel(0).TopTrimON_Counter.ToString) '# of ON's
            PrintLine(1, 0 & "_trGtable_Counter=" & cPanel(0).TopTrim_Gtable_Counter.ToString)
            If cPanel(0).TopTrim_Gtable_Counter > 0 Then
                ' One count line per G table, keyed 0_k, giving how many ON entries the nested
                ' loop below writes for that table.
                For k = 1 To cPanel(0).TopTrim_Gtable_Counter
                    PrintLine(1, 0 & "_" & k & "_trON_G_Counter=" & cPanel(0).TopTrimON_Level(k).ToString)
                Next
            End If
            PrintLine(1, 0 & "_" & k & "_trPD=" & cPanel(0).TopTrimOption.PD)
            PrintLine(1, 0 & "_" & k & "_trPL=" & cPanel(0).TopTrimOption.PL)
            PrintLine(1, 0 & "_" & k & "_trWT=" & cPanel(0).TopTrimOption.WT)
            PrintLine(1, 0 & "_" & k & "_trPZ=" & cPanel(0).TopTrimOption.PZ)
            PrintLine(1, 0 & "_" & k & "_trIM=" & cPanel(0).TopTrimOption.IM)
            PrintLine(1, 0 & "_" & k & "_trCG=" & cPanel(0).TopTrimOption.CG)
            PrintLine(1, 0 & "_" & k & "_trVO=" & cPanel(0).TopTrimOption.VO)
            If cPanel(0).TopTrim_Gtable_Counter > 0 Then
                For heightSection = 1 To cPanel(0).TopTrim_Gtable_Counter
                    ' Keys take the form 0_heightSection_k_trXX. For example, table 2, entry 3 is
                    ' written as 0_2_3_trON.
                    For k = 1 To cPanel(0).TopTrimON_Level(heightSection)
                        PrintLine(1, 0 & "_" & heightSection & "_" & k & "_trON=" & cPanel(0).TopTrimOption.ONs(heightSection, k)) '# of ON's
                        PrintLine(1, 0 & "_" & heightSection & "_" & k & "_trOD=" & cPanel(0).TopTrimOption.ODs(heightSection, k))
                        PrintLine(1, 0 & "_" & heightSection & "_" & k & "_trOG=" & cPanel(0).TopTrimOption.OGs(heightSection, k))
                        PrintLine(1, 0 & "_" & heightSection & "_" & k & "_trOL=" & cPanel(0).TopTrimOption.OLs(heightSection, k))
                    Next
                Next
            End If

            ' There are four panel sections, indexed 0 to 3. The Visible line is always written,
            ' while the remaining keys for a section appear only when it is visible, so
            ' Insidepanel and cPanel must both reach index 3.
            For j = 0 To 3
                PrintLine(1, j & "_" & "Visible" & "=" & Insidepanel(j).Visible)
                If Insidepanel(j).Visible Then
                    With cPanel(j)
                        PrintLine(1, j & "_" & "pHeightSTR" & "=" & .pHeightSTR)
                        PrintLine(1, j & "_" & "pType" & "=" & .Type)
                        PrintLine(1, j & "_" & "pPartNumber" & "=" & .PartNumber)

                        ' Door keys exist only for door types, and the sliding keys only for
                        ' sliding types, so a reader must allow them to be absent.
                        If .Type = cHAPanel.PanelTypes.PT_Door Then
                            PrintLine(1, j & "_" & "pDoorKnob" & "=" & .DoorKnob)
                            PrintLine(1, j & "_" & "pDoorSwingRight" & "=" & .DoorSwingRight)
                        ElseIf .Type = cHAPanel.PanelTypes.PT_Sliding Then
                            PrintLine(1, j & "_" & "pDoorPanelWidth" & "=" & .MountingKitWidth)
                            PrintLine(1, j & "_" & "pDoorSlidingSide" & "=" & .pDoorSlidingSide)
                        End If
                        PrintLine(1, j & "_" & "pComplete" & "=" & .Complete)
                        PrintLine(1, j & "_" & "pONCounter" & "=" & .FrameON_Counter)
                        PrintLine(1, j & "_" & "pGtableCounter" & "=" & .GTable_Counter) '# of G table on level
                        If .GTable_Counter > 0 Then
                            ' One count line per G table, which must precede the ON entries so a
                            ' reader knows how many to expect.
                            For k = 1 To .GTable_Counter '# of G table on level
                                PrintLine(1, j & "_" & k & "_" & "pONGtableCounter" & "=" & .FrameON_Level(k).ToString)
                            Next
                        End If
                        PrintLine(1, j & "_" & "pPD" & "=" & .sifData.PD)
                        PrintLine(1, j & "_" & "pPL" & "=" & .sifData.PL)
                        PrintLine(1, j & "_" & "pWT" & "=" & .sifData.WT)
                        PrintLine(1, j & "_" & "pPZ" & "=" & .sifData.PZ)
                        PrintLine(1, j & "_" & "pIM" & "=" & .sifData.IM)
                        PrintLine(1, j & "_" & "pCG" & "=" & .sifData.CG)
                        PrintLine(1, j & "_" & "pVO" & "=" & .sifData.VO)
                        If cPanel(j).GTable_Counter > 0 Then
                            For heightSection = 1 To cPanel(j).GTable_Counter
                                For k = 1 To cPanel(j).FrameON_Level(heightSection)
                                    ' Entries of panel 0 grouped as "Panel Type" get the current
                                    ' panel type name. This also changes the in-memory sifData,
                                    ' not just the written line.
                                    If (j = 0) Then 'panel 0 is the base frame
                                        If .sifData.OGs(heightSection, k) = "Panel Type" Then .sifData.ONs(heightSection, k) = strPanelTypeName
                                    End If
                                    PrintLine(1, j & "_" & heightSection & "_" & k & "_" & "pON" & "=" & .sifData.ONs(heightSection, k))
                                    PrintLine(1, j & "_" & heightSection & "_" & k & "_" & "pOD" & "=" & .sifData.ODs(heightSection, k))
                                    PrintLine(1, j & "_" & heightSection & "_" & k & "_" & "pOG" & "=" & .sifData.OGs(heightSection, k))
                                    PrintLine(1, j & "_" & heightSection & "_" & k & "_" & "pOL" & "=" & .sifData.OLs(heightSection, k))
                                Next
                            Next
                        End If
                    End With
                End If
            Next

            PrintLine(1, "")
            PrintLine(1, "[Tiles]")
            ' There are 17 tile slots, 0 to 16. Only placed tiles are written, so a missing Tile_j
            ' key means tile j was not placed.
            For j = 0 To 16
                If cTile(j).Placed Then
                    With cTile(j)
                        PrintLine(1, "Tile_" & j & "_" & "tPlaced" & "=" & cTile(j).Placed)
                        PrintLine(1, "Tile_" & j & "_" & "tIndex" & "=" & cTile(j).Index)
                        PrintLine(1, "Tile_" & j & "_" & "tEnabled" & "=" & cTile(j).Enabled)
                        PrintLine(1, "Tile_" & j & "_" & "tSpecialPN" & "=" & cTile(j).SpecialPartNumber)
                        PrintLine(1, "Tile_" & j & "_" & "tStackOnLevel" & "=" & .StackOnLevel)
                        PrintLine(1, "Tile_" & j & "_" & "tColor" & "=" & ColorTranslator.ToOle(.ButtonColor))
                        PrintLine(1, "Tile_" & j & "_" & "tColor_ACAD" & "=" & .ACADColor)
                        PrintLine(1, "Tile_" & j & "_" & "tHeightSTR" & "=" & .HeightSTR)
                        PrintLine(1, "Tile_" & j & "_" & "tLevel" & "=" & .Level)
                        PrintLine(1, "Tile_" & j & "_" & "tLocationSTR" & "=" & .PanelLocation)
                        PrintLine(1, "Tile_" & j & "_" & "tType" & "=" & .Type)
                        PrintLine(1, "Tile_" & j & "_" & "tFabricSide" & "=" & .FabricSide)
                        PrintLine(1, "Tile_" & j & "_" & "tFabricTileIndex" & "=" & .FabricTileIndex.ToString)
                        PrintLine(1, "Tile_" & j & "_" & "tOnPassThruIndex" & "=" & .OnPassThruIndex.ToString)
                        PrintLine(1, "Tile_" & j & "_" & "tPD" & "=" & .sifData.PD)
                        PrintLine(1, "Tile_" & j & "_" & "tPl" & "=" & .sifData.PL)
                        PrintLine(1, "Tile_" & j & "_" & "tWT" & "=" & .sifData.WT)
                        PrintLine(1, "Tile_" & j & "_" & "tPZ" & "=" & .sifData.PZ)
                        PrintLine(1, "Tile_" & j & "_" & "tIM" & "=" & .sifData.IM)
                        PrintLine(1, "Tile_" & j & "_" & "tCG" & "=" & .sifData.CG)
                        PrintLine(1, "Tile_" & j & "_" & "tVO" & "=" & .sifData.VO)
                        PrintLine(1, "Tile_" & j & "_" & "tONCounter" & "=" & .TileON_Counter)
                        PrintLine(1, "Tile_" & j & "_" & "tGtableCounter" & "=" & .GTable_Counter)
                        If .GTable_Counter > 0 Then
                            For k = 1 To .GTable_Counter
                                PrintLine(1, "Tile_" & j & "_" & k & "_" & "tONGtableCounter" & "=" & .TileON_Level(k))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For heightSection = 1 To .GTable_Counter
                                For k = 1 To .TileON_Level(heightSection)
                                    ' Entries with an empty ON are not written, so the k numbers
                                    ' in the keys can have gaps while tONGtableCounter still
                                    ' reports the full TileON_Level count.
                                    If (.sifData.ONs(heightSection, k) <> "") Then
                                        PrintLine(1, "Tile_" & j & "_" & heightSection & "_" & k & "_" & "tON" & "=" & .sifData.ONs(heightSection, k))
                                        PrintLine(1, "Tile_" & j & "_" & heightSection & "_" & k & "_" & "tOD" & "=" & .sifData.ODs(heightSection, k))
                                        PrintLine(1, "Tile_" & j & "_" & heightSection & "_" & k & "_" & "tOG" & "=" & .sifData.OGs(heightSection, k))
                                        PrintLine(1, "Tile_" & j & "_" & heightSection & "_" & k & "_" & "tOL" & "=" & .sifData.OLs(heightSection, k))
                                    End If
                                Next
                            Next
                        End If
                        PrintLine(1, "Tile_" & j & "_" & "tComplete" & "=" & .Complete)

                    End With
                End If
            Next

            PrintLine(1, "")
            PrintLine(1, "[Color]")
            ' Colour entries 1 to 10 are written, and index 0 is not saved.
            For j = 1 To 10
                PrintLine(1, "Color_" & j & "_" & "Color" & "=" & ColorTranslator.ToOle(ColorColor(j)))
                PrintLine(1, "Color_" & j & "_" & "Text" & "=" & ColorText(j))
            Next

            ' The status text is set only when every line was written without an exception.
            Status_Text_Icon("File saved.", Nothing)

            'end with no error
            Return True

        Finally
            FileClose(1)

            lstTypesList.Refresh()
        End Try
    End Function
    Private Sub FindInsideOutsideTiles()
        Dim i As Int16

        ' Only the found flags are reset. intTileInside and intTileOutside keep old indices for
        ' levels not found this time, so check boolFoundInside or boolFoundOutside before reading
        ' them.
        For i = 1 To 8
            boolFoundInside(i) = False
            boolFoundOutside(i) = False
        Next
        'set and find inside and outside tiles on same level to work with later
        For i = 0 To 16
            If cTile(i).Placed Then
                If cTile(i).PanelLocation = PanelLocations.INFRONT Then
                    If cTile(i).Level = 1 Then
                        intTileInside(1) = i
                        boolFoundInside(1) = True
                    ElseIf cTile(i).Level = 2 Then
                        ' Slot 8 is kept apart from slot 2 so that a level-2 pass-through can be
                        ' tracked alongside another level-2 tile. In front this checks
                        ' passThru_Bk; behind it checks PassThru.
                        If cTile(i).Type = HAPAD.TileTypes.passThru_Bk Then
                            intTileInside(8) = i
                            boolFoundInside(8) = True
                        Else
                            intTileInside(2) = i
                            boolFoundInside(2) = True
                        End If
                    ElseIf cTile(i).Level = 3 Then
                        intTileInside(3) = i
                        boolFoundInside(3) = True
                    ElseIf cTile(i).Level = 4 Then
                        intTileInside(4) = i
                        boolFoundInside(4) = True
                    ElseIf cTile(i).Level = 5 Then
                        intTileInside(5) = i
                        boolFoundInside(5) = True
                    ElseIf cTile(i).Level = 6 Then
                        intTileInside(6) = i
                        boolFoundInside(6) = True
                    ElseIf cTile(i).Level = 7 Then
                        intTileInside(7) = i
                        boolFoundInside(7) = True
                    End If
                ElseIf cTile(i).PanelLocation = PanelLocations.BEHIND Then
                    ' Tiles on levels outside 1 to 7 and tiles with any other PanelLocation are
                    ' not recorded.
                    If cTile(i).Level = 1 Then
                        intTileOutside(1) = i
                        boolFoundOutside(1) = True
                    ElseIf cTile(i).Level = 2 Then
                        If cTile(i).Type = HAPAD.TileTypes.PassThru Then
                            intTileOutside(8) = i
                            boolFoundOutside(8) = True
                        Else
                            intTileOutside(2) = i
                            boolFoundOutside(2) = True
                        End If
                    ElseIf cTile(i).Level = 3 Then
                        intTileOutside(3) = i
                        boolFoundOutside(3) = True
                    ElseIf cTile(i).Level = 4 Then
                        intTileOutside(4) = i
                        boolFoundOutside(4) = True
                    ElseIf cTile(i).Level = 5 Then
                        intTileOutside(5) = i
                        boolFoundOutside(5) = True
                    ElseIf cTile(i).Level = 6 Then
                        intTileOutside(6) = i
                        boolFoundOutside(6) = True
                    ElseIf cTile(i).Level = 7 Then
                        intTileOutside(7) = i
                        boolFoundOutside(7) = True
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns 1 when panel 0 is visible and 0 otherwise.
    ''' </summary>
    Private Function Component2D() As Int16
        If cPanel(0).Visible Then
            Return 1
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Reads a .pty that Save_PTY wrote back into the work area: frames and add-ons, top cap,
    ''' tiles with their options, colours and links, the colour palette, SIF tag 3 and the type's
    ''' name and description. False, after a message, when the file can't be read.
    ''' </summary>
    Private Function Load_PTY(ByVal ptyFilePath As String) As Boolean
        ' Save_PTY writes "Tile_j_tPl" beside the "PL" of frames and top trim, so keys ignore case.
        Dim pty As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim fileNum As Integer = FreeFile()
        Dim aLine As String
        Dim j, k As Integer
        Dim floor As Integer

        Try
            FileOpen(fileNum, ptyFilePath, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Do While Not EOF(fileNum)
                aLine = LineInput(fileNum)
                ' No key repeats over the sections; a value may hold "=" itself.
                If InStr(aLine, "=") > 0 Then pty(Split(aLine, "=", 2)(0)) = Split(aLine, "=", 2)(1)
            Loop
        Catch ex As Exception
            MsgBox("The file " & ptyFilePath & " can not be read." & vbCr & ex.Message, MsgBoxStyle.Exclamation, "  Open File Error")
            Return False
        Finally
            FileClose(fileNum)
        End Try
        If PtyValue(pty, "0_Visible") <> "True" Then
            MsgBox("The file " & ptyFilePath & " holds no panel type.", MsgBoxStyle.Exclamation, "  Open File Error")
            Return False
        End If

        ClearFrame()
        strsifTag3 = PtyValue(pty, "strsifTag3")

        'Frames: panel 0 and the add-ons stacked on it
        For j = 0 To 3
            If PtyValue(pty, j & "_Visible") <> "True" Then Exit For
            With cPanel(j)
                .Visible = True
                .Type = ConvertPanelType_Num_PT(cmm.ConvertStrToInt(PtyValue(pty, j & "_pType")))
                .pHeight = ConvertPanelHeight_STR_PH(PtyValue(pty, j & "_pHeightSTR"))
                .PartNumber = PtyValue(pty, j & "_pPartNumber")
                ' Door and sliding keys are written for those types only; missing keys read as
                ' False and 0.
                .DoorKnob = PtyValue(pty, j & "_pDoorKnob") = "True"
                .DoorSwingRight = PtyValue(pty, j & "_pDoorSwingRight") = "True"
                .MountingKitWidth = cmm.ConvertStrToInt(PtyValue(pty, j & "_pDoorPanelWidth"))
                .pDoorSlidingSide = cmm.ConvertStrToInt(PtyValue(pty, j & "_pDoorSlidingSide"))
                .Complete = PtyValue(pty, j & "_pComplete") = "True"
                .FrameON_Counter = cmm.ConvertStrToInt(PtyValue(pty, j & "_pONCounter"))
                .GTable_Counter = cmm.ConvertStrToInt(PtyValue(pty, j & "_pGtableCounter"))
                ReDim .FrameON_Level(.GTable_Counter)
                For k = 1 To .GTable_Counter
                    .FrameON_Level(k) = cmm.ConvertStrToInt(PtyValue(pty, j & "_" & k & "_pONGtableCounter"))
                Next
                .sifData = PtySIFData(pty, j & "_p", j & "_", "p", .GTable_Counter, .FrameON_Level, .FrameOptions, .FrameOptionDescriptions)
                If j = 0 Then LayoutFrame(.Type, .pHeight) Else LayoutAddOn(j, .pHeight)
            End With
        Next

        'Top trim
        With cPanel(0)
            .TopTrim = cmm.ConvertStrToInt(PtyValue(pty, "Toptrim"))
            .TopTrimOptionComplete = PtyValue(pty, "0_trON_Complete") = "True"
            .TopTrimON_Counter = cmm.ConvertStrToInt(PtyValue(pty, "0_0_trON_Counter"))
            .TopTrim_Gtable_Counter = cmm.ConvertStrToInt(PtyValue(pty, "0_trGtable_Counter"))
            ReDim .TopTrimON_Level(.TopTrim_Gtable_Counter)
            For k = 1 To .TopTrim_Gtable_Counter
                .TopTrimON_Level(k) = cmm.ConvertStrToInt(PtyValue(pty, "0_" & k & "_trON_G_Counter"))
            Next
            ' Save_PTY keys the top trim data with the count its G table loop ends on: 0 without
            ' tables, else one past the last table.
            k = IIf(.TopTrim_Gtable_Counter > 0, .TopTrim_Gtable_Counter + 1, 0)
            .TopTrimOption = PtySIFData(pty, "0_" & k & "_tr", "0_", "tr", .TopTrim_Gtable_Counter, .TopTrimON_Level, .TopTrimOptions, .TopTrimOptiondescriptions)
        End With
        ' As PlaceFrame and AddOn_Add: a sliding door shows its top trim only under an add-on.
        If cPanel(0).Type <> cHAPanel.PanelTypes.PT_Sliding Or cPanel(0).StackOnCount > 0 Then SetTopCap(False)

        'Tiles go back into their own slots, so the links between pass-thru and fabric tiles hold.
        For j = 0 To 16
            If PtyValue(pty, "Tile_" & j & "_tPlaced") = "True" Then
                Dim t As String = "Tile_" & j & "_t"
                With cTile(j)
                    .Index = cmm.ConvertStrToInt(PtyValue(pty, t & "Index"))
                    ' Type first: it resets colour, fabric side and caption.
                    .Type = ConvertTileType_Num_TT(cmm.ConvertStrToInt(PtyValue(pty, t & "Type")))
                    .Place_Type = .Type
                    .TileHeight = ConvertTileHeight_STR_TH(PtyValue(pty, t & "HeightSTR"))
                    .Level = cmm.ConvertStrToInt(PtyValue(pty, t & "Level"))
                    .StackOnLevel = cmm.ConvertStrToInt(PtyValue(pty, t & "StackOnLevel"))
                    .PanelLocation = ConvertLocation_STR_PL(PtyValue(pty, t & "LocationSTR"))
                    .SpecialPartNumber = PtyValue(pty, t & "SpecialPN")
                    .ButtonColor = ColorTranslator.FromOle(cmm.ConvertStrToInt(PtyValue(pty, t & "Color")))
                    If PtyValue(pty, t & "Color_ACAD") = "" Then
                        .ACADColor = Nothing
                    Else
                        .ACADColor = cmm.ConvertStrToInt(PtyValue(pty, t & "Color_ACAD"))
                    End If
                    .FabricSide = cmm.ConvertStrToInt(PtyValue(pty, t & "FabricSide"))
                    .FabricTileIndex = cmm.ConvertStrToInt(PtyValue(pty, t & "FabricTileIndex"))
                    .OnPassThruIndex = cmm.ConvertStrToInt(PtyValue(pty, t & "OnPassThruIndex"))
                    .TileON_Counter = cmm.ConvertStrToInt(PtyValue(pty, t & "ONCounter"))
                    .GTable_Counter = cmm.ConvertStrToInt(PtyValue(pty, t & "GtableCounter"))
                    ReDim .TileON_Level(.GTable_Counter)
                    For k = 1 To .GTable_Counter
                        .TileON_Level(k) = cmm.ConvertStrToInt(PtyValue(pty, "Tile_" & j & "_" & k & "_tONGtableCounter"))
                    Next
                    .sifData = PtySIFData(pty, t, "Tile_" & j & "_", "t", .GTable_Counter, .TileON_Level, .TileOptions, .TileOptionDescriptions)
                    .Complete = PtyValue(pty, t & "Complete") = "True"
                    .Enabled = PtyValue(pty, t & "Enabled") = "True"
                    .PartNumber = FindPartNumber_Tile(j, .HeightSTR, "xx")
                    .Placed = True
                    .Placeable = PlacementConstants.NotPlaceable
                End With
            End If
        Next
        ' Each side is filled from the bottom up, outside first so back pieces find their tile.
        For Each side As PanelLocations In New PanelLocations() {PanelLocations.Panel, PanelLocations.Tile}
            floor = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
            For level As Integer = 1 To 7
                For j = 0 To 16
                    With cTile(j)
                        If .Placed And .OnPassThruIndex < 0 And .PanelLocation = side And .Level = level Then
                            .Left = IIf(side = PanelLocations.Tile, Insidepanel(0), Outsidepanel(0)).Left + panelLeft + TILEDRIFTALLOWANCE
                            .Top = LoadedTileTop(j, floor)
                            floor = .Top
                        End If
                    End With
                Next
            Next
        Next
        For j = 0 To 16
            With cTile(j)
                If .Placed Then
                    ' A fabric tile on a pass-thru sits inside it, as DoMatch puts it.
                    If .OnPassThruIndex >= 0 Then
                        .Parent = cTile(.OnPassThruIndex)
                        .Left = 0
                        .Top = 0
                    End If
                    .PlacedLeft = .Left
                    .PlacedTop = .Top
                    .PlacedLevel = .Level
                    .PlacedLocation = .PanelLocation
                    .Visible = True
                    .BringToFront()
                End If
            End With
        Next

        For j = 1 To 10
            ColorColor(j) = ColorTranslator.FromOle(cmm.ConvertStrToInt(PtyValue(pty, "Color_" & j & "_Color")))
            ColorText(j) = PtyValue(pty, "Color_" & j & "_Text")
        Next

        cboTypes.Text = PtyValue(pty, "Panel Type")
        txtPanelTypeDescription.Text = PtyValue(pty, "Panel Type Discription")
        SetExFrameImage(0)
        ShowPanelHeights()
        AssignAllPartNumber()
        AssignAllTileImage()
        FileOpened = ptyFilePath
        newType = False
        typeChanged = False
        Return True
    End Function

    ''' <summary>
    ''' The value of a .pty key, or "" when the file doesn't have it.
    ''' </summary>
    Private Function PtyValue(ByVal pty As Dictionary(Of String, String), ByVal key As String) As String
        If pty.ContainsKey(key) Then Return pty(key)
        Return ""
    End Function

    ''' <summary>
    ''' The SIF data of a frame, the top trim or a tile from a .pty: the values keyed keyData &amp;
    ''' "PD" ... "VO", and option (h, k) keyed keyFirst &amp; h &amp; "_" &amp; k &amp; "_" &amp;
    ''' keyLast &amp; "ON" (OD, OG, OL). The names and descriptions of the chosen options are
    ''' joined into optionNames and optionDescriptions as the catalog reader joins them.
    ''' </summary>
    Private Function PtySIFData(ByVal pty As Dictionary(Of String, String), ByVal keyData As String, ByVal keyFirst As String, _
                                ByVal keyLast As String, ByVal gTables As Integer, ByVal onLevel() As Integer, _
                                ByRef optionNames As String, ByRef optionDescriptions As String) As PBComm.cTYPE.SIFData
        Dim sif As PBComm.cTYPE.SIFData
        Dim h, k, most As Integer
        Dim key As String

        sif.PD = PtyValue(pty, keyData & "PD")
        sif.PL = PtyValue(pty, keyData & "PL")
        sif.WT = PtyValue(pty, keyData & "WT")
        sif.PZ = PtyValue(pty, keyData & "PZ")
        sif.IM = PtyValue(pty, keyData & "IM")
        sif.CG = PtyValue(pty, keyData & "CG")
        sif.VO = PtyValue(pty, keyData & "VO")
        For h = 1 To gTables
            If onLevel(h) > most Then most = onLevel(h)
        Next
        ReDim sif.ONs(gTables, most), sif.ODs(gTables, most), sif.OGs(gTables, most), sif.OLs(gTables, most)
        optionNames = ""
        optionDescriptions = ""
        For h = 1 To gTables
            For k = 1 To onLevel(h)
                key = keyFirst & h & "_" & k & "_" & keyLast
                sif.ONs(h, k) = PtyValue(pty, key & "ON")
                sif.ODs(h, k) = PtyValue(pty, key & "OD")
                sif.OGs(h, k) = PtyValue(pty, key & "OG")
                sif.OLs(h, k) = PtyValue(pty, key & "OL")
                ' As IncompleteOptions, the "??" of incomplete options and the empty number of
                ' "no options" stay out.
                If sif.ONs(h, k) <> "" And sif.ONs(h, k) <> "??" Then
                    optionNames += sif.ONs(h, k) & " "
                    optionDescriptions += sif.ODs(h, k) & " "
                End If
            Next
        Next
        Return sif
    End Function

    ''' <summary>
    ''' Where a loaded tile stands, as the .pty keeps its level but not its place: a back piece
    ''' stands behind its glass or pass-thru tile; any other tile takes the lowest seat (FrameSeats'
    ''' 15" lines and frame tops, or floor, the top of the tile below it) at or above floor that
    ''' puts its top on its level, and on a tile of an add-on (StackOnLevel) at or above the top of
    ''' the frame below that add-on.
    ''' </summary>
    Private Function LoadedTileTop(ByVal Index As Integer, ByVal floor As Integer) As Integer
        Dim t As HAPAD = cTile(Index)
        Dim seats As List(Of Integer)
        Dim i As Integer

        If t.Type = HAPAD.TileTypes.Glass_Clear_Bk Or t.Type = HAPAD.TileTypes.Glass_Frosted_Bk Or t.Type = HAPAD.TileTypes.passThru_Bk Then
            For i = 0 To 16
                If cTile(i).Placed And cTile(i).Level = t.Level And cTile(i).PanelLocation <> t.PanelLocation Then
                    If cTile(i).Type = HAPAD.TileTypes.Glass_Clear Or cTile(i).Type = HAPAD.TileTypes.Glass_Frosted Or cTile(i).Type = HAPAD.TileTypes.PassThru Then Return cTile(i).Top
                End If
            Next
        End If
        seats = FrameSeats()
        seats.Add(floor)
        seats.Sort()
        seats.Reverse()
        For Each s As Integer In seats
            If s <= floor And CheckTileLevel(s - t.Height) = t.Level And _
                (t.StackOnLevel <= 0 OrElse s <= Outsidepanel(t.StackOnLevel - 1).Top + panelTop) Then Return s - t.Height
        Next
        Return floor - t.Height
    End Function

    ''' <summary>
    ''' Writes &lt;type name&gt;.sif into sifDir: one item for each frame, the top cap, each segment
    ''' bar and each tile with a part number of its own (back pieces have none), with the SIF tags
    ''' that the SIF Options menu sets. Tag 5 of a tile is its type, side and level, or its colour
    ''' label.
    ''' </summary>
    Private Sub Save_SIF(ByVal sifDir As String)
        Dim j As Integer
        Dim fileNum As Integer
        Dim tag5 As String
        Dim bar As PBComm.cTYPE.SIFData

        ' Without a SIF folder there is nowhere to write it.
        If sifDir = "" Then Exit Sub
        fileNum = FreeFile()
        Try
            FileOpen(fileNum, sifDir & "\" & strPanelTypeName & ".sif", OpenMode.Output)
            For j = 0 To 3
                If cPanel(j).Visible Then
                    PrintSIFItem(fileNum, FindPartNumber_Full(cPanel(j).PartNumber, "36"), cPanel(j).sifData, cPanel(j).GTable_Counter, cPanel(j).FrameON_Level, "")
                End If
            Next
            If cPanel(0).TopTrim = cHAPanel.TopTrims.S Then
                PrintSIFItem(fileNum, FindPartNumber_Full(cPanel(0).TopTrimPartNumber, "36"), cPanel(0).TopTrimOption, cPanel(0).TopTrim_Gtable_Counter, cPanel(0).TopTrimON_Level, "")
            End If
            bar.PD = "Segment bar"
            For j = 1 To Segments
                PrintSIFItem(fileNum, FindPartNumber_SegmentBar("36"), bar, 0, Nothing, "")
            Next
            For j = 0 To 16
                With cTile(j)
                    If .Placed And .PartNumber <> "" Then
                        If bool_TAG5_IsColor Then
                            tag5 = FindTileColorLabel(.ButtonColor, j)
                        Else
                            tag5 = .TypeSTR & " " & ConvertTileLocation_Str(.PanelLocation) & " " & .Level
                        End If
                        ' Door tiles are 42" wide, as the door.
                        PrintSIFItem(fileNum, FindPartNumber_Full(.PartNumber, IIf(.WithOnDoor, "42", "36")), .sifData, .GTable_Counter, .TileON_Level, tag5)
                    End If
                End With
            Next
        Finally
            FileClose(fileNum)
        End Try
    End Sub

    ''' <summary>
    ''' One item of the .sif: part number, description, manufacturer, the catalog data and the
    ''' chosen options (empty option numbers left out), then tag 3 when set, tag 4 (the panel type
    ''' name) when on, and tag5 when not empty; a blank line ends it.
    ''' </summary>
    Private Sub PrintSIFItem(ByVal fileNum As Integer, ByVal pn As String, ByVal sif As PBComm.cTYPE.SIFData, _
                             ByVal gTables As Integer, ByVal onLevel() As Integer, ByVal tag5 As String)
        Dim h, k As Integer

        PrintLine(fileNum, "PN=" & pn)
        PrintLine(fileNum, "PD=" & sif.PD)
        PrintLine(fileNum, "MC=" & MFC)
        PrintLine(fileNum, "PL=" & sif.PL)
        PrintLine(fileNum, "WT=" & sif.WT)
        PrintLine(fileNum, "PZ=" & sif.PZ)
        PrintLine(fileNum, "IM=" & sif.IM)
        PrintLine(fileNum, "CG=" & sif.CG)
        PrintLine(fileNum, "VO=" & sif.VO)
        For h = 1 To gTables
            For k = 1 To onLevel(h)
                If sif.ONs(h, k) <> "" Then
                    PrintLine(fileNum, "ON=" & sif.ONs(h, k))
                    PrintLine(fileNum, "OD=" & sif.ODs(h, k))
                    PrintLine(fileNum, "OG=" & sif.OGs(h, k))
                    PrintLine(fileNum, "OL=" & sif.OLs(h, k))
                End If
            Next
        Next
        If strsifTag3 <> "" Then PrintLine(fileNum, "TAG3=" & strsifTag3)
        If bool_TAG4 Then PrintLine(fileNum, "TAG4=" & strPanelTypeName)
        If tag5 <> "" Then PrintLine(fileNum, "TAG5=" & tag5)
        PrintLine(fileNum, "")
    End Sub

    ''' <summary>
    ''' Writes the 3D symbol description of the type: the frames from the floor up with their
    ''' heights, the top cap, and each tile with its side, level, height and AutoCAD colour.
    ''' </summary>
    Private Sub Save_MSB(ByVal msbFilePath As String)
        Dim j As Integer
        Dim fileNum As Integer
        Dim elevation As Integer
        Dim width As String = "36"

        ' Without a 3D symbol folder there is nowhere to write it.
        If strThe3DSym_Dir = "" Then Exit Sub
        ' Doors and sliding doors are 42" wide (FindPartNumber_Panel).
        If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Or cPanel(0).Type = cHAPanel.PanelTypes.PT_Sliding Then width = "42"
        fileNum = FreeFile()
        Try
            FileOpen(fileNum, msbFilePath, OpenMode.Output)
            PrintLine(fileNum, "[3D Symbol]")
            PrintLine(fileNum, "Name=" & strPanelTypeName)
            PrintLine(fileNum, "Description=" & cPanel(0).TypeDescription)
            PrintLine(fileNum, "Manufacturer=" & MFC)
            PrintLine(fileNum, "Component2D=" & Component2D())
            PrintLine(fileNum, "Width=" & width)
            PrintLine(fileNum, "Total Height=" & cPanel(0).pHeightTotalSTR)
            PrintLine(fileNum, "")
            PrintLine(fileNum, "[Frames]")
            PrintLine(fileNum, "; Frame_n=part number,type,height,elevation")
            For j = 0 To 3
                With cPanel(j)
                    If .Visible Then
                        PrintLine(fileNum, "Frame_" & j & "=" & FindPartNumber_Full(.PartNumber, width) & "," & ConvertPanelTypes_PT_STR(.Type) & "," & .pHeightSTR & "," & elevation)
                        elevation += .pHeight
                    End If
                End With
            Next
            PrintLine(fileNum, "TopCap=" & FindPartNumber_Full(cPanel(0).TopTrimPartNumber, width) & "," & elevation)
            PrintLine(fileNum, "")
            PrintLine(fileNum, "[Tiles]")
            PrintLine(fileNum, "; Tile_n=part number,type,side,level,height,AutoCAD colour")
            For j = 0 To 16
                With cTile(j)
                    If .Placed Then
                        PrintLine(fileNum, "Tile_" & j & "=" & FindPartNumber_Full(.PartNumber, IIf(.WithOnDoor, "42", "36")) & "," & ConvertTileType_TT_STR(.Type) & "," & ConvertTileLocation_Str(.PanelLocation) & "," & .Level & "," & .HeightSTR & "," & .ACADColor)
                    End If
                End With
            Next
        Finally
            FileClose(fileNum)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the picture of the design area as pathWithoutExtension.bmp.
    ''' </summary>
    Private Sub SavePanelBMP(ByVal pathWithoutExtension As String)
        If strTheSIFFiles_Dir = "" Then Exit Sub
        ' Saved through a file stream: Mono maps the "\" of a path when it creates a file, not when
        ' it saves an image by name.
        Using bmp As Bitmap = cCopy.GetFormImage(pnlDesign), fs As New FileStream(pathWithoutExtension & ".bmp", FileMode.Create)
            bmp.Save(fs, Imaging.ImageFormat.Bmp)
        End Using
    End Sub

    ''' <summary>
    ''' Asks for a new panel type name and saves the type under it. False when no name is given
    ''' (Cancel) or the save fails.
    ''' </summary>
    Private Function SaveAs() As Boolean
        Dim newName As String

        If Not cPanel(0).Visible Then Return False
        TopMost = False
        newName = InputBox("Enter the new panel type name:", "  Save Panel Type As", strPanelTypeName)
        TopMost = boolAlwaysOnTop
        If newName = "" Then Return False
        ' cboTypes_TextChanged sets strPanelTypeName.
        cboTypes.Text = newName
        Return SaveFiles()
    End Function

    ''' <summary>
    ''' Counts the segment bars of the type and keeps the index of the tile of each in
    ''' SegmentIndex: a glass or pass-thru opening on the outside (FindInsideOutsideTiles) takes a
    ''' segment bar to carry what stands above it, four at most.
    ''' </summary>
    Private Function FindSegmentBar() As Integer
        Dim level As Integer
        Dim count As Integer

        For level = 1 To 8
            If boolFoundOutside(level) And count <= 3 Then
                Select Case cTile(intTileOutside(level)).Type
                    Case HAPAD.TileTypes.Glass_Clear, HAPAD.TileTypes.Glass_Frosted, HAPAD.TileTypes.PassThru
                        SegmentIndex(count) = intTileOutside(level)
                        count += 1
                End Select
            End If
        Next
        Return count
    End Function
'no code below this line
End Class
