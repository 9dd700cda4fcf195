' Stand-in for the maker's PBComm library (not available): cColorACAD gives the tile colours, finds
' the nearest AutoCAD Color Index (ACI) of a colour and runs the colour picker with a 10-colour palette.
Public Class cColorACAD

    Private Shared aciTable() As Color      'index 1..255
    Private palColor(10) As Color           'index 1..10
    Private palLabel(10) As String
    Private m_Ok As Boolean
    Private m_PreviouseColor As Color
    Private m_ColorToChangeTo As Color

#Region "Tile colours"
    Public ReadOnly Property tileColorNone() As Color
        Get
            Return SystemColors.Control
        End Get
    End Property
    Public ReadOnly Property tileColorFabric() As Color
        Get
            Return Color.FromArgb(128, 138, 160)
        End Get
    End Property
    Public ReadOnly Property tileColorWhiteboard() As Color
        Get
            Return Color.FromArgb(255, 255, 255)
        End Get
    End Property
    Public ReadOnly Property tileColorSpecial() As Color
        Get
            Return Color.FromArgb(238, 214, 150)
        End Get
    End Property
    Public ReadOnly Property tileColorGlazed() As Color
        Get
            Return Color.FromArgb(200, 240, 250)
        End Get
    End Property
    Public ReadOnly Property tileColorSteel() As Color
        Get
            Return Color.FromArgb(150, 152, 156)
        End Get
    End Property
    Public ReadOnly Property tileColorPerforated() As Color
        Get
            Return Color.FromArgb(184, 184, 196)
        End Get
    End Property
    Public ReadOnly Property tileColorFundation() As Color
        Get
            Return Color.FromArgb(210, 196, 170)
        End Get
    End Property
    Public ReadOnly Property tileColorOpen() As Color
        Get
            Return Color.FromArgb(228, 228, 228)
        End Get
    End Property
#End Region

#Region "AutoCAD Color Index"
    ''' <summary>Builds the ACI colours: 1-9 named colours, 10-249 24 hues (15 degree steps) by 5
    ''' brightness levels, each at full and half saturation, 250-255 grays.</summary>
    Private Shared Function BuildAciTable() As Color()
        Dim t(255) As Color
        t(1) = Color.FromArgb(255, 0, 0)
        t(2) = Color.FromArgb(255, 255, 0)
        t(3) = Color.FromArgb(0, 255, 0)
        t(4) = Color.FromArgb(0, 255, 255)
        t(5) = Color.FromArgb(0, 0, 255)
        t(6) = Color.FromArgb(255, 0, 255)
        t(7) = Color.FromArgb(255, 255, 255)
        t(8) = Color.FromArgb(128, 128, 128)
        t(9) = Color.FromArgb(192, 192, 192)
        Dim values() As Double = {255, 165, 127, 76, 38}
        For hue As Integer = 0 To 23
            For level As Integer = 0 To 4
                t(10 + hue * 10 + level * 2) = FromHsv(hue * 15, 1.0, values(level))
                t(11 + hue * 10 + level * 2) = FromHsv(hue * 15, 0.5, values(level))
            Next
        Next
        Dim grays() As Integer = {51, 91, 132, 173, 214, 255}
        For i As Integer = 0 To 5
            t(250 + i) = Color.FromArgb(grays(i), grays(i), grays(i))
        Next
        Return t
    End Function

    Private Shared Function FromHsv(ByVal h As Double, ByVal s As Double, ByVal v As Double) As Color
        Dim sector As Integer = CInt(Math.Floor(h / 60)) Mod 6
        Dim f As Double = h / 60 - Math.Floor(h / 60)
        Dim p As Integer = CInt(Math.Floor(v * (1 - s)))
        Dim q As Integer = CInt(Math.Floor(v * (1 - s * f)))
        Dim t As Integer = CInt(Math.Floor(v * (1 - s * (1 - f))))
        Dim vi As Integer = CInt(Math.Floor(v))
        Select Case sector
            Case 0 : Return Color.FromArgb(vi, t, p)
            Case 1 : Return Color.FromArgb(q, vi, p)
            Case 2 : Return Color.FromArgb(p, vi, t)
            Case 3 : Return Color.FromArgb(p, q, vi)
            Case 4 : Return Color.FromArgb(t, p, vi)
            Case Else : Return Color.FromArgb(vi, p, q)
        End Select
    End Function

    ''' <summary>The ACI colour of index 1..255 (7 is shown as white).</summary>
    Private Shared Function ACAD_ColorOf(ByVal index As Integer) As Color
        If aciTable Is Nothing Then aciTable = BuildAciTable()
        ' In AutoCAD, index 0 means ByBlock and 256 means ByLayer, and neither has a fixed colour.
        ' Here they, and every other index outside 1 to 255, give Color.Empty.
        If index < 1 Or index > 255 Then Return Color.Empty
        Return aciTable(index)
    End Function

    ''' <summary>The ACI index (1..255) nearest to c by RGB distance; the first index wins a tie.
    ''' ACI 7 stands for both white and black. Nothing for Color.Empty.</summary>
    Public Function FindACAD_Color(ByVal c As Color) As Integer?
        If c.IsEmpty Then Return Nothing
        If aciTable Is Nothing Then aciTable = BuildAciTable()
        Dim best As Integer = 7
        Dim bestDist As Integer = Math.Min(Dist(c, Color.FromArgb(0, 0, 0)), Dist(c, aciTable(7)))
        For i As Integer = 1 To 255
            Dim d As Integer = Dist(c, aciTable(i))
            If d < bestDist Or (d = bestDist And i < best) Then
                best = i
                bestDist = d
            End If
        Next
        Return best
    End Function

    Private Shared Function Dist(ByVal a As Color, ByVal b As Color) As Integer
        Dim dr As Integer = CInt(a.R) - b.R
        Dim dg As Integer = CInt(a.G) - b.G
        Dim db As Integer = CInt(a.B) - b.B
        Return dr * dr + dg * dg + db * db
    End Function
#End Region

#Region "Colour picker"
    ''' <summary>Stores the palette (10 space-separated OLE colours) and its labels, then shows the
    ''' colour dialog with the palette as custom colours. OK sets ColorToChangeTo and the OK flag.</summary>
    Public Sub LoadColorPicker(ByVal initial As Color, ByVal palette As String, ByVal labels As String)
        Dim cols() As String = Split(Trim(palette & ""), " ")
        Dim labs() As String = Split(Trim(labels & ""), " ")
        For i As Integer = 1 To 10
            palColor(i) = Color.Empty
            If i - 1 <= UBound(cols) AndAlso IsNumeric(cols(i - 1)) Then palColor(i) = ColorTranslator.FromOle(CInt(cols(i - 1)))
            palLabel(i) = ""
            If i - 1 <= UBound(labs) Then palLabel(i) = labs(i - 1)
        Next
        PreviouseColor = initial
        m_Ok = False

        Dim custom(9) As Integer
        For i As Integer = 1 To 10
            If palColor(i).IsEmpty Then
                custom(i - 1) = &HFFFFFF
            Else
                custom(i - 1) = ColorTranslator.ToOle(palColor(i))
            End If
        Next
        Using dlg As New ColorDialog
            dlg.Color = initial
            dlg.FullOpen = True
            ' ColorDialog has 16 custom colour slots, each given as a 0x00BBGGRR value, which is
            ' the form ColorTranslator.ToOle gives for a plain RGB colour. Only the first 10 slots
            ' get the palette, and the dialog has no place to show the palette labels; they are
            ' only kept for ColorPal_Label.
            dlg.CustomColors = custom
            If dlg.ShowDialog() = DialogResult.OK Then
                ' Rebuilding the colour from R, G and B gives an opaque colour that is not a named
                ' colour, whatever form dlg.Color takes.
                ColorToChangeTo = Color.FromArgb(dlg.Color.R, dlg.Color.G, dlg.Color.B)
                m_Ok = True
            End If
        End Using
    End Sub

    Public Function OkToChangeColor() As Boolean
        Return m_Ok
    End Function

    Public Property PreviouseColor() As Color
        Get
            Return m_PreviouseColor
        End Get
        Set(ByVal value As Color)
            m_PreviouseColor = value
        End Set
    End Property

    Public Property ColorToChangeTo() As Color
        Get
            Return m_ColorToChangeTo
        End Get
        Set(ByVal value As Color)
            m_ColorToChangeTo = value
        End Set
    End Property

    ''' <summary>Palette colour i (1..10).</summary>
    Public ReadOnly Property ColorPal_Color(ByVal i As Short) As Color
        Get
            If i < 1 Or i > 10 Then Return Color.Empty
            Return palColor(i)
        End Get
    End Property

    ''' <summary>Palette label i (1..10).</summary>
    Public ReadOnly Property ColorPal_Label(ByVal i As Short) As String
        Get
            If i < 1 Or i > 10 Then Return ""
            Return palLabel(i)
        End Get
    End Property
#End Region

End Class
