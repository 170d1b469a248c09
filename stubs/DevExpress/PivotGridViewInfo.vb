' Stand-in for the DevExpress WinForms suite (part: XtraPivotGrid.ViewInfo), written from the
' program's callers: where the parts of a pivot grid lie, how they are drawn, what is under a point.
Imports DevExpress.XtraPivotGrid.Data

Namespace DevExpress.XtraPivotGrid.ViewInfo

    Public Enum PivotGridHitTest
        None
        HeaderField
        Value
        Cell
    End Enum

    ' What lies under a point: a field header, a heading, or a data cell (X column, Y row);
    ' and the area (and place in it) where a dragged field header would go.
    Public Class PivotGridHitInfo
        Public ReadOnly Property HitTest As PivotGridHitTest
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property CellPoint As Point
        Friend DropArea As PivotArea?
        Friend DropIndex As Integer

        Friend Sub New(ByVal hit As PivotGridHitTest, ByVal f As PivotGridField, ByVal cell As Point)
            HitTest = hit
            Field = f
            CellPoint = cell
        End Sub
    End Class

    Friend Class PivotGridViewInfo
        Private Class FieldButton
            Public Field As PivotGridField
            Public Area As PivotArea
            Public Bounds As Rectangle
        End Class

        Private ReadOnly mGrid As PivotGridControl
        Private d As PivotGridData
        Private mFont, mBold As Font
        Private rowH, stripH, btnH, H, W, RW, yHead, yData, xColStrip As Integer
        Private levelX(), colX() As Integer
        Private colSpans, rowSpans As List(Of HeaderSpan)
        Private ReadOnly mButtons As New List(Of FieldButton)
        Friend Size As Size

        ''' <summary>
        ''' These fixed colours are used in place of DevExpress's skins and the control's Appearance
        ''' settings, which this stub never reads; the text colour is the only one taken from the
        ''' grid (its ForeColor).
        ''' </summary>
        Private Shared ReadOnly StripBack As Color = Color.FromArgb(236, 238, 242), HeadBack As Color = Color.FromArgb(245, 246, 248)
        Private Shared ReadOnly GridLine As Color = Color.FromArgb(208, 212, 220), TotalBack As Color = Color.FromArgb(250, 249, 236), GrandBack As Color = Color.FromArgb(243, 241, 222)
        Private Shared ReadOnly SelBack As Color = Color.FromArgb(198, 222, 252)

        Friend Sub New(ByVal grid As PivotGridControl)
            mGrid = grid
        End Sub

        Friend Sub Calc()
            d = mGrid.Data
            mFont = mGrid.Font
            mBold = New Font(mFont, FontStyle.Bold)
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                Dim M = Function(s As String, f As Font) CInt(Math.Ceiling(g.MeasureString(If(s, ""), f).Width))
                rowH = mFont.Height + 8
                btnH = mFont.Height + 6
                stripH = btnH + 8
                W = d.HeaderLevels(True)
                H = d.HeaderLevels(False)
                colSpans = d.GetHeaderSpans(False)
                rowSpans = d.GetHeaderSpans(True)
                ' Widths of the row heading columns, one per row field.
                Dim lw(W - 1) As Integer
                For L As Integer = 0 To W - 1
                    lw(L) = If(L < d.RowFields.Count, M(d.RowFields(L).HeaderText, mFont) + 20, M("Drop Row Fields Here", mFont) + 12)
                Next
                Fit(lw, rowSpans.Select(Function(sp) Tuple.Create(sp.Level, sp.Levels, M(sp.Text, If(sp.ValueType = PivotGridValueType.Value, mFont, mBold)) + 12)))
                levelX = Cumulate(lw, 0)
                RW = levelX(W)
                ' Widths of the data columns.
                Dim cw(d.Columns.Count - 1) As Integer
                For c As Integer = 0 To d.Columns.Count - 1
                    ' The longest text of the column is measured (digits are about equally wide).
                    Dim sLong As String = ""
                    For r As Integer = 0 To d.Rows.Count - 1
                        Dim sCell As String = d.GetCellText(r, c)
                        If sCell.Length > sLong.Length Then sLong = sCell
                    Next
                    cw(c) = Math.Max(60, M(sLong & "0", mFont) + 12)
                Next
                Fit(cw, colSpans.Select(Function(sp) Tuple.Create(sp.Start, sp.Count, M(sp.Text, If(sp.ValueType = PivotGridValueType.Value, mFont, mBold)) + 12)))
                colX = Cumulate(cw, RW)
                ' Field headers: filter strip, data and column strip, row fields on the last heading row.
                mButtons.Clear()
                Dim Place = Function(lst As IEnumerable(Of PivotGridField), a As PivotArea, x As Integer, y As Integer) As Integer
                                For Each f As PivotGridField In lst
                                    Dim bw As Integer = M(f.HeaderText, mFont) + 18
                                    mButtons.Add(New FieldButton With {.Field = f, .Area = a, .Bounds = New Rectangle(x, y, bw, btnH)})
                                    x += bw + 4
                                Next
                                Return x
                            End Function
                Dim xMax As Integer = Place(mGrid.Fields.Where(Function(f) f.Visible AndAlso f.Area = PivotArea.FilterArea).OrderBy(Function(f) f.AreaIndex), PivotArea.FilterArea, 4, 4)
                Dim xData As Integer = Place(d.DataFields, PivotArea.DataArea, 4, stripH + 4)
                If d.DataFields.Count = 0 Then xData = M("Drop Data Items Here", mFont) + 12
                xColStrip = Math.Max(RW, xData + 8)
                xMax = Math.Max(xMax, Place(d.ColumnFields, PivotArea.ColumnArea, xColStrip + 4, stripH + 4))
                yHead = 2 * stripH
                yData = yHead + H * rowH
                For L As Integer = 0 To d.RowFields.Count - 1
                    mButtons.Add(New FieldButton With {.Field = d.RowFields(L), .Area = PivotArea.RowArea, .Bounds = New Rectangle(levelX(L) + 2, yData - rowH + 2, levelX(L + 1) - levelX(L) - 4, rowH - 4)})
                Next
                Size = New Size(Math.Max(colX(colX.Length - 1), Math.Max(xMax, xColStrip + M("Drop Column Fields Here", mFont) + 12)) + 1, yData + d.Rows.Count * rowH + 1)
            End Using
        End Sub

        ' Widens the last of the columns a spanning text covers when the text does not fit.
        Private Shared Sub Fit(ByVal widths As Integer(), ByVal needs As IEnumerable(Of Tuple(Of Integer, Integer, Integer)))
            For Each n In needs.OrderBy(Function(x) x.Item2)
                Dim have As Integer = 0
                For i As Integer = n.Item1 To n.Item1 + n.Item2 - 1
                    have += widths(i)
                Next
                If n.Item3 > have Then widths(n.Item1 + n.Item2 - 1) += n.Item3 - have
            Next
        End Sub

        Private Shared Function Cumulate(ByVal widths As Integer(), ByVal x0 As Integer) As Integer()
            Dim x(widths.Length) As Integer
            x(0) = x0
            For i As Integer = 0 To widths.Length - 1
                x(i + 1) = x(i) + widths(i)
            Next
            Return x
        End Function

        Friend Sub Paint(ByVal g As Graphics, ByVal clip As Rectangle, ByVal sel As HashSet(Of Point))
            Dim right As Integer = Math.Max(Size.Width, clip.Right)
            Dim sfL As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
            Dim sfR As New StringFormat(sfL) With {.Alignment = StringAlignment.Far}
            Dim sfC As New StringFormat(sfL) With {.Alignment = StringAlignment.Center}
            Using back As New SolidBrush(StripBack), head As New SolidBrush(HeadBack), pen As New Pen(GridLine), gray As New SolidBrush(Color.Gray), textB As New SolidBrush(mGrid.ForeColor)
                g.FillRectangle(back, 0, 0, right, 2 * stripH)
                g.DrawLine(pen, 0, stripH, right, stripH)
                g.DrawLine(pen, 0, 2 * stripH - 1, right, 2 * stripH - 1)
                ' The drop prompts are fixed English strings here; DevExpress takes them from its
                ' localizer, so they can be translated there.
                If Not mButtons.Any(Function(b) b.Area = PivotArea.FilterArea) Then g.DrawString("Drop Filter Fields Here", mFont, gray, New RectangleF(6, 0, right, stripH), sfL)
                If d.DataFields.Count = 0 Then g.DrawString("Drop Data Items Here", mFont, gray, New RectangleF(6, stripH, xColStrip, stripH), sfL)
                If d.ColumnFields.Count = 0 Then g.DrawString("Drop Column Fields Here", mFont, gray, New RectangleF(xColStrip + 6, stripH, right, stripH), sfL)
                ' Column headings, and the corner above the row headings.
                g.FillRectangle(head, 0, yHead, RW, H * rowH)
                g.DrawRectangle(pen, 0, yHead, RW - 1, H * rowH - 1)
                If d.RowFields.Count = 0 Then g.DrawString("Drop Row Fields Here", mFont, gray, New RectangleF(6, yData - rowH, RW, rowH), sfL)
                For Each sp As HeaderSpan In colSpans
                    Dim rc As New Rectangle(colX(sp.Start), yHead + sp.Level * rowH, colX(sp.Start + sp.Count) - colX(sp.Start), sp.Levels * rowH)
                    If rc.Right < clip.Left OrElse rc.Left > clip.Right Then Continue For
                    g.FillRectangle(head, rc)
                    g.DrawRectangle(pen, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                    g.DrawString(sp.Text, If(sp.ValueType = PivotGridValueType.Value, mFont, mBold), textB, New RectangleF(rc.X + 5, rc.Y, rc.Width - 8, rc.Height), sfL)
                Next
                For Each sp As HeaderSpan In rowSpans
                    Dim rc As New Rectangle(levelX(sp.Level), yData + sp.Start * rowH, levelX(sp.Level + sp.Levels) - levelX(sp.Level), sp.Count * rowH)
                    If rc.Bottom < clip.Top OrElse rc.Top > clip.Bottom Then Continue For
                    g.FillRectangle(head, rc)
                    g.DrawRectangle(pen, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                    g.DrawString(sp.Text, If(sp.ValueType = PivotGridValueType.Value, mFont, mBold), textB, New RectangleF(rc.X + 5, rc.Y, rc.Width - 8, Math.Min(rc.Height, rowH)), sfL)
                Next
                ' Data cells (only the rows inside the clip).
                Dim r0 As Integer = Math.Max(0, (clip.Top - yData) \ rowH), r1 As Integer = Math.Min(d.Rows.Count - 1, (clip.Bottom - yData) \ rowH)
                For r As Integer = r0 To r1
                    Dim y As Integer = yData + r * rowH
                    For c As Integer = 0 To d.Columns.Count - 1
                        If colX(c + 1) < clip.Left OrElse colX(c) > clip.Right Then Continue For
                        Dim rc As New Rectangle(colX(c), y, colX(c + 1) - colX(c), rowH)
                        Dim rt = d.Rows(r).ValueType, ct = d.Columns(c).ValueType
                        Dim bk As Color = Color.White
                        If rt = PivotGridValueType.Total OrElse ct = PivotGridValueType.Total Then bk = TotalBack
                        If rt = PivotGridValueType.GrandTotal OrElse ct = PivotGridValueType.GrandTotal Then bk = GrandBack
                        If sel.Contains(New Point(c, r)) Then bk = SelBack
                        Using b As New SolidBrush(bk)
                            g.FillRectangle(b, rc)
                        End Using
                        g.DrawRectangle(pen, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                        g.DrawString(d.GetCellText(r, c), mFont, textB, New RectangleF(rc.X + 3, rc.Y, rc.Width - 8, rc.Height), sfR)
                    Next
                Next
                ' Field headers.
                For Each b As FieldButton In mButtons
                    Dim rc As Rectangle = b.Bounds
                    Using lg As New Drawing2D.LinearGradientBrush(rc, Color.White, Color.FromArgb(222, 226, 234), Drawing2D.LinearGradientMode.Vertical)
                        g.FillRectangle(lg, rc)
                    End Using
                    Using bp As New Pen(Color.FromArgb(150, 158, 172))
                        g.DrawRectangle(bp, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                    End Using
                    g.DrawString(b.Field.HeaderText, mFont, textB, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), sfC)
                Next
            End Using
        End Sub

        Friend Function CalcHitInfo(ByVal p As Point) As PivotGridHitInfo
            Dim hi As PivotGridHitInfo
            Dim btn As FieldButton = mButtons.FirstOrDefault(Function(b) b.Bounds.Contains(p))
            If btn IsNot Nothing Then
                hi = New PivotGridHitInfo(PivotGridHitTest.HeaderField, btn.Field, Point.Empty)
            ElseIf p.X >= RW AndAlso p.X < colX(colX.Length - 1) AndAlso p.Y >= yData AndAlso p.Y < yData + d.Rows.Count * rowH Then
                Dim c As Integer = Array.FindLastIndex(colX, Function(x) x <= p.X)
                hi = New PivotGridHitInfo(PivotGridHitTest.Cell, Nothing, New Point(c, (p.Y - yData) \ rowH))
            ElseIf p.Y >= yHead Then
                hi = New PivotGridHitInfo(PivotGridHitTest.Value, Nothing, Point.Empty)
            Else
                hi = New PivotGridHitInfo(PivotGridHitTest.None, Nothing, Point.Empty)
            End If
            ' Where a field header dropped here would go.
            Dim a As PivotArea
            If p.Y < stripH Then
                a = PivotArea.FilterArea
            ElseIf p.Y < 2 * stripH Then
                a = If(p.X < xColStrip, PivotArea.DataArea, PivotArea.ColumnArea)
            ElseIf p.X < RW Then
                a = PivotArea.RowArea
            ElseIf p.Y < yData Then
                a = PivotArea.ColumnArea
            Else
                Return hi
            End If
            hi.DropArea = a
            If a = PivotArea.RowArea AndAlso p.Y >= yHead Then
                hi.DropIndex = mButtons.Where(Function(b) b.Area = a).Count(Function(b) b.Bounds.Left + b.Bounds.Width \ 2 < p.X)
            ElseIf a = PivotArea.ColumnArea AndAlso p.Y >= yHead Then
                hi.DropIndex = (p.Y - yHead) \ rowH
            Else
                hi.DropIndex = mButtons.Where(Function(b) b.Area = a).Count(Function(b) b.Bounds.Left + b.Bounds.Width \ 2 < p.X)
            End If
            Return hi
        End Function
    End Class

End Namespace
