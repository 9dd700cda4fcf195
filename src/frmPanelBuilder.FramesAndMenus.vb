' Handles the panel frame work area, its add-on stack and top cap, the catalog and context menus,
' and printing of panel types. A palette picture is mapped to a frame type and height, then placed
' as frame 0 or stacked as add-on 1 to 3, with layout, options and part numbers set in that order.
' The handlers share cPanel(0 to 3), cTile(0 to 16), selectedPanelIndex, EditTopcap and
' typeChanged: mouse-down handlers set the selection that the popup items then act on. For
' printing, each chosen type is loaded in turn and its labels, picture and options are copied into
' arrays. The form then hides while a timer polls INI flags until the preview closes.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports DragButton.PBDragButton
Imports PBComm.cComm
Imports PBComm.cPanelBuilder
Imports PBPrint
Imports OBNOVO.HAPAD

Partial Public Class frmPanelBuilder
  Inherits System.Windows.Forms.Form

  'panels

  Protected WithEvents mnuMain As System.Windows.Forms.MenuStrip

#Region "** Private function and sub **"
  ''' <summary>
  ''' Builds "bottom|top" from the placed tiles in index order, with the labels of each side joined
  ''' by commas. For example, bottom Plains and Tool with top MARKBD gives "Plains,Tool|MARKBD". An
  ''' empty label before any non-empty one on its side is dropped, because the next label replaces
  ''' the still empty string. An empty label after a non-empty one leaves an empty entry, as in
  ''' "Plains,".
  ''' </summary>
  Private Function ColorTextLabel() As String
    Dim bottomLabels As String = ""
    Dim topLabels As String = ""
    ' Pc and Pf hold the bottom and top labels in order of discovery. With 17 slots they can hold
    ' every tile, so z1 and z2 never pass 16.
    Dim Pc(16) As String
    Dim Pf(16) As String
    Dim z1, z2 As Integer
    Dim i As Integer = 0
    ' Covers tile indexes 0 to 16, the same range the other tile loops in this class use.
    Do Until i > 16
      If cTile(i).Placed Then
        If cTile(i).PanelLocation = PanelLocations.Top Then
          Pf(z2) = FindTileColorLabel(cTile(i).ButtonColor, i)
          If topLabels = "" Then 'string is empty
            topLabels = Pf(z2)
          Else
            topLabels = topLabels & "," & Pf(z2)
          End If
          z2 = z2 + 1
        End If
        If cTile(i).PanelLocation = PanelLocations.Bottom Then
          Pc(z1) = FindTileColorLabel(cTile(i).ButtonColor, i)

          If bottomLabels = "" Then 'string is empty
            bottomLabels = Pc(z1)
          Else
            bottomLabels = bottomLabels & "," & Pc(z1)
          End If
          z1 = z1 + 1
        End If
      End If
      i = i + 1
    Loop
    ' Exactly one "|" is added, so ColorTextLabelTop can swap the halves even when both sides are
    ' empty.
    Return bottomLabels & "|" & topLabels
  End Function

  ''' <summary>
  ''' The same labels seen from the other side: top labels first, then bottom; e.g.
  ''' "MARKBD|Plains,Tool" for the type whose ColorTextLabel is "Plains,Tool|MARKBD".
  ''' </summary>
  Private Function ColorTextLabelTop() As String
    ' ColorTextLabel always adds its separator, so sides(1) exists; an empty result "|" splits
    ' into two empty strings.
    Dim sides() As String = ColorTextLabel().Split("|"c)
    Return sides(1) & "|" & sides(0)
  End Function

  ''' <summary>
  ''' Gives the printed label of tile Index. Fabric tiles are named by their color, and all other
  ''' tiles by their type.
  ''' </summary>
  Private Function FindTileColorLabel(ByVal TilesColor As Color, ByVal Index As Integer) As String
    Dim tileColorName As String
    Dim i As Short
    Dim tileType As TileTypes

    ' A color whose OLE value is 0, that is R = G = B = 0, gets no label.
    If ColorTranslator.ToOle(TilesColor) = 0 Then
      Return ""
    End If

    tileType = cTile(Index).Type
    ' Fabric tiles look their color up in ColorColor(1 to 10) and return ColorText of the first
    ' match, or "" without one. The comparison uses Color.ToString, so a named color and an ARGB
    ' color of the same value give different strings and do not match.
    If cTile(Index).Tag.ToString = "Fabric" Then
      tileColorName = ""
      For i = 1 To 10
        If TilesColor.ToString = ColorColor(i).ToString Then
          tileColorName = ColorText(i)
          Exit For
        End If
      Next
      Return tileColorName
    End If

    ' Types not listed here, such as the back-side types Glass_Clear_Bk and passThru_Bk, fall to
    ' Case Else and get no label.
    Select Case tileType
      Case TileTypes.Markerboard
        Return "MARKBD"
      Case TileTypes.Glass_Clear
        Return "ClearGls"
      Case TileTypes.Glass_Frosted
        Return "FrostedGls"
      Case TileTypes.Plains
        Return "Plains"
      Case TileTypes.SecurenFit
        Return "SecFit"
      Case TileTypes.Slotted_Tool
        Return "Tool"
      Case TileTypes.Special
        Return "Special"
      Case TileTypes.Painted
        Return "Painted"
      Case TileTypes.PassThru
        Return "PassThru"
      Case TileTypes.HardSurface
        Return "HardSurface"
      Case TileTypes.CustomKit
        Return "CustomKit"
      Case Else
        Return ""
    End Select

  End Function
#End Region

#Region " Private function/sub Common to Panel and Tile "

  ''' <summary>
  ''' Fills PanelOptionPreview(m) for print type m: one slot z per frame and per placed tile that
  ''' has option tables. Each slot holds the part number, side, level and the option numbers,
  ''' descriptions and labels of that element, each joined by newlines. Frame 0 takes slot 0, and
  ''' later frames and every tile move z on before writing. If frame 0 has no tables, slot 0 stays
  ''' unset. Frames 0 and 1 plus two tiles give slots 0 to 3.
  ''' </summary>
  Public Sub SetupPanelOptionStructure(ByVal m As Integer)
    Dim z As Integer
    Dim j, i As Integer

    For u As Integer = 0 To 3
      If Outsidepanel(u).Visible Then
        If cPanel(u).GTable_Counter > 0 Then
          If u > 0 Then
            z = z + 1
          End If
          ' Grows the outer array to m + 1 entries and keeps the types already collected in this
          ' print run.
          ReDim Preserve PanelOptionPreview(m)
          ' The six parallel arrays grow together, so they all have an index z.
          ReDim Preserve PanelOptionPreview(m).PN(z), PanelOptionPreview(m).OC(z), PanelOptionPreview(m).OD(z), PanelOptionPreview(m).UL(z), PanelOptionPreview(m).Side(z), PanelOptionPreview(m).IndexLevel(z)

          With PanelOptionPreview(m)
            .PN(z) = cPanel(u).PartNumber
            .Side(z) = " "
            ' Frames store u + 8, so frame 0 gets 8 and frame 3 gets 11; tiles store their own
            ' Level.
            .IndexLevel(z) = u + 8
            For j = 1 To cPanel(u).GTable_Counter
              For i = 1 To cPanel(u).FrameON_Level(j)
                ' For frames, an empty option number skips its description and label as well. The
                ' tile loop below copies every entry without this check.
                If cPanel(u).sifData.ONs(j, i) <> "" Then
                  If .OC(z) = "" Then
                    .OC(z) = cPanel(u).sifData.ONs(j, i)
                  Else
                    ' Options pile up one per line. For example, "A" then "B" gives "A" & NewLine
                    ' & "B", and the same happens for OD and UL.
                    .OC(z) &= Environment.NewLine & cPanel(u).sifData.ONs(j, i)
                  End If

                  If .OD(z) = "" Then
                    .OD(z) = cPanel(u).sifData.ODs(j, i)
                  Else
                    .OD(z) &= Environment.NewLine & cPanel(u).sifData.ODs(j, i)
                  End If

                  If .UL(z) = "" Then
                    .UL(z) = cPanel(u).sifData.OLs(j, i)
                  Else
                    .UL(z) &= Environment.NewLine & cPanel(u).sifData.OLs(j, i)
                  End If
                End If
              Next
            Next
          End With
        End If
      End If
    Next

    For i = 0 To 16
      With cTile(i)
        If .Placed Then
          If .GTable_Counter > 0 Then
            z = z + 1
            ReDim Preserve PanelOptionPreview(m)
            ReDim Preserve PanelOptionPreview(m).PN(z), PanelOptionPreview(m).OC(z), PanelOptionPreview(m).OD(z), PanelOptionPreview(m).UL(z), PanelOptionPreview(m).Side(z), PanelOptionPreview(m).IndexLevel(z)
            PanelOptionPreview(m).PN(z) = .PartNumber
            ' Frames get the side " ", while tiles get their location as text.
            PanelOptionPreview(m).Side(z) = mTileInfo.ConvertTileLocation_Str(.PanelLocation)
            PanelOptionPreview(m).IndexLevel(z) = .Level

            For j = 1 To .GTable_Counter
              For p As Integer = 1 To .TileON_Level(j)
                If PanelOptionPreview(m).OC(z) = "" Then
                  PanelOptionPreview(m).OC(z) = .sifData.ONs(j, p)
                Else
                  PanelOptionPreview(m).OC(z) &= Environment.NewLine & .sifData.ONs(j, p)
                End If

                If PanelOptionPreview(m).OD(z) = "" Then
                  PanelOptionPreview(m).OD(z) = .sifData.ODs(j, p)
                Else
                  PanelOptionPreview(m).OD(z) &= Environment.NewLine & .sifData.ODs(j, p)
                End If

                If PanelOptionPreview(m).UL(z) = "" Then
                  PanelOptionPreview(m).UL(z) = .sifData.OLs(j, p)
                Else
                  PanelOptionPreview(m).UL(z) &= Environment.NewLine & .sifData.OLs(j, p)
                End If
              Next
            Next

          End If
        End If
      End With
    Next

    ' ItemCount holds the last slot index written, not the number of slots; with slots 0 to 3
    ' filled it is 3. A type with no option tables still gets its slot m.
    ReDim Preserve PanelOptionPreview(m)
    PanelOptionPreview(m).ItemCount = z
  End Sub

  ''' <summary>
  ''' Prepares the print arrays for the types in pnlTypeName(0 to pnlIndex), then opens the preview
  ''' with SelectedListIndex types. Each name is loaded into the form with Load_PTY, so every value
  ''' read after the load belongs to that type. Empty names are skipped without using an index.
  ''' TileColorTextLabel and TileColorTextLabelTop are indexed from 1 and sized one larger; the
  ''' other arrays are indexed from 0.
  ''' </summary>
  Public Sub SetPrintVariables(ByVal pnlIndex As Integer, ByVal pnlTypeName() As String)
    Dim z, j As Integer
    Dim i As Integer
    ReDim PreviewPanelType(SelectedListIndex - 1)
    ReDim TileColorTextLabel(SelectedListIndex)
    ReDim TileColorTextLabelTop(SelectedListIndex)
    ReDim PanelTypeBitmap(SelectedListIndex - 1)
    ReDim strFabricLegend(SelectedListIndex - 1, 1)
    ReDim Text_Notes(SelectedListIndex - 1, 2)
    ReDim PreviewPanelTypeDescription(SelectedListIndex - 1)
    ' Drops the options of an earlier run; SetupPanelOptionStructure grows the array again for
    ' each type.
    ReDim PanelOptionPreview(0)
    PrintPreview = True
    i = 1 'global index for print
    For z = 0 To pnlIndex
      If pnlTypeName(z) <> "" Then
        If Load_PTY(strTheProjectPath & "\" & pnlTypeName(z)) Then
          ' DoEvents processes pending window messages, such as repaints of the type just loaded,
          ' before its state is read and pnlDesign is captured.
          Application.DoEvents()
          ' Uses strPanelTypeName as it stands after the load.
          PreviewPanelType(i - 1) = strTheProjectPath & "\" & strPanelTypeName & ".bmp"
          PreviewPanelTypeDescription(i - 1) = cPanel(0).TypeDescription

          TileColorTextLabel(i) = ColorTextLabel()
          TileColorTextLabelTop(i) = ColorTextLabelTop()
          PanelTypeBitmap(i - 1) = cCopy.GetFormImage(pnlDesign)
          ' i - 1 is the same zero-based index used by the other arrays.
          SetupPanelOptionStructure(i - 1)

          ' Both legend columns get the same FabricColorLegend text.
          For j = 0 To 1 'legend(0,1)
            strFabricLegend(i - 1, j) = FabricColorLegend()
          Next
          For j = 0 To 2 'txt(0,1,2)
            Text_Notes(i - 1, j) = Text_Note(j)
          Next
          i = i + 1
          Application.DoEvents()
        Else
          ' A failed load ends the sub before the preview opens, and the arrays are left filled
          ' only up to the failing type.
          Exit Sub
        End If
      End If
    Next


    ' Both flags are reset before the form hides, so Timer_Tick reacts only to values the preview
    ' writes during this run.
    cmm.INI_Write("Print", "MeVisible", "False", strPathINI)
    cmm.INI_Write("Print", "PrintClosed", "False", strPathINI)
    Me.Visible = False
    ' The timer starts before ShowPrintPreview so that the polling is running while the preview is
    ' open.
    Timer.Start()
    ShowPrintPreview(SelectedListIndex)
  End Sub

  ''' <summary>
  ''' Previews the current type as the panel-types Preview does for one selected type. A changed
  ''' type, or one not yet in the list, is saved first, since the preview loads it from its file.
  ''' </summary>
  Private Sub DoPrintPreview()
    If typeChanged Or lstTypesList.FindStringExact(strPanelTypeName & ".pty") < 0 Then
      If Not SaveFiles() Then Exit Sub
    End If
    ' A single type: the count is 1 and its name sits at index 0.
    SelectedListIndex = 1
    ReDim SelectedTypes(0)
    SelectedTypes(0) = strPanelTypeName & ".pty"
    SetPrintVariables(0, SelectedTypes)
  End Sub

  ''' <summary>
  ''' Like DoPrintPreview, but the preview prints at once. PrintNow is cleared afterwards in case
  ''' the preview never opened.
  ''' </summary>
  Private Sub DoPrint()
    cmm.INI_Write("Print", "PrintNow", "True", strPathINI)
    DoPrintPreview()
    cmm.INI_Write("Print", "PrintNow", "False", strPathINI)
  End Sub
#End Region

#Region "** private event sub **"
  ''' <summary>
  ''' Runs while the preview is open (SetPrintVariables starts it): the preview writes MeVisible and
  ''' PrintClosed when it closes, and the hidden main window comes back.
  ''' </summary>
  Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
    ' Both flags are read on every tick. The window can come back before PrintClosed arrives, and
    ' the polling stops only on PrintClosed.
    If cmm.INI_Read("Print", "MeVisible", "False", strPathINI) = "True" Then Me.Visible = True
    If cmm.INI_Read("Print", "PrintClosed", "False", strPathINI) = "True" Then Timer.Stop()
  End Sub

#Region "  Catalog view  "
  '----------------------------- Catalog popup
  Private Sub mnuCatalogView_Tile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCatalogView_Tile.Click
    GetTileCatalogView()

  End Sub

  ''' <summary>
  ''' EditTopcap, which a right click on the top trim or its marker leaves set, chooses between
  ''' reading the top trim and reading the selected frame. Either way the flags are then cleared and
  ''' the selection returns to frame 0.
  ''' </summary>
  Private Sub mnuCatalogView_Panel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCatalogView_Panel.Click
    If EditTopcap Then
      CatalogView_Panel(selectedPanelIndex, True, True, True)
      EditTopcap = False
    Else
      CatalogView_Panel(selectedPanelIndex, True, True, False)
      EditFrame = False
    End If
    selectedPanelIndex = 0

    ' newProperty is True only while ShowPropertyWindow and PropertyWindowUpdated run.
    newProperty = True
    ShowPropertyWindow(False)
    PropertyWindowUpdated(False)
    newProperty = False
  End Sub
  ''' <summary>
  ''' Runs the catalog reader for a frame (panels 0 to 3) or for the top trim, and shows the result
  ''' on its option marker.
  ''' </summary>
  Private Sub CatalogView_Panel(ByVal Index As Integer, ByVal isFrame As Boolean, ByVal editOption As Boolean, ByVal isTopTrim As Boolean)
    ' An invisible frame, meaning an empty add-on slot, is ignored.
    If Not cPanel(Index).Visible Then Exit Sub
    ' runcatalog is True only while the reader runs, and Cancel starts False for each run.
    runcatalog = True
    Cancel = False
    If isTopTrim Then
      ' The top trim always belongs to frame 0, whatever Index is.
      CatalogReader(0, cPanel(0).TopTrimPartNumber, "36", isFrame, editOption, True)
      ' The marker turns green when the top trim options are complete and red otherwise.
      picTopTrimOption.BackColor = IIf(cPanel(0).TopTrimOptionComplete, Color.Green, Color.Red)
    Else
      CatalogReader(Index, cPanel(Index).PartNumber, "36", isFrame, editOption, False)
      AssignPanelPartnumber(Index)
    End If
    runcatalog = False
    ' Set even when the reader was cancelled, so a later DoPrintPreview saves the type first.
    typeChanged = True
  End Sub

  Private Sub picTopTrimOption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picTopTrimOption.MouseDown
    selectedPanelIndex = 0
    ' A right click leaves EditTopcap set, so the popup's catalog and Properties items act on the
    ' top trim.
    EditTopcap = True
    If e.Button = MouseButtons.Left Then
      CatalogView_Panel(0, True, True, True)
      UpdateToptrimProperty()
      ' Only the popup of a right click uses the flag; left, it would hold for the next frame.
      EditTopcap = False
    End If
  End Sub

  Private Sub picTopTrimOption_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picTopTrimOption.MouseHover
    ' The tip shows the top trim description, a blank line, and then one row per option across all
    ' of its levels.
    Dim tipText As String = cPanel(0).TopTrimOption.PD & vbCr & vbCr
    For level As Integer = 1 To cPanel(0).TopTrim_Gtable_Counter
      For i As Integer = 1 To cPanel(0).TopTrimON_Level(level)
        tipText = tipText & OptionsOnToolTip(cPanel(0).TopTrimON_Counter, cPanel(0).TopTrimOption.ONs(level, i), cPanel(0).TopTrimOption.ODs(level, i))
      Next
    Next
    SetToolTips(sender, tipText, cPanel(0).TopTrimPartNumber, ToolTipIcon.Info)
  End Sub

  Private Sub mnuPassThruOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPassThruOption.Click
    ' The fabric side is recorded before the dialog. A change of side, or the passthruTileChanged
    ' flag set during the dialog, triggers ChangePassThruFabricOption.
    Dim oldSide As HAPAD.FabricTileSide = cTile(IntcurrentTile).FabricSide
    Dim frm As New frmTileOption
    frm.ShowDialog()
    frm.Dispose()
    If oldSide <> cTile(IntcurrentTile).FabricSide Or passthruTileChanged Then ChangePassThruFabricOption()
    ' Cleared so the next dialog starts without a pending change.
    passthruTileChanged = False
    UpdatePadProperty(IntcurrentTile)
  End Sub
#End Region

#Region "  Panel Frame  "
  '-----------------------------

  Private Sub PanelFrame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OutsidePanel0.MouseDown, OutsidePanel1.MouseDown, _
  OutsidePanel3.MouseDown, OutsidePanel2.MouseDown, _
  InsidePanel0.MouseDown, InsidePanel1.MouseDown, InsidePanel2.MouseDown, InsidePanel3.MouseDown 'panl0, 1, 2, 3

    ' Each frame panel's Tag holds its frame index as text, and the popup and property items use
    ' that index.
    selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.Panel).Tag.ToString)

  End Sub

  Private Sub outSideBeam_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles outSideBeam.MouseDown
    selectedPanelIndex = 0
  End Sub

  ''' <summary>
  ''' Frame pictures of the palette: door, sliding doors, base frames with raceway (P) and
  ''' open-footed base frames (O), each in its height.
  ''' </summary>
  Private Sub ExFrame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Door.MouseDown, _
    Ex_Sliding50.MouseDown, Ex_Sliding65.MouseDown, Ex_Sliding80.MouseDown, _
    Ex_BaseFrame_P_0.MouseDown, Ex_BaseFrame_P_1.MouseDown, Ex_BaseFrame_P_2.MouseDown, Ex_BaseFrame_P_3.MouseDown, _
    Ex_BaseFrame_O_0.MouseDown, Ex_BaseFrame_O_1.MouseDown, Ex_BaseFrame_O_2.MouseDown, Ex_BaseFrame_O_3.MouseDown
    ' Only a left click places a frame. The two stacking pictures are not in this list;
    ' ExStackingFrame_MouseDown handles them, while MouseMove and MouseLeave cover them here.
    If e.Button <> MouseButtons.Left Then Exit Sub
    Dim pt As cHAPanel.PanelTypes
    Dim ph As cHAPanel.PanelHeights
    FrameOfPicture(CType(sender, PictureBox), pt, ph)
    PlaceFrame(pt, ph)
  End Sub

  Private Sub ExFrame_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_Door.MouseMove, _
    Ex_Sliding50.MouseMove, Ex_Sliding65.MouseMove, Ex_Sliding80.MouseMove, _
    Ex_BaseFrame_P_0.MouseMove, Ex_BaseFrame_P_1.MouseMove, Ex_BaseFrame_P_2.MouseMove, Ex_BaseFrame_P_3.MouseMove, _
    Ex_BaseFrame_O_0.MouseMove, Ex_BaseFrame_O_1.MouseMove, Ex_BaseFrame_O_2.MouseMove, Ex_BaseFrame_O_3.MouseMove, _
    Ex_StackingFrame_1.MouseMove, Ex_StackingFrame_2.MouseMove
    Dim pt As cHAPanel.PanelTypes
    Dim ph As cHAPanel.PanelHeights
    FrameOfPicture(CType(sender, PictureBox), pt, ph)
    Status_Text_Icon(ConvertPanelTypes_PT_STR(pt) & " " & ConvertPanelHeight_PH_STR(ph) & """H - click to place it.", Nothing)
  End Sub

  Private Sub ExFrame_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ex_Door.MouseLeave, _
    Ex_Sliding50.MouseLeave, Ex_Sliding65.MouseLeave, Ex_Sliding80.MouseLeave, _
    Ex_BaseFrame_P_0.MouseLeave, Ex_BaseFrame_P_1.MouseLeave, Ex_BaseFrame_P_2.MouseLeave, Ex_BaseFrame_P_3.MouseLeave, _
    Ex_BaseFrame_O_0.MouseLeave, Ex_BaseFrame_O_1.MouseLeave, Ex_BaseFrame_O_2.MouseLeave, Ex_BaseFrame_O_3.MouseLeave, _
    Ex_StackingFrame_1.MouseLeave, Ex_StackingFrame_2.MouseLeave
    Status_Text_Icon("", Nothing)
  End Sub

  ''' <summary>
  ''' The frame type and height a palette picture stands for. The base frame pictures 0 to 3 are
  ''' 35, 42, 50 and 65 inches high.
  ''' </summary>
  Private Sub FrameOfPicture(ByVal pic As PictureBox, ByRef pt As cHAPanel.PanelTypes, ByRef ph As cHAPanel.PanelHeights)
    ' Indexed by the base picture's Tag 0 to 3, so every base picture needs a Tag in that range.
    Dim baseHeights() As cHAPanel.PanelHeights = {cHAPanel.PanelHeights.PH_35, cHAPanel.PanelHeights.PH_42, cHAPanel.PanelHeights.PH_50, cHAPanel.PanelHeights.PH_65}
    If pic Is Ex_Door Then
      pt = cHAPanel.PanelTypes.PT_Door
      ph = cHAPanel.PanelHeights.PH_95
    ElseIf pic Is Ex_Sliding50 Or pic Is Ex_Sliding65 Or pic Is Ex_Sliding80 Then
      pt = cHAPanel.PanelTypes.PT_Sliding
      ' "Ex_Sliding" is 10 characters long, so Substring(10) leaves the height digits. For
      ' example, Ex_Sliding65 gives "65", which is stored as height 65 because the height values
      ' are inch counts.
      ph = cmm.ConvertStrToInt(pic.Name.Substring(10))
    ElseIf Array.IndexOf(Ex_AddFrame, pic) >= 0 Then
      pt = cHAPanel.PanelTypes.PT_Stack
      ph = IIf(pic Is Ex_StackingFrame_1, cHAPanel.PanelHeights.PH_15, cHAPanel.PanelHeights.PH_30)
    Else
      ' Any other picture is a base frame: one in Ex_PBaseFrame is a base with raceway, and all
      ' others are open-footed.
      pt = IIf(Array.IndexOf(Ex_PBaseFrame, pic) >= 0, cHAPanel.PanelTypes.PT_Base, cHAPanel.PanelTypes.PT_OpenBase)
      ph = baseHeights(cmm.ConvertStrToInt(pic.Tag.ToString))
    End If
  End Sub

  ''' <summary>
  ''' Places a new base frame inside and outside: the work area is cleared first, the frame gets its
  ''' part number and options, and the Panel Options dialog follows.
  ''' </summary>
  Private Sub PlaceFrame(ByVal pt As cHAPanel.PanelTypes, ByVal ph As cHAPanel.PanelHeights)
    ' ClearFrame also sets typeChanged to False; it is set to True again at the end of this sub.
    ClearFrame()
    With cPanel(0)
      .Type = pt
      .pHeight = ph
      .Visible = True
      ' Sliding frames keep the top trim of a new cHAPanel, and all other frames get the standard
      ' trim S.
      If pt <> cHAPanel.PanelTypes.PT_Sliding Then .TopTrim = cHAPanel.TopTrims.S
      .PartNumber = FindPartNumber_Panel(pt, ConvertPanelHeight_PH_STR(ph), "xx")
    End With
    LayoutFrame(pt, ph)
    ' The catalog options come before the Panel Options dialog, and door tiles are placed only
    ' after the dialog.
    FrameOptions(0)
    ShowPanelOptions(True, pt)
    If pt = cHAPanel.PanelTypes.PT_Door Then PlaceDoorTiles()
    If pt = cHAPanel.PanelTypes.PT_Door Or pt = cHAPanel.PanelTypes.PT_Sliding Then SetDoorOptionLabel()
    SetExFrameImage(0)
    ShowPanelHeights()
    AssignPanelPartnumber(0)
    UpdateFrameProperty(0)
    typeChanged = True
  End Sub

  ''' <summary>
  ''' Lays out base frame 0 inside and outside for its type and height (PlaceFrame, Load_PTY).
  ''' </summary>
  Private Sub LayoutFrame(ByVal pt As cHAPanel.PanelTypes, ByVal ph As cHAPanel.PanelHeights)
    ' Tile space is 5" less than the frame; 2 pixels an inch, on a fixed bottom line.
    Dim h As Integer = (ph - 5) * 2
    For Each pnl As Panel In New Panel() {Outsidepanel(0), Insidepanel(0)}
      ' The top moves by the change in height, so the bottom edge stays put. For example, top 100
      ' and height 60 become top 86 and height 74, and the bottom stays at 160.
      pnl.Top = pnl.Top + pnl.Height - h
      pnl.Height = h
      pnl.Visible = True
    Next
    OutsidePanel_raceway.Visible = (pt = cHAPanel.PanelTypes.PT_Base Or pt = cHAPanel.PanelTypes.PT_OpenBase)
    InsidePanel_raceway.Visible = OutsidePanel_raceway.Visible
    ' Centres the label vertically on the frame, using integer division.
    pnlLabel(0).Top = Outsidepanel(0).Top + (h - pnlLabel(0).Height) \ 2
    pnlLabel(0).Visible = True
    pnlType.Visible = True
    lblDoorSwing.Visible = (pt = cHAPanel.PanelTypes.PT_Door Or pt = cHAPanel.PanelTypes.PT_Sliding)
  End Sub

  ''' <summary>
  ''' Options of a newly placed frame: from the catalog when Catalog View is on, else incomplete.
  ''' </summary>
  Private Sub FrameOptions(ByVal index As Integer)
    If boolCatalogView Then CatalogView_Panel(index, True, False, False)
    ' A table count of 0 means the catalog was off or filled nothing, so the frame is marked
    ' incomplete.
    If cPanel(index).GTable_Counter = 0 Then IncompleteOptions(index, True)
  End Sub

  ''' <summary>
  ''' A door carries two 45" tiles of the door tile type on each side; they go with the door.
  ''' </summary>
  Private Sub PlaceDoorTiles()
    ' The bottom edge of frame 0, shifted by panelTop, is where the lowest tile on each side
    ' rests.
    Dim bottom As Integer = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
    For Each side As PanelLocations In New PanelLocations() {PanelLocations.Panel, PanelLocations.Tile}
      For k As Integer = 1 To 2
        Dim i As Short = FindAvailableTileIndex()
        With cTile(i)
          .Type = doorTile
          .TileHeight = HAPAD.TileHeights.TH_45
          ' k = 1 rests on the bottom and k = 2 sits directly above it. With bottom 300 and a tile
          ' height of 90, the tops are 210 and 120.
          .Top = bottom - k * .Height
          SnapTileIntoPlace(i, side)
          IncompleteOptions(i)
          AssignTilePartnumber(i)
          .Visible = True
        End With
      Next
    Next
  End Sub

  Private Sub ExStackingFrame_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ex_StackingFrame_1.MouseDown, Ex_StackingFrame_2.MouseDown
    If e.Button <> MouseButtons.Left Then Exit Sub
    Dim pt As cHAPanel.PanelTypes
    Dim ph As cHAPanel.PanelHeights
    FrameOfPicture(CType(sender, PictureBox), pt, ph)
    AddOn_Add(ph)
  End Sub

  ''' <summary>
  ''' Stacks an add-on frame on the next of panels 1 to 3. The whole stack stays within 110".
  ''' </summary>
  Private Sub AddOn_Add(ByVal ph As cHAPanel.PanelHeights)
    If Not cPanel(0).Visible Then
      Status_Text_Icon("Place a panel frame first.", Nothing)
      Exit Sub
    End If
    ' The next free add-on slot. Slots 1 to 3 are filled from the bottom up.
    Dim n As Integer = cPanel(0).StackOnCount + 1
    ' Both limits must hold: at most 3 add-ons, and a total height of 110" or less. For example,
    ' base 65 plus 30 gives 95, so a 15" add-on fits exactly at 110, while a second 15" one would
    ' reach 125 and is refused.
    Stack_Ok = n <= 3 And CInt(cPanel(0).pHeightTotalSTR) + ph <= cHAPanel.PanelHeights.PH_110
    If Not Stack_Ok Then
      Status_Text_Icon("No more add-on frames fit on this panel.", Nothing)
      Exit Sub
    End If
    With cPanel(n)
      .Type = cHAPanel.PanelTypes.PT_Stack
      .pHeight = ph
      .Visible = True
      .PartNumber = FindPartNumber_Panel(.Type, ConvertPanelHeight_PH_STR(ph), "xx")
    End With
    LayoutAddOn(n, ph)
    FrameOptions(n)
    AssignPanelPartnumber(n)
    ' SetTopCap(False) moves the cap onto the new top frame. It keeps existing top trim options
    ' and fetches new ones only when there are none.
    SetTopCap(False)
    ShowPanelHeights()
    typeChanged = True
  End Sub

  ''' <summary>
  ''' Lays out add-on frame n inside and outside on top of frame n - 1 (AddOn_Add, Load_PTY).
  ''' </summary>
  Private Sub LayoutAddOn(ByVal n As Integer, ByVal ph As cHAPanel.PanelHeights)
    ' The same layout is applied to the outside and inside views. Add-ons use the full 2 pixels an
    ' inch, without the 5" taken off base frames.
    For Each pnl As Panel() In New Panel()() {Outsidepanel, Insidepanel}
      ' For example, PH_15 gives 30 pixels, and the top lands 30 pixels above the top of frame n -
      ' 1.
      pnl(n).Height = ph * 2
      pnl(n).Top = pnl(n - 1).Top - pnl(n).Height
      pnl(n).Visible = True
    Next
    pnlLabel(n).Top = Outsidepanel(n).Top + (Outsidepanel(n).Height - pnlLabel(n).Height) \ 2
    pnlLabel(n).Visible = True
  End Sub

  ''' <summary>
  ''' Takes add-on frame n off together with the tiles that sit on it.
  ''' </summary>
  Private Sub AddOn_Remove(ByVal n As Integer)
    ' Frame 0 is never removed here, so a stack with no add-ons (n = 0) is left alone.
    If n < 1 Then Exit Sub
    For i As Integer = 0 To 16
      ' Clears the tiles on level n and above whose Parent is the form, with each tile's fabric
      ' insert cleared first. The callers here always pass the top add-on, so no frame above n
      ' keeps tiles.
      If cTile(i).Placed And cTile(i).StackOnLevel >= n And cTile(i).Parent Is Me Then
        If cTile(i).FabricTileIndex >= 0 Then ClearTile(cTile(i).FabricTileIndex)
        ClearTile(i)
      End If
    Next
    CheckForStrays()
    cPanel(n) = New cHAPanel
    Outsidepanel(n).Visible = False
    Insidepanel(n).Visible = False
    pnlLabel(n).Visible = False
    SetTopCap(False)
    ShowPanelHeights()
    typeChanged = True
  End Sub

  Private Sub RemoveAllAddOns()
    ' Works from the top down so each call removes the current top frame. The start value is read
    ' once, when the loop begins.
    For n As Integer = cPanel(0).StackOnCount To 1 Step -1
      AddOn_Remove(n)
    Next
  End Sub

  ''' <summary>
  ''' Empties the work area for a new panel type.
  ''' </summary>
  Private Sub ClearFrame()
    For i As Integer = 0 To 3
      ' All four frame objects are reset, but only the controls of add-ons 1 to 3 are hidden.
      ' Frame 0's controls are resized by LayoutFrame at the next placement.
      cPanel(i) = New cHAPanel
      If i > 0 Then
        Outsidepanel(i).Visible = False
        Insidepanel(i).Visible = False
        pnlLabel(i).Visible = False
      End If
    Next
    ' Without a door no tile is a door tile, so all go.
    ClearAllTiles()
    pnlType.Visible = False
    pnlTopTrim.Visible = False
    OutSideTopcap.Visible = False
    InsideTopcap.Visible = False
    lblDoorSwing.Text = ""
    ShowPanelHeights()
    strsifTag3 = ""
    Array.Clear(Text_Note, 0, Text_Note.Length)
    cboTypes.Text = ""
    txtPanelTypeDescription.Text = ""
    FileOpened = ""
    PanelPropertyGrid.SelectedObject = Nothing
    ElementPropertyGrid.SelectedObject = Nothing
    ToptrimPropertyGrid.SelectedObject = Nothing
    ' An emptied area counts as unchanged, so no save is forced for it.
    typeChanged = False
  End Sub

  ''' <summary>
  ''' Base, add-on and total heights and the number of add-ons of the current stack.
  ''' </summary>
  Private Sub ShowPanelHeights()
    lblBaseHeight.Text = cPanel(0).pHeightSTR
    lblAddOnHeight.Text = cPanel(0).Find_TotalHeight_StackOnsSTR
    lblTotalHeight.Text = cPanel(0).pHeightTotalSTR
    lblNumberOfAddOn.Text = "(" & cPanel(0).StackOnCount & ")"
    ' Both counters restart at zero. Each add-on then adds one to lblAddOnNumber(0) if it is 15"
    ' and to lblAddOnNumber(1) otherwise; add-ons of 15, 30 and 15 give 2 and 1.
    lblStackingFrameNumber1.Text = "0"
    lblStackingFrameNumber2.Text = "0"
    For i As Integer = 1 To cPanel(0).StackOnCount
      Dim lbl As Label = lblAddOnNumber(IIf(cPanel(i).pHeight = cHAPanel.PanelHeights.PH_15, 0, 1))
      lbl.Text = CStr(CInt(lbl.Text) + 1)
    Next
  End Sub

  ''' <summary>
  ''' Draws the top cap above the top frame when the top trim is standard, or takes it away. A new
  ''' top cap gets its options (incomplete until the catalog fills them).
  ''' </summary>
  Private Sub SetTopCap(ByVal isNewType As Boolean)
    ' StackOnCount is the index of the top frame, and the cap sits directly on it with the trim
    ' panel above the cap.
    Dim top As Integer = Outsidepanel(cPanel(0).StackOnCount).Top
    Dim hasCap As Boolean = cPanel(0).Visible And cPanel(0).TopTrim = cHAPanel.TopTrims.S
    OutSideTopcap.Top = top - OutSideTopcap.Height
    InsideTopcap.Top = top - InsideTopcap.Height
    OutSideTopcap.Visible = hasCap
    InsideTopcap.Visible = hasCap
    pnlTopTrim.Top = top - OutSideTopcap.Height - pnlTopTrim.Height
    pnlTopTrim.Visible = cPanel(0).Visible
    lblTopTrim.Text = ConvertToptrim_Str(cPanel(0).TopTrim)
    picTopTrimOption.Visible = hasCap
    If hasCap Then
      ' Options are fetched for a new type, or when the cap has none yet; otherwise the existing
      ' ones are kept.
      If isNewType Or cPanel(0).TopTrim_Gtable_Counter = 0 Then
        If boolCatalogView Then CatalogView_Panel(0, True, False, True)
        If cPanel(0).TopTrim_Gtable_Counter = 0 Then IncompleteOptions(0, True, True)
      End If
      picTopTrimOption.BackColor = IIf(cPanel(0).TopTrimOptionComplete, Color.Green, Color.Red)
    Else
      ' Without a cap, every top trim option value is reset, so no options are left over if a cap
      ' is added later.
      cPanel(0).TopTrimON_Counter = 0
      cPanel(0).TopTrim_Gtable_Counter = 0
      cPanel(0).TopTrimOptions = ""
      cPanel(0).TopTrimOptionComplete = False
    End If
  End Sub

  ''' <summary>
  ''' Door swing and hardware (R/L, K/V), or the sliding side, on the label under the door.
  ''' </summary>
  Private Sub SetDoorOptionLabel()
    With cPanel(0)
      If .Type = cHAPanel.PanelTypes.PT_Door Then
        lblDoorSwing.Text = IIf(.DoorSwingRight, "R", "L")
        ' For example, a right swing with a knob shows "R" with the tip "Right swing, knob".
        ToolTip.SetToolTip(lblDoorSwing, IIf(.DoorSwingRight, "Right swing, ", "Left swing, ") & IIf(.DoorKnob, "knob", "lever"))
      ElseIf .Type = cHAPanel.PanelTypes.PT_Sliding Then
        lblDoorSwing.Text = IIf(.pDoorSlidingSide = cHAPanel.SlidingDoorSlidingSide.Left, "L", "R")
        ToolTip.SetToolTip(lblDoorSwing, IIf(.pDoorSlidingSide = cHAPanel.SlidingDoorSlidingSide.Left, "Left sliding, ", "Right sliding, ") & ConvertPanelWidth_PW_STR(.MountingKitWidth) & """W panel")
      Else
        lblDoorSwing.Text = ""
      End If
    End With
  End Sub

  ''' <summary>
  ''' The frame picture of panel i: open-footed frames show the open base, the others the frame.
  ''' </summary>
  Private Sub SetExFrameImage(ByVal i As Integer)
    Dim img As Image = IIf(cPanel(i).Type = cHAPanel.PanelTypes.PT_OpenBase, My.Resources.openbase, My.Resources.PanelFrame)
    Outsidepanel(i).BackgroundImage = img
    Insidepanel(i).BackgroundImage = img
    ' Frame 0 also refreshes the door label, because its type or settings may have changed.
    If i = 0 Then SetDoorOptionLabel()
  End Sub

  Private Sub lblDoorSwing_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDoorSwing.MouseHover
    Status_Text_Icon(ToolTip.GetToolTip(lblDoorSwing), Nothing)
  End Sub

  Private Sub lblDoorSwing_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDoorSwing.MouseLeave
    Status_Text_Icon("", Nothing)
  End Sub

  ''' <summary>
  ''' Clicks on the frame area or the top cap select panel 0, or the top cap, for the popup menu and
  ''' the property page.
  ''' </summary>
  Private Sub pnlDesign_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlDesign.MouseDown, optionPage.MouseDown
    selectedPanelIndex = 0
    EditTopcap = False
  End Sub

  Private Sub pnlTopTrim_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTopTrim.MouseDown, lblTopTrim.MouseDown, lblTopTrimText.MouseDown
    selectedPanelIndex = 0
    ' The flag is for the popup of a right click; a left click shows the top trim's properties.
    EditTopcap = cPanel(0).TopTrim = cHAPanel.TopTrims.S And e.Button = MouseButtons.Right
    If cPanel(0).TopTrim = cHAPanel.TopTrims.S And e.Button = MouseButtons.Left Then UpdateToptrimProperty()
  End Sub

  Private Sub lblTopTrim_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTopTrim.MouseLeave
    Status_Text_Icon("", Nothing)
  End Sub

  Private Sub optionPage_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles optionPage.MouseHover
    Status_Text_Icon("Click a frame to place it.", Nothing)
  End Sub

  Private Sub pnlDesign_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlDesign.Paint
    ' The hint appears only while no base frame is placed.
    If Not cPanel(0).Visible Then
      TextRenderer.DrawText(e.Graphics, "Choose a panel frame from the palette.", Me.Font, New Point(10, 10), SystemColors.GrayText)
    End If
  End Sub

  Private Sub mnuCPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCPanel.Click, mnuPanelOptions.Click
    If Not cPanel(0).Visible Then Exit Sub
    ShowPanelOptions(False, cPanel(0).Type)
    ' Cancel comes from the Panel Options dialog, and a cancelled dialog changes nothing further.
    If Cancel Then Exit Sub
    ' After the door tile type changes, every placed tile that belongs to the door takes the new
    ' type and gets its part number recomputed.
    If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door And doorTileChanged Then
      For i As Integer = 0 To 16
        If cTile(i).Placed And cTile(i).WithOnDoor Then
          cTile(i).Type = doorTile
          cTile(i).PartNumber = FindPartNumber_Tile(i, cTile(i).HeightSTR, "xx")
          AssignTilePartnumber(i)
        End If
      Next
    End If
    SetExFrameImage(0)
    UpdateFrameProperty(0)
    typeChanged = True
  End Sub
#End Region

#Region "   Panel Label  "
  Private Sub lblPanelOut_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPanelOut0.MouseDown, lblPanelOut1.MouseDown, _
     lblPanelOut2.MouseDown, lblPanelOut3.MouseDown

    selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.Label).Tag.ToString)
  End Sub
#End Region

#Region "   PicturePannel  "
  '------------------------------
  Private Sub outsidePic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles outsidePic_0.MouseDown, outsidePic_1.MouseDown, _
outsidePic_2.MouseDown, outsidePic_3.MouseDown

    ' The frame index comes from the picture's Tag. A left click opens the catalog for that frame,
    ' while a right click is left to the popup menu.
    selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.PictureBox).Tag.ToString)
    If e.Button = System.Windows.Forms.MouseButtons.Left Then
      CatalogView_Panel(selectedPanelIndex, True, True, False)
    End If

  End Sub

  Private Sub outsidePic_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles outsidePic_0.MouseLeave, outsidePic_1.MouseLeave, _
  outsidePic_2.MouseLeave, outsidePic_3.MouseLeave
    ToolTip.ToolTipIcon = ToolTipIcon.None
    ToolTip.ToolTipTitle = Nothing
  End Sub

  Private Sub outsidePic_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles outsidePic_1.MouseHover, outsidePic_2.MouseHover, _
outsidePic_0.MouseHover, outsidePic_3.MouseHover
    selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.PictureBox).Tag.ToString)
    ' While Ctrl is held, no option tip is shown.
    If Not CtrL_Down Then
      If cPanel(selectedPanelIndex).FrameON_Counter > 0 Then
        ShowPanelColorOption(selectedPanelIndex, sender, cPanel(selectedPanelIndex).PartNumber)
      End If
    End If
  End Sub

  Private Sub outsidePic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles outsidePic_0.MouseMove, outsidePic_1.MouseMove, _
outsidePic_2.MouseMove, outsidePic_3.MouseMove
    selectedPanelIndex = cmm.ConvertStrToInt(CType(sender, System.Windows.Forms.PictureBox).Tag.ToString)
    If Not CtrL_Down Then
      If cPanel(selectedPanelIndex).Complete Then
        Status_Text_Icon("Right click for changing options.", Nothing)
      Else
        Status_Text_Icon("Option incomplete. Right click for Options.", Nothing)
      End If
    End If
  End Sub

  ''' <summary>
  ''' Builds the frame's option tip: the description, a blank line, a heading row with dashes, and
  ''' then one row per option. Tables without any option numbers give an empty tip. The returned
  ''' text is the same text that is set on sender.
  ''' </summary>
  Public Function ShowPanelColorOption(ByVal index As Integer, ByVal sender As Object, Optional ByVal Title As String = "") As String
    Dim heading As String = OptionsOnToolTip(1, "Option", "Description")
    heading = heading & "-----------------------------------------------------"
    Dim tipText As String
    With cPanel(index)
      tipText = .sifData.PD & vbCr & vbCr
      tipText = tipText & heading & vbCr

      If .GTable_Counter > 0 Then
        If cPanel(index).FrameON_Counter > 0 Then
          For level As Integer = 1 To .GTable_Counter
            For i As Integer = 1 To .FrameON_Level(level)
              tipText = tipText & OptionsOnToolTip(cPanel(index).FrameON_Counter, cPanel(index).sifData.ONs(level, i), cPanel(index).sifData.ODs(level, i))
            Next
          Next
        Else
          tipText = ""
        End If
      End If
    End With
    SetToolTips(sender, tipText, Title, ToolTipIcon.Info)
    Status_Text_Icon("Right click for Options", Nothing)
    Return tipText
  End Function

  ''' <summary>
  ''' boolViewTips switches the item tips of all three menu and tool bars and the shared ToolTip.
  ''' The tip text is set and echoed to the status bar only while tips are on.
  ''' </summary>
  Private Sub SetToolTips(ByVal sender As Object, ByVal text As String, Optional ByVal title As String = "", _
    Optional ByVal ico As ToolTipIcon = ToolTipIcon.None)
    Me.MnuToolBar.ShowItemToolTips = boolViewTips
    Me.tlbPanelType.ShowItemToolTips = boolViewTips
    Me.mnuMain.ShowItemToolTips = boolViewTips

    ToolTip.Active = boolViewTips
    If boolViewTips Then
      With ToolTip
        .ToolTipTitle = title
        .ToolTipIcon = ico
        .SetToolTip(sender, text)
        Status_Text_Icon(text, Nothing)
      End With
    End If
  End Sub
#End Region

#Region " Menu option "
  Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
    Me.Close()
  End Sub

  Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
    Menu_Click("New")
  End Sub

  Private Sub mnuGraphic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGraphic.Click
    Menu_Click("Graph")
  End Sub

  Private Sub mnuPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPN.Click
    Menu_Click("PN")
  End Sub

  ''' <summary>
  ''' Runs the action for the key passed by the menu handlers; unknown keys do nothing.
  ''' </summary>
  Private Sub Menu_Click(ByVal mnuName As String)
    Select Case mnuName
      Case "Open"
        Dim dlgOpen1 As New System.Windows.Forms.OpenFileDialog()
        With dlgOpen1
          .DefaultExt = "pty"
          .Title = "Open PTY File"
          .FileName = ""
          .Filter = "pty files (*.pty)|*.pty|All files (*.*)|*.*"
          .InitialDirectory = strTheProjectPath
          If .ShowDialog() = DialogResult.OK Then
            ' The name must contain ".pty" in any case, as the filter matches; a file picked through
            ' the All files filter without it is ignored silently.
            Dim i As Integer = InStrRev(.FileName, ".pty", -1, CompareMethod.Text)
            If i <= 0 Then Exit Sub
            ' A file that is already open is not loaded a second time.
            If IsFileOpened(.FileName) Then Exit Sub

            Dim myStream As Stream
            ' The stream only has to open; Load_PTY reads the file by its name, and the stream is
            ' closed afterwards.
            myStream = .OpenFile()
            If (myStream IsNot Nothing) Then
              If Load_PTY(.FileName) Then
                Dim j As Integer = InStrRev(.FileName, "\", -1, CompareMethod.Binary)
                If j > 0 Then
                  ' Takes the name between the last "\" and the 4-character extension. For
                  ' "C:\p\Desk.pty" (13 characters), j = 5, so 4 characters starting at zero-based
                  ' index 5 give "Desk".
                  strPanelTypeName = .FileName.ToCharArray(j, .FileName.Length - j - 4)
                End If
                PicturePanelType()
              Else
                SelectedListIndex = 0 'create new project
              End If
              myStream.Close()
            End If
          End If
        End With
      Case "PN"
        boolViewPartNumber = Not boolViewPartNumber
        ViewPN()
      Case "Graph"
        boolViewImgOnTile = Not boolViewImgOnTile
        ViewImg()
      Case "New"
        ClearFrame()
        ' A new type always starts on the TabG_5 page.
        If Not Me.TabG_5.Checked Then
          Me.TabG_5.Checked = True
        End If
      Case "OnTop"
        boolAlwaysOnTop = Not boolAlwaysOnTop
        AlwaysOnTop()
      Case "StatusBar"
        boolViewStatusBar = Not boolViewStatusBar
        ViewStatusbar()
      Case "Help"
        Dim copyright As String = My.Application.Info.Copyright
        Dim obj As New cPBHA
        cmm.ShowSplash(True, obj.PanelBuilderBitmap, "Version: " & strVersion, copyright)
    End Select

  End Sub

  Private Sub mnuPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPath.Click
    cmm.ShowProjectPath(strTheProjectPath)
  End Sub

  Private Sub mnuOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnTop.Click
    Menu_Click("OnTop")
  End Sub

  Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
    Menu_Click("Help")
  End Sub

  Private Sub mnuStatusbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStatusbar.Click
    Menu_Click("StatusBar")
  End Sub

  Private Sub mnuShowTip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowTip.Click
    boolViewTips = Not boolViewTips
    ShowTips()
  End Sub

  Private Sub mnuSIFTag5SideLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTag5SideLevel.Click
    sifOption_Color(False)
  End Sub

  Private Sub mnuSIFTag5Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTag5Color.Click
    sifOption_Color(True)
  End Sub

  Private Sub mnuSIFTag4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTag4.Click
    mnuSIFTag4.Checked = Not mnuSIFTag4.Checked
    bool_TAG4 = mnuSIFTag4.Checked
    ' The choice is saved in the user settings, so it holds for later sessions.
    My.Settings.Tag4 = bool_TAG4
    My.Settings.Save()
  End Sub

  Private Sub mnuSIFTAG3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSIFTAG3.Click
    ' TopMost is off while the input box is open and restored from boolAlwaysOnTop afterwards.
    Me.TopMost = False
    Dim newTag3 As String
    newTag3 = InputBox("Enter the new SIF Tag 3 value below:", "SIF Tag 3 Value", strsifTag3)
    ' InputBox returns "" when cancelled, so both cancelling and an empty entry keep the old
    ' value.
    If newTag3 <> "" Then
      strsifTag3 = newTag3
      UpdateFrameProperty(0)
    End If
    Me.TopMost = boolAlwaysOnTop
  End Sub

  '----------------------context menu item--------------------------
  Private Sub mnuRemoveTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCRemoveTop.Click, mnuRemoveTop.Click
    ' Removes the top add-on frame with its tiles. With no add-ons, StackOnCount is 0 and
    ' AddOn_Remove returns at once.
    AddOn_Remove(cPanel(0).StackOnCount) 'remove topcap
  End Sub

  Private Sub mnuRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCRemoveAll.Click, mnuRemoveAll.Click
    RemoveAllAddOns()
  End Sub

  Private Sub mnuClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearAll.Click
    If CheckIfTilesPlaced() Then
      ClearAllTiles()
    End If
  End Sub

  Private Sub mnuCClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCClearAll.Click
    If CheckIfTilesPlaced() Then
      ClearAllTiles()
    End If
  End Sub

  '-----------
  Private Sub mnuProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCProperties.Click, mnuProperties.Click
    ' EditTopcap is still set from a right click on the top trim, so the Properties item shows the
    ' top trim instead of the selected frame.
    If EditTopcap Then
      UpdateToptrimProperty()
    Else
      UpdateFrameProperty(selectedPanelIndex)
    End If
  End Sub

  Private Sub mnuDeleteTile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteTile.Click
    If cTile(IntcurrentTile).FabricTileIndex >= 0 Then
      ' The fabric insert gets the form as its Parent before it is cleared, and then the tile
      ' itself goes.
      cTile(cTile(IntcurrentTile).FabricTileIndex).Parent = Me
      ClearTile(cTile(IntcurrentTile).FabricTileIndex)
    End If
    ClearTile(IntcurrentTile)
    CheckForStrays()
  End Sub

  Private Sub mnuTileProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTileProperties.Click
    UpdatePadProperty(IntcurrentTile)
  End Sub

  Private Sub mnuInputSpecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInput.Click
    ' UseSpecialName is set before the input dialog, and the part number is recomputed afterwards
    ' from the tile's height.
    UseSpecialName = True
    Dim frm As New frmInput
    frm.ShowDialog()
    frm.Dispose()
    cTile(IntcurrentTile).PartNumber = FindPartNumber_Tile(IntcurrentTile, ConvertTileHeight_TH_STR(cTile(IntcurrentTile).TileHeight), "xx")
    AssignTilePartnumber(IntcurrentTile)
  End Sub

#Region " Matching option - Matching in panel TabG_5 "

  Private Sub mnuMatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMatch.Click
    MatchInside2Outside()
  End Sub

  Private Sub mnuCMatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCMatch.Click
    MatchInside2Outside()
  End Sub

  ''' <summary>
  ''' Rebuilds the top-side tiles as copies of the bottom-side ones. The first pass clears top
  ''' tiles, except back glass and pass-thru types and tiles sitting on a pass-thru. The second pass
  ''' copies each bottom tile with DoMatch into a free index, skipping glass and pass-thru tiles. A
  ''' tile on a pass-thru is matched against the opposite tile found for its pass-thru, whose fabric
  ''' insert is removed first.
  ''' </summary>
  Private Sub MatchInside2Outside()
    Dim i As Short
    ' clear out tile only, do not clear out entire panel, then position inside panel tiles to outside panel tiles
    For i = 0 To 16
      If cTile(i).PanelLocation = PanelLocations.Top Then
        If cTile(i).Placed Then
          If cTile(i).Type <> TileTypes.Glass_Clear_Bk And cTile(i).Type <> TileTypes.Glass_Frosted_Bk _
          And cTile(i).Type <> TileTypes.passThru_Bk Then
            If cTile(i).OnPassThruIndex < 0 Then
              ClearTile(i)
            End If
          End If
        End If
      End If
    Next

    Dim intNewTile, intTileTop As Short
    For intTile As Short = 0 To 16
      With cTile(intTile)
        If .Placed And .PanelLocation = PanelLocations.Bottom Then
          If .Type = TileTypes.Glass_Clear _
          Or .Type = TileTypes.Glass_Frosted _
          Or .Type = TileTypes.PassThru Then
          Else
            intNewTile = FindAvailableTileIndex()
            ' 100 means no free tile index is left, and that bottom tile is then skipped.
            If intNewTile <> 100 Then
              If .OnPassThruIndex < 0 Then
                DoMatch(intNewTile, PanelLocations.Top, intTile, -1)
              Else

                intTileTop = FindTile_OppositeSide_Idx(.OnPassThruIndex)
                If intTileTop <> 100 Then   '<> 100:   got it
                  With cTile(intTileTop)
                    If .FabricTileIndex >= 0 Then
                      ClearTile(.FabricTileIndex) 'remove insert fabric tile
                      cTile(.FabricTileIndex).Parent = Me
                      .FabricTileIndex = -1
                      DoMatch(intNewTile, PanelLocations.Top, intTile, intTileTop)
                    Else
                      DoMatch(intNewTile, PanelLocations.Top, intTile, intTileTop)
                    End If
                    ' After a match through a pass-thru, its fabric is marked as being on both
                    ' sides.
                    cTile(cTile(intTile).OnPassThruIndex).FabricSide = FabricTileSide.BothSide
                  End With
                End If
              End If
            End If
          End If
        End If
      End With
    Next
  End Sub
#End Region

#End Region


#End Region

End Class
