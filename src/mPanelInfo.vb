' Translates between the cHAPanel enums and the text codes used in labels and part numbers, and
' builds part numbers for frames, doors, segment bars and top caps. Height and width strings from
' the converters combine in FindPartNumber_Panel as height followed by width. Unrecognised input
' mostly falls back to a default such as "0", PH_0, PT_None or PL_None. ConvertPanelHeight_PH_STR
' is the exception. FindPartNumber_TopTrim reads the shared cPanel(0) record, so its result
' follows the first panel's top trim rather than any argument.
Imports OBNOVO.mPanelBuilder
Module mPanelInfo
    ''' <summary>
    ''' Prefix of the door, frame and base numbers below; the sliding-door, open-footed, segment-bar
    ''' and top-cap numbers spell out their own text.
    ''' </summary>
    Public Const PN_Prefix As String = "HRV"
    Public TotalHeight As cHAPanel.PanelHeights
    Public TotalHeightSTR As String
    ''' <summary>
    ''' Any width not listed, undefined enum values included, gives "0", the same text as PW_0.
    ''' </summary>
    Public Function ConvertPanelWidth_PW_STR(ByVal pnlWidth As cHAPanel.PanelWidths) As String
        Select Case pnlWidth
            Case cHAPanel.PanelWidths.PW_0
                ConvertPanelWidth_PW_STR = "0"
            Case cHAPanel.PanelWidths.PW_24
                ConvertPanelWidth_PW_STR = "24"
            Case cHAPanel.PanelWidths.PW_30
                ConvertPanelWidth_PW_STR = "30"
            Case cHAPanel.PanelWidths.PW_36
                ConvertPanelWidth_PW_STR = "36"
            Case cHAPanel.PanelWidths.PW_42
                ConvertPanelWidth_PW_STR = "42"
            Case cHAPanel.PanelWidths.PW_48
                ConvertPanelWidth_PW_STR = "48"
            Case Else
                ConvertPanelWidth_PW_STR = "0"
        End Select
    End Function


    ''' <summary>
    ''' With no Case Else an unlisted height returns Nothing. Heights 1 and 4 are zero-padded to
    ''' "01" and "04", but 7 gives "7".
    ''' </summary>
    Public Function ConvertPanelHeight_PH_STR(ByVal PanelHeight As cHAPanel.PanelHeights) As String
        Select Case PanelHeight
            Case cHAPanel.PanelHeights.PH_0
                ConvertPanelHeight_PH_STR = "0"
            Case cHAPanel.PanelHeights.PH_1
                ConvertPanelHeight_PH_STR = "01"
            Case cHAPanel.PanelHeights.PH_4
                ConvertPanelHeight_PH_STR = "04"
            Case cHAPanel.PanelHeights.PH_7
                ConvertPanelHeight_PH_STR = "7"
            Case cHAPanel.PanelHeights.PH_15
                ConvertPanelHeight_PH_STR = "15"
            Case cHAPanel.PanelHeights.PH_30
                ConvertPanelHeight_PH_STR = "30"
            Case cHAPanel.PanelHeights.PH_35
                ConvertPanelHeight_PH_STR = "35"
            Case cHAPanel.PanelHeights.PH_42
                ConvertPanelHeight_PH_STR = "42"
            Case cHAPanel.PanelHeights.PH_50
                ConvertPanelHeight_PH_STR = "50"
            Case cHAPanel.PanelHeights.PH_65
                ConvertPanelHeight_PH_STR = "65"
            Case cHAPanel.PanelHeights.PH_80
                ConvertPanelHeight_PH_STR = "80"
            Case cHAPanel.PanelHeights.PH_95
                ConvertPanelHeight_PH_STR = "95"
            Case cHAPanel.PanelHeights.PH_110
                ConvertPanelHeight_PH_STR = "110"
        End Select
    End Function

    ''' <summary>
    ''' Exact match with no trimming: "7" and "07" both give PH_7, while " 30" or "1" fall through
    ''' to PH_0.
    ''' </summary>
    Public Function ConvertPanelHeight_STR_PH(PanelHeight As String) As cHAPanel.PanelHeights
        Select Case PanelHeight
            Case "0"
                Return cHAPanel.PanelHeights.PH_0
            Case "01"
                Return cHAPanel.PanelHeights.PH_1
            Case "04"
                Return cHAPanel.PanelHeights.PH_4
            Case "7", "07"
                Return cHAPanel.PanelHeights.PH_7
            Case "15"
                Return cHAPanel.PanelHeights.PH_15
            Case "30"
                Return cHAPanel.PanelHeights.PH_30
            Case "35"
                Return cHAPanel.PanelHeights.PH_35
            Case "42"
                Return cHAPanel.PanelHeights.PH_42
            Case "50"
                Return cHAPanel.PanelHeights.PH_50
            Case "65"
                Return cHAPanel.PanelHeights.PH_65
            Case "80"
                Return cHAPanel.PanelHeights.PH_80
            Case "95"
                Return cHAPanel.PanelHeights.PH_95
            Case "110"
                Return cHAPanel.PanelHeights.PH_110
            Case Else
                Return cHAPanel.PanelHeights.PH_0
        End Select
    End Function


    ''' <summary>
    ''' Enum.IsDefined checks the number against the declared PanelTypes members; an undefined
    ''' number shows a message box and yields PT_None, so the result is always a defined member.
    ''' </summary>
    Public Function ConvertPanelType_Num_PT(ByVal PanelType As Integer) As cHAPanel.PanelTypes
        If Not [Enum].IsDefined(GetType(cHAPanel.PanelTypes), PanelType) Then
            MsgBox(CStr(PanelType) & " is not defined.")
            Return cHAPanel.PanelTypes.PT_None
        End If

        Return PanelType
    End Function
    Public Function ConvertToptrim_Str(ByVal tr As cHAPanel.TopTrims) As String
        Select Case tr
            Case cHAPanel.TopTrims.S
                Return "Standard"
            Case Else
                Return "None"
        End Select
    End Function
    ''' <summary>
    ''' Every type besides the four named ones, PT_None included, is reported as a stacking frame.
    ''' </summary>
    Public Function ConvertPanelTypes_PT_STR(ByVal pt As cHAPanel.PanelTypes) As String
        Select Case pt
            Case cHAPanel.PanelTypes.PT_Door
                ConvertPanelTypes_PT_STR = "Hinged Door"
            Case cHAPanel.PanelTypes.PT_Sliding
                ConvertPanelTypes_PT_STR = "Sliding Door"
            Case cHAPanel.PanelTypes.PT_Base
                ConvertPanelTypes_PT_STR = "Base Panel Frame"
            Case cHAPanel.PanelTypes.PT_OpenBase
                ConvertPanelTypes_PT_STR = "Open Footed Panel Frame"
            Case Else
                ConvertPanelTypes_PT_STR = "Stacking Panel Frame"
        End Select
    End Function
    ''' <summary>
    ''' Doors and sliding doors always use width "42". For example, PT_Door with "80" and "36" gives
    ''' "HRVD8042", and PT_Base with "30" and "24" gives "HRVF3024P". A type without its own branch
    ''' gets the plain form, such as "HRVF3024".
    ''' </summary>
    Public Function FindPartNumber_Panel(ByVal TheFrameType As cHAPanel.PanelTypes, ByVal TheHeight As String, ByVal TheWidth As String) As String
        If TheFrameType = cHAPanel.PanelTypes.PT_Door Or TheFrameType = cHAPanel.PanelTypes.PT_Sliding Then TheWidth = "42"
        Dim sizeCode As String
        sizeCode = TheHeight & TheWidth
        If TheFrameType = cHAPanel.PanelTypes.PT_Door Then
            Return PN_Prefix & "D" & sizeCode
        ElseIf TheFrameType = cHAPanel.PanelTypes.PT_Sliding Then
            Return "HH1" & sizeCode & "SD"
        ElseIf TheFrameType = cHAPanel.PanelTypes.PT_OpenBase Then
            Return "HRFF" & sizeCode & "P"
        ElseIf TheFrameType = cHAPanel.PanelTypes.PT_Base Then
            Return PN_Prefix & "F" & sizeCode & "P"
        Else
            Return PN_Prefix & "F" & sizeCode
        End If
    End Function

    ''' <summary>
    ''' UCase makes the word match case-insensitive, and the digits "2" and "1" stand in for inside
    ''' and outside; anything else gives PL_None.
    ''' </summary>
    Public Function ConvertLocation_STR_PL(PanelLocation As String) As DragButton.PBDragButton.PanelLocations
        Select Case UCase(PanelLocation)
            Case "INSIDE", "2"
                Return DragButton.PBDragButton.PanelLocations.PL_Inside
            Case "OUTSIDE", "1"
                Return DragButton.PBDragButton.PanelLocations.PL_Outside
            Case Else
                Return DragButton.PBDragButton.PanelLocations.PL_None
        End Select
    End Function
    ''' <summary>
    ''' The width is not checked, so "36" gives "HRVFSB36" and "" gives just the prefix.
    ''' </summary>
    Public Function FindPartNumber_SegmentBar(ByVal sWidth As String) As String
        FindPartNumber_SegmentBar = "HRVFSB" & sWidth
    End Function
    ''' <summary>
    ''' Gives "HRVTC" plus the width when the first panel's trim is Standard; any other trim gives
    ''' the literal "None", the same word ConvertToptrim_Str uses.
    ''' </summary>
    Public Function FindPartNumber_TopTrim(ByVal theWidth As String) As String
        If cPanel(0).TopTrim = cHAPanel.TopTrims.S Then
            FindPartNumber_TopTrim = "HRVTC" & theWidth
        Else
            FindPartNumber_TopTrim = "None"
        End If
    End Function
End Module
