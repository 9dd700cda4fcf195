Option Strict Off
Option Explicit On

''' <summary>
''' One panel frame of the type being built: panel 0 is the base frame (door, sliding, base or
''' open-footed) and also carries the top trim; panels 1 to 3 are the stacking add-on frames.
''' </summary>
Public Class cHAPanel

    ''' <summary>
    ''' Saved as an integer in the .pty file (pType=).
    ''' </summary>
    Public Enum PanelTypes
        PT_None = 0
        PT_Door = 1
        PT_Sliding = 2
        PT_Base = 3
        PT_OpenBase = 4
        PT_Stack = 5
    End Enum

    ''' <summary>
    ''' Each value is the height in inches.
    ''' </summary>
    Public Enum PanelHeights
        PH_0 = 0
        PH_1 = 1
        PH_4 = 4
        PH_7 = 7
        PH_15 = 15
        PH_30 = 30
        PH_35 = 35
        PH_42 = 42
        PH_50 = 50
        PH_65 = 65
        PH_80 = 80
        PH_95 = 95
        PH_110 = 110
    End Enum

    Public Enum PanelWidths
        PW_0 = 0
        PW_24 = 24
        PW_30 = 30
        PW_36 = 36
        PW_42 = 42
        PW_48 = 48
    End Enum

    ''' <summary>
    ''' Saved as an integer in the .pty file (Toptrim=).
    ''' </summary>
    Public Enum TopTrims
        N = 0
        S = 1
    End Enum

    Public Enum SlidingDoorSlidingSide
        Left = 0
        Right = 1
    End Enum

    Public Type As PanelTypes
    Public pHeight As PanelHeights
    Public Visible As Boolean
    Public Complete As Boolean
    Public DoorKnob As Boolean
    Public DoorSwingRight As Boolean
    Public MountingKitWidth As PanelWidths
    Public pDoorSlidingSide As SlidingDoorSlidingSide
    Public TopTrim As TopTrims
    Public PartNumber As String = ""
    Public TypeDescription As String = ""
    Public FrameON_Counter As Integer
    Public GTable_Counter As Integer
    Public FrameON_Level() As Integer
    Public FrameOptions As String = ""
    Public FrameOptionDescriptions As String = ""
    Public sifData As PBComm.cTYPE.SIFData
    Public TopTrimOption As PBComm.cTYPE.SIFData
    Public TopTrimON_Counter As Integer
    Public TopTrim_Gtable_Counter As Integer
    Public TopTrimON_Level() As Integer
    Public TopTrimOptions As String = ""
    Public TopTrimOptiondescriptions As String = ""
    Public TopTrimOptionComplete As Boolean

    Public ReadOnly Property pHeightSTR() As String
        Get
            Return ConvertPanelHeight_PH_STR(pHeight)
        End Get
    End Property

    ''' <summary>
    ''' Add-on frames stacked on this panel: the visible panels 1 to 3.
    ''' </summary>
    Public ReadOnly Property StackOnCount() As Integer
        Get
            Dim i As Integer
            For i = 1 To 3
                If Not cPanel(i).Visible Then Exit For
            Next
            Return i - 1
        End Get
    End Property

    ''' <summary>
    ''' Height of the add-on frames together, in inches, as text.
    ''' </summary>
    Public Function Find_TotalHeight_StackOnsSTR() As String
        Dim total As Integer
        For i As Integer = 1 To StackOnCount
            total += cPanel(i).pHeight
        Next
        Return CStr(total)
    End Function

    ''' <summary>
    ''' Base frame plus add-on frames, in inches, as text.
    ''' </summary>
    Public ReadOnly Property pHeightTotalSTR() As String
        Get
            Return CStr(CInt(pHeight) + CInt(Find_TotalHeight_StackOnsSTR()))
        End Get
    End Property

    ''' <summary>
    ''' Number of frames in the stack (base and add-ons) for the print preview, or Nothing when no
    ''' frame is placed.
    ''' </summary>
    Public ReadOnly Property numberOfLch() As Integer?
        Get
            If Not Visible Then Return Nothing
            Return StackOnCount + 1
        End Get
    End Property

    ''' <summary>
    ''' The top trim's part number; "None" without a standard trim.
    ''' </summary>
    Public ReadOnly Property TopTrimPartNumber() As String
        Get
            Return FindPartNumber_TopTrim("xx")
        End Get
    End Property
End Class
