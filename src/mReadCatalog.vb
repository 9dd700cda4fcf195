' Fetches a catalog entry for a part number and loads its fields and option choices into a panel
' frame, the top trim held on panel 0, or a tile. CatalogReader creates two temporary files and,
' in edit mode, writes the item's current option string into the second one. It then calls
' cCatalogReader.GetCatalogReader and has ReadCatalogTempFile parse the first file. That file is
' read line by line: the first three characters are a code such as PN=, PO= or G0=, and the rest
' of the line is its value. OptionCount and GTableCount scan the same file first so the parser can
' size its arrays.
Imports PBComm

Module mReadCatalog

    ''' <summary>
    ''' Index selects the panel or tile slot. isFrame picks cPanel over cTile, and isTopTrim,
    ''' checked only when isFrame is set, switches to cPanel(0). sP and sW are used only to build
    ''' the part number.
    ''' </summary>
    Public Sub CatalogReader(Index As Integer, sP As String, sW As String, Optional isFrame As Boolean = False, _
                             Optional EditOption As Boolean = False, Optional isTopTrim As Boolean = False)

        ' Both streams are closed below so other code can open the files by name, and the files
        ' are deleted once they are read.
        Dim sTempFileNameX As String = IO.Path.GetTempFileName
        Dim TmpFileStreamX As New IO.FileStream(sTempFileNameX, IO.FileMode.Create)

        Dim sTempFileNameY As String = IO.Path.GetTempFileName
        Dim TmpFileStreamY As New IO.FileStream(sTempFileNameY, IO.FileMode.Create)


        Dim pn As String = FindPartNumber_Full(sP, sW)
        Dim selectedOptions As String = ""


        TmpFileStreamX.Close()
        TmpFileStreamY.Close()

        
        ' Existing choices are used only when the item already has at least one option and a
        ' non-empty option string; otherwise the second file is left empty.
        If EditOption Then
            If isFrame Then
                If isTopTrim Then
                    If cPanel(0).TopTrimON_Counter > 0 And cPanel(0).TopTrimOptions <> "" Then
                        selectedOptions = cPanel(0).TopTrimOptions
                    End If
                Else
                    If cPanel(Index).FrameON_Counter > 0 And cPanel(Index).FrameOptions <> "" Then
                        selectedOptions = cPanel(Index).FrameOptions
                    End If
                End If
            Else
                If cTile(Index).TileON_Counter > 0 And cTile(Index).TileOptions <> "" Then
                    selectedOptions = cTile(Index).TileOptions
                End If
            End If
            If selectedOptions <> "" Then
                ' The stored string is the option names, each followed by a space, as
                ' ReadCatalogTempFile builds it. Every ASCII space, including any inside a name,
                ' becomes U+00A0 before writing, so "A B " becomes A, U+00A0, B, U+00A0.
                selectedOptions = selectedOptions.Replace(" ", Convert.ToChar(160))
                ' A failure while writing the option file is ignored, so the catalog is still
                ' read, only without the preset choices.
                Try
                    cCatalogReader.WriteOptionToTempFile(selectedOptions, sTempFileNameY)
                Catch
                End Try
            End If
        End If
        cCatalogReader.GetCatalogReader(CatalogCode, pn, sTempFileNameX, sTempFileNameY, runInsideProjectSpec)

        Application.DoEvents()

        ' Both temp files are deleted only after parsing returns.
        ReadCatalogTempFile(Index, sTempFileNameX, sTempFileNameY, isFrame, isTopTrim, EditOption)
        IO.File.Delete(sTempFileNameX)
        IO.File.Delete(sTempFileNameY)

    End Sub
    ''' <summary>
    ''' Counts lines whose trimmed, upper-cased first three characters are PO=, so "po=" counts too.
    ''' A line shorter than three characters makes Substring throw, and this method does not catch
    ''' it.
    ''' </summary>
    Public Function OptionCount(ByVal sTempfilenameX As String) As Integer
        Dim count As Integer
        Dim OPT As String
        Dim rdr As IO.StreamReader

        rdr = New IO.StreamReader(sTempfilenameX)
        Do While rdr.Peek <> -1
            OPT = rdr.ReadLine
            OPT = Trim(UCase(OPT.Substring(0, 3)))
            Select Case OPT
                Case "PO="
                    count += 1
            End Select
        Loop
        rdr.Close()
        Return count
    End Function
    ''' <summary>
    ''' Counts header lines from G0= to G9=. A line can match only one digit, so each header is
    ''' counted once. A header such as G10= has a different three-character prefix and is not
    ''' counted.
    ''' </summary>
    Public Function GTableCount(ByVal sTempfilenameX As String) As Integer
        Dim count As Integer
        Dim OPT As String
        Dim rdr As IO.StreamReader
        Dim GTableIndex As Integer

        rdr = New IO.StreamReader(sTempfilenameX)
        Do While rdr.Peek <> -1
            OPT = rdr.ReadLine
            OPT = Trim(UCase(OPT.Substring(0, 3)))
            For GTableIndex = 0 To 9
                Select Case OPT
                    Case "G" & GTableIndex & "="
                        count += 1
                End Select
            Next
        Loop
        rdr.Close()
        Return count
    End Function

    ''' <summary>
    ''' Stores the parsed entry in the item chosen by isFrame, isTopTrim and Index, replacing its
    ''' option arrays and option strings. Options are kept by group and by their position within the
    ''' group.
    ''' </summary>
    Public Sub ReadCatalogTempFile(Index As Integer, sTempfilenameX As String, sTempFileNameY As String, _
                                   isFrame As Boolean, Optional isTopTrim As Boolean = False, _
                                   Optional editOption As Boolean = False)
        Dim code, data As String
        Dim rdrX As IO.StreamReader
        Dim sIT As String = ""

        Dim PD As String = "" '2P 5L FRAME DATA
        Dim PL As String = "" ' CS PART #
        Dim WT As String = ""
        Dim PZ As String = ""
        Dim IM As String = ""
        Dim CG As String = ""
        Dim VO As String = ""
        Dim totalOptions As Integer
        Dim totalGTables As Integer

        totalOptions = OptionCount(sTempfilenameX)
        totalGTables = GTableCount(sTempfilenameX)
        ' Options that come before any header go into an implicit group 1, so at least one group
        ' is sized whenever options exist.
        If totalOptions > 0 Then
            If totalGTables <= 0 Then
                totalGTables = 1
            End If
        End If

        rdrX = New IO.StreamReader(sTempfilenameX)
        ' Outside edit mode, an empty file clears a plain tile (one not on a door or
        ' pass-through), removes backing tiles left without a partner, and sets the shared Cancel
        ' flag before returning.
        If Not editOption Then
            If rdrX.Peek = -1 Then

                If Not isFrame Then
                    If Not cTile(Index).WithOnDoor Then
                        If cTile(Index).OnPassThruIndex < 0 Then
                            ClearTile(Index)
                            CheckForStrays()
                        End If
                    End If
                End If

                rdrX.Close()
                Cancel = True
                Exit Sub
            End If
        Else
            ' In edit mode, a result with no options returns before anything is stored, so the
            ' item keeps its previous data and Cancel is not set.
            If totalOptions = 0 Then
                rdrX.Close()
                Exit Sub
            End If
        End If
        '-------------

        Dim optionName(totalGTables, totalOptions) As String
        ' Index 0 is left unused, so groups run 1..totalGTables and options 1..totalOptions. Example: 2 headers and 5 options give 3 x 6 arrays.
        Dim optionDesc(totalGTables, totalOptions) As String
        Dim optionGroup(totalGTables, totalOptions) As String
        Dim optionList(totalGTables, totalOptions) As String
        Dim optionOnLevel(totalGTables, totalOptions) As String
        ' onLevel(g) ends up holding the number of options read into group g.
        Dim onLevel(totalGTables) As Integer

        Dim optionCounter As Integer
        Dim TableCount As Integer
        Dim GroupCounter As Integer

        Try
            ' Example: the lines G0=, PO=, ON=A, PO=, ON=B, G1=, PO=, ON=C give 3 options and 2
            ' groups. A and B go to (1,1) and (1,2), C goes to (2,1), and onLevel is 2 for group 1
            ' and 1 for group 2.
            Do While rdrX.Peek <> -1 ' Get choices from current catalog table
                code = rdrX.ReadLine
                ' The value is taken before code is cut down to its prefix. A line shorter than
                ' three characters throws here; the Catch shows the error and the parse stops, but
                ' what was read so far is kept.
                data = Trim(code.Substring(3))
                code = Trim(UCase(code.Substring(0, 3)))
                Select Case code
                    Case "PN="
                        sIT = data
                    Case "PD=" '2P 5L FRAME DATA
                        PD = data
                    Case "PL="
                        PL = data
                    Case "WT="
                        WT = data
                    Case "PZ="
                        PZ = data
                    Case "IM="
                        IM = data
                    Case "CG="
                        CG = data
                    Case "VO="
                        VO = data
                    ' Only the header whose digit equals the number of groups seen so far matches,
                    ' so headers must come in order G0, G1 and so on. An out-of-order header is
                    ' ignored, and its options stay in the current group. Each matched header
                    ' opens a new group and restarts option numbering.
                    Case "G" & TableCount & "="
                        TableCount += 1
                        GroupCounter = TableCount
                        optionCounter = 0
                    Case "PO="
                        optionCounter += 1
                        ' A PO= line before any header opens group 1, which matches the implicit
                        ' group sized earlier.
                        If GroupCounter = 0 Then
                            TableCount += 1
                            GroupCounter = TableCount
                        End If
                        onLevel(GroupCounter) = optionCounter
                    ' OG, ON, OD and OL lines fill the option most recently started by PO=. One
                    ' that comes before the first PO= of a group goes into the unused position 0.
                    Case "OG="
                        optionGroup(GroupCounter, optionCounter) = data
                    Case "ON="
                        optionName(GroupCounter, optionCounter) = data
                    Case "OD="
                        optionDesc(GroupCounter, optionCounter) = data
                    Case "OL="
                        optionList(GroupCounter, optionCounter) = data
                End Select
            Loop

        Catch ex As Exception
            ' The error is only displayed. Execution continues after Finally and stores whatever
            ' was parsed.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Reading Catalog")
        Finally
            rdrX.Close()
        End Try
        '
        If isFrame Then
            If isTopTrim Then
                With cPanel(0)
                    .TopTrimOption.PD = PD '2p 5l frame
                    .TopTrimOption.PL = PL
                    .TopTrimOption.WT = WT
                    .TopTrimOption.PZ = PZ
                    .TopTrimOption.IM = IM
                    .TopTrimOption.CG = CG
                    .TopTrimOption.VO = VO
                    .TopTrimON_Counter = totalOptions
                    .TopTrim_Gtable_Counter = totalGTables
                    '
                    .TopTrimOptions = ""
                    .TopTrimOptiondescriptions = ""
                    '
                    ReDim .TopTrimON_Level(totalGTables)
                    ' ReDim without Preserve discards the previous option arrays before they are
                    ' refilled.
                    ReDim .TopTrimOption.ONs(totalGTables, totalOptions)
                    ReDim .TopTrimOption.ODs(totalGTables, totalOptions)

                    ReDim .TopTrimOption.OGs(totalGTables, totalOptions)
                    ReDim .TopTrimOption.OLs(totalGTables, totalOptions)
                    '
                    For IT = 1 To .TopTrim_Gtable_Counter
                        .TopTrimON_Level(IT) = onLevel(IT)
                        For OT = 1 To .TopTrimON_Level(IT)
                            .TopTrimOption.ONs(IT, OT) = optionName(IT, OT)
                            ' The first option sets the flag and any "??" or "?" clears it. With
                            ' no options it keeps its old value.
                            If .TopTrimOption.ONs(IT, OT) = "??" Or .TopTrimOption.ONs(IT, OT) = "?" Then
                                .TopTrimOptionComplete = False
                            ElseIf IT = 1 And OT = 1 Then
                                .TopTrimOptionComplete = True
                            End If
                            .TopTrimOption.ODs(IT, OT) = optionDesc(IT, OT)
                            '
                            .TopTrimOption.OGs(IT, OT) = optionGroup(IT, OT)
                            .TopTrimOption.OLs(IT, OT) = optionList(IT, OT)
                            ' Joining each name with a trailing space gives a string such as "A B
                            ' ", which CatalogReader reads back in edit mode.
                            .TopTrimOptions += optionName(IT, OT) & " "
                            .TopTrimOptiondescriptions += optionDesc(IT, OT) & " "
                        Next
                    Next
                End With
            Else
                With cPanel(Index)
                    ' A stacked panel at an index above 0 with no options is sent to
                    ' IncompleteOptions, and its frame data is left unchanged here.
                    If totalOptions = 0 And .Type = cHAPanel.PanelTypes.PT_Stack And Index > 0 Then
                        IncompleteOptions(Index, True, False)
                    Else
                        .sifData.PD = PD '2p 5l frame
                        .sifData.PL = PL
                        .sifData.WT = WT
                        .sifData.PZ = PZ
                        .sifData.IM = IM
                        .sifData.CG = CG
                        .sifData.VO = VO
                        .FrameOptions = ""
                        .FrameOptionDescriptions = ""
                        .FrameON_Counter = totalOptions
                        .GTable_Counter = totalGTables
                        ReDim .FrameON_Level(totalGTables)
                        ReDim .sifData.ONs(totalGTables, totalOptions)
                        ReDim .sifData.ODs(totalGTables, totalOptions)
                        ReDim .sifData.OGs(totalGTables, totalOptions)
                        ReDim .sifData.OLs(totalGTables, totalOptions)
                        '
                        For IT = 1 To .GTable_Counter
                            .FrameON_Level(IT) = onLevel(IT)
                            For OT = 1 To .FrameON_Level(IT)
                                .sifData.ONs(IT, OT) = optionName(IT, OT)
                                ' The same completion rule as the top-trim branch, applied to
                                ' .Complete.
                                If .sifData.ONs(IT, OT) = "??" Or .sifData.ONs(IT, OT) = "?" Then
                                    .Complete = False
                                ElseIf IT = 1 And OT = 1 Then
                                    .Complete = True
                                End If
                                .sifData.ODs(IT, OT) = optionDesc(IT, OT)
                                .FrameOptions += optionName(IT, OT) & " "
                                .FrameOptionDescriptions += optionDesc(IT, OT) & " "
                                .sifData.OGs(IT, OT) = optionGroup(IT, OT)
                                .sifData.OLs(IT, OT) = optionList(IT, OT)
                            Next
                        Next
                    End If
                End With
            End If
        Else
            ' Tiles are stored the same way as frames, without the stacked-panel check;
            ' CatalogReader reads .TileOptions back in edit mode.
            With cTile(Index)
                .sifData.PD = PD '2p 5l frame
                .sifData.PL = PL
                .sifData.WT = WT
                .sifData.PZ = PZ
                .sifData.IM = IM
                .sifData.CG = CG
                .sifData.VO = VO
                .TileON_Counter = totalOptions
                .GTable_Counter = totalGTables
                '
                .TileOptions = ""
                .TileOptionDescriptions = ""
                '
                ReDim .TileON_Level(totalGTables)
                ReDim .sifData.ONs(totalGTables, totalOptions)
                ReDim .sifData.ODs(totalGTables, totalOptions)
                ReDim .sifData.OGs(totalGTables, totalOptions)
                ReDim .sifData.OLs(totalGTables, totalOptions)
                '
                For IT = 1 To .GTable_Counter
                    .TileON_Level(IT) = onLevel(IT)
                    For OT = 1 To onLevel(IT)
                        .sifData.OGs(IT, OT) = optionGroup(IT, OT)
                        .sifData.ONs(IT, OT) = optionName(IT, OT)
                        If .sifData.ONs(IT, OT) = "??" Or .sifData.ONs(IT, OT) = "?" Then
                            .Complete = False
                        ElseIf IT = 1 And OT = 1 Then
                            .Complete = True
                        End If
                        .sifData.ODs(IT, OT) = optionDesc(IT, OT)
                        .sifData.OLs(IT, OT) = optionList(IT, OT)
                        .TileOptions += optionName(IT, OT) & " "
                        .TileOptionDescriptions += optionDesc(IT, OT) & " "
                    Next
                Next
            End With
        End If
    End Sub
End Module
