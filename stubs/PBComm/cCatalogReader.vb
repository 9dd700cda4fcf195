' Stand-in for the maker's PBComm library (not available): cCatalogReader, the catalog reader.
' It looks a part number up in the catalog data file Catalog\<catalog code>.cat of the program
' folder (its format is described at the top of Catalog\HRV.cat), lets the user choose one option
' per option group in frmCatalogReader and writes the answer to the temp file X that
' mReadCatalog.ReadCatalogTempFile parses.
Imports System.Text.RegularExpressions

Public Class cCatalogReader

    ' The temp files carry no byte order mark: the caller reads the first three characters of
    ' every line as its key.
    Private Shared ReadOnly FileEncoding As New Text.UTF8Encoding(False)

    ''' <summary>
    ''' Writes the option codes chosen earlier (separated by Chr(160)) to file Y.
    ''' </summary>
    Public Shared Sub WriteOptionToTempFile(optionNames As String, tempFileY As String)
        IO.File.WriteAllText(tempFileY, optionNames, FileEncoding)
    End Sub

    ''' <summary>
    ''' Shows the options of partNumber and writes the chosen ones to tempFileX. Cancel, an unknown
    ''' part number or a missing catalog file leave X empty. tempFileY holds earlier choices (may
    ''' be empty). runInsideProjectSpec is accepted for the caller; the dialog is the same either way.
    ''' </summary>
    Public Shared Sub GetCatalogReader(catalogCode As String, partNumber As String, tempFileX As String, _
                                       tempFileY As String, runInsideProjectSpec As Boolean)
        IO.File.WriteAllText(tempFileX, "", FileEncoding)
        Dim catalogFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Catalog", catalogCode & ".cat")
        If Not IO.File.Exists(catalogFile) Then
            MsgBox("Catalog file " & catalogFile & " was not found.", MsgBoxStyle.Exclamation, "Catalog View")
            Exit Sub
        End If

        ' One pass: collect every group, and keep the first PART record that matches.
        Dim groupNames As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim groupOptions As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase)
        Dim currentGroup As List(Of String()) = Nothing
        Dim part() As String = Nothing
        For Each rawLine As String In IO.File.ReadAllLines(catalogFile)
            Dim line As String = rawLine.Trim
            If line = "" OrElse line.StartsWith("#") Then Continue For
            If line.StartsWith("GROUP ", StringComparison.OrdinalIgnoreCase) AndAlso line.Contains("=") Then
                Dim id As String = line.Substring(6, line.IndexOf("="c) - 6).Trim
                groupNames(id) = line.Substring(line.IndexOf("="c) + 1).Trim
                currentGroup = New List(Of String())
                groupOptions(id) = currentGroup
            ElseIf line.StartsWith("PART ", StringComparison.OrdinalIgnoreCase) Then
                currentGroup = Nothing
                If part Is Nothing Then
                    Dim fields() As String = SplitFields(line.Substring(5), 9)
                    Dim m As Match = MatchPattern(fields(0), partNumber.Trim)
                    If m IsNot Nothing Then
                        For f As Integer = 1 To 7
                            For g As Integer = m.Groups.Count - 1 To 1 Step -1
                                fields(f) = fields(f).Replace("%" & g, m.Groups(g).Value)
                            Next
                        Next
                        part = fields
                    End If
                End If
            ElseIf currentGroup IsNot Nothing Then
                currentGroup.Add(SplitFields(line, 3))
            End If
        Next
        If part Is Nothing Then
            MsgBox("Part number " & partNumber & " is not in the catalog.", MsgBoxStyle.Exclamation, "Catalog View")
            Exit Sub
        End If

        ' The part's groups, skipping unknown or empty ones.
        Dim names As New List(Of String)
        Dim options As New List(Of List(Of String()))
        For Each id As String In part(8).Split(","c)
            If groupOptions.ContainsKey(id.Trim) AndAlso groupOptions(id.Trim).Count > 0 Then
                names.Add(groupNames(id.Trim))
                options.Add(groupOptions(id.Trim))
            End If
        Next

        ' Earlier choices: the i-th code of Y if it belongs to group i, else any code of Y other than
        ' "??" found in the group, else the group's first option.
        Dim chosen As New List(Of String)
        If tempFileY <> "" AndAlso IO.File.Exists(tempFileY) Then
            chosen.AddRange(IO.File.ReadAllText(tempFileY, FileEncoding).Split(New Char() {Convert.ToChar(160), " "c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries))
        End If
        Dim selected(names.Count - 1) As Integer
        Dim texts(names.Count - 1)() As String
        For i As Integer = 0 To names.Count - 1
            ReDim texts(i)(options(i).Count - 1)
            Dim atPosition As Integer = -1
            Dim anywhere As Integer = -1
            For k As Integer = 0 To options(i).Count - 1
                Dim code As String = options(i)(k)(0)
                texts(i)(k) = code & "  -  " & options(i)(k)(1)
                If i < chosen.Count AndAlso chosen(i) = code Then atPosition = k
                If anywhere < 0 AndAlso code <> "??" AndAlso chosen.Contains(code) Then anywhere = k
            Next
            If atPosition >= 0 Then
                selected(i) = atPosition
            ElseIf anywhere >= 0 Then
                selected(i) = anywhere
            End If
        Next

        Dim frm As New frmCatalogReader(partNumber, part(1), names.ToArray, texts, selected)
        If frm.ShowDialog() <> DialogResult.OK Then
            frm.Dispose()
            Exit Sub
        End If

        Dim sb As New Text.StringBuilder
        sb.AppendLine("PN=" & partNumber)
        sb.AppendLine("PD=" & part(1))
        sb.AppendLine("PL=" & part(2))
        sb.AppendLine("WT=" & part(3))
        sb.AppendLine("PZ=" & part(4))
        sb.AppendLine("IM=" & part(5))
        sb.AppendLine("CG=" & part(6))
        sb.AppendLine("VO=" & part(7))
        For i As Integer = 0 To names.Count - 1
            Dim k As Integer = Math.Max(0, frm.cboOptions(i).SelectedIndex)
            sb.AppendLine("G" & i & "=" & names(i))
            sb.AppendLine("PO=" & i)
            sb.AppendLine("OG=" & names(i))
            sb.AppendLine("ON=" & options(i)(k)(0))
            sb.AppendLine("OD=" & options(i)(k)(1))
            sb.AppendLine("OL=" & options(i)(k)(2))
        Next
        frm.Dispose()
        IO.File.WriteAllText(tempFileX, sb.ToString, FileEncoding)
    End Sub

    ' Splits on "|" and trims, padding to count fields.
    Private Shared Function SplitFields(text As String, count As Integer) As String()
        Dim fields() As String = text.Split("|"c)
        If fields.Length < count Then ReDim Preserve fields(count - 1)
        For i As Integer = 0 To fields.Length - 1
            fields(i) = If(fields(i), "").Trim
        Next
        Return fields
    End Function

    ' Whole-number, case-blind match. Each run of "?" and each "*" is one capture (%1, %2, ...).
    Private Shared Function MatchPattern(pattern As String, partNumber As String) As Match
        Dim rx As New Text.StringBuilder("^")
        Dim i As Integer = 0
        Do While i < pattern.Length
            If pattern(i) = "*"c Then
                rx.Append("(.*)")
                i += 1
            ElseIf pattern(i) = "?"c Then
                Dim n As Integer = 0
                Do While i < pattern.Length AndAlso pattern(i) = "?"c
                    n += 1
                    i += 1
                Loop
                rx.Append("(.{" & n & "})")
            Else
                rx.Append(Regex.Escape(pattern(i)))
                i += 1
            End If
        Loop
        rx.Append("$")
        Dim m As Match = Regex.Match(partNumber, rx.ToString, RegexOptions.IgnoreCase)
        If m.Success Then Return m
        Return Nothing
    End Function
End Class
