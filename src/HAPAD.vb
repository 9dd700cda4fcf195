' Defines a tile control whose type, height and fabric side are kept in private fields and exposed
' through properties. The Type setter also restyles the control: button color, Tag, option
' picture, ACAD color and caption. The tile height setter copies the enum's value into the
' control's Height. The special part number is kept only while the type is Special, so Type must
' be set before SpecialPartNumber. Tiles live in the shared cTile array, which the option tooltip
' and the tile option form index into.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.String
Imports System.Console
Imports OBNOVO.mDeclare

Partial Public Class HAPAD

    ''' <summary>
    ''' Each member's value is what TileHeight writes into Height; for example TH_15 gives 30 and
    ''' TH_60 gives 120.
    ''' </summary>
    Public Enum TileHeights
        TH_0 = 1
        TH_7 = 15
        TH_15 = 30
        TH_30 = 60
        TH_37 = 74
        TH_45 = 90
        TH_60 = 120
    End Enum

    ''' <summary>
    ''' Members without a value count on from the one before, so Tackable is 1, Plains is 9,
    ''' Glass_Clear_Bk is 10 and Power_Data_Low_emitting is 18, while NotSet is -1.
    ''' </summary>
    Public Enum TileTypes
        None_PT = 0
        Tackable
        Markerboard
        Power_Data
        [Special]
        Glass_Clear
        Glass_Frosted
        Slotted_Tool
        SecurenFit
        Plains
        'PT Only
        Glass_Clear_Bk
        Glass_Frosted_Bk
        PassThru
        passThru_Bk
        CustomKit
        Painted
        HardSurface
        Fab_Low_emitting    'v3.1
        Power_Data_Low_emitting
        NotSet = -1
    End Enum

    ''' <summary>
    ''' BothSide equals Inside Or Outside (2 Or 1 = 3), though the code shown compares sides only by
    ''' equality.
    ''' </summary>
    Public Enum FabricTileSide
        BothSide = 3
        Inside = 2
        Outside = 1
        None = 0
    End Enum

    Public PriceLine As PBComm.cPriceLineInfoStructure.PriceLine
    Public OnPassThruFrame As Boolean

    Dim Tile_Height As TileHeights
    Dim Tile_Type As TileTypes
    Dim Tile_PlaceType As TileTypes
    ''' <summary>
    ''' Both pass-through indexes start at -1; the tile option form treats a placed tile whose
    ''' OnPassThruIndex is 0 or more as sitting on a pass-through.
    ''' </summary>
    Dim Tile_On_PassThru As Short = -1
    Dim Tile_FabOnPassThru_Index As Short = -1
    Dim Tile_Special As String = Nothing
    Dim Tile_FabricSide As FabricTileSide = FabricTileSide.None

    Public Property FabricSide() As FabricTileSide
        Get
            Return Tile_FabricSide
        End Get
        Set(ByVal Value As FabricTileSide)
            Tile_FabricSide = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property SpecialPartNumber() As String
        Get
            Return Tile_Special
        End Get
        Set(ByVal Value As String)
            ' The value is kept only while the current Type is Special, and any other type stores
            ' Nothing, so Type has to be set before this property.
            If Type = TileTypes.Special Then
                Tile_Special = Value
            Else
                Tile_Special = Nothing
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property WithOnDoor() As Boolean
        Get
            ' True only when the first panel in cPanel is a door and StackOnLevel is zero or
            ' below; cPanel must already hold an element 0.
            If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Then ' w/ Door
                If StackOnLevel <= 0 Then '0 or global
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Get
    End Property

    Public Property FabricTileIndex() As Short
        Get
            Return Tile_FabOnPassThru_Index
        End Get
        Set(ByVal Value As Short)
            Tile_FabOnPassThru_Index = Value
        End Set
    End Property
    Public Property OnPassThruIndex() As Short
        Get
            Return Tile_On_PassThru
        End Get
        Set(ByVal Value As Short)
            Tile_On_PassThru = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property TileHeight() As TileHeights
        Get
            Return Tile_Height
        End Get
        Set(ByVal Value As TileHeights)
            Tile_Height = Value
            ' Height receives the enum's integer value, e.g. TH_37 sets Height to 74.
            Height = Tile_Height
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property HeightSTR() As String
        Get
            Return ConvertTileHeight_TH_STR(Tile_Height)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property Place_Type() As TileTypes
        Get
            Return Tile_PlaceType
        End Get
        Set(ByVal Value As TileTypes)
            Tile_PlaceType = Value
        End Set
    End Property
    Public Property Type() As TileTypes
        Get
            Return Tile_Type
        End Get
        Set(ByVal Value As TileTypes)
            ' Any type change resets the fabric side to None, so a side chosen earlier must be set
            ' again after Type.
            FabricSide = FabricTileSide.None
            ' The option picture is made visible first, and only Case Else hides it again.
            picOption.Visible = True   'v2.6 fixed (unable to right_click at top area of tile)
            Select Case Value
                Case TileTypes.None_PT
                    Me.ButtonColor = cColor.tileColorNone
                    Me.Tag = ""
                Case TileTypes.Tackable, TileTypes.Power_Data, _
                     TileTypes.Fab_Low_emitting, TileTypes.Power_Data_Low_emitting
                    Me.ButtonColor = cColor.tileColorFabric
                    Me.Tag = "Fabric"
                Case TileTypes.Markerboard
                    Me.ButtonColor = cColor.tileColorWhiteboard
                    Me.Tag = ""
                Case TileTypes.Special
                    Me.ButtonColor = cColor.tileColorSpecial
                    Me.Tag = ""
                Case TileTypes.Glass_Clear, TileTypes.Glass_Frosted
                    Me.ButtonColor = cColor.tileColorGlazed
                    Me.Tag = ""
                Case TileTypes.Slotted_Tool
                    Me.ButtonColor = cColor.tileColorSteel
                    Me.Tag = ""
                Case TileTypes.SecurenFit
                    Me.ButtonColor = cColor.tileColorPerforated
                    Me.Tag = ""
                Case TileTypes.Plains
                    Me.ButtonColor = cColor.tileColorFundation
                    Me.Tag = ""
                Case TileTypes.Painted
                    Me.ButtonColor = cColor.tileColorPerforated
                    Me.Tag = ""
                   '!---- PT Only
                Case TileTypes.PassThru
                    Me.ButtonColor = cColor.tileColorOpen
                    Me.Tag = ""
                ' passThru_Bk also drops the option picture's image; the other cases leave
                ' whatever image it had.
                Case TileTypes.passThru_Bk        'v2.8
                    Me.ButtonColor = cColor.tileColorOpen
                    Me.Tag = ""
                    picOption.Image = Nothing
                Case TileTypes.CustomKit
                    Me.ButtonColor = cColor.tileColorFundation
                    Me.Tag = ""
                Case TileTypes.HardSurface
                    Me.ButtonColor = cColor.tileColorSteel
                    Me.Tag = ""
                ' Glass_Clear_Bk, Glass_Frosted_Bk, NotSet and any unlisted value land here: the
                ' picture is hidden and ButtonColor and Tag keep their earlier values.
                Case Else
                    picOption.Visible = False
            End Select
            ' Tile_Type is stored before the caption is built because TypeSTR reads this field,
            ' and ACADColor is looked up from the ButtonColor chosen above.
            Tile_Type = Value
            Me.ACADColor = cColor.FindACAD_Color(ButtonColor)
            Me.Caption = Me.TypeSTR
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property TypeSTR() As String
        Get
            Return ConvertTileType_TT_STR(Tile_Type)
        End Get
    End Property

    Public Sub New()
        ' InitializeComponent must run first because the Type setter uses picOption.
        Me.InitializeComponent()
        ' The height goes straight into the field, so Height is not updated here as the TileHeight
        ' setter would do.
        Tile_Height = TileHeights.TH_15  'Default
        ' Going through the property applies the fabric color and the "Fabric" Tag.
        Type = TileTypes.Tackable        'Default
    End Sub


#Region "ToolTip of on-item"


    ''' <summary>
    ''' When TileON_Counter is above 0, builds a tooltip from a header row, a dashed rule,
    ''' sifData.PD and one OptionsOnToolTip row per level of each table, both counted from 1;
    ''' otherwise it clears the text.
    ''' </summary>
    Private Sub picOption_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOption.MouseHover
        Dim intLevel, indexArray As Integer    'v3.1 GTables
        Dim OptNo, sToolTip As String

        If TileON_Counter > 0 Then
            ToolTip.ToolTipTitle = PartNumber
            ToolTip.ToolTipIcon = ToolTipIcon.Info

            'Add Options on/off
            OptNo = OptionsOnToolTip(1, "Option", "Description")
            OptNo &= "-----------------------------------------------------"
            sToolTip = sifData.PD & vbCr & vbCr
            sToolTip &= OptNo & vbCr

            ' Loop bounds come from cTile(Index), the shared array entry at this control's Index,
            ' rather than from Me; e.g. GTable_Counter 2 with TileON_Level(1)=3 and
            ' TileON_Level(2)=1 adds four rows.
            For indexArray = 1 To cTile(Index).GTable_Counter 'v3.1 array list of Ons
                For intLevel = 1 To cTile(Index).TileON_Level(indexArray)
                    sToolTip &= OptionsOnToolTip(TileON_Counter, sifData.ONs(indexArray, intLevel), sifData.ODs(indexArray, intLevel))
                Next
            Next

            ToolTip.SetToolTip(sender, sToolTip)
        Else
            ToolTip.SetToolTip(sender, "")
        End If

    End Sub
    ''' <summary>
    ''' Clearing the title and icon matters when the next hover finds no options, since that branch
    ''' sets only empty text.
    ''' </summary>
    Private Sub picOption_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOption.MouseLeave
        ' The next hover sets the Info icon again.
        ToolTip.ToolTipTitle = Nothing
        ToolTip.ToolTipIcon = Nothing
    End Sub


#End Region
End Class
