Option Strict Off
Option Explicit On

''' <summary>
''' The catalog data of a tile: part number, chosen options and their SIF data.
''' </summary>
Partial Public Class HAPAD

    Public ACADColor As Integer?
    Public Complete As Boolean
    Public GTable_Counter As Integer
    Public PartNumber As String = ""
    Public StackOnLevel As Integer
    Public TileON_Counter As Integer
    Public TileON_Level() As Integer
    Public TileOptions As String = ""
    Public TileOptionDescriptions As String = ""
    Public sifData As PBComm.cTYPE.SIFData

End Class
