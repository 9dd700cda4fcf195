Option Strict Off
Option Explicit On

''' <summary>
''' The About box picture: the program's icon drawn on a bitmap.
''' </summary>
Public Class cPBHA

    Public ReadOnly PanelBuilderBitmap As Bitmap

    Public Sub New()
        PanelBuilderBitmap = My.Resources.OBNOVO.ToBitmap
    End Sub
End Class
