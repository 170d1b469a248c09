' Stand-in for the DevExpress WinForms suite (part: XtraPrinting, XtraPrintingLinks), written
' from the program's callers: the print preview of a pivot grid or chart, its picture laid
' over as many pages as it needs.
Imports System.Drawing.Printing

Namespace DevExpress.XtraPrinting

    ' A control that can be printed: it gives its whole content as a picture.
    Public Interface IPrintable
        Function CreatePicture() As Bitmap
    End Interface

End Namespace

Namespace DevExpress.XtraPrintingLinks

    Public Class PrintableComponentLink
        Public Property Component As XtraPrinting.IPrintable

        ' Opens a print preview of A4 pages: the picture scaled to the page width (never
        ' enlarged), cut into page-high pieces. Its Print button sends the pages to a printer.
        ' (The preview is drawn here, not by PrintPreviewDialog, which needs an installed printer.)
        Public Sub ShowPreview()
            Dim pages As New List(Of Bitmap)
            Using pic As Bitmap = Component.CreatePicture()
                Dim bLand As Boolean = pic.Width > pic.Height
                Dim pw As Integer = If(bLand, 1123, 794), ph As Integer = If(bLand, 794, 1123), m As Integer = 38
                Dim k As Double = Math.Min(1.0, (pw - 2 * m) / pic.Width)
                Dim sliceH As Integer = CInt(Math.Floor((ph - 2 * m) / k))
                For y As Integer = 0 To pic.Height - 1 Step sliceH
                    Dim h As Integer = Math.Min(sliceH, pic.Height - y)
                    Dim pg As New Bitmap(pw, ph)
                    Using g As Graphics = Graphics.FromImage(pg)
                        g.Clear(Color.White)
                        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                        g.DrawImage(pic, New Rectangle(m, m, CInt(pic.Width * k), CInt(h * k)), New Rectangle(0, y, pic.Width, h), GraphicsUnit.Pixel)
                    End Using
                    pages.Add(pg)
                Next
            End Using
            Using f As New Form With {.Text = "Print Preview", .Width = 960, .Height = 760, .StartPosition = FormStartPosition.CenterParent, .ShowInTaskbar = False}
                Dim host As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray, .Padding = New Padding(20)}
                For Each pg As Bitmap In pages
                    host.Controls.Add(New PictureBox With {.Image = pg, .Size = pg.Size, .BorderStyle = BorderStyle.FixedSingle, .Margin = New Padding(10)})
                Next
                Dim bar As New ToolStrip()
                bar.Items.Add(New ToolStripButton("Print...", Nothing, Sub() PrintPages(f, pages)))
                bar.Items.Add(New ToolStripLabel(pages.Count & If(pages.Count = 1, " page", " pages")))
                bar.Items.Add(New ToolStripButton("Close", Nothing, Sub() f.Close()))
                f.Controls.Add(host)
                f.Controls.Add(bar)
                f.ShowDialog()
            End Using
            For Each pg As Bitmap In pages
                pg.Dispose()
            Next
        End Sub

        Private Shared Sub PrintPages(ByVal owner As Form, ByVal pages As List(Of Bitmap))
            Try
                Dim i As Integer = 0
                Dim doc As New PrintDocument()
                doc.DefaultPageSettings.Landscape = pages(0).Width > pages(0).Height
                AddHandler doc.BeginPrint, Sub() i = 0
                AddHandler doc.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                              e.Graphics.DrawImage(pages(i), e.PageBounds)
                                              i += 1
                                              e.HasMorePages = i < pages.Count
                                          End Sub
                Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                    If dlg.ShowDialog(owner) = DialogResult.OK Then doc.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(owner, ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
    End Class

End Namespace
