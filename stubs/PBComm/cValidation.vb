' Stand-in for the maker's PBComm library (not available): cValidation checks typed characters
' of a panel type name, which is used as a file name.
Public Class cValidation

    ' The Windows set is added because Mono on Linux reports only "/" and NUL as invalid.
    Private Const WindowsInvalidChars As String = "\/:*?""<>|"

    ''' <summary>True when the typed character cannot be part of a file name. Control keys such
    ''' as Backspace are allowed.</summary>
    Public Shared Function InvalidKeyChar(ByVal e As KeyPressEventArgs) As Boolean
        If e Is Nothing Then Return False
        Dim c As Char = e.KeyChar
        If Char.IsControl(c) Then Return False
        If WindowsInvalidChars.IndexOf(c) >= 0 Then Return True
        Return Array.IndexOf(IO.Path.GetInvalidFileNameChars(), c) >= 0
    End Function

End Class
