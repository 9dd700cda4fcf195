' Stand-in for the maker's print library (not available): cPanelTypePreview draws one page per
' panel type (name, description, panel picture, colour labels, fabric legend, notes and option
' table), shows them in a modeless preview window and prints them. Without an installed printer
' (Mono without CUPS printers) the pages are shown in a PictureBox and "printed" to PNG files.
Imports System.Drawing.Printing

Public Class cPanelTypePreview

    Private mBitmaps() As Bitmap
    Private mLabels(), mLabelsTop(), mTypes(), mDescriptions() As String
    Private mLegend(,), mNotes(,) As String
    Private mOptions() As PBComm.cPanelBuilder.PanelOptionPreviewType
    Private mTile As Image
    Private mLch As Integer?
    Private mCount, mWidth, mHeight As Integer
    Private mIniPath As String
    Private mPrintPage, mPage As Integer
    Private cmm As New PBComm.cComm
    Private WithEvents mDocument As New PrintDocument
    Private WithEvents mForm As Form
    Private mPreview As PrintPreviewControl
    Private mPicture As PictureBox
    Private mStatus As Label

    ''' <summary>
    ''' Index t = 0 to pnlIndex - 1 is one panel type (one page). labels and labelsTop are the
    ''' per-type label strings joined with ";". pageWidth x pageHeight is the page layout size
    ''' (in 1/100 inch on paper). Returns False when there is nothing to show.
    ''' </summary>
    Public Function LoadPrintPreview(ByVal bitmaps() As Bitmap, ByVal labelsTop As String, ByVal labels As String, ByVal previewPanelType() As String, ByVal fabricLegend(,) As String, ByVal pageWidth As Integer, ByVal tileImage As Image, ByVal notes(,) As String, ByVal numberOfLch As Integer?, ByVal pnlIndex As Integer, ByVal descriptions() As String, ByVal options() As PBComm.cPanelBuilder.PanelOptionPreviewType, ByVal appIcon As Icon, ByVal iniPath As String, ByVal runInsideProjectSpec As Boolean, ByVal pageHeight As Integer) As Boolean
        If pnlIndex < 1 OrElse bitmaps Is Nothing Then Return False
        mBitmaps = bitmaps : mTypes = previewPanelType : mDescriptions = descriptions
        mLabels = ("" & labels).Split(";"c) : mLabelsTop = ("" & labelsTop).Split(";"c)
        mLegend = fabricLegend : mNotes = notes : mOptions = options
        mTile = tileImage : mLch = numberOfLch : mIniPath = iniPath
        mCount = pnlIndex
        mWidth = If(pageWidth > 0, pageWidth, 775) : mHeight = If(pageHeight > 0, pageHeight, 530)

        If cmm.INI_Read("Print", "PrintNow", "False", mIniPath).Trim.ToLower = "true" Then
            cmm.INI_Write("Print", "PrintNow", "False", mIniPath)
            PrintPages()
            WriteClosedFlags()
            Return True
        End If

        mForm = New Form With {.Text = "Panel Type Preview", .Size = New Size(860, 680), .StartPosition = FormStartPosition.CenterScreen}
        If appIcon IsNot Nothing Then mForm.Icon = appIcon
        If PrinterSettings.InstalledPrinters.Count > 0 Then
            ' Mono's PrintPreviewControl shows a modal "No printers are installed" box without a
            ' printer, so it is used only when there is one.
            mPreview = New PrintPreviewControl With {.Dock = DockStyle.Fill, .Document = mDocument, .AutoZoom = True}
            mForm.Controls.Add(mPreview)
        Else
            mPicture = New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .BackColor = Color.DarkGray}
            mForm.Controls.Add(mPicture)
        End If
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        bar.Controls.Add(MakeButton("< Previous", Sub() ShowPage(mPage - 1)))
        bar.Controls.Add(MakeButton("Next >", Sub() ShowPage(mPage + 1)))
        bar.Controls.Add(MakeButton("Print", Sub() PrintPages()))
        bar.Controls.Add(MakeButton("Close", Sub() mForm.Close()))
        mStatus = New Label With {.AutoSize = True, .Margin = New Padding(8, 8, 0, 0)}
        bar.Controls.Add(mStatus)
        mForm.Controls.Add(bar)
        ShowPage(0)
        mForm.Show()
        Return True
    End Function

    Private Function MakeButton(ByVal text As String, ByVal action As Action) As Button
        Dim b As New Button With {.Text = text, .AutoSize = True}
        AddHandler b.Click, Sub() action()
        Return b
    End Function

    Private Sub ShowPage(ByVal page As Integer)
        mPage = Math.Max(0, Math.Min(mCount - 1, page))
        If mPreview IsNot Nothing Then mPreview.StartPage = mPage
        If mPicture IsNot Nothing Then
            Dim old As Image = mPicture.Image
            mPicture.Image = RenderPage(mPage, 1.5F)
            If old IsNot Nothing Then old.Dispose()
        End If
        mStatus.Text = "Page " & (mPage + 1) & " of " & mCount
    End Sub

    ''' <summary>Prints all pages, or writes them to prefix1.png, prefix2.png... without a printer.</summary>
    Private Sub PrintPages()
        If PrinterSettings.InstalledPrinters.Count > 0 Then
            mDocument.DefaultPageSettings.Landscape = mWidth > mHeight
            mDocument.Print()
            If mStatus IsNot Nothing Then mStatus.Text = "Printed " & mCount & " page(s)"
            Exit Sub
        End If
        Dim prefix As String = cmm.INI_Read("Print", "PrintFile", "", mIniPath)
        If prefix = "" Then prefix = IO.Path.Combine(IO.Path.GetTempPath(), "OBNOVO_print_")
        For t As Integer = 0 To mCount - 1
            Using b As Bitmap = RenderPage(t, 2)
                b.Save(prefix & (t + 1) & ".png", Imaging.ImageFormat.Png)
            End Using
        Next
        If mStatus IsNot Nothing Then mStatus.Text = "Printed to " & prefix & "1.png ... " & prefix & mCount & ".png"
    End Sub

    Private Sub WriteClosedFlags()
        cmm.INI_Write("Print", "MeVisible", "True", mIniPath)
        cmm.INI_Write("Print", "PrintClosed", "True", mIniPath)
    End Sub

    Private Sub mForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles mForm.FormClosed
        WriteClosedFlags()
        If mPicture IsNot Nothing AndAlso mPicture.Image IsNot Nothing Then mPicture.Image.Dispose()
    End Sub

    Private Sub mDocument_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles mDocument.BeginPrint
        mPrintPage = 0
    End Sub

    Private Sub mDocument_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles mDocument.PrintPage
        Dim r As Rectangle = e.MarginBounds
        Dim s As Single = CSng(Math.Min(r.Width / mWidth, r.Height / mHeight))
        e.Graphics.TranslateTransform(r.Left, r.Top)
        e.Graphics.ScaleTransform(s, s)
        DrawPage(e.Graphics, mPrintPage)
        mPrintPage += 1
        e.HasMorePages = mPrintPage < mCount
    End Sub

    ''' <summary>One page as a white bitmap with a 10-unit border, scaled by scale.</summary>
    Private Function RenderPage(ByVal t As Integer, ByVal scale As Single) As Bitmap
        Dim b As New Bitmap(CInt((mWidth + 20) * scale), CInt((mHeight + 20) * scale))
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(Color.White)
            g.ScaleTransform(scale, scale)
            g.TranslateTransform(10, 10)
            DrawPage(g, t)
        End Using
        Return b
    End Function

    ''' <summary>Element of a 1- or 2-dimensional array, or Nothing when the array or slot is missing.</summary>
    Private Shared Function Cell(ByVal a As Array, ByVal ParamArray i() As Integer) As Object
        If a Is Nothing OrElse a.Rank <> i.Length Then Return Nothing
        For d As Integer = 0 To i.Length - 1
            If i(d) < 0 OrElse i(d) > a.GetUpperBound(d) Then Return Nothing
        Next
        Return a.GetValue(i)
    End Function

    ''' <summary>Draws page t into the area 0,0 - mWidth,mHeight of g.</summary>
    Private Sub DrawPage(ByVal g As Graphics, ByVal t As Integer)
        Using fTitle As New Font("Arial", 12, FontStyle.Bold), f As New Font("Arial", 7), fBold As New Font("Arial", 7, FontStyle.Bold)
            ' Title: the type name is the .bmp file name; the path has Windows backslashes.
            Dim name As String = "" & Cell(mTypes, t)
            name = IO.Path.GetFileNameWithoutExtension(name.Substring(Math.Max(name.LastIndexOf("\"c), name.LastIndexOf("/"c)) + 1))
            Dim desc As String = "" & Cell(mDescriptions, t)
            Dim x As Single = 0
            If mTile IsNot Nothing Then g.DrawImage(mTile, 0, 0, 20, 20) : x = 26
            g.DrawString(name & If(desc <> "", " - " & desc, ""), fTitle, Brushes.Black, x, 0)
            g.DrawString("Page " & (t + 1) & " of " & mCount, f, Brushes.Black, New RectangleF(0, 4, mWidth, 14), New StringFormat With {.Alignment = StringAlignment.Far})
            g.DrawLine(Pens.Black, 0, 24, mWidth, 24)

            ' Panel picture in the left half, kept in proportion.
            Dim box As New Rectangle(0, 30, mWidth \ 2 - 10, mHeight - 130)
            Dim bmp As Bitmap = Cell(mBitmaps, t)
            If bmp IsNot Nothing Then
                Dim s As Single = CSng(Math.Min(box.Width / bmp.Width, box.Height / bmp.Height))
                g.DrawImage(bmp, box.Left + (box.Width - bmp.Width * s) / 2, box.Top + (box.Height - bmp.Height * s) / 2, bmp.Width * s, bmp.Height * s)
            End If
            g.DrawRectangle(Pens.Gray, box)

            ' Colour labels, fabric legend, LCH count and notes under the picture.
            Dim lines As New List(Of String)
            Dim heads() As String = {"Top labels: ", "Labels: "}, texts() As String = {"" & Cell(mLabelsTop, t), "" & Cell(mLabels, t)}
            For j As Integer = 0 To 1
                If texts(j).Replace("|", "").Replace(",", "").Trim <> "" Then lines.Add(heads(j) & texts(j).Replace(",", ", ").Replace("|", "   |   "))
            Next
            Dim legend0 As String = "" & Cell(mLegend, t, 0), legend1 As String = "" & Cell(mLegend, t, 1)
            If legend0.Trim <> "" Then lines.Add("Legend: " & legend0)
            If legend1.Trim <> "" AndAlso legend1 <> legend0 Then lines.Add("Legend: " & legend1)
            If mLch.HasValue Then lines.Add("Number of LCH: " & mLch.Value)
            For j As Integer = 0 To 2
                Dim n As String = "" & Cell(mNotes, t, j)
                If n.Trim <> "" Then lines.Add(n)
            Next
            Dim y As Single = box.Bottom + 4
            For Each l As String In lines
                Dim h As Single = g.MeasureString(l, f, box.Width).Height
                If y + h > mHeight Then Exit For
                g.DrawString(l, f, Brushes.Black, New RectangleF(0, y, box.Width, h))
                y += h + 2
            Next

            DrawOptionTable(g, t, f, fBold, New RectangleF(mWidth \ 2, 30, mWidth - mWidth \ 2, mHeight - 30))
        End Using
    End Sub

    ''' <summary>Option rows 0 to ItemCount of type t; rows without a part number are left out.</summary>
    Private Sub DrawOptionTable(ByVal g As Graphics, ByVal t As Integer, ByVal f As Font, ByVal fBold As Font, ByVal area As RectangleF)
        Dim heads() As String = {"Part number", "Side", "Level", "Option codes", "Descriptions", "List"}
        Dim widths() As Single = {0.19F, 0.08F, 0.09F, 0.2F, 0.32F, 0.12F}
        Dim rows As New List(Of String())
        rows.Add(heads)
        If mOptions IsNot Nothing AndAlso t >= 0 AndAlso t <= mOptions.GetUpperBound(0) Then
            Dim o As PBComm.cPanelBuilder.PanelOptionPreviewType = mOptions(t)
            For r As Integer = 0 To o.ItemCount
                Dim pn As String = "" & Cell(o.PN, r)
                If pn.Trim = "" Then Continue For
                Dim level As Object = Cell(o.IndexLevel, r)
                rows.Add(New String() {pn, ("" & Cell(o.Side, r)).Trim, If(level Is Nothing, "", level.ToString), "" & Cell(o.OC, r), "" & Cell(o.OD, r), "" & Cell(o.UL, r)})
            Next
        End If
        Dim y As Single = area.Top
        For Each row As String() In rows
            Dim font As Font = If(row Is heads, fBold, f)
            Dim h As Single = 0
            For c As Integer = 0 To 5
                h = Math.Max(h, g.MeasureString(row(c), font, CInt(area.Width * widths(c)) - 4).Height)
            Next
            h += 4
            If y + h > area.Bottom Then
                g.DrawString("(more options not shown)", f, Brushes.Black, area.Left, y)
                Exit For
            End If
            If row Is heads Then g.FillRectangle(Brushes.LightGray, area.Left, y, area.Width, h)
            Dim x As Single = area.Left
            For c As Integer = 0 To 5
                Dim w As Single = area.Width * widths(c)
                g.DrawRectangle(Pens.Gray, x, y, w, h)
                g.DrawString(row(c), font, Brushes.Black, New RectangleF(x + 2, y + 2, w - 4, h - 4))
                x += w
            Next
            y += h
        Next
    End Sub

End Class
