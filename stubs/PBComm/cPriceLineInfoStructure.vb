' Stand-in for the maker's PBComm library (not available): cPriceLineInfoStructure gives the
' type of a tile's PriceLine field; no member of it is used.
Public Class cPriceLineInfoStructure

    Public Class PriceLine
    End Class

End Class
