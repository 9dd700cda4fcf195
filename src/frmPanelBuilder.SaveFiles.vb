' Saves the current panel type and controls how the panel builder's option markers are shown.
' SaveFiles checks that a panel is visible and that a type name and project path exist. It then
' writes the .pty file first, followed by the SIF, MSB and bitmap files, and selects the saved
' type in the types list. While saving, the shared Wait flag and the wait cursor are set, and both
' are reset on every exit after that point.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Command
Imports System.IO

Partial Public Class frmPanelBuilder
    Inherits System.Windows.Forms.Form

    'Format makes sure there is no stupid input....assume info put into comms is correct etc..


    Private Sub OptionCheckMarkerOff(ByVal markersVisible As Boolean)
        Dim c As Integer

        ' All 17 tile slots are scanned, but only placed tiles are changed.
        For c = 0 To 16
            If cTile(c).Placed Then
                ' Back pieces (Glass_Clear_Bk, Glass_Frosted_Bk, passThru_Bk) always have their
                ' marker hidden, even when markersVisible is True.
                If (cTile(c).Type <> HAPAD.TileTypes.Glass_Clear_Bk) And (cTile(c).Type <> HAPAD.TileTypes.Glass_Frosted_Bk) And (cTile(c).Type <> HAPAD.TileTypes.passThru_Bk) Then
                    cTile(c).picOption.Visible = markersVisible
                Else
                    cTile(c).picOption.Visible = False
                End If
            End If
        Next

        For c = 0 To 3
            ' Only visible outside panels have their markers switched.
            If Outsidepanel(c).Visible Then outsidePic(c).Visible = markersVisible
        Next

        picTopTrimOption.Visible = markersVisible
    End Sub

    Private Function CheckIfPanelComplete() As Boolean
        Dim i, missing, heightCnt, totalHeight As Integer

        ' Door and sliding panels count as complete without any tile check.
        If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Or cPanel(0).Type = cHAPanel.PanelTypes.PT_Sliding Then Return True

        'For all tile spaces get Tile Height (not for doors or sliding panels)...
        With lblTotalHeight 'Get the total height...
            totalHeight = cmm.ConvertStrToInt(.Text)
        End With

        ' For example, a total height of 8 gives missing = 6, so the placed tile heights must add
        ' up to at least 6; a height of 5 gives 0, which skips the loop and returns True.
        missing = (totalHeight - 5) * 2
        If missing = 0 Then GoTo skipCheck

        For i = 0 To 16
            If cTile(i).Placed Then heightCnt += cmm.ConvertStrToInt(ConvertTileHeight_TH_STR(cTile(i).Height))
        Next

skipCheck:
        If heightCnt < missing Then Return False
        Return True
    End Function

    Private Function SaveFiles() As Boolean
        If cPanel(0).Visible = False Then Return False

        ' An empty name aborts the save, and the type combo is reset to the total height text.
        If strPanelTypeName = "" Then
            MsgBox("Panel Type name cannot be empty.", MsgBoxStyle.Information, "  Invalid Panel Type Name")
            cboTypes.Text = lblTotalHeight.Text
            Return False
        End If

        If strTheProjectPath = "" Then 'No Project Path ...
            MsgBox("There is currently no project path set." & vbCr & "Save files are saved to the project directory, so can not continue.", MsgBoxStyle.Exclamation, "  No Project Path Specified - Can Not Save")
            Return False
        End If

        C1DockingTab.SelectedTab = c1dtpPanelTypes
        Me.Cursor = Cursors.WaitCursor
        Wait = True   'Disable Tabs...so no switching tabs...

        'Panel Files
        If Save_PTY(strTheProjectPath & "\" & strPanelTypeName & ".pty") = False Then
            ' A failed .pty save stops before the other files are written, restoring the cursor
            ' and Wait.
            Call Status_Text_Icon("Save file error. File not saved.", Nothing)
            Me.Cursor = Cursors.Default
            Wait = False
            Return False
        End If

        'Panel Files
        Call FindInsideOutsideTiles()
        ' Inside and outside tiles and the Segments value are worked out before the SIF, MSB and
        ' bitmap writes.
        Segments = FindSegmentBar()

        Call Save_SIF(strTheSIFFiles_Dir)
        Call Save_MSB(strThe3DSym_Dir & "\" & strPanelTypeName & ".msb")
        Call SavePanelBMP(strTheSIFFiles_Dir & "\" & strPanelTypeName)

        'UPDATE LIST...list is updated all the time...
        Dim ptyFileName As String
        Dim i As Integer

        ptyFileName = strPanelTypeName & ".pty"
        With lstTypesList
            ' FindString keeps the list from getting a duplicate entry.
            If .FindString(ptyFileName) < 0 Then .Items.Add(ptyFileName)

            For i = 0 To lstTypesList.Items.Count - 1 'Un select all...
                If .SelectedIndex = i Then .SetSelected(i, False)
            Next

            ' After clearing the old selection, the just-saved entry is selected.
            .SelectedIndex = .FindString(ptyFileName)
        End With

        newType = False
        Call Status_Text_Icon("File Saved", Nothing)
        If typeChanged Then typeChanged = False

        SaveFiles = True
        cmm.ReplaceExistingFile = False

        Me.Cursor = Cursors.Default
        Wait = False
    End Function
End Class
