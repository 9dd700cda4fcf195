Option Strict Off
Option Explicit On

Imports System.ComponentModel

''' <summary>
''' The objects shown on the property page. The property names are the ones the grid handlers of
''' frmPanelBuilder test ("Options", "LockSet", "Swing", "Sliding", "MoutingSize", "Color", "Fabric").
''' </summary>
Public Class cPanelFrameProperty
    ''' <summary>
    ''' The slot in cPanel (0 to 3) that this page shows, fixed at construction. Every getter and
    ''' setter reads cPanel(pIndex) on each access instead of caching values, so a refreshed grid
    ''' shows the current state of that slot, even after the slot has been replaced by a new
    ''' cHAPanel.
    ''' </summary>
    Protected ReadOnly pIndex As Integer

    Public Sub New(ByVal panelIndex As Integer)
        pIndex = panelIndex
    End Sub

    <Category("Panel"), Description("Frame type.")> _
    Public ReadOnly Property Type() As String
        Get
            Return ConvertPanelTypes_PT_STR(cPanel(pIndex).Type)
        End Get
    End Property

    <Category("Panel"), Description("Frame height in inches.")> _
    Public ReadOnly Property Height() As String
        Get
            Return cPanel(pIndex).pHeightSTR
        End Get
    End Property

    <Category("Panel"), Description("Part number of the frame.")> _
    Public ReadOnly Property PartNumber() As String
        Get
            Return cPanel(pIndex).PartNumber
        End Get
    End Property

    <Category("Panel"), Description("Panel type description.")> _
    Public ReadOnly Property Description() As String
        Get
            ' This reads panel 0 whatever pIndex is, so an add-on frame's page shows the base
            ' frame's type description.
            Return cPanel(0).TypeDescription
        End Get
    End Property

    <Category("Panel"), Description("Catalog options of the frame. Select to open the catalog.")> _
    Public ReadOnly Property Options() As String
        Get
            ' A complete frame shows its option text alone. An incomplete one gets a prefix:
            ' options "X" show as "Incomplete: X", and with no options yet the text is just
            ' "Incomplete: ".
            If cPanel(pIndex).Complete Then Return cPanel(pIndex).FrameOptions
            Return "Incomplete: " & cPanel(pIndex).FrameOptions
        End Get
    End Property

    <Category("SIF Tag"), Description("SIF tag 3 of the panel type.")> _
    Public Property Tag3() As String
        Get
            ' Tag3 is the single shared strsifTag3 rather than a per-panel value, so every frame
            ' page edits the same tag, and ClearFrame resets it to an empty string.
            Return strsifTag3
        End Get
        Set(ByVal value As String)
            strsifTag3 = value
        End Set
    End Property
End Class

Public Class cDoorProperty
    Inherits cPanelFrameProperty

    Public Enum LockSets
        Knob
        Lever
    End Enum

    Public Enum Swings
        Left
        Right
    End Enum

    Public Sub New(ByVal panelIndex As Integer)
        MyBase.New(panelIndex)
    End Sub

    <Category("Door Options"), Description("Door hardware.")> _
    Public Property LockSet() As LockSets
        Get
            ' IIf returns Object, which Option Strict Off converts back to LockSets: Knob when
            ' DoorKnob is True, Lever otherwise.
            Return IIf(cPanel(pIndex).DoorKnob, LockSets.Knob, LockSets.Lever)
        End Get
        Set(ByVal value As LockSets)
            ' Only a Boolean is stored, so the two enum values map one-to-one onto DoorKnob.
            cPanel(pIndex).DoorKnob = (value = LockSets.Knob)
        End Set
    End Property

    <Category("Door Options"), Description("Door swing.")> _
    Public Property Swing() As Swings
        Get
            Return IIf(cPanel(pIndex).DoorSwingRight, Swings.Right, Swings.Left)
        End Get
        Set(ByVal value As Swings)
            ' Right sets DoorSwingRight and Left clears it; SetDoorOptionLabel reads the same flag
            ' for its R/L text.
            cPanel(pIndex).DoorSwingRight = (value = Swings.Right)
        End Set
    End Property
End Class

Public Class cSlidingDoorProperty
    Inherits cPanelFrameProperty

    Public Sub New(ByVal panelIndex As Integer)
        MyBase.New(panelIndex)
    End Sub

    <Category("Door Options"), Description("Side the door slides to.")> _
    Public Property Sliding() As cHAPanel.SlidingDoorSlidingSide
        Get
            Return cPanel(pIndex).pDoorSlidingSide
        End Get
        Set(ByVal value As cHAPanel.SlidingDoorSlidingSide)
            cPanel(pIndex).pDoorSlidingSide = value
        End Set
    End Property

    <Category("Door Options"), Description("Panel width for the mounting rail.")> _
    Public Property MoutingSize() As cHAPanel.PanelWidths
        Get
            ' The grid lists every PanelWidths value for this enum, PW_0 included.
            Return cPanel(pIndex).MountingKitWidth
        End Get
        Set(ByVal value As cHAPanel.PanelWidths)
            cPanel(pIndex).MountingKitWidth = value
        End Set
    End Property
End Class

Public Class cTopTrimProperty
    ''' <summary>
    ''' Unlike the other page classes, these are copies taken at construction, so the page does not
    ''' follow later changes to the top trim until a new object is built.
    ''' </summary>
    Private ReadOnly tOptions, tPartNumber, tText As String

    Public Sub New(ByVal topTrimOptions As String, ByVal topTrimPartNumber As String, ByVal topTrimText As String)
        tOptions = topTrimOptions
        tPartNumber = topTrimPartNumber
        tText = topTrimText
    End Sub

    <Category("Top Trim")> _
    Public ReadOnly Property TopTrim() As String
        Get
            Return tText
        End Get
    End Property

    <Category("Top Trim")> _
    Public ReadOnly Property PartNumber() As String
        Get
            Return tPartNumber
        End Get
    End Property

    <Category("Top Trim")> _
    Public ReadOnly Property Options() As String
        Get
            Return tOptions
        End Get
    End Property
End Class

Public Class cPadProperty
    ''' <summary>
    ''' The slot in cTile (0 to 16) read live on every access, as pIndex is for frames.
    ''' </summary>
    Protected ReadOnly tIndex As Integer

    Public Sub New(ByVal tileIndex As Integer)
        tIndex = tileIndex
    End Sub

    <Category("Tile"), Description("Tile type.")> _
    Public ReadOnly Property Type() As String
        Get
            Return cTile(tIndex).TypeSTR
        End Get
    End Property

    <Category("Tile"), Description("Tile height in inches.")> _
    Public ReadOnly Property Height() As String
        Get
            Return cTile(tIndex).HeightSTR
        End Get
    End Property

    <Category("Tile"), Description("Part number of the tile.")> _
    Public ReadOnly Property PartNumber() As String
        Get
            Return cTile(tIndex).PartNumber
        End Get
    End Property

    <Category("Tile"), Description("Side and level of the tile.")> _
    Public ReadOnly Property Place() As String
        Get
            ' The location text, a space, then the level number; location text S with level 2
            ' gives "S 2".
            Return ConvertTileLocation_Str(cTile(tIndex).PanelLocation) & " " & cTile(tIndex).Level
        End Get
    End Property

    <Category("Tile"), Description("Catalog options of the tile. Select to open the catalog.")> _
    Public ReadOnly Property Options() As String
        Get
            ' Same rule as the frame page: for example, "Incomplete: X" until the tile's options
            ' are complete.
            If cTile(tIndex).Complete Then Return cTile(tIndex).TileOptions
            Return "Incomplete: " & cTile(tIndex).TileOptions
        End Get
    End Property
End Class

Public Class cFabricTileProperty
    Inherits cPadProperty

    Public Sub New(ByVal tileIndex As Integer)
        MyBase.New(tileIndex)
    End Sub

    <Category("Tile"), Description("Fabric colour. Select to change it.")> _
    Public ReadOnly Property Color() As System.Drawing.Color
        Get
            ' This property is read-only here, so the grid itself cannot edit the colour.
            Return cTile(tIndex).ButtonColor
        End Get
    End Property
End Class

Public Class cPassThruTileProperty
    Inherits cPadProperty

    Public Sub New(ByVal tileIndex As Integer)
        MyBase.New(tileIndex)
    End Sub

    <Category("Tile"), Description("Side of the pass-thru that carries a fabric tile.")> _
    Public Property Fabric() As HAPAD.FabricTileSide
        Get
            Return cTile(tIndex).FabricSide
        End Get
        Set(ByVal value As HAPAD.FabricTileSide)
            ' The setter only stores the side on the tile; unlike mnuPassThruOption_Click, it does
            ' not call ChangePassThruFabricOption.
            cTile(tIndex).FabricSide = value
        End Set
    End Property
End Class
