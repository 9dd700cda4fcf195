Imports PBComm.TTile
Imports PBComm.DTile
Imports PBComm.ATile
Imports PBComm.NewPTIcon
Imports PBComm.PTIcon
Imports PBComm.GTIcon
Imports PBComm.Common
Imports PBComm.Frame_AddOn
Imports C1.Win.C1Command
Imports PBComm.StackUnit
Imports PBComm.FrameAddOnPTIcons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing. An IContainer can hold components such as the Timer and ToolTip below,
    ''' whose constructors accept a container, so that disposing the container disposes them too.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every WithEvents field here lets a method of this partial class handle that item's events
    ''' with a Handles clause. Friend access also exposes each item to other code in the same
    ''' assembly.
    ''' </summary>
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separator suffixes run out of order through the file (1, 2, 18, 17, 4, 5, 12, 11, 13 and so
    ''' on), so a separator's number says nothing about where it sits in a menu or toolbar.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGraphic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStatusbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowTip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFTag5SideLevel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSIFTag5Color As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSIFTAG3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPanelOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRemoveTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemoveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Inside this class the name StatusBar resolves to this StatusStrip field, so the
    ''' System.Windows.Forms.StatusBar type has to be written fully qualified here.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Despite the pic prefix this is a ToolStripStatusLabel, not a PictureBox, so code must use
    ''' label members such as BackColor, Text or Image on it.
    ''' </summary>
    Friend WithEvents picStatusBarColor As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the thread running the form's message loop, so a Tick
    ''' handler can touch controls directly. Within this class, Timer means this field, so other
    ''' timer types need their full names.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents mnuTileColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTileToDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefaultToTile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEditColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCatalogView_Tile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertTile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteTile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTileProperties As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like StatusBar and Timer, this field takes the name of its own type, so inside the class
    ''' ToolTip refers to the instance and the type must be qualified.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' ToolStripButton, like ToolStripMenuItem, derives from ToolStripItem rather than Control.
    ''' These items live in a ToolStrip's Items collection and have no Controls collection or window
    ''' handle of their own.
    ''' </summary>
    Friend WithEvents btNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btPN As System.Windows.Forms.ToolStripButton
    Friend WithEvents btGraphic As System.Windows.Forms.ToolStripButton
    Friend WithEvents btCatalogView As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btOnTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents btToolTip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCatalogView_Panel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCRemoveTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCRemoveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCClearAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCMatch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlGroup As System.Windows.Forms.Panel
    ''' <summary>
    ''' A FlowLayoutPanel places its children one after another in Controls order. The layout sets
    ''' their Location values, and reordering the collection moves them.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboTypes As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPanelTypeDescription As System.Windows.Forms.TextBox
    ''' <summary>
    ''' C1DockingTab comes from the imported C1Command library. c1dtpPanelTypes and c1dtpProperties
    ''' are C1DockingTabPage fields, the page type of that docking tab control.
    ''' </summary>
    Friend WithEvents C1DockingTab As C1.Win.C1Command.C1DockingTab
    Friend WithEvents c1dtpPanelTypes As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents lstTypesList As System.Windows.Forms.ListBox
    Friend WithEvents c1dtpProperties As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents lblProperties As System.Windows.Forms.Label
    ''' <summary>
    ''' A PropertyGrid shows the public properties of its SelectedObject. Values changed in code on
    ''' that object appear only after Refresh or a fresh SelectedObject assignment.
    ''' ElementPropertyGrid and PanelPropertyGrid each keep their own selection.
    ''' </summary>
    Friend WithEvents ElementPropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents PanelPropertyGrid As System.Windows.Forms.PropertyGrid
    ''' <summary>
    ''' The TabG_ radio buttons carry suffixes 1 to 13, declared out of numeric order. Tab_Page1 to
    ''' Tab_Page13 use the same suffixes. Any pairing between the two sets must go by suffix, never
    ''' by declaration order.
    ''' </summary>
    Friend WithEvents TabG_13 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_7 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_11 As System.Windows.Forms.RadioButton
    Friend WithEvents TabG_2 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' With AutoCheck on, checking one RadioButton clears only the others in the same parent
    ''' container, so TabG_ buttons placed in different containers would not clear one another.
    ''' </summary>
    Friend WithEvents TabG_1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' VB identifiers ignore case, so ex_Painted1 and Ex_Painted1 are one identifier, and a new
    ''' field differing only in case would clash with this one.
    ''' </summary>
    Friend WithEvents ex_Painted1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ex_Painted2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Tab_PageN fields are TabControl instances while TabPageN fields are TabPage instances, and
    ''' their suffixes do not line up. TabPage8 follows Tab_Page8, but TabPage6 follows Tab_Page12
    ''' and TabPage25 follows Tab_Page9, so declaration order does not show which page belongs to
    ''' which control.
    ''' </summary>
    Friend WithEvents Tab_Page8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ex_hardSurface3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ex_hardSurface2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ex_hardSurface1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page12 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerData5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerData4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerData3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerData2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Ex_PowerData pictures are declared from 5 down to 1, as are the Ex_Tackable and
    ''' Ex_TackableLow groups, so match them by suffix rather than by declaration position.
    ''' </summary>
    Friend WithEvents Ex_PowerData1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage25 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Ex_Tackable5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Ex_Tackable4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Ex_Tackable3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Ex_Tackable2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Ex_Tackable1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Page2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Ex_Slotted1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerDataLow2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Ex_PowerDataLow1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Ex_TackableLow5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Ex_TackableLow4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Ex_TackableLow3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Ex_TackableLow2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Ex_TackableLow1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Ex_Custom3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Custom2 As System.Windows.Forms.PictureBox
    Friend WithEvents Ex_Custom1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The leading underscore keeps the field name distinct from its type. Since identifiers ignore
    ''' case, a field named HAPAD would hide the type HAPAD inside this class.
    ''' </summary>
    Friend WithEvents _HAPAD As HAPAD

    ' Variables declaration
    '*************************************
    Const TILEDRIFTALLOWANCE As Integer = 3

    ''' <summary>
    ''' Class-level Dim fields are Private. Booleans start False, numbers start at zero, and strings
    ''' and object references start as Nothing until first assigned.
    ''' </summary>
    Dim symblPrefix As String   'Symbol Number Prefix variable
    Dim runcatalog As Boolean
    Dim boolCatalogView As Boolean
    ''' <summary>
    ''' Dragging and m_Drag are separate fields; setting one leaves the other unchanged.
    ''' </summary>
    Dim Dragging As Boolean
    ''' <summary>
    ''' One As Integer clause covers all four names, so mouseX, mouseY, DragX and DragY are each
    ''' Integer.
    ''' </summary>
    Dim mouseX, mouseY, DragX, DragY As Integer
    Dim m_Drag As Boolean   'Flag-indicates if control is being dragged.

    'Property Type ComboBox vars
    Dim newType As Boolean
    Dim CurrentSelectedType As String
    ''' <summary>
    ''' Starts at 0, which is also the first valid list index, so a zero here cannot by itself mean
    ''' that nothing is selected.
    ''' </summary>
    Dim selectedPanelIndex As Integer

    'Declaration for capturing screen
    'This varibale will be used for AutoShape function
    'and Screen Capture function
    '*************************************************************
    Dim panelTop As Integer
    Dim panelLeft As Integer
    Dim HeightNoStatusbar As Integer
    Dim HeightStatusbar As Integer
    Dim boolViewStatusBar As Boolean
    Dim boolAlwaysOnTop As Boolean
    Dim boolViewPartNumber As Boolean
    Dim boolViewImgOnTile As Boolean
    Dim boolViewTips As Boolean
    Dim bool_TAG5_IsColor As Boolean
    Dim bool_TAG4 As Boolean
    '*************************************************************

    'Array of TabControl
    Dim PageButtons() As RadioButton
    ''' <summary>
    ''' These arrays are declared without bounds, so each is Nothing until ReDim or an assignment
    ''' gives it storage, and indexing or reading Length before that throws NullReferenceException.
    ''' VB arrays start at 0: for example, ReDim Tab_Page(13) yields 14 slots, 0 to 13, so suffixes
    ''' 1 to 13 index directly with slot 0 unused.
    ''' </summary>
    Dim Tab_Page() As TabControl
    Dim Outsidepanel() As Panel
    Dim Insidepanel() As Panel
    Dim outsidePic() As PictureBox
    Dim lblpanelout() As System.Windows.Forms.Label
    Dim pnlLabel() As Panel

    'This is image hold frame groups
    Dim Ex_PBaseFrame() As PictureBox
    Dim Ex_AddFrame() As PictureBox
    Dim lblAddOnNumber() As System.Windows.Forms.Label

    'Array of Insidemark
    Dim Text_Note() As String
    Dim OutsideMark() As Label
    ''' <summary>
    ''' OutsideMark and InsideMark use the short name Label, while lblpanelout spells out
    ''' System.Windows.Forms.Label. The short name resolves through the imports in force for this
    ''' file.
    ''' </summary>
    Dim InsideMark() As Label

    Dim IconGreen As Boolean
    Dim IconRed As Boolean
    Dim FileOpened As String    'This var will set with open file name
    Dim PrintPreview As Boolean

    'Variable detection of the stacking and adding off
    'the stack frame if there isn't enough addon off
    ';right side of the outside
    Dim Stack_Ok As Boolean
    ''' <summary>
    ''' Because identifiers ignore case, CtrL_Down can be written as Ctrl_Down anywhere. It remains
    ''' a different field from Ctrl_Insert and boolCTRL_OKPlace.
    ''' </summary>
    Dim CtrL_Down As Boolean
    Dim Ctrl_Insert As Boolean
    Dim boolCTRL_OKPlace As Boolean
    Dim Captured_Index As Integer
    ''' <summary>
    ''' Short holds -32768 to 32767. With VB's default overflow checking, storing a larger Integer
    ''' into an element throws OverflowException instead of wrapping.
    ''' </summary>
    Dim intTileInside() As Short
    Dim intTileOutside() As Short
    ''' <summary>
    ''' ReDim without Preserve rebuilds these Boolean arrays with every element False, dropping
    ''' earlier results. ReDim Preserve keeps existing values but can change only the last
    ''' dimension.
    ''' </summary>
    Dim boolFoundInside() As Boolean
    Dim boolFoundOutside() As Boolean
    ''' <summary>
    ''' A Double sum of prices can carry binary rounding: adding 0.1 and 0.2 gives
    ''' 0.30000000000000004, so round or format the total before showing or comparing it.
    ''' </summary>
    Dim ListPriceTotal As Double
    Dim Segments As Integer
    Dim SegmentIndex() As Integer
    Dim lstTypeHeight As Integer

    ''' <summary>
    ''' cmm, cPrint and cCursors are declared without New, so each stays Nothing until assigned, and
    ''' any member call through one before then throws NullReferenceException.
    ''' </summary>
    Dim cmm As PBComm.cComm
    Dim cPrint As PBPrint.cPanelTypePreview
    Dim cCursors As PBComm.cCursor
    ''' <summary>
    ''' cCopy is the only Public field in this file, so other code holding a reference to the form
    ''' can read or replace it.
    ''' </summary>
    Public cCopy As PBComm.cCaptureScreen

    ' newProperty is set to True to tell the
    ' property grid it is no longer looking
    ' at the same value instance, and it
    ' should update to reflect the current
    ' property values of the selected screen obect
    Dim newProperty As Boolean

    ''' <summary>
    ''' Starts at 0, and the Short range limits noted for intTileInside apply here as well.
    ''' </summary>
    Dim BackTileIndex As Short

    ' ******  Stack30 ******
    Dim Stack30Placed As Boolean

End Class
