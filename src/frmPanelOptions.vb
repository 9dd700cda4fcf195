' Edits the options of the first panel in the shared cPanel array, with a layout chosen by the
' panel type passed to the constructor. Load copies the panel's door swing and handle, sliding
' width and side, top trim and the shared ShowOptionWindow flag into the controls. The OK handler
' writes the control states back and also sets the door tile type in mTileInfo. Any close runs
' FormClosed, which sets Cancel to the inverse of OK, so only the OK button reports acceptance.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmPanelOptions
	Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Set True only by cmdOk_Click, so closing with Cancel or the title-bar button leaves it False
  ''' and FormClosed then sets Cancel to True.
  ''' </summary>
  Dim OK As Boolean
  ''' <summary>
  ''' Chosen at construction and read only by Load to pick the layout; the OK handler branches on
  ''' cPanel(0).Type instead.
  ''' </summary>
  Dim pnltype As cHAPanel.PanelTypes
  Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
    OK = False
    Close()
  End Sub

  Public Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

    'Handicapped Door Panel
    If cPanel(0).Type = cHAPanel.PanelTypes.PT_Door Then
      ' Each swing and handle combination maps to the two booleans; if neither swing option is
      ' checked, both values are left unchanged.
      If optRightSwing.Checked And optKnob.Checked Then
        cPanel(0).DoorKnob = True
        cPanel(0).DoorSwingRight = True
      ElseIf optRightSwing.Checked And Not optKnob.Checked Then
        cPanel(0).DoorKnob = False 'Lever
        cPanel(0).DoorSwingRight = True
      ElseIf optLeftSwing.Checked And optKnob.Checked Then
        cPanel(0).DoorKnob = True
        cPanel(0).DoorSwingRight = False
      ElseIf optLeftSwing.Checked And Not optKnob.Checked Then
        cPanel(0).DoorKnob = False 'Lever
        cPanel(0).DoorSwingRight = False
      End If
      'Sliding Door
    ElseIf cPanel(0).Type = cHAPanel.PanelTypes.PT_Sliding Then
      ' If no width option is checked, the mounting kit width keeps its previous value.
      If opt30W.Checked Then
        cPanel(0).MountingKitWidth = cHAPanel.PanelWidths.PW_30
      ElseIf opt36W.Checked Then
        cPanel(0).MountingKitWidth = cHAPanel.PanelWidths.PW_36
      ElseIf opt42W.Checked Then
        cPanel(0).MountingKitWidth = cHAPanel.PanelWidths.PW_42
      ElseIf opt48W.Checked Then
        cPanel(0).MountingKitWidth = cHAPanel.PanelWidths.PW_48
      End If
      If optSlidingLeft.Checked Then
        cPanel(0).pDoorSlidingSide = cHAPanel.SlidingDoorSlidingSide.Left
      Else
        cPanel(0).pDoorSlidingSide = cHAPanel.SlidingDoorSlidingSide.Right
      End If
    End If


    ' Top trim is saved for every panel type; for a sliding door, Load has forced N and hidden the
    ' trim group, so optNoneTopCap stays checked and N is kept.
    If optNoneTopCap.Checked Then
      cPanel(0).TopTrim = cHAPanel.TopTrims.N
    Else
      cPanel(0).TopTrim = cHAPanel.TopTrims.S
    End If

    ' Written for every panel type: Tackable when the standard option is checked, otherwise
    ' low-emitting, even if neither option is checked.
    If optStandardFabTile.Checked Then
      mTileInfo.doorTile = HAPAD.TileTypes.Tackable
    Else
      mTileInfo.doorTile = HAPAD.TileTypes.Fab_Low_emitting
    End If

    If chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked Then
      ShowOptionWindow = True
    Else
      ShowOptionWindow = False
    End If
    OK = True
    Close()
  End Sub
  Private Sub frmPanelOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    ' Runs after either button and after the title-bar close, so Cancel always reflects the final
    ' value of OK.
    Cancel = Not OK
    TopMost = False
  End Sub

  Public Sub New(ByVal pt As cHAPanel.PanelTypes, Optional ByVal newType As Boolean = True)
    MyBase.New()
    InitializeComponent()
    pnltype = pt 'powerdoor, sliding door or standard panel

  End Sub
	Private Sub frmPanelOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Dim k As Integer
    If pnltype = cHAPanel.PanelTypes.PT_Door Then
      Me.Text = "Door Panel Frame"
      Me.Height = 360
      Me.grpTopTrims.Visible = True
      Me.pnlHingedDoor.Visible = True
      Me.pnlSlidingDoor.Visible = False
      If cPanel(0).DoorKnob And cPanel(0).DoorSwingRight Then
        optRightSwing.Checked = True
        optKnob.Checked = True
      ElseIf Not cPanel(0).DoorKnob And cPanel(0).DoorSwingRight Then
        optRightSwing.Checked = True
        optLever.Checked = True
      ElseIf cPanel(0).DoorKnob And Not cPanel(0).DoorSwingRight Then
        optLeftSwing.Checked = True
        optKnob.Checked = True

      ElseIf Not cPanel(0).DoorKnob And Not cPanel(0).DoorSwingRight Then
        optLeftSwing.Checked = True
        optLever.Checked = True

      End If
      ' Uses the first placed tile in slots 0 to 16 that is on the door to preselect its fabric
      ' option; if no tile matches, this loop checks neither tile option.
      For k = 0 To 16
        If cTile(k).Placed = True Then
          If cTile(k).WithOnDoor = True Then
            If cTile(k).Type = HAPAD.TileTypes.Fab_Low_emitting Then
              optLowEmittingFabTile.Checked = True
            Else
              optStandardFabTile.Checked = True
            End If
            Exit For
          End If
        End If
      Next

    ElseIf pnltype = cHAPanel.PanelTypes.PT_Sliding Then 'sliding door
      Me.Text = "Sliding Door"
      Me.Height = 260
      Me.pnlSlidingDoor.Visible = True
      Me.grpTopTrims.Visible = False
      Me.pnlHingedDoor.Visible = False
      ' Setting the trim to N here makes the shared trim code below check optNoneTopCap for
      ' sliding doors.
      cPanel(0).TopTrim = cHAPanel.TopTrims.N
      ' A width other than the four listed values leaves every width option unchecked.
      Select Case cPanel(0).MountingKitWidth
        Case cHAPanel.PanelWidths.PW_30
          opt30W.Checked = True
        Case cHAPanel.PanelWidths.PW_36
          opt36W.Checked = True
        Case cHAPanel.PanelWidths.PW_42
          opt42W.Checked = True
        Case cHAPanel.PanelWidths.PW_48
          opt48W.Checked = True
      End Select

      If cPanel(0).pDoorSlidingSide = cHAPanel.SlidingDoorSlidingSide.Left Then
        optSlidingLeft.Checked = True
      Else
        optSlidingRight.Checked = True
      End If
    Else
      Me.Text = "Panel Options"
      Me.Height = 140
      Me.grpTopTrims.Visible = True
      Me.pnlSlidingDoor.Visible = False
      Me.pnlHingedDoor.Visible = False
    End If

    If cPanel(0).TopTrim = cHAPanel.TopTrims.S Then
        optPaintedTopCap.Checked = True
        Else
        optNoneTopCap.Checked = True
      End If

      If Not ShowOptionWindow Then
        chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Unchecked
      Else
        chkDisplayWindow.CheckState = System.Windows.Forms.CheckState.Checked
    End If
    ' Reset once the controls are filled, so only the tile option click handlers below can set it
    ' while the form is open.
    doorTileChanged = False
  End Sub

  ''' <summary>
  ''' Records that the user clicked a door tile option, even one that matches the option Load
  ''' preselected.
  ''' </summary>
  Private Sub optStandardFabTile_Click(sender As Object, e As EventArgs) Handles optStandardFabTile.Click
    If optStandardFabTile.Checked Then
      doorTileChanged = True
    End If
  End Sub

  Private Sub optLowEmittingFabTile_Click(sender As Object, e As EventArgs) Handles optLowEmittingFabTile.Click
    If optLowEmittingFabTile.Checked Then doorTileChanged = True
  End Sub
End Class
