' Stand-in for the DevExpress WinForms suite (part: XtraPrinting export), written from the
' program's callers: writes a table of texts, or a picture, into a file of the asked format.
' .xls through NPOI (HSSF), .pdf through PdfPig, the other formats by hand.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports NPOI.HSSF.UserModel
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Writer

Namespace DevExpress.XtraPrinting

    Friend Module ExportTable

        ' Formats "xls", "html", "pdf", "txt", "rtf", "csv"; the first iHeaderRows rows are headers.
        Friend Sub Write(ByVal sFile As String, ByVal sFormat As String, ByVal oRows As IList(Of String()), Optional ByVal iHeaderRows As Integer = 1)
            Dim iCols As Integer = 0
            For Each r As String() In oRows
                iCols = Math.Max(iCols, r.Length)
            Next
            Dim oCell = Function(r As Integer, c As Integer) If(c < oRows(r).Length, If(oRows(r)(c), ""), "")
            ' Cells reach every format as plain text with no fonts, colours or column formats from
            ' the source; the only styling is bold or shaded header rows and right alignment for
            ' body cells that parse as numbers in the current culture.
            Select Case sFormat.ToLowerInvariant()
                Case "csv"
                    Dim sb As New StringBuilder
                    For r As Integer = 0 To oRows.Count - 1
                        Dim parts As New List(Of String)
                        For c As Integer = 0 To iCols - 1
                            Dim s As String = oCell(r, c)
                            If s.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                            parts.Add(s)
                        Next
                        sb.Append(String.Join(",", parts)).Append(ControlChars.CrLf)
                    Next
                    File.WriteAllText(sFile, sb.ToString(), New UTF8Encoding(True))
                Case "txt", "text"
                    Dim w(iCols - 1) As Integer
                    For r As Integer = 0 To oRows.Count - 1
                        For c As Integer = 0 To iCols - 1
                            w(c) = Math.Max(w(c), oCell(r, c).Length)
                        Next
                    Next
                    Dim sb As New StringBuilder
                    For r As Integer = 0 To oRows.Count - 1
                        Dim line As New StringBuilder
                        For c As Integer = 0 To iCols - 1
                            Dim s As String = oCell(r, c)
                            line.Append(If(r >= iHeaderRows AndAlso IsNumber(s), s.PadLeft(w(c)), s.PadRight(w(c)))).Append("  ")
                        Next
                        sb.Append(line.ToString().TrimEnd()).Append(ControlChars.CrLf)
                    Next
                    File.WriteAllText(sFile, sb.ToString(), New UTF8Encoding(True))
                Case "html", "htm"
                    Dim sb As New StringBuilder
                    sb.Append("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>").Append(Net.WebUtility.HtmlEncode(Path.GetFileNameWithoutExtension(sFile))).Append("</title></head><body>" & vbCrLf)
                    sb.Append("<table border=""1"" cellspacing=""0"" cellpadding=""3"" style=""border-collapse:collapse;font-family:sans-serif;font-size:10pt"">" & vbCrLf)
                    For r As Integer = 0 To oRows.Count - 1
                        sb.Append("<tr>")
                        For c As Integer = 0 To iCols - 1
                            Dim s As String = oCell(r, c)
                            Dim sTag As String = If(r < iHeaderRows, "th", "td")
                            sb.Append("<").Append(sTag).Append(If(r >= iHeaderRows AndAlso IsNumber(s), " align=""right""", "")).Append(">")
                            sb.Append(If(s = "", "&nbsp;", Net.WebUtility.HtmlEncode(s))).Append("</").Append(sTag).Append(">")
                        Next
                        sb.Append("</tr>" & vbCrLf)
                    Next
                    sb.Append("</table></body></html>" & vbCrLf)
                    File.WriteAllText(sFile, sb.ToString(), New UTF8Encoding(False))
                Case "rtf"
                    Dim w(iCols - 1) As Integer
                    For r As Integer = 0 To oRows.Count - 1
                        For c As Integer = 0 To iCols - 1
                            w(c) = Math.Max(w(c), oCell(r, c).Length)
                        Next
                    Next
                    Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fswiss Arial;}}\fs18" & vbCrLf)
                    For r As Integer = 0 To oRows.Count - 1
                        sb.Append("\trowd\trgaph60")
                        Dim x As Integer = 0
                        For c As Integer = 0 To iCols - 1
                            x += Math.Max(4, w(c) + 2) * 110
                            sb.Append("\clbrdrt\brdrs\clbrdrl\brdrs\clbrdrb\brdrs\clbrdrr\brdrs\cellx").Append(x)
                        Next
                        sb.Append(vbCrLf)
                        For c As Integer = 0 To iCols - 1
                            Dim s As String = oCell(r, c)
                            sb.Append(If(r < iHeaderRows, "\pard\intbl\b ", If(IsNumber(s), "\pard\intbl\qr ", "\pard\intbl "))).Append(RtfText(s)).Append(If(r < iHeaderRows, "\b0\cell ", "\cell "))
                        Next
                        sb.Append("\row" & vbCrLf)
                    Next
                    sb.Append("}")
                    File.WriteAllText(sFile, sb.ToString(), Encoding.ASCII)
                Case "xls"
                    Dim wb As New HSSFWorkbook()
                    Dim sh = wb.CreateSheet("Sheet1")
                    Dim oBold = wb.CreateCellStyle()
                    Dim oFont = wb.CreateFont()
                    oFont.IsBold = True
                    oBold.SetFont(oFont)
                    Dim oStyles As New Dictionary(Of String, NPOI.SS.UserModel.ICellStyle)
                    For r As Integer = 0 To oRows.Count - 1
                        Dim row = sh.CreateRow(r)
                        For c As Integer = 0 To iCols - 1
                            Dim s As String = oCell(r, c)
                            If s = "" Then Continue For
                            Dim cell = row.CreateCell(c)
                            Dim d As Double
                            ' A body cell that parses becomes a numeric cell whose number format
                            ' is rebuilt from its text, not taken from a source column: in en-US,
                            ' "1,234.50" gives iDec = 8 - 5 - 1 = 2 and, with a group separator
                            ' present, the format "#,##0.00".
                            If r >= iHeaderRows AndAlso Double.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then
                                cell.SetCellValue(d)
                                Dim iDec As Integer = s.Length - s.LastIndexOf(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) - 1
                                If s.LastIndexOf(CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) < 0 Then iDec = 0
                                Dim sFmt As String = If(s.Contains(CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator), "#,##0", "0") & If(iDec > 0, "." & New String("0"c, iDec), "")
                                If Not oStyles.ContainsKey(sFmt) Then
                                    oStyles(sFmt) = wb.CreateCellStyle()
                                    oStyles(sFmt).DataFormat = wb.CreateDataFormat().GetFormat(sFmt)
                                End If
                                cell.CellStyle = oStyles(sFmt)
                            Else
                                cell.SetCellValue(s)
                                If r < iHeaderRows Then cell.CellStyle = oBold
                            End If
                        Next
                    Next
                    For c As Integer = 0 To Math.Min(iCols, 255) - 1
                        Dim iMax As Integer = 4
                        For r As Integer = 0 To oRows.Count - 1
                            iMax = Math.Max(iMax, oCell(r, c).Length)
                        Next
                        sh.SetColumnWidth(c, Math.Min(255, iMax + 2) * 256)
                    Next
                    Using fs As New FileStream(sFile, FileMode.Create, FileAccess.Write)
                        wb.Write(fs)
                    End Using
                Case "pdf"
                    WritePdfTable(sFile, oRows, iCols, iHeaderRows)
                Case Else
                    ' Any other format, xlsx included, throws ArgumentException, although
                    ' DevExpress can export xlsx.
                    Throw New ArgumentException("Unknown export format: " & sFormat)
            End Select
        End Sub

        ' Formats "png", "jpg", "bmp", "gif" (by ImageFormat), "pdf", "xls", "html".
        Friend Sub WriteImage(ByVal sFile As String, ByVal sFormat As String, ByVal oImage As Image)
            Dim png As Byte()
            Using ms As New MemoryStream
                oImage.Save(ms, Imaging.ImageFormat.Png)
                png = ms.ToArray()
            End Using
            Select Case sFormat.ToLowerInvariant()
                Case "png" : oImage.Save(sFile, Imaging.ImageFormat.Png)
                Case "jpg", "jpeg" : oImage.Save(sFile, Imaging.ImageFormat.Jpeg)
                Case "bmp" : oImage.Save(sFile, Imaging.ImageFormat.Bmp)
                Case "gif" : oImage.Save(sFile, Imaging.ImageFormat.Gif)
                Case "html", "htm"
                    File.WriteAllText(sFile, "<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""></head><body><img width=""" & oImage.Width & """ height=""" & oImage.Height & """ src=""data:image/png;base64," & Convert.ToBase64String(png) & """></body></html>" & vbCrLf, New UTF8Encoding(False))
                Case "xls"
                    Dim wb As New HSSFWorkbook()
                    Dim sh = wb.CreateSheet("Sheet1")
                    Dim iPic As Integer = wb.AddPicture(png, NPOI.SS.UserModel.PictureType.PNG)
                    Dim oPatr = sh.CreateDrawingPatriarch()
                    Dim oPic = oPatr.CreatePicture(New HSSFClientAnchor(0, 0, 0, 0, 0, 0, 1, 1), iPic)
                    oPic.Resize()
                    Using fs As New FileStream(sFile, FileMode.Create, FileAccess.Write)
                        wb.Write(fs)
                    End Using
                Case "pdf"
                    Dim b As New PdfDocumentBuilder()
                    Dim bLand As Boolean = oImage.Width > oImage.Height
                    Dim pw As Double = If(bLand, 842, 595), ph As Double = If(bLand, 595, 842)
                    Dim k As Double = Math.Min(1.0, Math.Min((pw - 60) / (oImage.Width * 0.75), (ph - 60) / (oImage.Height * 0.75))) * 0.75
                    Dim page = b.AddPage(pw, ph)
                    Dim iw As Double = oImage.Width * k, ih As Double = oImage.Height * k
                    page.AddPng(png, New PdfRectangle(30, ph - 30 - ih, 30 + iw, ph - 30))
                    File.WriteAllBytes(sFile, b.Build())
                Case Else
                    Throw New ArgumentException("Unknown image format: " & sFormat)
            End Select
        End Sub

        ' The format word for a file name's extension ("xlsx" gives "xls", "htm" gives "html").
        Friend Function FormatOf(ByVal sFile As String, ByVal sDefault As String) As String
            Dim s As String = Path.GetExtension(If(sFile, "")).TrimStart("."c).ToLowerInvariant()
            Select Case s
                Case "jpg", "jpeg" : Return "jpg"
                Case "png", "bmp", "gif" : Return s
                Case Else : Return sDefault
            End Select
        End Function

        Private Function IsNumber(ByVal s As String) As Boolean
            Dim d As Double
            Return s <> "" AndAlso Double.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d)
        End Function

        Private Function RtfText(ByVal s As String) As String
            Dim sb As New StringBuilder
            For Each ch As Char In s
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\").Append(ch)
                    Case Else
                        If AscW(ch) < 128 Then sb.Append(ch) Else sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                End Select
            Next
            Return sb.ToString()
        End Function

        ' A table on A4 pages (landscape when wide), header rows repeated on each page. A TrueType
        ' font from the system (DejaVu Sans) is embedded so every script prints; else Helvetica.
        Private Sub WritePdfTable(ByVal sFile As String, ByVal oRows As IList(Of String()), ByVal iCols As Integer, ByVal iHeaderRows As Integer)
            Dim b As New PdfDocumentBuilder(), mb As New PdfDocumentBuilder()
            Dim oFont As PdfDocumentBuilder.AddedFont = Nothing, mFont As PdfDocumentBuilder.AddedFont = Nothing
            For Each sTtf As String In {"/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf")}
                If File.Exists(sTtf) Then
                    oFont = b.AddTrueTypeFont(File.ReadAllBytes(sTtf))
                    mFont = mb.AddTrueTypeFont(File.ReadAllBytes(sTtf))
                    Exit For
                End If
            Next
            Dim bStd As Boolean = oFont Is Nothing
            If bStd Then
                oFont = b.AddStandard14Font(UglyToad.PdfPig.Fonts.Standard14Fonts.Standard14Font.Helvetica)
                mFont = mb.AddStandard14Font(UglyToad.PdfPig.Fonts.Standard14Fonts.Standard14Font.Helvetica)
            End If
            ' Without either TrueType file, every character above code 255 prints as "?" in
            ' standard Helvetica, while DevExpress PDF export embeds fonts that carry the text's
            ' own characters.
            Dim Clean = Function(s As String) If(bStd, New String(s.Select(Function(ch) If(AscW(ch) < 256, ch, "?"c)).ToArray()), s)
            ' Widths at 10 points, measured on a page of a second, unused document.
            Dim mPage As PdfPageBuilder = mb.AddPage(10000, 100)
            Dim TextWidth = Function(s As String) As Double
                                If s = "" Then Return 0
                                Try
                                    Dim letters = mPage.MeasureText(s, 10, New PdfPoint(0, 0), mFont)
                                    If letters.Count > 0 Then Return letters.Max(Function(l) l.EndBaseLine.X) - letters.Min(Function(l) l.StartBaseLine.X)
                                Catch ex As Exception
                                End Try
                                Return s.Length * 6
                            End Function
            Dim w(Math.Max(iCols, 1) - 1) As Double
            For r As Integer = 0 To oRows.Count - 1
                For c As Integer = 0 To iCols - 1
                    Dim s As String = Clean(If(c < oRows(r).Length, If(oRows(r)(c), ""), ""))
                    w(c) = Math.Max(w(c), TextWidth(s) + 8)
                Next
            Next
            Dim total As Double = w.Sum()
            Dim bLand As Boolean = total > 535
            Dim pw As Double = If(bLand, 842, 595), ph As Double = If(bLand, 595, 842)
            Dim size As Double = Math.Max(5, Math.Min(10, 10 * (pw - 60) / Math.Max(total, 1)))
            Dim k As Double = size / 10
            Dim rowH As Double = size * 1.6
            Dim page As PdfPageBuilder = Nothing
            Dim y As Double = 0
            Dim DrawRow = Sub(r As Integer)
                              Dim x As Double = 30
                              For c As Integer = 0 To iCols - 1
                                  Dim s As String = Clean(If(c < oRows(r).Length, If(oRows(r)(c), ""), ""))
                                  If r < iHeaderRows Then page.SetTextAndFillColor(230, 230, 230) : page.DrawRectangle(New PdfPoint(x, y - rowH), w(c) * k, rowH, 0.5, True) : page.ResetColor()
                                  page.DrawRectangle(New PdfPoint(x, y - rowH), w(c) * k, rowH, 0.5)
                                  Dim tx As Double = x + 4 * k
                                  If r >= iHeaderRows AndAlso IsNumber(s) Then tx = x + w(c) * k - 4 * k - TextWidth(s) * k
                                  If s <> "" Then page.AddText(s, size, New PdfPoint(tx, y - rowH + size * 0.45), oFont)
                                  x += w(c) * k
                              Next
                              y -= rowH
                          End Sub
            For r As Integer = iHeaderRows To Math.Max(oRows.Count - 1, iHeaderRows)
                If page Is Nothing OrElse y - rowH < 30 Then
                    page = b.AddPage(pw, ph)
                    y = ph - 30
                    For h As Integer = 0 To Math.Min(iHeaderRows, oRows.Count) - 1
                        DrawRow(h)
                    Next
                End If
                If r < oRows.Count Then DrawRow(r)
            Next
            File.WriteAllBytes(sFile, b.Build())
        End Sub

    End Module

End Namespace
