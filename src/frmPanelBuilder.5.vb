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
                ' Dir returns "" when nothing matches, so the overwrite prompt appears only when
                ' the target file already exists.
                If Dir(ptyFilePath) <> "" Then
                    If cmm.ConfirmFileOverwrite(strPanelTypeName, "ProjectPanel for Abound") Then
                        If cmm.ReplaceExistingFile Then
                            cmm.DeleteFiles(strPanelTypeName, strTheProjectPath, strThe3DSym_Dir, strTheSIFFiles_Dir)
                        Else
                            ' The result of SaveAs is returned as is, and nothing is written to
                            ' ptyFilePath on this path.
                            If SaveAs() Then
                                Return True
                            Else
                                Return False
                            End If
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
                                    If (j = 0) Then 'panel 0 is the top trim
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
                        ' ToOle writes the colour as an OLE integer, which ColorTranslator.FromOle
                        ' turns back into a Color.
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
                        PrintLine(1, "Tile_" & j & "_" & "tGtableCounter" & "=" & CInt(.GTable_Counter))
                        If .GTable_Counter > 0 Then
                            For k = 1 To CInt(.GTable_Counter)
                                PrintLine(1, "Tile_" & j & "_" & k & "_" & "tONGtableCounter" & "=" & CInt(.TileON_Level(k)))
                            Next
                        End If
                        If .GTable_Counter > 0 Then
                            For heightSection = 1 To CInt(.GTable_Counter)
                                For k = 1 To CInt(.TileON_Level(heightSection))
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
            ' Runs on every exit, including the early returns and any exception. No Catch is
            ' present, so errors still reach the caller after the file is closed and the list is
            ' refreshed.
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
    Private Function Load_PTY(ByVal ptyFilePath As String) As Boolean
        Return False
    End Function

    Private Sub Save_SIF(ByVal sifDir As String)
    End Sub

    Private Sub Save_MSB(ByVal msbFilePath As String)
    End Sub

    Private Sub SavePanelBMP(ByVal pathWithoutExtension As String)
    End Sub

    Private Function SaveAs() As Boolean
        Return False
    End Function

    Private Function FindSegmentBar() As Integer
        Return 0
    End Function
'no code below this line
End Class
