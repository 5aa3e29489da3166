''' <summary>
''' The employee report printed from the employee list: a page for each selected employee, with the
''' list's shown columns as caption and value. With a printer installed the preview is the print
''' preview dialog and printing goes to that printer. Without one (under Mono that is a machine
''' with no CUPS printer, where the printing system refuses to start) the same pages are drawn on
''' images: the preview shows them in a window, and printing writes them to a PDF file named after
''' the screen in the temp folder, e.g. /tmp/uiMstEmployee.pdf.
''' </summary>
Public Class PrnEmployeeReport
    Inherits PrintDocument

    ''' <summary>
    ''' A4 and the print system's default margins, in hundredths of an inch: the page when no
    ''' printer gives one.
    ''' </summary>
    Private Shared ReadOnly PaperBounds As New Rectangle(0, 0, 827, 1169)
    Private Shared ReadOnly PaperMarginBounds As New Rectangle(100, 100, 627, 969)
    ''' <summary>
    ''' Dots per inch of the page images.
    ''' </summary>
    Private Const ImageResolution As Integer = 200

    Private mOwner As Control
    Private mCaptions As New List(Of String)
    Private mEmployees As New List(Of String())
    Private mPage As Integer

    ''' <summary>
    ''' Takes the selected rows' values of the list's shown columns, in the order of the list, and
    ''' names the document after the screen.
    ''' </summary>
    Public Sub Prepare(ByVal ui As Control, ByVal rows As DataGridViewSelectedRowCollection)
        mOwner = ui
        DocumentName = ui.GetType().Name

        Dim columns As New List(Of DataGridViewColumn)
        For Each col As DataGridViewColumn In rows(0).DataGridView.Columns
            If col.Visible Then columns.Add(col)
        Next
        columns.Sort(AddressOf CompareDisplayIndex)
        For Each col As DataGridViewColumn In columns
            mCaptions.Add(col.HeaderText)
        Next

        Dim sorted As New List(Of DataGridViewRow)
        For Each row As DataGridViewRow In rows
            sorted.Add(row)
        Next
        sorted.Sort(AddressOf CompareIndex)
        For Each row As DataGridViewRow In sorted
            Dim values As New List(Of String)
            For Each col As DataGridViewColumn In columns
                values.Add(Convert.ToString(row.Cells(col.Index).FormattedValue))
            Next
            mEmployees.Add(values.ToArray)
        Next
    End Sub
    Private Shared Function CompareDisplayIndex(ByVal a As DataGridViewColumn, ByVal b As DataGridViewColumn) As Integer
        Return a.DisplayIndex.CompareTo(b.DisplayIndex)
    End Function
    Private Shared Function CompareIndex(ByVal a As DataGridViewRow, ByVal b As DataGridViewRow) As Integer
        Return a.Index.CompareTo(b.Index)
    End Function

    Public Sub PreviewDocuments()
        If PrinterSettings.IsValid Then
            Dim dlg As New PrintPreviewDialog
            dlg.Document = Me
            dlg.ShowDialog(mOwner)
            Return
        End If

        Dim frm As New Form
        frm.Text = "Print Preview - " & DocumentName
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowInTaskbar = False
        frm.Size = New Size(700, 760)
        Dim pnl As New FlowLayoutPanel
        pnl.Dock = DockStyle.Fill
        pnl.AutoScroll = True
        pnl.FlowDirection = FlowDirection.TopDown
        pnl.WrapContents = False
        pnl.BackColor = SystemColors.AppWorkspace
        For Each page As Bitmap In RenderPages()
            Dim pic As New PictureBox
            pic.Image = page
            pic.SizeMode = PictureBoxSizeMode.Zoom
            pic.Size = New Size(620, 877)
            pic.Margin = New Padding(15)
            pnl.Controls.Add(pic)
        Next
        frm.Controls.Add(pnl)
        frm.ShowDialog(mOwner)
    End Sub

    Public Sub PrintDocuments()
        If PrinterSettings.IsValid Then
            Print()
            Return
        End If

        Dim document As New PdfSharp.Pdf.PdfDocument
        For Each page As Bitmap In RenderPages()
            Dim pdfPage As PdfSharp.Pdf.PdfPage = document.AddPage()
            pdfPage.Width = PdfSharp.Drawing.XUnit.FromInch(PaperBounds.Width / 100)
            pdfPage.Height = PdfSharp.Drawing.XUnit.FromInch(PaperBounds.Height / 100)
            Using stream As New IO.MemoryStream
                page.Save(stream, Imaging.ImageFormat.Png)
                stream.Position = 0
                Using image As PdfSharp.Drawing.XImage = PdfSharp.Drawing.XImage.FromStream(stream)
                    Using gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(pdfPage)
                        gfx.DrawImage(image, 0, 0, pdfPage.Width.Point, pdfPage.Height.Point)
                    End Using
                End Using
            End Using
        Next
        document.Save(IO.Path.Combine(IO.Path.GetTempPath(), DocumentName & ".pdf"))
    End Sub

    ''' <summary>
    ''' The pages as OnPrintPage draws them, each on an image of the A4 page.
    ''' </summary>
    Private Function RenderPages() As List(Of Bitmap)
        Dim pages As New List(Of Bitmap)
        Dim e As PrintPageEventArgs
        OnBeginPrint(New PrintEventArgs)
        Do
            Dim page As New Bitmap(PaperBounds.Width * ImageResolution \ 100, PaperBounds.Height * ImageResolution \ 100)
            Using g As Graphics = Graphics.FromImage(page)
                g.Clear(Color.White)
                ' A unit is a hundredth of an inch, as on a printer's page. Mono's drawing library
                ' does not honour page units, so the scale is set through the transform.
                g.ScaleTransform(ImageResolution / 100.0F, ImageResolution / 100.0F)
                e = New PrintPageEventArgs(g, PaperMarginBounds, PaperBounds, Nothing)
                OnPrintPage(e)
            End Using
            pages.Add(page)
        Loop While e.HasMorePages
        OnEndPrint(New PrintEventArgs)
        Return pages
    End Function

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        mPage = 0
        MyBase.OnBeginPrint(e)
    End Sub

    ''' <summary>
    ''' One employee: a title and the page number, then a caption and value line for each column.
    ''' </summary>
    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim area As Rectangle = e.MarginBounds
        Using titleFont As New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold), _
              captionFont As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold), _
              valueFont As New Font(FontFamily.GenericSansSerif, 10)
            Dim y As Single = area.Top
            g.DrawString("Employee", titleFont, Brushes.Black, area.Left, y)
            Dim pageText As String = String.Format("Page {0} of {1}", mPage + 1, mEmployees.Count)
            g.DrawString(pageText, valueFont, Brushes.Black, area.Right - g.MeasureString(pageText, valueFont).Width, y)
            y += titleFont.GetHeight(g) * 1.5F
            g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
            y += valueFont.GetHeight(g)

            Dim values() As String = mEmployees(mPage)
            Dim captionWidth As Single = area.Width * 0.3F
            For i As Integer = 0 To mCaptions.Count - 1
                Dim box As New RectangleF(area.Left + captionWidth, y, area.Width - captionWidth, area.Bottom - y)
                g.DrawString(mCaptions(i), captionFont, Brushes.Black, area.Left, y)
                g.DrawString(values(i), valueFont, Brushes.Black, box)
                y += Math.Max(captionFont.GetHeight(g), g.MeasureString(values(i), valueFont, CInt(box.Width)).Height) * 1.3F
            Next
        End Using
        mPage += 1
        e.HasMorePages = mPage < mEmployees.Count
        MyBase.OnPrintPage(e)
    End Sub
End Class
