Partial Public Class frmPanelBuilder

#Region "Form Properties"
    Inherits System.Windows.Forms.Form

    Protected WithEvents MnuToolBar As System.Windows.Forms.ToolStrip
    Public WithEvents btHelp As System.Windows.Forms.ToolStripButton
    Protected WithEvents mnuPopupPanel As System.Windows.Forms.ContextMenuStrip

    ''' <summary>
    ''' Load sets everything up in a fixed order. cmm must exist before the INI reads. Outsidepanel
    ''' must be built before the tile widths and the geometry use it. Tab_Page must be filled before
    ''' TabG_CheckedChanged can show a page.
    ''' </summary>
    Private Sub frmPanelBuilder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' The version reads major.minor.build, so version 2.1.7 gives the title sTitle followed by
        ' " 2.1.7".
        strVersion = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        Me.Text = sTitle & " " & strVersion
        cmm = New PBComm.cComm
        cCursors = New PBComm.cCursor
        cCopy = New PBComm.cCaptureScreen

        'Control arrays, paired by suffix
        PageButtons = New RadioButton() {Nothing, TabG_1, TabG_2, TabG_3, TabG_4, TabG_5, TabG_6, TabG_7, TabG_8, TabG_9, TabG_10, TabG_11, TabG_12, TabG_13}
        Tab_Page = New TabControl() {Nothing, Tab_Page1, Tab_Page2, Tab_Page3, Tab_Page4, Tab_Page5, Tab_Page6, Tab_Page7, Tab_Page8, Tab_Page9, Tab_Page10, Tab_Page11, Tab_Page12, Tab_Page13}
        Outsidepanel = New Panel() {OutsidePanel0, OutsidePanel1, OutsidePanel2, OutsidePanel3}
        Insidepanel = New Panel() {InsidePanel0, InsidePanel1, InsidePanel2, InsidePanel3}
        outsidePic = New PictureBox() {outsidePic_0, outsidePic_1, outsidePic_2, outsidePic_3}
        lblpanelout = New Label() {lblPanelOut0, lblPanelOut1, lblPanelOut2, lblPanelOut3}
        pnlLabel = New Panel() {pnlLabel0, pnlLabel1, pnlLabel2, pnlLabel3}
        OutsideMark = New Label() {OutSideMark0, OutSideMark1, OutSideMark2, OutsideMark3, OutSideMark4, OutSideMark5}
        InsideMark = New Label() {insideMark0, InsideMark1, InsideMark2, InSideMark3, InSideMark4, InSideMark5}
        Ex_PBaseFrame = New PictureBox() {Ex_BaseFrame_P_0, Ex_BaseFrame_P_1, Ex_BaseFrame_P_2, Ex_BaseFrame_P_3}
        Ex_AddFrame = New PictureBox() {Ex_StackingFrame_1, Ex_StackingFrame_2}
        lblAddOnNumber = New Label() {lblStackingFrameNumber1, lblStackingFrameNumber2}
        ' Every palette picture shares the same four ExTile_ handlers; the handlers tell the
        ' pictures apart by their Name and Tag.
        For Each pic As PictureBox In TilePictures()
            AddHandler pic.MouseDown, AddressOf ExTile_MouseDown
            AddHandler pic.MouseMove, AddressOf ExTile_MouseMove
            AddHandler pic.MouseUp, AddressOf ExTile_MouseUp
            AddHandler pic.MouseLeave, AddressOf ExTile_MouseLeave
        Next
        ' ReDim takes the upper bound, so these arrays hold 3, 9 and 4 elements, counting from
        ' index 0.
        ReDim Text_Note(2)
        ReDim intTileInside(8), intTileOutside(8), boolFoundInside(8), boolFoundOutside(8)
        ReDim SegmentIndex(3)

        'Panels and tiles
        ReDim cPanel(3)
        For i = 0 To 3
            cPanel(i) = New cHAPanel
        Next
        ' The 17 tiles (indexes 0 to 16) are created once and reused; the loops in the other tile
        ' code assume this count. ClearTile resets each tile to its unplaced state.
        ReDim cTile(16)
        For i = 0 To 16
            cTile(i) = New HAPAD
            cTile(i).Index = i
            ' The tile is as wide as panel 0 less the drift allowance on both sides; a 100 wide
            ' panel with an allowance of 4 gives 92.
            cTile(i).Width = Outsidepanel(0).Width - 2 * TILEDRIFTALLOWANCE
            Me.Controls.Add(cTile(i))
            AddHandler cTile(i).MouseDown, AddressOf cTile_MouseDown
            AddHandler cTile(i).MouseLeave, AddressOf cTile_MouseLeave
            AddHandler cTile(i).MouseMove, AddressOf cTile_MouseMove
            AddHandler cTile(i).MouseUp, AddressOf cTile_MouseUp
            AddHandler cTile(i).Paint, AddressOf cTile_Paint
            ClearTile(i)
        Next

        'Work area geometry in form coordinates (tiles are children of the form)
        Dim p As Point = Me.PointToClient(pnlType.Parent.PointToScreen(pnlType.Location))
        panelLeft = p.X
        panelTop = p.Y
        insidePanelLeft = Insidepanel(0).Left + panelLeft + TILEDRIFTALLOWANCE
        outsidePanelLeft = Outsidepanel(0).Left + panelLeft + TILEDRIFTALLOWANCE
        ' Level k is the top of the k-th 15" band (30 pixels) above the bottom of panel 0.
        Dim bottom As Integer = Outsidepanel(0).Top + Outsidepanel(0).Height + panelTop
        Tile_Level1 = bottom - 30
        Tile_Level2 = bottom - 60
        Tile_Level3 = bottom - 90
        Tile_Level4 = bottom - 120
        Tile_Level5 = bottom - 150
        Tile_Level6 = bottom - 180
        Tile_Level7 = bottom - 210
        ' Both heights are taken before ViewStatusbar below applies the saved setting and possibly
        ' changes the form height.
        HeightStatusbar = Me.Height
        HeightNoStatusbar = Me.Height - StatusBar.Height

        'INI: paths, catalog and colour palette
        strPathINI = IO.Path.Combine(AppPath(), iniFileName & ".ini")
        strTheProjectPath = IniPath("ProjectPath")
        strTheSIFFiles_Dir = IniPath("SIFPath")
        strThe3DSym_Dir = IniPath("Sym3DPath")
        CatalogCode = cmm.INI_Read("Catalog", "Code", "", strPathINI)
        For i = 1 To 10
            ' Colours are stored as OLE colour integers; a missing key falls back to "0".
            ColorColor(i) = ColorTranslator.FromOle(cmm.ConvertStrToInt(cmm.INI_Read("Colors", "Color_" & i, "0", strPathINI)))
            ColorText(i) = cmm.INI_Read("Colors", "Text_" & i, "", strPathINI)
        Next

        'Settings
        boolViewStatusBar = My.Settings.ViewStatusBar
        ViewStatusbar()
        boolAlwaysOnTop = My.Settings.AlwaysOnTop
        AlwaysOnTop()
        boolViewPartNumber = My.Settings.ViewPartNumber
        ViewPN()
        boolViewImgOnTile = My.Settings.ViewImgOnTile
        ViewImg()
        boolViewTips = My.Settings.ViewTips
        ShowTips()
        boolCatalogView = My.Settings.CatalogView
        btCatalogView.Checked = boolCatalogView
        picStatusBarColor.BackColor = My.Settings.FabricColor
        bool_TAG4 = My.Settings.Tag4
        mnuSIFTag4.Checked = bool_TAG4
        sifOption_Color(My.Settings.Tag5IsColor)

        'Panel types of the project
        lstTypesList.Items.Clear()
        ' Without a project folder the list stays empty. Only bare file names are added, matching
        ' the names SaveFiles adds after a save.
        If IO.Directory.Exists(strTheProjectPath) Then
            For Each f As String In IO.Directory.GetFiles(strTheProjectPath, "*.pty")
                lstTypesList.Items.Add(IO.Path.GetFileName(f))
            Next
        End If
        SelectedListIndex = -1
        TabG_5.Checked = True
        ' The handler is called directly, because setting Checked on a button that is already
        ' checked raises no event.
        TabG_CheckedChanged(TabG_5, EventArgs.Empty)
        Status_Text_Icon("", Nothing)
    End Sub

    ''' <summary>
    ''' A folder of the [Paths] section of the INI; a relative folder is taken from the program's
    ''' folder, and a missing one is created.
    ''' </summary>
    Private Function IniPath(ByVal key As String) As String
        ' A backslash in the INI value is replaced with the platform's separator. An empty value
        ' returns "", which SaveFiles treats as no project path.
        Dim path As String = cmm.INI_Read("Paths", key, "", strPathINI).Replace("\", IO.Path.DirectorySeparatorChar)
        If path = "" Then Return ""
        If Not IO.Path.IsPathRooted(path) Then path = IO.Path.Combine(AppPath(), path)
        ' CreateDirectory leaves an existing folder untouched, so this only creates a folder that
        ' is missing.
        IO.Directory.CreateDirectory(path)
        Return path
    End Function

    Private Sub Status_Text_Icon(ByVal text As String, ByVal icon As Image)
        ToolStripStatusLabel0.Text = text
        ' Passing Nothing as the icon clears any earlier image.
        ToolStripStatusLabel0.Image = icon
    End Sub

    ''' <summary>
    ''' Each palette button shows the palette page with the same suffix.
    ''' </summary>
    Private Sub TabG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TabG_1.CheckedChanged, TabG_2.CheckedChanged, TabG_3.CheckedChanged, TabG_4.CheckedChanged, TabG_5.CheckedChanged, _
        TabG_6.CheckedChanged, TabG_7.CheckedChanged, TabG_8.CheckedChanged, TabG_9.CheckedChanged, TabG_10.CheckedChanged, _
        TabG_11.CheckedChanged, TabG_12.CheckedChanged, TabG_13.CheckedChanged
        ' The handler returns until Load has built Tab_Page, so a CheckedChanged raised earlier
        ' does nothing.
        If Tab_Page Is Nothing Then Exit Sub
        For i As Integer = 1 To 13
            ' Only the checked button's page stays visible; all the other pages are hidden.
            Tab_Page(i).Visible = PageButtons(i).Checked
            If PageButtons(i).Checked Then Tab_Page(i).BringToFront()
        Next
    End Sub

    ''' <summary>
    ''' The status bar names the pages of the palette that the button opens.
    ''' </summary>
    Private Sub TabG_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        TabG_1.MouseMove, TabG_2.MouseMove, TabG_3.MouseMove, TabG_4.MouseMove, TabG_5.MouseMove, _
        TabG_6.MouseMove, TabG_7.MouseMove, TabG_8.MouseMove, TabG_9.MouseMove, TabG_10.MouseMove, _
        TabG_11.MouseMove, TabG_12.MouseMove, TabG_13.MouseMove
        Dim names As String = ""
        ' The button's Tag holds its suffix number, which indexes Tab_Page. Page texts are joined
        ' with ", ", so pages "A" and "B" show "A, B".
        For Each tp As TabPage In Tab_Page(cmm.ConvertStrToInt(CType(sender, RadioButton).Tag.ToString)).TabPages
            If names = "" Then names = tp.Text Else names = names & ", " & tp.Text
        Next
        Status_Text_Icon(names, Nothing)
    End Sub

    Private Sub TabG_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TabG_1.MouseLeave, TabG_2.MouseLeave, TabG_3.MouseLeave, TabG_4.MouseLeave, TabG_5.MouseLeave, _
        TabG_6.MouseLeave, TabG_7.MouseLeave, TabG_8.MouseLeave, TabG_9.MouseLeave, TabG_10.MouseLeave, _
        TabG_11.MouseLeave, TabG_12.MouseLeave, TabG_13.MouseLeave
        ' Clears the status text that the mouse-move handler set.
        Status_Text_Icon("", Nothing)
    End Sub
#End Region

End Class
