' Lets the user pick the current tile's fabric side and whether pass-through tiles are standard or
' low emitting. Load copies cTile(IntcurrentTile) and the first placed pass-through tile into the
' radio buttons. FormClosed writes the choices back to that tile and to passthruTile, so any way
' of closing saves them.
Imports Microsoft.VisualBasic.ControlChars
Imports System.Runtime.CompilerServices
Imports System
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.String
Imports System.Console

Partial Public Class frmTileOption

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When neither Both nor Inside is checked, Outside is written, even if no side button is
    ''' checked; passthruTile keeps its old value when neither type button is checked.
    ''' </summary>
    Private Sub frmTileOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If optBoth.Checked Then
            cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.BothSide
        ElseIf optInside.Checked Then
            cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.Inside
        Else
            cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.Outside
        End If
        If optStandard.Checked Then
            passthruTile = HAPAD.TileTypes.Tackable
        ElseIf optLowemitting.Checked Then
            passthruTile = HAPAD.TileTypes.Fab_Low_emitting
        End If
    End Sub

    Private Sub frmTileOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.BothSide Then
            optBoth.Checked = True
        ElseIf cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.Inside Then
            optInside.Checked = True
        ElseIf cTile(IntcurrentTile).FabricSide = HAPAD.FabricTileSide.Outside Then
            optOutside.Checked = True
        End If

        ' Scans tiles 0 to 16, so cTile needs at least 17 entries; the first placed tile with
        ' OnPassThruIndex of 0 or more sets the type buttons.
        For j As Integer = 0 To 16
            If cTile(j).Placed Then
                If cTile(j).OnPassThruIndex >= 0 Then
                    If cTile(j).Type = HAPAD.TileTypes.Fab_Low_emitting Then
                        optLowemitting.Checked = True
                    Else
                        optStandard.Checked = True
                    End If
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checked changes made by Load also raise this event, so passthruTileChanged is set whenever
    ''' Load changes a selection.
    ''' </summary>
    Private Sub optStandard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
       optStandard.CheckedChanged, optInside.CheckedChanged, optLowemitting.CheckedChanged, optOutside.CheckedChanged, _
        optBoth.CheckedChanged
        passthruTileChanged = True
    End Sub
End Class
