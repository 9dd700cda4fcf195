' Builds part numbers from templates, formats legend and tooltip text, reports errors and fills
' panel and tile records with placeholder options. Both part-number routines edit a ByVal copy and
' return it. ShowPrintPreview joins per-tile label strings from shared arrays and passes them,
' with other shared panel data and resources, to the PBPrint preview loader. IncompleteOptions
' overwrites the option tables of one entry in the shared cPanel or cTile arrays, and its top-cap
' branch takes its label from ConvertToptrim_Str in mPanelInfo.
Imports OBNOVO.mPanelInfo
Imports PBPrint.cPanelTypePreview
Module mPanelBuilder
    Public PanelOptionPreview() As PBComm.cPanelBuilder.PanelOptionPreviewType

    ''' <summary>
    ''' Fills the first "xx" placeholder with the width, matching any case, e.g. "HRVTCxx" with "36"
    ''' gives "HRVTC36"; a template without "xx" comes back unchanged.
    ''' </summary>
    Function FindPartNumber_Full(ByVal PartNumberToChange As String, ByVal TheWidth As String) As String
        Dim StartI As Short
        StartI = InStr(LCase(PartNumberToChange), "xx")
        If StartI > 0 Then
            ' A one-character width replaces only the first x, and a longer width is cut to two
            ' characters.
            Mid(PartNumberToChange, StartI, 2) = TheWidth
            FindPartNumber_Full = PartNumberToChange
        Else
            FindPartNumber_Full = PartNumberToChange
        End If
    End Function
    Function AppPath() As String
        AppPath = System.AppDomain.CurrentDomain.BaseDirectory
    End Function

    Function AppName() As String
        AppName = Reflection.Assembly.GetExecutingAssembly.GetName.Name
    End Function

    Public Sub ShowPrintPreview(ByVal pnlIndex As Integer)
        Dim i As Integer
        Dim picTile = My.Resources.Surface

        Try
            Dim TileColorTextLabelstr As String = ""
            Dim TileColorTextLabelTopstr As String = ""
            For i = 1 To pnlIndex
                ' Only the bottom list's emptiness decides whether a separator is added, so when
                ' label 1 is empty, slot 2 restarts both lists and top label 1 is lost too.
                If TileColorTextLabelstr = "" Then
                    TileColorTextLabelstr = TileColorTextLabel(i)
                    TileColorTextLabelTopstr = TileColorTextLabelTop(i)
                Else
                    TileColorTextLabelstr = TileColorTextLabelstr & ";" & TileColorTextLabel(i)
                    TileColorTextLabelTopstr = TileColorTextLabelTopstr & ";" & TileColorTextLabelTop(i)

                End If
            Next
            Dim printPreviewPanelType = New PBPrint.cPanelTypePreview
            ' The loader signals failure by returning False, and the user then gets only a beep.
            If Not printPreviewPanelType.LoadPrintPreview(PanelTypeBitmap, TileColorTextLabelTopstr, TileColorTextLabelstr, PreviewPanelType, strFabricLegend, 775, picTile, Text_Notes, cPanel(0).numberOfLch, pnlIndex, PreviewPanelTypeDescription, PanelOptionPreview, My.Resources.OBNOVO, strPathINI, runInsideProjectSpec, 530) Then
                Beep()
                Exit Sub
            End If


        Catch se As Exception
            ' An exception from building the lists or from the loader is shown in full here
            ' instead of reaching the caller.
            MsgBox(se.ToString, MsgBoxStyle.Critical, "Print Preview - Error")
        End Try

    End Sub
    ''' <summary>
    ''' Joins ColorText(1) to ColorText(10) as "name=ColorN" pairs separated by four spaces, except
    ''' that entry 6 follows a comma, e.g. "Red=Color1    Blue=Color2 ... Tan=Color5,Gray=Color6
    ''' ...". The return variable starts as Nothing, which equals "", so only the first pass takes
    ''' the first branch.
    ''' </summary>
    Public Function FabricColorLegend() As String
        Dim i As Integer
        For i = 1 To 10
            If FabricColorLegend = "" Then
                FabricColorLegend = ColorText(i) & "=Color" & i
            ElseIf i <= 5 Then
                FabricColorLegend = FabricColorLegend & "    " & ColorText(i) & "=Color" & i
            ElseIf i = 6 Then
                FabricColorLegend = FabricColorLegend & "," & ColorText(i) & "=Color" & i
            Else
                FabricColorLegend = FabricColorLegend & "    " & ColorText(i) & "=Color" & i
            End If
        Next
    End Function


    ''' <summary>
    ''' Reads the global Err object, so it must be called while Err still holds the failure, as
    ''' inside an On Error handler; clearing it afterwards stops later checks of Err from seeing the
    ''' same error.
    ''' </summary>
    Public Sub ErrMsg(ByVal Text As String)
        MsgBox("An Error Occurred when  " & Text & vbCr & vbCr & "Error Description = " & Err.Description & vbCr & "Error Number = " & Err.Number, MsgBoxStyle.Exclamation, Err.Source & " - Error ")
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Forces the sixth character to a lowercase "x", e.g. "HRVF3042" becomes "HRVF3x42"; an empty
    ''' or Nothing input returns "".
    ''' </summary>
    Public Function PartNumber_XXChange(ByVal PartNumberToChange As String) As String
        Dim sixthChar As String

        ' With errors skipped, a failing Mid replacement leaves PartNumberToChange as it was, so
        ' the input comes back unchanged instead of raising.
        On Error Resume Next

        If PartNumberToChange > "" Then
            sixthChar = Mid(PartNumberToChange, 6, 1)
            PartNumber_XXChange = PartNumberToChange
            If Trim(sixthChar) <> "x" Then
                Mid(PartNumberToChange, 6, 1) = "x"
                PartNumber_XXChange = PartNumberToChange
            End If
        Else
            PartNumber_XXChange = ""
        End If

    End Function
    ''' <summary>
    ''' An empty string makes Substring throw because the start index becomes -1, and Nothing throws
    ''' on the Length call.
    ''' </summary>
    Public Function LastChar(s As String) As String
        Return s.Substring(s.Length - 1)
    End Function
    Public Function OptionsOnToolTip(ByVal ONCounter As Integer, ByVal sON As String, ByVal sOD As String) As String
        Dim column As Integer
        Dim padding As Integer
        If ONCounter > 0 Then
            column = 15
            ' Pads the number toward column 15: a 4-character number gets 11 spaces, while
            ' Math.Abs gives an 18-character one 3 spaces rather than a negative count.
            padding = Math.Abs(column - sON.Length)
            Return sON & Space(padding) & vbTab & sOD & vbCr
        End If
        Return ""
    End Function
    ''' <summary>
    ''' ReDim without Preserve discards every earlier option of the chosen frame, top cap or tile,
    ''' leaving one placeholder row at index (1, 1) with index 0 unused, matching the counters set
    ''' to 1.
    ''' </summary>
    Public Sub IncompleteOptions(Index As Integer, Optional ISFrame As Boolean = False, Optional ByVal IsTopCap As Boolean = False)
        If ISFrame Then
            With cPanel(Index)
                If IsTopCap Then
                    .TopTrimON_Counter = 1
                    .TopTrim_Gtable_Counter = 1
                    .TopTrimOption.PD = "Top cap -" & ConvertToptrim_Str(cPanel(Index).TopTrim) & " 36""w"
                    ReDim .TopTrimON_Level(0 To 1)
                    ReDim .TopTrimOption.ONs(0 To 1, 0 To 1)
                    ReDim .TopTrimOption.ODs(0 To 1, 0 To 1)
                    ReDim .TopTrimOption.OGs(0 To 1, 0 To 1)
                    ReDim .TopTrimOption.OLs(0 To 1, 0 To 1)
                    .TopTrimON_Level(1) = 1
                    .TopTrimOption.ONs(1, 1) = "??"
                    .TopTrimOption.ODs(1, 1) = "INCOMPLETE OPTIONS"
                    .TopTrimOption.OGs(1, 1) = ""
                    .TopTrimOption.OLs(1, 1) = ""
                    .TopTrimOptionComplete = False
                Else
                    .FrameON_Counter = 1
                    .GTable_Counter = 1
                    ReDim .FrameON_Level(0 To 1)
                    ReDim .sifData.ONs(0 To 1, 0 To 1)
                    ReDim .sifData.ODs(0 To 1, 0 To 1)
                    ReDim .sifData.OGs(0 To 1, 0 To 1)
                    ReDim .sifData.OLs(0 To 1, 0 To 1)
                    .FrameON_Level(1) = 1
                    ' A stacking panel above index 0 has no options and counts as complete; index
                    ' 0 and all other types are flagged incomplete with "??".
                    If Index > 0 Then
                        If .Type = cHAPanel.PanelTypes.PT_Stack Then
                            .sifData.ONs(1, 1) = ""
                            .sifData.ODs(1, 1) = "No Options Available"
                            .Complete = True
                        Else
                            .sifData.ONs(1, 1) = "??"
                            .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                            .Complete = False
                        End If
                    Else
                        .sifData.ONs(1, 1) = "??"
                        .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                        .Complete = False
                    End If
                    .sifData.OGs(1, 1) = ""
                    .sifData.OLs(1, 1) = ""
                End If
            End With
        Else
            With cTile(Index)
                .TileON_Counter = 1
                .GTable_Counter = 1
                ReDim .TileON_Level(0 To 1)
                ReDim .sifData.ONs(0 To 1, 0 To 1)
                ReDim .sifData.ODs(0 To 1, 0 To 1)
                ReDim .sifData.OGs(0 To 1, 0 To 1)
                ReDim .sifData.OLs(0 To 1, 0 To 1)
                .TileON_Level(1) = 1

                .sifData.OGs(1, 1) = ""
                .sifData.ONs(1, 1) = "??"
                .sifData.ODs(1, 1) = "INCOMPLETE OPTIONS"
                .Complete = False
                .sifData.OLs(1, 1) = ""

            End With

        End If
    End Sub
End Module
