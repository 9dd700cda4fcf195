' Stand-in for the maker's PBComm library (not available): cComm holds the common helpers of the
' main form: number parsing, overwrite prompt, deleting a panel type's files, INI files, About box.
Public Class cComm

    Private m_ReplaceExistingFile As Boolean
    Private frmSplash As Form

    ''' <summary>Set by ConfirmFileOverwrite (Yes); the caller clears it after each save.</summary>
    Public Property ReplaceExistingFile() As Boolean
        Get
            Return m_ReplaceExistingFile
        End Get
        Set(ByVal value As Boolean)
            m_ReplaceExistingFile = value
        End Set
    End Property

    ''' <summary>The leading digits of s as a number: "84A" gives 84, "" or "A1" gives 0.</summary>
    Public Function ConvertStrToInt(ByVal s As String) As Integer
        If s Is Nothing Then Return 0
        s = s.Trim()
        Dim i As Integer = 0
        Dim negative As Boolean = False
        If s.Length > 0 AndAlso (s(0) = "-"c Or s(0) = "+"c) Then
            negative = (s(0) = "-"c)
            i = 1
        End If
        Dim n As Long = 0
        Do While i < s.Length AndAlso Char.IsDigit(s(i))
            n = n * 10 + AscW(s(i)) - AscW("0"c)
            If n > Integer.MaxValue Then n = Integer.MaxValue
            i += 1
        Loop
        If negative Then n = -n
        Return CInt(n)
    End Function

    ''' <summary>Asks what to do with an existing panel type. Yes: replace it (ReplaceExistingFile
    ''' set, True); No: save under another name (ReplaceExistingFile cleared, True); Cancel: False.</summary>
    Public Function ConfirmFileOverwrite(ByVal typeName As String, ByVal title As String) As Boolean
        Dim msg As String = "Panel type " & typeName & " already exists." & vbCrLf & vbCrLf & _
                            "Yes = replace it" & vbCrLf & _
                            "No = save it under another name" & vbCrLf & _
                            "Cancel = don't save"
        Select Case MsgBox(msg, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, title)
            Case MsgBoxResult.Yes
                ReplaceExistingFile = True
                Return True
            Case MsgBoxResult.No
                ReplaceExistingFile = False
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>Deletes the files of a panel type: .pty in the project folder, .sif and .bmp in
    ''' the SIF folder, .msb in the 3D symbol folder, where they exist.</summary>
    Public Sub DeleteFiles(ByVal typeName As String, ByVal projectPath As String, ByVal sym3DDir As String, ByVal sifDir As String)
        If typeName = "" Then Exit Sub
        DeleteOne(projectPath, typeName & ".pty")
        DeleteOne(sifDir, typeName & ".sif")
        DeleteOne(sifDir, typeName & ".bmp")
        DeleteOne(sym3DDir, typeName & ".msb")
    End Sub

    Private Sub DeleteOne(ByVal folder As String, ByVal fileName As String)
        If folder = "" Then Exit Sub
        Dim p As String = FixPath(folder & "\" & fileName)
        Try
            If IO.File.Exists(p) Then IO.File.Delete(p)
        Catch ex As IO.IOException
            ' A file in use stays; the others are still deleted.
        Catch ex As UnauthorizedAccessException
        End Try
    End Sub

    ''' <summary>Asks once, then deletes the files of every selected panel type and removes it
    ''' from the list. False when nothing is selected or the user says No.</summary>
    Public Function DeletPanelTypeSelected(ByVal list As ListBox, ByVal projectPath As String, ByVal sym3DDir As String, ByVal sifDir As String, ByVal ext As String) As Boolean
        If list Is Nothing OrElse list.SelectedItems.Count = 0 Then Return False
        Dim items As New List(Of Object)
        For Each item As Object In list.SelectedItems
            items.Add(item)
        Next
        Dim names As String = ""
        For Each item As Object In items
            names = names & vbCrLf & TypeNameOf(item, ext)
        Next
        If MsgBox("Delete the selected panel type(s)?" & vbCrLf & names, _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete Panel Type") <> MsgBoxResult.Yes Then
            Return False
        End If
        For Each item As Object In items
            DeleteFiles(TypeNameOf(item, ext), projectPath, sym3DDir, sifDir)
            list.Items.Remove(item)
        Next
        Return True
    End Function

    Private Function TypeNameOf(ByVal item As Object, ByVal ext As String) As String
        Dim s As String = CStr(item)
        If ext <> "" AndAlso s.EndsWith(ext, StringComparison.OrdinalIgnoreCase) Then
            s = s.Substring(0, s.Length - ext.Length)
        End If
        Return s
    End Function

    ''' <summary>Writes key=value into [section] of an INI file, keeping all other lines. The
    ''' section, the key and the file are created when missing.</summary>
    Public Sub INI_Write(ByVal section As String, ByVal key As String, ByVal value As String, ByVal iniPath As String)
        If iniPath = "" Then Exit Sub
        Dim p As String = FixPath(iniPath)
        Dim lines As New List(Of String)
        If IO.File.Exists(p) Then lines.AddRange(IO.File.ReadAllLines(p))
        Dim newLine As String = key & "=" & value
        Dim inSection As Boolean = False
        Dim lastInSection As Integer = -1   'last non-empty line of the section
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                If inSection Then Exit For
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                If inSection Then lastInSection = i
            ElseIf inSection Then
                If t <> "" Then lastInSection = i
                If t.IndexOf("="c) > 0 AndAlso Not t.StartsWith(";") AndAlso _
                   String.Equals(t.Substring(0, t.IndexOf("="c)).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    ' The key keeps its spelling in the file; only the value changes.
                    lines(i) = t.Substring(0, t.IndexOf("="c)).Trim() & "=" & value
                    WriteLines(p, lines)
                    Exit Sub
                End If
            End If
        Next
        If lastInSection >= 0 Then
            lines.Insert(lastInSection + 1, newLine)
        Else
            If lines.Count > 0 AndAlso lines(lines.Count - 1).Trim() <> "" Then lines.Add("")
            lines.Add("[" & section & "]")
            lines.Add(newLine)
        End If
        WriteLines(p, lines)
    End Sub

    Private Sub WriteLines(ByVal p As String, ByVal lines As List(Of String))
        Dim dir As String = IO.Path.GetDirectoryName(p)
        If dir <> "" AndAlso Not IO.Directory.Exists(dir) Then IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllText(p, String.Join(vbCrLf, lines.ToArray()) & vbCrLf)
    End Sub

    ''' <summary>Reads key from [section] of an INI file; defaultValue when the file, section or
    ''' key is missing. Surrounding quotes of the value are removed.</summary>
    Public Function INI_Read(ByVal section As String, ByVal key As String, ByVal defaultValue As String, ByVal iniPath As String) As String
        If iniPath = "" Then Return defaultValue
        Dim p As String = FixPath(iniPath)
        If Not IO.File.Exists(p) Then Return defaultValue
        Dim inSection As Boolean = False
        For Each line As String In IO.File.ReadAllLines(p)
            Dim t As String = line.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso t.IndexOf("="c) > 0 AndAlso Not t.StartsWith(";") Then
                Dim k As String = t.Substring(0, t.IndexOf("="c)).Trim()
                If String.Equals(k, key, StringComparison.OrdinalIgnoreCase) Then
                    Dim v As String = t.Substring(t.IndexOf("="c) + 1).Trim()
                    If v.Length >= 2 AndAlso ((v.StartsWith("""") AndAlso v.EndsWith("""")) OrElse (v.StartsWith("'") AndAlso v.EndsWith("'"))) Then
                        v = v.Substring(1, v.Length - 2)
                    End If
                    Return v
                End If
            End If
        Next
        Return defaultValue
    End Function

    Public Sub ShowProjectPath(ByVal path As String)
        If path = "" Then
            MsgBox("No project path is set.", MsgBoxStyle.Information, "Project Path")
        Else
            MsgBox("Project path:" & vbCrLf & path, MsgBoxStyle.Information, "Project Path")
        End If
    End Sub

    ''' <summary>The About box: image, version and copyright with an OK button. Closes on OK or on
    ''' a click. show = False closes it if it is open.</summary>
    Public Sub ShowSplash(ByVal show As Boolean, ByVal image As Image, ByVal versionText As String, ByVal copyright As String)
        If Not show Then
            If frmSplash IsNot Nothing AndAlso Not frmSplash.IsDisposed Then frmSplash.Close()
            Exit Sub
        End If
        Dim frm As New Form
        frm.Text = "About"
        frm.FormBorderStyle = FormBorderStyle.FixedDialog
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        frm.ShowInTaskbar = False
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.BackColor = Color.White
        Dim y As Integer = 10
        Dim w As Integer = 300
        If image IsNot Nothing Then
            Dim pic As New PictureBox
            pic.Image = image
            pic.SizeMode = PictureBoxSizeMode.Zoom
            pic.SetBounds(10, y, w, Math.Min(200, Math.Max(40, CInt(w * image.Height / Math.Max(1, image.Width)))))
            AddHandler pic.Click, Sub() frm.Close()
            frm.Controls.Add(pic)
            y = pic.Bottom + 10
        End If
        Dim lblVersion As New Label
        lblVersion.Name = "lblVersion"
        lblVersion.Text = versionText
        lblVersion.SetBounds(10, y, w, 20)
        AddHandler lblVersion.Click, Sub() frm.Close()
        frm.Controls.Add(lblVersion)
        Dim lblCopyright As New Label
        lblCopyright.Name = "lblCopyright"
        lblCopyright.Text = copyright
        lblCopyright.SetBounds(10, y + 24, w, 20)
        AddHandler lblCopyright.Click, Sub() frm.Close()
        frm.Controls.Add(lblCopyright)
        Dim btnOK As New Button
        btnOK.Text = "OK"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(10 + w - 80, y + 52, 80, 26)
        frm.Controls.Add(btnOK)
        frm.AcceptButton = btnOK
        frm.CancelButton = btnOK
        AddHandler frm.Click, Sub() frm.Close()
        frm.ClientSize = New Size(w + 20, btnOK.Bottom + 10)
        frmSplash = frm
        Try
            frm.ShowDialog()
        Finally
            frmSplash = Nothing
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>The callers join paths with "\"; on Mono File.Exists does not map them.</summary>
    Private Shared Function FixPath(ByVal p As String) As String
        Return p.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function

End Class
