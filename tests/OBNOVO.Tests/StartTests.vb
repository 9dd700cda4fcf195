Imports OBNOVO

Public Class StartTests

    <Fact>
    Public Sub J1_MainWindowStartsWithPaletteTypesAndIniSettings()
        Dim f = NewMainForm()
        Try
            Assert.Equal(17, cTile.Length)
            Assert.True(cTile.All(Function(t) Not t.Placed))
            Assert.Equal("HRV", CatalogCode)
            Assert.Equal("Gray", ColorText(1))
            Assert.True(f.Tab_Page5.Visible)
            f.TabG_9.Checked = True
            Assert.True(f.Tab_Page9.Visible)
            Assert.False(f.Tab_Page5.Visible)
        Finally
            f.Close()
        End Try
    End Sub

End Class
