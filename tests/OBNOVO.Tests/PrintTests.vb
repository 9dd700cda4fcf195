Imports OBNOVO
Imports PBComm
Imports DragButton.PBDragButton

Public Class PrintTests

    ''' <summary>
    ''' Places a 42" base frame from the palette (the Panel Options dialog is closed).
    ''' </summary>
    Private Shared Sub PlaceFrame(ByVal f As frmPanelBuilder)
        WithDialogs(Sub() Invoke(f.Ex_BaseFrame_P_1, "OnMouseDown", Left()))
    End Sub

    ''' <summary>
    ''' Drags a tile from the palette picture onto the outside or inside of panel 0, with its
    ''' bottom at bottomUp pixels above the bottom of the panel.
    ''' </summary>
    Private Shared Function DropTile(ByVal f As frmPanelBuilder, ByVal pic As PictureBox, ByVal inside As Boolean, Optional ByVal bottomUp As Integer = 0) As HAPAD
        Invoke(pic, "OnMouseDown", Left())
        Dim t As HAPAD = cTile(IntcurrentTile)
        Dim pnl As Panel = CType(Field(f, If(inside, "Insidepanel", "Outsidepanel")), Panel())(0)
        t.Location = New Point(pnl.Left + CInt(Field(f, "panelLeft")) + 2, pnl.Bottom + CInt(Field(f, "panelTop")) - bottomUp - t.Height)
        t.Placeable = PlacementConstants.InPlace
        Invoke(pic, "OnMouseUp", Left())
        Return t
    End Function

    Private Shared Function PreviewWindow() As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Text = "Panel Type Preview")
    End Function

    ''' <summary>
    ''' Lets the form's Timer run until the main window is visible again (at most 3 s).
    ''' </summary>
    Private Shared Sub WaitVisible(ByVal f As Form)
        Dim until As Date = Now.AddSeconds(3)
        Do Until f.Visible Or Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    <Fact>
    Public Sub PreviewOfTwoSavedTypesThenPrint()
        Dim f = NewMainForm()
        Dim cmm As New cComm
        Try
            For Each name As String In {"T1", "T2"}
                PlaceFrame(f)
                DropTile(f, f.Ex_Plains1, False)
                f.cboTypes.Text = name
                WithDialogs(Sub() f.mnuSave.PerformClick())
            Next
            f.lstTypesList.SelectedItems.Clear()
            f.lstTypesList.SetSelected(f.lstTypesList.FindStringExact("T1.pty"), True)
            f.lstTypesList.SetSelected(f.lstTypesList.FindStringExact("T2.pty"), True)
            Invoke(f, "tlbPanelType_ItemClicked", f.tlbPanelType, New ToolStripItemClickedEventArgs(f.btnPreviewPanelType))

            Assert.False(f.Visible)
            Assert.Equal(2, PanelTypeBitmap.Length)
            Assert.EndsWith("T1.bmp", PreviewPanelType(0))
            Assert.EndsWith("T2.bmp", PreviewPanelType(1))
            Assert.Equal("Plains|", TileColorTextLabel(2))
            Assert.Equal("HRV", PanelOptionPreview(1).PN(0).Substring(0, 3))
            Dim preview = PreviewWindow()
            Assert.Contains(AllControls(preview), Function(c) c.Text = "Page 1 of 2")
            preview.Close()
            WaitVisible(f)
            Assert.True(f.Visible)

            ' Print prints the open type at once: no printer here, so the page goes to a PNG file.
            cmm.INI_Write("Print", "PrintFile", ProjectDir & "/page", strPathINI)
            WithDialogs(Sub() f.mnuPrint.PerformClick())
            WaitVisible(f)
            Assert.True(f.Visible)
            Assert.True(IO.File.Exists(ProjectDir & "/page1.png"))
            Assert.Null(PreviewWindow())
        Finally
            cmm.INI_Write("Print", "PrintFile", "", strPathINI)
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ColorLabels_BottomSideFirstAndTopSideFirst()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f)
            Assert.Equal("|", Invoke(f, "ColorTextLabel"))
            DropTile(f, f.Ex_Plains1, False)
            Dim fabric = DropTile(f, f.Ex_Tackable1, False, 30)
            fabric.ButtonColor = ColorColor(2)
            DropTile(f, f.Ex_Markerboard1, True)
            Assert.Equal("Plains,Blue|MARKBD", Invoke(f, "ColorTextLabel"))
            Assert.Equal("MARKBD|Plains,Blue", Invoke(f, "ColorTextLabelTop"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OptionTable_FrameAddOnAndTileRows()
        Dim f = NewMainForm()
        Try
            PlaceFrame(f)
            Invoke(f, "AddOn_Add", cHAPanel.PanelHeights.PH_15)
            Dim t = DropTile(f, f.Ex_Plains1, True)
            ReDim PanelOptionPreview(0)
            f.SetupPanelOptionStructure(0)
            With PanelOptionPreview(0)
                Assert.Equal(2, .ItemCount)
                Assert.Equal({cPanel(0).PartNumber, cPanel(1).PartNumber, t.PartNumber}, .PN)
                Assert.Equal({8, 9, t.Level}, .IndexLevel)
                Assert.Equal({" ", " ", "In"}, .Side)
                ' The add-on's option has no number, so it leaves its row without options.
                Assert.Equal({"??", Nothing, "??"}, .OC)
                Assert.Equal({"INCOMPLETE OPTIONS", Nothing, "INCOMPLETE OPTIONS"}, .OD)
            End With
            ' A second type whose frames and tiles have no option tables gets an empty slot.
            cPanel(0).GTable_Counter = 0
            cPanel(1).GTable_Counter = 0
            t.GTable_Counter = 0
            f.SetupPanelOptionStructure(1)
            Assert.Equal(2, PanelOptionPreview.Length)
            Assert.Null(PanelOptionPreview(1).PN)
        Finally
            f.Close()
        End Try
    End Sub

End Class
