Imports OBNOVO

Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithPaletteTypesAndIniSettings()
        ' ProjectPath=Projects in OBNOVO.ini: the folder beside the program.
        Dim pty As String = IO.Path.Combine(AppPath(), "Projects", "Start.pty")
        ' The folder and an empty Start.pty must exist before the window is built, because the
        ' types list is filled while the window loads. NewMainForm points the project path at its
        ' temp folder only after that.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(pty))
        IO.File.WriteAllText(pty, "")
        Dim f = NewMainForm()
        Try
            Assert.Contains("Start.pty", f.lstTypesList.Items.Cast(Of String)())
            Assert.Equal("HRV", CatalogCode)
            Assert.Equal("Gray", ColorText(1))
            Assert.True(f.Tab_Page5.Visible)
            ' Checking TabG_9 is expected to show page 9 and hide page 5.
            f.TabG_9.Checked = True
            Assert.True(f.Tab_Page9.Visible)
            Assert.False(f.Tab_Page5.Visible)
        Finally
            IO.File.Delete(pty)
            f.Close()
        End Try
    End Sub

End Class
