' Stand-in for the maker's PBComm library (not available): cCursor holds the cursors shown while
' tiles are dragged (0) and moved (1).
Public Class cCursor

    Public customCursors() As Cursor

    Public Sub New()
        ReDim customCursors(1)
        customCursors(0) = Cursors.Hand
        customCursors(1) = Cursors.SizeAll
    End Sub

End Class
