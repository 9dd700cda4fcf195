' Stand-in for the maker's PBComm library (not available): cCaptureScreen copies a control's
' picture into a bitmap (used for the panel pictures of the print preview).
Public Class cCaptureScreen

    ' Mono's DrawToBitmap paints only the control itself, not its children.
    Private Shared ReadOnly onMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    ''' <summary>
    ''' Renders the control, its children and what lies over it in its window into a new bitmap of
    ''' the control's size.
    ''' </summary>
    Public Function GetFormImage(ByVal ctl As Control) As Bitmap
        If ctl Is Nothing Then Return Nothing
        Dim bmp As New Bitmap(Math.Max(1, ctl.Width), Math.Max(1, ctl.Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(ctl.BackColor)
            DrawControl(ctl, g, 0, 0)
            DrawInFront(ctl, g)
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' Draws the controls of the window that lie over ctl, as the screen shows them (e.g. tiles
    ''' that are children of the form over a panel); lower child index = further in front.
    ''' </summary>
    Private Sub DrawInFront(ByVal ctl As Control, ByVal g As Graphics)
        Dim c As Control = ctl
        Do While c.Parent IsNot Nothing
            For i As Integer = c.Parent.Controls.GetChildIndex(c) - 1 To 0 Step -1
                Dim s As Control = c.Parent.Controls(i)
                Dim p As Point = ctl.PointToClient(c.Parent.PointToScreen(s.Location))
                If s.Visible And New Rectangle(p, s.Size).IntersectsWith(New Rectangle(Point.Empty, ctl.Size)) Then DrawControl(s, g, p.X, p.Y)
            Next
            c = c.Parent
        Loop
    End Sub

    Private Sub DrawControl(ByVal ctl As Control, ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer)
        If ctl.Width < 1 Or ctl.Height < 1 Then Exit Sub
        Using part As New Bitmap(ctl.Width, ctl.Height)
            ctl.DrawToBitmap(part, New Rectangle(0, 0, ctl.Width, ctl.Height))
            g.DrawImageUnscaled(part, x, y)
        End Using
        If Not onMono Then Exit Sub
        ' Children are drawn back to front (the last in Controls is at the bottom), clipped to
        ' this control.
        Dim oldClip As Region = g.Clip
        g.IntersectClip(New Rectangle(x, y, ctl.Width, ctl.Height))
        For i As Integer = ctl.Controls.Count - 1 To 0 Step -1
            Dim child As Control = ctl.Controls(i)
            If child.Visible Then DrawControl(child, g, x + child.Left, y + child.Top)
        Next
        g.Clip = oldClip
    End Sub

End Class
