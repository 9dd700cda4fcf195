Imports System.Reflection
Imports OBNOVO

''' <summary>
''' Starts the main window as the program does and answers the dialogs it opens.
''' </summary>
Module TestUi
    Public ProjectDir As String

    ''' <summary>
    ''' The main window, loaded and shown, working on an empty project folder of its own.
    ''' </summary>
    Public Function NewMainForm() As frmPanelBuilder
        ' Module state outlives a window; a program run starts with it empty.
        strPanelTypeName = ""
        strsifTag3 = ""
        Dim f As New frmPanelBuilder
        f.Show()
        Application.DoEvents()
        ProjectDir = IO.Path.Combine(IO.Path.GetTempPath(), "obnovo-test-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(ProjectDir)
        strTheProjectPath = ProjectDir
        strTheSIFFiles_Dir = ProjectDir
        strThe3DSym_Dir = ProjectDir
        Return f
    End Function

    ''' <summary>
    ''' Runs act while a timer hands every modal dialog that opens to answer (by default: close it,
    ''' which MsgBox and InputBox take as Cancel).
    ''' </summary>
    Public Sub WithDialogs(ByVal act As Action, Optional ByVal answer As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If d.Modal Then
                                       If answer Is Nothing Then d.Close() Else answer(d)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the button of the dialog whose caption, without its accelerator, is text.
    ''' </summary>
    Public Sub Click(ByVal d As Form, ByVal text As String)
        For Each b As Button In AllControls(d).OfType(Of Button)()
            If b.Text.Replace("&", "") = text Then
                b.PerformClick()
                Exit Sub
            End If
        Next
        d.Close()
    End Sub

    Public Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) New Control() {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>
    ''' A member of the form by name (handlers and helpers are private to the form), or a control's
    ''' protected OnMouseDown etc., which raise the event as the mouse does.
    ''' </summary>
    Public Function Invoke(ByVal f As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, args)
    End Function

    Public Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    Public Function Left() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
    End Function

    ''' <summary>
    ''' Top of frame n (0 the base frame, 1 to 3 the add-ons) in form coordinates, as tiles have it.
    ''' </summary>
    Public Function FrameTop(ByVal f As frmPanelBuilder, ByVal n As Integer) As Integer
        Return CType(Field(f, "Outsidepanel"), Panel())(n).Top + CInt(Field(f, "panelTop"))
    End Function
    ''' <summary>
    ''' The main window with a frame picked from the palette (Panel Options answered with OK) and
    ''' the type name typed in.
    ''' </summary>
    Public Function NewFormWithFrame(ByVal pic As Func(Of frmPanelBuilder, PictureBox), Optional ByVal name As String = "") As frmPanelBuilder
        Dim f = NewMainForm()
        WithDialogs(Sub() Invoke(pic(f), "OnMouseDown", Left()), Sub(d) Click(d, "OK"))
        f.cboTypes.Text = name
        Return f
    End Function

    ''' <summary>
    ''' Drags a tile picture of the palette so that the tile's top left comes to (x, y) of the form,
    ''' and drops it there. Returns the tile's index.
    ''' </summary>
    Public Function DragTile(ByVal f As frmPanelBuilder, ByVal pic As PictureBox, ByVal x As Integer, ByVal y As Integer) As Integer
        Invoke(pic, "OnMouseDown", Left())
        Dim i As Integer = IntcurrentTile
        Cursor.Position = f.PointToScreen(New Point(x + 3, y + 3))
        ' Each move judges the place the tile had before it; a drag is many moves.
        For k As Integer = 1 To 3
            Invoke(pic, "OnMouseMove", Left())
        Next
        Invoke(pic, "OnMouseUp", Left())
        Return i
    End Function
End Module
