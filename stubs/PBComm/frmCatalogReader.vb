' Stand-in for the maker's PBComm library (not available): frmCatalogReader, the small modal
' "Catalog View" dialog of cCatalogReader. It shows the part number, its description and one
' drop-down list per option group; built in code (no designer file).
Public Class frmCatalogReader
    Inherits Form

    Public lblPartNumber As New Label
    Public lblDescription As New Label
    Public lblGroups As New List(Of Label)
    ''' <summary>One list per option group, in group order; items are "code  -  description".</summary>
    Public cboOptions As New List(Of ComboBox)
    Public btnOK As New Button
    Public btnCancel As New Button

    Public Sub New(partNumber As String, description As String, groupNames() As String, _
                   optionTexts()() As String, selected() As Integer)
        Text = "Catalog View - " & partNumber
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen

        Dim y As Integer = 12
        AddLabel("Part number:", 12, y, 150)
        lblPartNumber.Text = partNumber
        lblPartNumber.SetBounds(165, y, 320, 20)
        lblPartNumber.Font = New Font(Font, FontStyle.Bold)
        Controls.Add(lblPartNumber)
        y += 26
        AddLabel("Description:", 12, y, 150)
        lblDescription.Text = description
        lblDescription.SetBounds(165, y, 320, 36)
        Controls.Add(lblDescription)
        y += 44

        If groupNames.Length = 0 Then
            AddLabel("No options available.", 12, y, 300)
            y += 28
        End If
        For i As Integer = 0 To groupNames.Length - 1
            lblGroups.Add(AddLabel(groupNames(i) & ":", 12, y + 3, 150))
            Dim cbo As New ComboBox
            cbo.DropDownStyle = ComboBoxStyle.DropDownList
            cbo.SetBounds(165, y, 320, 24)
            cbo.Items.AddRange(optionTexts(i))
            If cbo.Items.Count > 0 Then cbo.SelectedIndex = Math.Min(Math.Max(0, selected(i)), cbo.Items.Count - 1)
            Controls.Add(cbo)
            cboOptions.Add(cbo)
            y += 32
        Next

        y += 8
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(320, y, 80, 28)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = DialogResult.Cancel
        btnCancel.SetBounds(405, y, 80, 28)
        Controls.Add(btnOK)
        Controls.Add(btnCancel)
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(500, y + 40)
    End Sub

    Private Function AddLabel(caption As String, x As Integer, y As Integer, width As Integer) As Label
        Dim lbl As New Label
        lbl.Text = caption
        lbl.SetBounds(x, y, width, 20)
        Controls.Add(lbl)
        Return lbl
    End Function
End Class
