' Stand-in for the PDF rendering of the ReportViewer control's local report, which is not served:
' the processed report is drawn with PDFsharp.

''' <summary>
''' Draws the report on pages of the definition's size: the parameters at the top of each page,
''' then the table of the fields with a header row, continued on further pages. Columns that do
''' not fit the page's width go to pages of their own, after those of the columns before them.
''' </summary>
Friend NotInheritable Class PdfRenderer
    Private Const FontSize As Double = 7
    Private Const Padding As Double = 2
    Private Const MaxColumnWidth As Double = 180

    Public Shared Function Render(ByVal definition As ReportDefinition, ByVal report As ProcessedReport) As Byte()
        DejaVuFontResolver.Register()
        Dim font As New XFont("DejaVu Sans", FontSize, XFontStyleEx.Regular)
        Dim bold As New XFont("DejaVu Sans", FontSize, XFontStyleEx.Bold)
        Dim lineHeight As Double = FontSize * 1.25 + 2 * Padding
        Dim usableWidth As Double = definition.PageWidth - definition.LeftMargin - definition.RightMargin

        ' The text of every cell, and the width of each column: its widest text, within bounds.
        Dim header As List(Of String) = report.Fields.Select(Function(f) f.Name).ToList
        Dim cells As List(Of String()) = report.Rows.Select(Function(r) r.Select(Function(v) Format(v)).ToArray).ToList
        Dim numeric(header.Count - 1) As Boolean
        Dim widths(header.Count - 1) As Double
        Dim measure As XGraphics = XGraphics.CreateMeasureContext(New XSize(definition.PageWidth, definition.PageHeight), XGraphicsUnit.Point, XPageDirection.Downwards)
        For c As Integer = 0 To header.Count - 1
            widths(c) = measure.MeasureString(header(c), bold).Width
            For r As Integer = 0 To cells.Count - 1
                widths(c) = Math.Max(widths(c), measure.MeasureString(cells(r)(c), font).Width)
                If IsNumber(report.Rows(r)(c)) Then numeric(c) = True
            Next
            widths(c) = Math.Min(widths(c) + 2 * Padding, Math.Min(MaxColumnWidth, usableWidth))
        Next

        ' Columns in groups that fit the page's width.
        Dim groups As New List(Of List(Of Integer))
        Dim used As Double = 0
        For c As Integer = 0 To header.Count - 1
            If groups.Count = 0 OrElse used + widths(c) > usableWidth Then
                groups.Add(New List(Of Integer))
                used = 0
            End If
            groups(groups.Count - 1).Add(c)
            used += widths(c)
        Next
        If groups.Count = 0 Then groups.Add(New List(Of Integer))

        Dim document As New PdfDocument
        For Each group As List(Of Integer) In groups
            Dim r As Integer = 0
            Do
                Dim page As PdfPage = document.AddPage
                page.Width = XUnit.FromPoint(definition.PageWidth)
                page.Height = XUnit.FromPoint(definition.PageHeight)
                Using gfx As XGraphics = XGraphics.FromPdfPage(page)
                    Dim y As Double = definition.TopMargin
                    For Each parameter As KeyValuePair(Of String, Specialized.StringCollection) In report.Parameters
                        Dim line As String = parameter.Key & ": " & String.Join(", ", parameter.Value.Cast(Of String))
                        gfx.DrawString(Fit(gfx, line, font, usableWidth), font, XBrushes.Black, New XRect(definition.LeftMargin, y, usableWidth, lineHeight), XStringFormats.CenterLeft)
                        y += lineHeight
                    Next
                    y += lineHeight / 2
                    DrawRow(gfx, group, header.ToArray, widths, Nothing, definition.LeftMargin, y, lineHeight, bold)
                    y += lineHeight
                    While r < cells.Count AndAlso y + lineHeight <= definition.PageHeight - definition.BottomMargin
                        DrawRow(gfx, group, cells(r), widths, numeric, definition.LeftMargin, y, lineHeight, font)
                        y += lineHeight
                        r += 1
                    End While
                End Using
            Loop While r < cells.Count
        Next

        Using output As New MemoryStream
            document.Save(output, False)
            Return output.ToArray
        End Using
    End Function

    Private Shared Sub DrawRow(ByVal gfx As XGraphics, ByVal columns As List(Of Integer), ByVal texts() As String, ByVal widths() As Double, ByVal rightAligned() As Boolean, ByVal x As Double, ByVal y As Double, ByVal height As Double, ByVal font As XFont)
        For Each c As Integer In columns
            gfx.DrawRectangle(XPens.Black, x, y, widths(c), height)
            Dim box As New XRect(x + Padding, y, widths(c) - 2 * Padding, height)
            Dim format As XStringFormat = XStringFormats.CenterLeft
            If rightAligned IsNot Nothing AndAlso rightAligned(c) Then format = XStringFormats.CenterRight
            gfx.DrawString(Fit(gfx, texts(c), font, box.Width), font, XBrushes.Black, box, format)
            x += widths(c)
        Next
    End Sub

    ''' <summary>
    ''' The text, cut short with "..." when it is wider than width.
    ''' </summary>
    Private Shared Function Fit(ByVal gfx As XGraphics, ByVal text As String, ByVal font As XFont, ByVal width As Double) As String
        If gfx.MeasureString(text, font).Width <= width Then Return text
        Dim length As Integer = text.Length
        Do While length > 0 AndAlso gfx.MeasureString(text.Substring(0, length) & "...", font).Width > width
            length -= 1
        Loop
        Return text.Substring(0, length) & "..."
    End Function

    Private Shared Function Format(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function IsNumber(ByVal value As Object) As Boolean
        Return TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Single OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Short
    End Function
End Class

''' <summary>
''' PDFsharp finds no fonts of its own here: every family is drawn with Debian's DejaVu Sans
''' (fonts-dejavu-core), in its bold, oblique and bold oblique faces as asked.
''' </summary>
Friend NotInheritable Class DejaVuFontResolver
    Implements IFontResolver

    Private Const FontFolder As String = "/usr/share/fonts/truetype/dejavu/"
    Private Shared ReadOnly Lock As New Object

    ''' <summary>
    ''' Installs the resolver unless the program has set one already.
    ''' </summary>
    Public Shared Sub Register()
        SyncLock Lock
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New DejaVuFontResolver
        End SyncLock
    End Sub

    Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Dim face As String = "DejaVuSans"
        If isBold AndAlso isItalic Then
            face = "DejaVuSans-BoldOblique"
        ElseIf isBold Then
            face = "DejaVuSans-Bold"
        ElseIf isItalic Then
            face = "DejaVuSans-Oblique"
        End If
        Return New FontResolverInfo(face)
    End Function

    Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
        Return File.ReadAllBytes(FontFolder & faceName & ".ttf")
    End Function
End Class
