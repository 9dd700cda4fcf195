Imports OBNOVO

Public Class FrameTests

    ''' <summary>
    ''' Clicks a frame picture of the palette and answers the Panel Options dialog with OK.
    ''' </summary>
    Private Sub ClickFrame(ByVal f As frmPanelBuilder, ByVal pic As PictureBox)
        ' A mouse down on a palette frame picture places that frame, and every dialog it raises,
        ' such as Panel Options, is answered with OK.
        WithDialogs(Sub() Invoke(pic, "OnMouseDown", Left()), Sub(d) Click(d, "OK"))
    End Sub

    <Fact>
    Public Sub BaseFrameIsPlacedWithPartNumberHeightsAndTopCap()
        Dim f = NewMainForm()
        Try
            ClickFrame(f, f.Ex_BaseFrame_P_3)
            Assert.Equal(cHAPanel.PanelTypes.PT_Base, cPanel(0).Type)
            ' The part number keeps its "xx" placeholder because OK accepts the dialog's defaults.
            Assert.Equal("HRVF65xxP", cPanel(0).PartNumber)
            Assert.Equal("65", f.lblBaseHeight.Text)
            Assert.Equal("65", f.lblTotalHeight.Text)
            Assert.True(f.OutsidePanel0.Visible And f.InsidePanel0.Visible)
            Assert.Equal(120, f.OutsidePanel0.Height)
            Assert.Equal(cHAPanel.TopTrims.S, cPanel(0).TopTrim)
            Assert.True(f.OutSideTopcap.Visible)
            Assert.Equal("??", cPanel(0).sifData.ONs(1, 1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddOnFramesStackAndComeOffAgain()
        Dim f = NewMainForm()
        Try
            ' Totals traced from the assertions: the base frame is 35. The two stacking frames add
            ' 15 and 30, giving 80. cPanel(2) is the second added frame.
            ClickFrame(f, f.Ex_BaseFrame_P_0)
            ClickFrame(f, f.Ex_StackingFrame_1)
            ClickFrame(f, f.Ex_StackingFrame_2)
            Assert.Equal(2, cPanel(0).StackOnCount)
            Assert.Equal("80", f.lblTotalHeight.Text)
            Assert.Equal("HRVF30xx", cPanel(2).PartNumber)
            ' The top cap moves up so it stays above the highest frame.
            Assert.True(f.OutSideTopcap.Bottom <= f.OutsidePanel2.Top)
            ' Removing the top frame takes off 30 (80 to 50), and removing all returns to the base
            ' 35.
            f.mnuRemoveTop.PerformClick()
            Assert.Equal("50", f.lblTotalHeight.Text)
            f.mnuRemoveAll.PerformClick()
            Assert.Equal(0, cPanel(0).StackOnCount)
            Assert.Equal("35", f.lblTotalHeight.Text)
            Assert.False(f.OutsidePanel1.Visible)
        Finally
            f.Close()
        End Try
    End Sub

End Class
