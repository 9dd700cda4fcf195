' Stand-in for the maker's DragButton library (not available): the base control of a panel tile.
' It creates the option marker and the four border lines that HAPAD's designer code sets up,
' and keeps the tile's colour, caption, picture and placement state.
Option Strict Off
Option Explicit On

Public Class PBDragButton
    Inherits UserControl

    ''' <summary>
    ''' Two sides under several names: 1 = outside side, 2 = inside side, 0 = none.
    ''' </summary>
    Public Enum PanelLocations
        PL_None = 0
        PL_Outside = 1
        PL_Inside = 2
        Panel = 1
        Tile = 2
        Top = 2
        Bottom = 1
        BEHIND = 1
        INFRONT = 2
        Inside = 2
    End Enum

    Public Enum PlacementConstants
        NotPlaceable = 0
        InPlace = 1
    End Enum

    Public WithEvents picOption As PictureBox
    Protected lnLeft As Label
    Protected lnTop As Label
    Protected lnRight As Label
    Protected lnBottom As Label

    Private m_ButtonColor As Color = SystemColors.Control
    Private m_Caption As String = ""
    Private m_Picture As Image
    Public Property Index As Short
    Public Property Placed As Boolean
    Public Property Placeable As PlacementConstants
    Public Property PanelLocation As PanelLocations
    Public Property PlacedLocation As PanelLocations
    Public Property PlacedLeft As Integer
    Public Property PlacedTop As Integer
    Public Property PlacedLevel As Integer
    Public Property Level As Integer

    Public Sub New()
        picOption = New PictureBox
        picOption.BackColor = Color.Transparent
        picOption.Size = New Size(11, 11)
        picOption.Image = MakeOptionImage()
        lnLeft = MakeLine()
        lnTop = MakeLine()
        lnRight = MakeLine()
        lnBottom = MakeLine()
        Me.SuspendLayout()
        Me.Controls.Add(picOption)
        Me.Controls.Add(lnLeft)
        Me.Controls.Add(lnTop)
        Me.Controls.Add(lnRight)
        Me.Controls.Add(lnBottom)
        Me.Size = New Size(110, 15)
        Me.ResumeLayout(False)
        LayoutLines()
    End Sub

    Private Function MakeLine() As Label
        Dim ln As New Label
        ln.AutoSize = False
        ln.BackColor = Color.DimGray
        ln.Size = New Size(1, 1)
        Return ln
    End Function

    ' A small dark filled circle on a transparent 11x11 image.
    Private Function MakeOptionImage() As Image
        Dim bmp As New Bitmap(11, 11)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Transparent)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            g.FillEllipse(Brushes.DarkBlue, 1, 1, 8, 8)
            g.DrawEllipse(Pens.White, 1, 1, 8, 8)
        End Using
        Return bmp
    End Function

    Private Sub LayoutLines()
        If lnLeft Is Nothing Then Exit Sub
        lnLeft.SetBounds(0, 0, 1, Height)
        lnTop.SetBounds(0, 0, Width, 1)
        lnRight.SetBounds(Width - 1, 0, 1, Height)
        lnBottom.SetBounds(0, Height - 1, Width, 1)
        picOption.Location = New Point(Width - 13, 2)
    End Sub

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        LayoutLines()
    End Sub

    Public Property ButtonColor() As Color
        Get
            Return m_ButtonColor
        End Get
        Set(ByVal Value As Color)
            m_ButtonColor = Value
            Me.BackColor = Value
            Invalidate()
        End Set
    End Property

    ' The caption is kept here only; the form paints it on the tile.
    Public Property Caption() As String
        Get
            Return m_Caption
        End Get
        Set(ByVal Value As String)
            m_Caption = Value
            Invalidate()
        End Set
    End Property

    Public Property Picture() As Image
        Get
            Return m_Picture
        End Get
        Set(ByVal Value As Image)
            m_Picture = Value
            Me.BackgroundImage = Value
            If Value IsNot Nothing Then Me.BackgroundImageLayout = ImageLayout.Stretch
            Invalidate()
        End Set
    End Property

    Public Sub TileMove(ByVal x As Integer, ByVal y As Integer)
        Me.Location = New Point(x, y)
    End Sub

End Class
