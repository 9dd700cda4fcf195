' Stand-in for the maker's PBComm library (not available): cTYPE holds the SIFData structure,
' the catalog data of a tile, of a panel and of the panel's top trim (keys of the catalog temp file).
Public Class [cTYPE]

    Public Structure SIFData
        Public PD As String     'description
        Public PL As String     'list price
        Public WT As String     'weight
        Public PZ As String
        Public IM As String
        Public CG As String
        Public VO As String
        ' Option tables (table, level), 1-based; the callers ReDim them.
        Public ONs(,) As String 'option numbers
        Public ODs(,) As String 'option descriptions
        Public OGs(,) As String 'option group names
        Public OLs(,) As String
    End Structure

End Class
