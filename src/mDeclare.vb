Option Strict Off
Option Explicit On

Imports System.IO   'v3.1
Imports OBNOVO.HAPAD


Module mDeclare

    Public strVersion As String    'v3.1.3 Aug. 15, 2013
#If Not ProjectCA Then
    Public strTag2 As String
#End If
    Public boolViewPartNumber As Boolean
    Public boolViewImgOnTile As Boolean
    Public Wait As Boolean
    ''' <summary>
    ''' The option window is shown unless this is turned off.
    ''' </summary>
    Public ShowOptionWindow As Boolean = True    'v2.6.1 default=yes
    Public insidePanelLeft As Integer
    Public outsidePanelLeft As Integer
    Public typeChanged As Boolean
    Public UseSpecialName As Boolean 'GP Plains
    Public Cancel As Boolean
    Public PMRegistered As Boolean
    Public runInsideProjectSpec As Boolean 'v3.1.1
    Public PanelBuilderClosed As Boolean 'v3.1.2
    Public saveSpecialPN As String   'v3.1.1
    Public strsifTag3 As String
    Public EditTopcap As Boolean
    Public EditFrame As Boolean

    Public cColor As New PBComm.cColorACAD
    Public ColorColor(10) As System.Drawing.Color '11=index
    Public ColorText(10) As String      'v3.1.2


    Public cPanel() As cHAPanel
    ''' <summary>
    ''' frmTileOption reads cTile(IntcurrentTile) and indices 0 to 16, so this array must be filled
    ''' before that dialog opens.
    ''' </summary>
    Public cTile() As HAPAD

    Public Const MFC As String = "SOLDAZO"
    Public CatalogCode As String   'v2.6
    Public Const sTitle As String = "ProjectPanel for Abound"   'v2.6.3 'v2.1.9+"         'PB3 = PanelBuilder Release 3
    Public Const iniFileName As String = "OBNOVO"           'v3.1.3 v2.6 fix file name
    Public strPathINI As String                         'v2.8

    Public strTheProjectName As String
    Public strThe3DSym_Dir As String    'v2.1.9
    Public strTheSIFFiles_Dir As String 'v2.1.9+
    Public strTheProjectPath As String  'OBNOVO.INI file

    Public planSymbol2D As String
    Public planName2D As String
    Public strPanelTypeName As String

    Public Tile_Level1 As Integer   'MM 1,  v2.7.x g(0)
    Public Tile_Level2 As Integer   'MM 2,  v2.7.x g(1)
    Public Tile_Level3 As Integer   'MM 3,  v2.7.x g(2)
    Public Tile_Level4 As Integer   'MM 5,  v2.7.x g(3)
    Public Tile_Level5 As Integer   'MM7,   v2.7.x g(4)
    Public Tile_Level6 As Integer   'MM10,  v2.7.x g(5)
    Public Tile_Level7 As Integer   'MM15,  v2.7.x g(6)


    Public bmpPanelType As System.Drawing.Bitmap
    Public SelectedTypes() As String  'String array for ComboWheel
    Public Panel_type As String
    Public PreviewPanelType() As String    'v2.4 -Value (for Preview color Form3)
    Public PreviewPanelTypeDescription() As String    'v2.4 -Detail description  (for Preview color Form3)
    Public TileColorTextLabel() As String  'v2.4 - TypeText,   Form3 and wheel form, can't fix label, so have to divide in half (j=0; j<8 -> Top, j=8, ->
    Public TileColorTextLabelTop() As String   'v2.6
    Public PanelTypeBitmap() As System.Drawing.Bitmap
    Public strFabricLegend(,) As String

    Public SelectedListIndex As Integer
    Public bPrint As Boolean   'v1.9+

    Public TotalPanelType As Integer  'v2.x


    Public Text_Notes(,) As String  'v2.1.2 to store notes from main-screen  (1st row = title?)

End Module
