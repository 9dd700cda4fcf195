Option Strict Off
Option Explicit On

''' <summary>
''' Asks for the special part number of the current Special tile; OK stores it on the tile.
''' </summary>
Public Class frmInput
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblPrompt As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        Me.lblPrompt = New System.Windows.Forms.Label
        Me.txtInput = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblPrompt.Location = New System.Drawing.Point(12, 12)
        Me.lblPrompt.Size = New System.Drawing.Size(260, 16)
        Me.lblPrompt.Text = "Special tile part number:"
        Me.txtInput.Location = New System.Drawing.Point(12, 32)
        Me.txtInput.Size = New System.Drawing.Size(260, 20)
        Me.cmdOK.Location = New System.Drawing.Point(116, 64)
        Me.cmdOK.Text = "&OK"
        Me.cmdCancel.Location = New System.Drawing.Point(197, 64)
        Me.cmdCancel.Text = "&Cancel"
        ' With these two settings, Enter runs the cmdOK click and Esc runs the cmdCancel click.
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(284, 98)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblPrompt, Me.txtInput, Me.cmdOK, Me.cmdCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Special Tile Part Number"
    End Sub

    Private Sub frmInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box starts with the current tile's special part number, so IntcurrentTile must point
        ' at that tile before the dialog is shown.
        txtInput.Text = cTile(IntcurrentTile).SpecialPartNumber
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The text is stored only when the caller set UseSpecialName, as mnuInputSpecial_Click
        ' does. It is trimmed and upper-cased, so " ab12 " becomes "AB12", and it is kept in
        ' saveSpecialPN as well as on the tile.
        If UseSpecialName Then
            saveSpecialPN = UCase(Trim(txtInput.Text))
            cTile(IntcurrentTile).SpecialPartNumber = saveSpecialPN
        End If
        ' The flag is cleared on both OK and Cancel, so a later open of this form without the
        ' caller setting it stores nothing.
        UseSpecialName = False
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel leaves SpecialPartNumber unchanged, but mnuInputSpecial_Click still recomputes
        ' the tile's part number after the dialog closes.
        UseSpecialName = False
        Me.Close()
    End Sub
End Class
