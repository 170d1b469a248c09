' Stand-in for the DevExpress WinForms suite (part: XtraPrinting, XtraPrintingLinks), written
' from the program's callers: the print preview of a pivot grid or chart, as its picture laid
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

        ' Opens a print preview: the picture scaled to the page width (never enlarged), cut
        ' into page-high pieces.
        Public Sub ShowPreview()
            Dim pic As Bitmap = Component.CreatePicture()
            Dim y As Integer = 0
            Dim doc As New PrintDocument()
            doc.DefaultPageSettings.Landscape = pic.Width > pic.Height
            AddHandler doc.BeginPrint, Sub() y = 0
            AddHandler doc.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                          Dim m As Rectangle = e.MarginBounds
                                          Dim k As Double = Math.Min(1.0, m.Width / pic.Width)
                                          Dim h As Integer = Math.Min(pic.Height - y, CInt(Math.Floor(m.Height / k)))
                                          e.Graphics.DrawImage(pic, New Rectangle(m.X, m.Y, CInt(pic.Width * k), CInt(h * k)), New Rectangle(0, y, pic.Width, h), GraphicsUnit.Pixel)
                                          y += h
                                          e.HasMorePages = y < pic.Height
                                      End Sub
            Using dlg As New PrintPreviewDialog With {.Document = doc, .Width = 900, .Height = 700, .UseAntiAlias = True}
                dlg.ShowDialog()
            End Using
            pic.Dispose()
        End Sub
    End Class

End Namespace
