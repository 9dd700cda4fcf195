' Stand-in for the maker's PBComm library (not available): cPanelBuilder holds the structure of
' the option lines handed to the print preview.
Public Class cPanelBuilder

    Public Structure PanelOptionPreviewType
        Public PN() As String       'part number
        Public OC() As String       'option codes
        Public OD() As String       'option descriptions
        Public UL() As String
        Public Side() As String
        Public IndexLevel() As Integer
        Public ItemCount As Integer 'last slot index written
    End Structure

End Class
