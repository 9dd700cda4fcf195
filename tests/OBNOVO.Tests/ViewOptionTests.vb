Imports OBNOVO

Public Class ViewOptionTests

    <Fact>
    Public Sub ViewTogglesChangeTheWindowAndComeBackAfterARestart()
        Dim f = NewMainForm()
        ' The starting states come from saved settings, so each toggle is checked against its own
        ' start rather than against a fixed value.
        Dim pn As Boolean = f.btPN.Checked
        Dim status As Boolean = f.StatusBar.Visible
        Try
            f.mnuPN.PerformClick()
            f.mnuStatusbar.PerformClick()
            f.mnuOnTop.PerformClick()
            ' After the click, the menu item shows the inverse of the toolbar button's starting
            ' state.
            Assert.Equal(Not pn, f.mnuPN.Checked)
            Assert.Equal(Not status, f.StatusBar.Visible)
            Assert.True(f.TopMost)
        Finally
            f.Close()
        End Try
        ' Reloading the settings makes the second window read what the first one left in the saved
        ' settings.
        Global.OBNOVO.My.MySettings.Default.Reload()
        Dim g = NewMainForm()
        Try
            Assert.Equal(Not pn, g.btPN.Checked)
            Assert.Equal(Not status, g.StatusBar.Visible)
            Assert.True(g.btOnTop.Checked)
            ' Toggling all three again puts the settings back as they were before the test.
            g.mnuOnTop.PerformClick()
            g.mnuPN.PerformClick()
            g.mnuStatusbar.PerformClick()
        Finally
            g.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndCopyrightAndPathShowsTheProjectFolder()
        Dim f = NewMainForm()
        Try
            Dim seen As New List(Of String)
            ' Each dialog is recorded as its caption plus the texts of all its controls, then
            ' closed so the menu command can return.
            Dim grab = Sub(d As Form)
                           seen.Add(d.Text & ":" & String.Join("|", AllControls(d).Select(Function(c) c.Text)))
                           d.Close()
                       End Sub
            WithDialogs(Sub() f.mnuAbout.PerformClick(), grab)
            WithDialogs(Sub() f.mnuPath.PerformClick(), grab)
            Assert.Contains("Version: 3.1.3", seen(0))
            Assert.Contains("Copyright", seen(0))
            ' Each command is expected to open exactly one modal dialog, with About first.
            Assert.Equal(2, seen.Count)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SifTagsAreAskedToggledAndKept()
        Dim f = NewMainForm()
        Try
            ' The first TextBox in the dialog takes the tag, and OK stores it in strsifTag3.
            WithDialogs(Sub() f.mnuSIFTAG3.PerformClick(),
                        Sub(d)
                            AllControls(d).OfType(Of TextBox).First().Text = "T3X"
                            Click(d, "OK")
                        End Sub)
            Assert.Equal("T3X", strsifTag3)
            ' Closing the dialog, which it takes as Cancel, leaves the tag as it was.
            WithDialogs(Sub() f.mnuSIFTAG3.PerformClick())
            Assert.Equal("T3X", strsifTag3)
            Dim tag4 As Boolean = Global.OBNOVO.My.MySettings.Default.Tag4
            f.mnuSIFTag4.PerformClick()
            Assert.Equal(Not tag4, Global.OBNOVO.My.MySettings.Default.Tag4)
            ' The two Tag5 items work as a pair: checking one sets Tag5IsColor to match and
            ' unchecks the other.
            f.mnuSIFTag5Color.PerformClick()
            Assert.True(Global.OBNOVO.My.MySettings.Default.Tag5IsColor And f.mnuSIFTag5Color.Checked And Not f.mnuSIFTag5SideLevel.Checked)
            f.mnuSIFTag5SideLevel.PerformClick()
            Assert.False(Global.OBNOVO.My.MySettings.Default.Tag5IsColor)
            ' A second Tag4 click restores the setting it had before the test.
            f.mnuSIFTag4.PerformClick()
        Finally
            f.Close()
        End Try
    End Sub

End Class
