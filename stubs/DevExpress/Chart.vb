' Stand-in for the DevExpress WinForms suite (part: XtraCharts), written from the program's
' callers: a chart bound to a list (a pivot grid's chart rows), one series per SeriesDataMember
' value, drawn with GDI+ as lines, areas, bars, pies or radar lines, flat or in 3D.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraCharts

    Public Enum ViewType
        Bar
        StackedBar
        FullStackedBar
        SideBySideRangeBar
        RangeBar
        SideBySideGantt
        Gantt
        Point
        Bubble
        Line
        StepLine
        Spline
        Stock
        CandleStick
        Area
        SplineArea
        StackedArea
        StackedSplineArea
        FullStackedArea
        FullStackedSplineArea
        Pie
        Doughnut
        RadarPoint
        RadarLine
        RadarArea
        PolarPoint
        PolarLine
        PolarArea
        Bar3D
        StackedBar3D
        FullStackedBar3D
        ManhattanBar
        Line3D
        StepLine3D
        Spline3D
        Area3D
        StackedArea3D
        FullStackedArea3D
        SplineArea3D
        StackedSplineArea3D
        FullStackedSplineArea3D
        Pie3D
        Doughnut3D
    End Enum

    ' How a series is drawn.
    Public Class SeriesViewBase
        Implements ISupportInitialize
        Friend ReadOnly Type As ViewType

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub New(ByVal t As ViewType)
            Type = t
        End Sub
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase
        Public Sub New()
            MyBase.New(ViewType.Line)
        End Sub
    End Class

    Public Class SeriesLabelBase
        Implements ISupportInitialize
        Friend Changed As Action

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private mVisible As Boolean = True
        ''' <summary>
        ''' LineVisible is stored but never read here, so labels are drawn without connector lines;
        ''' XtraCharts draws a line from each label to its point when LineVisible is set.
        ''' OverlappingOptionsTypeName is likewise ignored.
        ''' </summary>
        Public Property LineVisible As Boolean
        Public Property OverlappingOptionsTypeName As String = ""

        ' Point labels (the values) are drawn while this is set.
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class ValueDataMemberCollection
        Friend ReadOnly Items As New List(Of String)
        Friend Changed As Action

        Public Sub AddRange(ByVal names As String())
            Items.AddRange(names)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ' The members that make series out of the chart's data, and how they look.
    Public Class SeriesBase
        Friend Changed As Action
        Private mArgument As String = "", mView As SeriesViewBase = New LineSeriesView(), mLabel As SeriesLabelBase = New PointSeriesLabel()
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection

        Public Sub New()
            ValueDataMembers.Changed = Sub() OnChanged()
            mLabel.Changed = Sub() OnChanged()
        End Sub

        Private Sub OnChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub

        Public Property ArgumentDataMember As String
            Get
                Return mArgument
            End Get
            Set(ByVal value As String)
                mArgument = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property View As SeriesViewBase
            Get
                Return mView
            End Get
            Set(ByVal value As SeriesViewBase)
                mView = If(value, New LineSeriesView())
                OnChanged()
            End Set
        End Property

        Public Property Label As SeriesLabelBase
            Get
                Return mLabel
            End Get
            Set(ByVal value As SeriesLabelBase)
                mLabel = If(value, New PointSeriesLabel())
                mLabel.Changed = Sub() OnChanged()
                OnChanged()
            End Set
        End Property

        Public Sub ChangeView(ByVal viewType As ViewType)
            View = If(viewType = XtraCharts.ViewType.Line, New LineSeriesView(), New SeriesViewBase(viewType))
        End Sub
    End Class

    Public Class Series
        Inherits SeriesBase
    End Class

    Public Class Diagram
    End Class

    ' The diagram of the 3D view types. With RuntimeRotation a mouse drag turns the depth
    ' direction, with RuntimeZooming the wheel zooms, with RuntimeScrolling a Shift+drag moves.
    Public Class Diagram3D
        Inherits Diagram
        Public Property RuntimeRotation As Boolean
        Public Property RuntimeZooming As Boolean
        Public Property RuntimeScrolling As Boolean
        Friend Angle As Double = 35, DepthScale As Double = 1, Zoom As Double = 1, Pan As Point
    End Class

    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize, IPrintable

        Private mDataSource As Object, mList As IBindingList, mSeriesMember As String = ""
        Private mDiagram As Diagram = New Diagram(), mMouse As Point
        Public ReadOnly Property SeriesTemplate As New SeriesBase
        ''' <summary>
        ''' Stored but never read in this stub; in XtraCharts it switches on runtime hit testing of
        ''' the chart's elements.
        ''' </summary>
        Public Property RuntimeHitTesting As Boolean
        ''' <summary>
        ''' This stub never reads or draws the series placed here; it builds every series from
        ''' SeriesTemplate and SeriesDataMember. In XtraCharts these are the chart's own series, and
        ''' they are drawn as well.
        ''' </summary>
        Public Property SeriesSerializable As Series() = New Series() {}

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(79, 129, 189), Color.FromArgb(192, 80, 77), Color.FromArgb(155, 187, 89), Color.FromArgb(128, 100, 162), Color.FromArgb(75, 172, 198), Color.FromArgb(247, 150, 70),
            Color.FromArgb(44, 77, 117), Color.FromArgb(119, 44, 42), Color.FromArgb(95, 117, 48), Color.FromArgb(77, 59, 98), Color.FromArgb(39, 106, 124), Color.FromArgb(182, 87, 7)}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            SeriesTemplate.Changed = Sub() Invalidate()
        End Sub

        ' nA list, or a list source such as a PivotGridControl; its changes redraw the chart.
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf OnListChanged
                mDataSource = value
                mList = TryCast(ResolveList(), IBindingList)
                If mList IsNot Nothing Then AddHandler mList.ListChanged, AddressOf OnListChanged
                Invalidate()
            End Set
        End Property

        Public Property SeriesDataMember As String
            Get
                Return mSeriesMember
            End Get
            Set(ByVal value As String)
                mSeriesMember = If(value, "")
                Invalidate()
            End Set
        End Property

        ' nA Diagram3D while the template's view is a 3D type.
        Public ReadOnly Property Diagram As Diagram
            Get
                Dim b3D As Boolean = Is3D(SeriesTemplate.View.Type)
                If b3D AndAlso TypeOf mDiagram IsNot Diagram3D Then mDiagram = New Diagram3D()
                ' Every 2D view gets a bare Diagram here, so only the Diagram3D settings can be
                ' reached. XtraCharts instead gives a diagram class per view kind, such as
                ' XYDiagram for bars and lines or SimpleDiagram for pies.
                If Not b3D AndAlso TypeOf mDiagram Is Diagram3D Then mDiagram = New Global.DevExpress.XtraCharts.Diagram()
                Return mDiagram
            End Get
        End Property

        ''' <summary>
        ''' Empty here, so property changes made between BeginInit and EndInit take effect and
        ''' invalidate at once; the real ChartControl defers its updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function ResolveList() As IList
            If TypeOf mDataSource Is IListSource Then Return CType(mDataSource, IListSource).GetList()
            Return TryCast(mDataSource, IList)
        End Function

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Invalidate()
        End Sub

#Region "Data"
        Private Class ChartData
            Public Series As New List(Of String), Args As New List(Of String)
            Public Values As New Dictionary(Of String, Double)
            Public Function V(ByVal s As Integer, ByVal a As Integer) As Double
                Dim d As Double
                If Values.TryGetValue(Series(s) & ChrW(1) & Args(a), d) Then Return d
                Return Double.NaN
            End Function
        End Class

        ' Series in order of first appearance, arguments likewise; repeated points are added up.
        Private Function ReadData() As ChartData
            Dim cd As New ChartData
            Dim lst As IList = ResolveList()
            If lst Is Nothing OrElse SeriesTemplate.ArgumentDataMember = "" OrElse SeriesTemplate.ValueDataMembers.Items.Count = 0 Then Return cd
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(lst)
            Dim pS As PropertyDescriptor = If(mSeriesMember = "", Nothing, props.Find(mSeriesMember, True))
            Dim pA As PropertyDescriptor = props.Find(SeriesTemplate.ArgumentDataMember, True)
            ' Only the first value data member is read, so each point carries one value. In
            ' XtraCharts, range, Gantt and bubble views take two values per point and stock views
            ' take four; this stub reduces them all to one.
            Dim pV As PropertyDescriptor = props.Find(SeriesTemplate.ValueDataMembers.Items(0), True)
            If pA Is Nothing OrElse pV Is Nothing Then Return cd
            For Each item As Object In lst
                Dim v As Object = pV.GetValue(item)
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                Dim s As String = If(pS Is Nothing, "", Convert.ToString(pS.GetValue(item)))
                Dim a As String = Convert.ToString(pA.GetValue(item))
                If Not cd.Series.Contains(s) Then cd.Series.Add(s)
                If Not cd.Args.Contains(a) Then cd.Args.Add(a)
                Dim k As String = s & ChrW(1) & a, old As Double
                cd.Values.TryGetValue(k, old)
                cd.Values(k) = old + Convert.ToDouble(v)
            Next
            Return cd
        End Function
#End Region

#Region "Drawing"
        Private Shared Function Is3D(ByVal t As ViewType) As Boolean
            Return t.ToString().EndsWith("3D") OrElse t = ViewType.ManhattanBar
        End Function

        Private Shared Function Kind(ByVal t As ViewType) As String
            Dim n As String = t.ToString()
            If n.StartsWith("Pie") OrElse n.StartsWith("Doughnut") Then Return "pie"
            ' Polar views are drawn the same way as radar here, with one evenly spaced spoke per
            ' argument; in XtraCharts, polar views place each point at an angle taken from its
            ' argument value.
            If n.StartsWith("Radar") OrElse n.StartsWith("Polar") Then Return "radar"
            If n.Contains("Bar") OrElse n.Contains("Gantt") Then Return "bar"
            ' Stock and CandleStick fall through to plain lines of a single value, where
            ' XtraCharts draws open, high, low and close marks. Gantt and range views become
            ' vertical bars rising from zero, where XtraCharts draws bars between two values,
            ' horizontally for Gantt.
            Return "line"
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Render(e.Graphics, ClientRectangle)
        End Sub

        Public Function CreatePicture() As Bitmap Implements IPrintable.CreatePicture
            Dim sz As Size = If(Width >= 200 AndAlso Height >= 150, Size, New Size(800, 500))
            Dim bmp As New Bitmap(sz.Width, sz.Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                Render(g, New Rectangle(Point.Empty, sz))
            End Using
            Return bmp
        End Function

        Private Sub Render(ByVal g As Graphics, ByVal rc As Rectangle)
            g.Clear(Color.White)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim cd As ChartData = ReadData()
            If cd.Series.Count = 0 OrElse cd.Args.Count = 0 OrElse rc.Width < 40 OrElse rc.Height < 40 Then Return
            Dim t As ViewType = SeriesTemplate.View.Type
            Dim k As String = Kind(t)
            ' Legend on the right: the series, or for pies the arguments (slices).
            Dim names As List(Of String) = If(k = "pie", cd.Args, cd.Series)
            Dim plot As Rectangle = Rectangle.Inflate(rc, -10, -10)
            If names.Count > 1 OrElse names(0) <> "" Then
                Dim lw As Integer = CInt(Math.Min(rc.Width * 0.35, names.Max(Function(s) g.MeasureString(s, Font).Width) + 30))
                Dim y As Integer = rc.Top + 10
                For i As Integer = 0 To names.Count - 1
                    If y + Font.Height > rc.Bottom Then Exit For
                    Using b As New SolidBrush(Palette(i Mod Palette.Length))
                        g.FillRectangle(b, rc.Right - lw, y + 2, 10, 10)
                    End Using
                    g.DrawString(names(i), Font, Brushes.Black, New RectangleF(rc.Right - lw + 14, y, lw - 16, Font.Height + 2), New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap})
                    y += Font.Height + 4
                Next
                plot.Width -= lw + 6
            End If
            If plot.Width < 20 OrElse plot.Height < 20 Then Return
            Dim d3 As Diagram3D = TryCast(Diagram, Diagram3D)
            If d3 IsNot Nothing Then
                Dim c As New PointF(plot.X + plot.Width / 2.0F, plot.Y + plot.Height / 2.0F)
                g.TranslateTransform(CSng(c.X + d3.Pan.X), CSng(c.Y + d3.Pan.Y))
                g.ScaleTransform(CSng(d3.Zoom), CSng(d3.Zoom))
                g.TranslateTransform(-c.X, -c.Y)
            End If
            Select Case k
                Case "pie" : DrawPies(g, plot, cd, t, d3)
                Case "radar" : DrawRadar(g, plot, cd, t)
                Case Else : DrawXY(g, plot, cd, t, d3)
            End Select
            g.ResetTransform()
        End Sub

        Private Shared Function Nice(ByVal x As Double) As Double
            Dim e As Double = Math.Pow(10, Math.Floor(Math.Log10(x)))
            Dim f As Double = x / e
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * e
        End Function

        Private Shared Function Shade(ByVal c As Color, ByVal k As Double) As Color
            Return Color.FromArgb(c.A, CInt(Math.Min(255, c.R * k)), CInt(Math.Min(255, c.G * k)), CInt(Math.Min(255, c.B * k)))
        End Function

        Private Shared Function Num(ByVal v As Double) As String
            Return v.ToString("#,0.##")
        End Function

        ' Lines, points, areas and bars over the arguments; stacked kinds add the series up
        ' (FullStacked as percentages); 3D kinds give each series its own depth slice.
        Private Sub DrawXY(ByVal g As Graphics, ByVal plot As Rectangle, ByVal cd As ChartData, ByVal t As ViewType, ByVal d3 As Diagram3D)
            Dim n As String = t.ToString()
            Dim bStack As Boolean = n.Contains("Stacked"), bFull As Boolean = n.Contains("FullStacked")
            Dim bBar As Boolean = Kind(t) = "bar", bArea As Boolean = n.Contains("Area"), bSpline As Boolean = n.Contains("Spline"), bStep As Boolean = n.Contains("StepLine")
            ' Bubble points are drawn as fixed 8-pixel dots; XtraCharts sizes each bubble by a
            ' weight value, which this stub never reads.
            Dim bPoint As Boolean = t = ViewType.Point OrElse t = ViewType.Bubble
            Dim nS As Integer = cd.Series.Count, nA As Integer = cd.Args.Count
            ' Bottom and top of every point (stacked: on the series below it).
            Dim lo(nS - 1, nA - 1), hi(nS - 1, nA - 1) As Double
            For a As Integer = 0 To nA - 1
                Dim pos As Double = 0, neg As Double = 0, tot As Double = 0
                For s As Integer = 0 To nS - 1
                    If Not Double.IsNaN(cd.V(s, a)) Then tot += Math.Abs(cd.V(s, a))
                Next
                For s As Integer = 0 To nS - 1
                    Dim v As Double = cd.V(s, a)
                    If bFull AndAlso Not Double.IsNaN(v) Then v = If(tot = 0, 0, v / tot * 100)
                    If Double.IsNaN(v) Then
                        lo(s, a) = Double.NaN : hi(s, a) = Double.NaN
                    ElseIf bStack Then
                        If v >= 0 Then lo(s, a) = pos : pos += v : hi(s, a) = pos Else lo(s, a) = neg : neg += v : hi(s, a) = neg
                    Else
                        lo(s, a) = 0 : hi(s, a) = v
                    End If
                Next
            Next
            Dim vmin As Double = 0, vmax As Double = 0
            For Each v As Double In hi
                If Not Double.IsNaN(v) Then vmin = Math.Min(vmin, v) : vmax = Math.Max(vmax, v)
            Next
            vmin = Math.Round(vmin, 9) : vmax = Math.Round(vmax, 9)
            If vmax = vmin Then vmax = vmin + 1
            Dim stp As Double = Nice((vmax - vmin) / 5)
            vmin = Math.Floor(vmin / stp) * stp : vmax = Math.Ceiling(vmax / stp) * stp
            ' Depth: one slice per series (one for stacked kinds), shifted up and right.
            Dim slices As Integer = If(d3 Is Nothing, 0, If(bStack OrElse t = ViewType.Bar3D, 1, nS))
            Dim ang As Double = If(d3 Is Nothing, 0, d3.Angle * Math.PI / 180)
            Dim depth As Double = If(d3 Is Nothing, 0, Math.Min(28, plot.Width / Math.Max(1, nA) / 2) * d3.DepthScale)
            Dim dx As Single = CSng(Math.Cos(ang) * depth), dy As Single = CSng(-Math.Sin(ang) * depth)
            Dim yLabelW As Integer = CInt(Math.Max(g.MeasureString(Num(vmin) & If(bFull, "%", ""), Font).Width, g.MeasureString(Num(vmax) & If(bFull, "%", ""), Font).Width)) + 6
            Dim top0 As Integer = If(SeriesTemplate.Label.Visible, Font.Height + 2, Font.Height \ 2)
            Dim front As New RectangleF(plot.X + yLabelW, plot.Y + top0 - dy * slices, plot.Width - yLabelW - dx * slices, plot.Height - top0 - Font.Height - 8 + dy * slices)
            If front.Width < 10 OrElse front.Height < 10 Then Return
            Dim Y = Function(v As Double) CSng(front.Bottom - (v - vmin) / (vmax - vmin) * front.Height)
            Dim catW As Single = front.Width / nA
            Dim Xc = Function(i As Integer) front.X + catW * (i + 0.5F)
            ' Grid, back wall and axis labels.
            Using gp As New Pen(Color.FromArgb(220, 220, 220)), ap As New Pen(Color.Gray)
                Dim v As Double = vmin
                While v <= vmax + stp / 2
                    Dim yy As Single = Y(v)
                    g.DrawLine(gp, front.X + dx * slices, yy + dy * slices, front.Right + dx * slices, yy + dy * slices)
                    If slices > 0 Then g.DrawLine(gp, front.X, yy, front.X + dx * slices, yy + dy * slices)
                    g.DrawString(Num(v) & If(bFull, "%", ""), Font, Brushes.DimGray, New RectangleF(plot.X, yy - Font.Height / 2.0F, yLabelW - 4, Font.Height), New StringFormat With {.Alignment = StringAlignment.Far})
                    v += stp
                End While
                g.DrawLine(ap, front.X, front.Y, front.X, front.Bottom)
                Dim y0 As Single = Y(Math.Max(vmin, 0))
                g.DrawLine(ap, front.X, y0, front.Right, y0)
                Dim maxW As Single = cd.Args.Max(Function(x) g.MeasureString(x, Font).Width)
                Dim every As Integer = Math.Max(1, CInt(Math.Ceiling((Math.Min(maxW, catW * 3) + 6) / catW)))
                For a As Integer = 0 To nA - 1 Step every
                    g.DrawString(cd.Args(a), Font, Brushes.DimGray, New RectangleF(Xc(a) - catW * every / 2, front.Bottom + 4, catW * every, Font.Height + 2), New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap})
                Next
            End Using
            ' Back slices first; point labels over everything.
            Dim labels As New List(Of Tuple(Of String, PointF))
            For s As Integer = nS - 1 To 0 Step -1
                Dim z As Integer = If(slices > 1, s, 0)
                Dim ox As Single = dx * z, oy As Single = dy * z
                Dim col As Color = Palette(s Mod Palette.Length)
                Using br As New SolidBrush(col), pen As New Pen(Shade(col, 0.75), 2), side As New SolidBrush(Shade(col, 0.7)), top As New SolidBrush(Shade(col, 1.25))
                    If bBar Then
                        Dim bw As Single = If(bStack OrElse slices > 1, catW * 0.6F, catW * 0.8F / nS)
                        For a As Integer = 0 To nA - 1
                            If Double.IsNaN(hi(s, a)) Then Continue For
                            Dim x As Single = If(bStack OrElse slices > 1, Xc(a) - bw / 2, front.X + catW * a + catW * 0.1F + bw * s)
                            Dim y1 As Single = Y(Math.Max(lo(s, a), hi(s, a))), y2 As Single = Y(Math.Min(lo(s, a), hi(s, a)))
                            Dim r As New RectangleF(x + ox, y1 + oy, bw, Math.Max(1, y2 - y1))
                            If d3 IsNot Nothing Then
                                Dim ddx As Single = dx * 0.8F, ddy As Single = dy * 0.8F
                                g.FillPolygon(side, {New PointF(r.Right, r.Top), New PointF(r.Right + ddx, r.Top + ddy), New PointF(r.Right + ddx, r.Bottom + ddy), New PointF(r.Right, r.Bottom)})
                                g.FillPolygon(top, {New PointF(r.Left, r.Top), New PointF(r.Left + ddx, r.Top + ddy), New PointF(r.Right + ddx, r.Top + ddy), New PointF(r.Right, r.Top)})
                            End If
                            g.FillRectangle(br, r)
                            If SeriesTemplate.Label.Visible Then labels.Add(Tuple.Create(Num(cd.V(s, a)), New PointF(r.X + r.Width / 2 - g.MeasureString(Num(cd.V(s, a)), Font).Width / 2, r.Y - Font.Height - 1)))
                        Next
                    Else
                        ' Lines and areas: the points of this series (gaps where it has none).
                        Dim runs As New List(Of List(Of PointF)), bases As New List(Of List(Of PointF))
                        Dim cur As List(Of PointF) = Nothing, bas As List(Of PointF) = Nothing
                        For a As Integer = 0 To nA - 1
                            If Double.IsNaN(hi(s, a)) Then
                                cur = Nothing
                                Continue For
                            End If
                            If cur Is Nothing Then
                                cur = New List(Of PointF) : bas = New List(Of PointF)
                                runs.Add(cur) : bases.Add(bas)
                            End If
                            If bStep AndAlso cur.Count > 0 Then cur.Add(New PointF(Xc(a) + ox, cur(cur.Count - 1).Y))
                            cur.Add(New PointF(Xc(a) + ox, Y(hi(s, a)) + oy))
                            bas.Add(New PointF(Xc(a) + ox, Y(lo(s, a)) + oy))
                        Next
                        For i As Integer = 0 To runs.Count - 1
                            Dim pts As PointF() = runs(i).ToArray()
                            If bSpline AndAlso pts.Length > 2 Then
                                Using sp As New GraphicsPath()
                                    sp.AddCurve(pts)
                                    sp.Flatten()
                                    pts = sp.PathPoints
                                End Using
                            End If
                            If bArea Then
                                Using path As New GraphicsPath()
                                    path.AddLines(pts)
                                    Dim bp As List(Of PointF) = bases(i).ToList()
                                    bp.Reverse()
                                    path.AddLines(bp.ToArray())
                                    path.CloseFigure()
                                    Using fb As New SolidBrush(Color.FromArgb(If(d3 Is Nothing, 170, 230), col))
                                        g.FillPath(fb, path)
                                    End Using
                                End Using
                            End If
                            If d3 IsNot Nothing AndAlso Not bPoint Then
                                ' nA ribbon going back from the line.
                                For j As Integer = 0 To pts.Length - 2
                                    g.FillPolygon(top, {pts(j), pts(j + 1), New PointF(pts(j + 1).X + dx * 0.8F, pts(j + 1).Y + dy * 0.8F), New PointF(pts(j).X + dx * 0.8F, pts(j).Y + dy * 0.8F)})
                                Next
                            End If
                            If Not bPoint AndAlso pts.Length > 1 Then
                                g.DrawLines(pen, pts)
                            End If
                            If bPoint OrElse (Not bArea AndAlso d3 Is Nothing) Then
                                For Each p As PointF In runs(i)
                                    g.FillEllipse(br, p.X - 4, p.Y - 4, 8, 8)
                                Next
                            End If
                        Next
                        If SeriesTemplate.Label.Visible Then
                            For a As Integer = 0 To nA - 1
                                If Double.IsNaN(hi(s, a)) Then Continue For
                                labels.Add(Tuple.Create(Num(cd.V(s, a)), New PointF(Xc(a) + ox + 3, Y(hi(s, a)) + oy - Font.Height - 2)))
                            Next
                        End If
                    End If
                End Using
            Next
            For Each lb In labels
                g.DrawString(lb.Item1, Font, Brushes.Black, lb.Item2)
            Next
        End Sub

        ' One pie (or doughnut) per series, a slice per argument; 3D kinds get a rim.
        Private Sub DrawPies(ByVal g As Graphics, ByVal plot As Rectangle, ByVal cd As ChartData, ByVal t As ViewType, ByVal d3 As Diagram3D)
            Dim nS As Integer = cd.Series.Count
            Dim cols As Integer = CInt(Math.Ceiling(Math.Sqrt(nS))), rows As Integer = CInt(Math.Ceiling(nS / cols))
            Dim cw As Single = plot.Width / cols, ch As Single = plot.Height / rows
            Dim bHole As Boolean = t.ToString().StartsWith("Doughnut")
            For s As Integer = 0 To nS - 1
                Dim cell As New RectangleF(plot.X + (s Mod cols) * cw, plot.Y + (s \ cols) * ch, cw, ch)
                If cd.Series(s) <> "" Then g.DrawString(cd.Series(s), Font, Brushes.Black, New RectangleF(cell.X, cell.Y, cell.Width, Font.Height + 2), New StringFormat With {.Alignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter})
                Dim dia As Single = Math.Min(cell.Width, cell.Height - Font.Height - 6) * 0.85F
                If dia < 10 Then Continue For
                Dim hgt As Single = If(d3 Is Nothing, dia, CSng(dia * Math.Sin(Math.Max(15, d3.Angle + 20) * Math.PI / 180)))
                Dim rim As Single = If(d3 Is Nothing, 0, CSng(dia * 0.1 * d3.DepthScale))
                Dim r As New RectangleF(cell.X + (cell.Width - dia) / 2, cell.Y + Font.Height + 4 + (cell.Height - Font.Height - 4 - hgt - rim) / 2, dia, hgt)
                Dim total As Double = 0
                For a As Integer = 0 To cd.Args.Count - 1
                    If cd.V(s, a) > 0 Then total += cd.V(s, a)
                Next
                If total <= 0 Then Continue For
                For layer As Integer = CInt(rim) To 0 Step -1
                    Dim start As Single = -90
                    For a As Integer = 0 To cd.Args.Count - 1
                        Dim v As Double = cd.V(s, a)
                        If Not (v > 0) Then Continue For
                        Dim sweep As Single = CSng(v / total * 360)
                        Using b As New SolidBrush(If(layer = 0, Palette(a Mod Palette.Length), Shade(Palette(a Mod Palette.Length), 0.7)))
                            g.FillPie(b, r.X, r.Y + layer, r.Width, r.Height, start, sweep)
                        End Using
                        If layer = 0 Then g.DrawPie(Pens.White, r.X, r.Y, r.Width, r.Height, start, sweep)
                        start += sweep
                    Next
                Next
                If bHole Then g.FillEllipse(Brushes.White, r.X + r.Width / 4, r.Y + r.Height / 4, r.Width / 2, r.Height / 2)
                If SeriesTemplate.Label.Visible Then
                    Dim start As Double = -90
                    For a As Integer = 0 To cd.Args.Count - 1
                        Dim v As Double = cd.V(s, a)
                        If Not (v > 0) Then Continue For
                        Dim mid As Double = (start + v / total * 180) * Math.PI / 180
                        Dim txt As String = Num(v)
                        Dim sz As SizeF = g.MeasureString(txt, Font)
                        Dim px As Single = CSng(r.X + r.Width / 2 + Math.Cos(mid) * r.Width * 0.36) - sz.Width / 2, py As Single = CSng(r.Y + r.Height / 2 + Math.Sin(mid) * r.Height * 0.36) - sz.Height / 2
                        g.DrawString(txt, Font, Brushes.Black, px, py)
                        start += v / total * 360
                    Next
                End If
            Next
        End Sub

        ' Radar (and polar) kinds: a spoke per argument, a closed line per series.
        Private Sub DrawRadar(ByVal g As Graphics, ByVal plot As Rectangle, ByVal cd As ChartData, ByVal t As ViewType)
            Dim nA As Integer = cd.Args.Count
            Dim vmax As Double = 0
            For Each v As Double In cd.Values.Values
                vmax = Math.Max(vmax, v)
            Next
            If vmax <= 0 Then vmax = 1
            Dim stp As Double = Nice(vmax / 4)
            vmax = Math.Ceiling(vmax / stp) * stp
            Dim rad As Single = Math.Min(plot.Width, plot.Height) / 2.0F - Font.Height - 6
            If rad < 10 Then Return
            Dim c As New PointF(plot.X + plot.Width / 2.0F, plot.Y + plot.Height / 2.0F)
            Dim P = Function(i As Integer, x As Double) New PointF(CSng(c.X + Math.Cos(-Math.PI / 2 + 2 * Math.PI * i / nA) * rad * x / vmax), CSng(c.Y + Math.Sin(-Math.PI / 2 + 2 * Math.PI * i / nA) * rad * x / vmax))
            Using gp As New Pen(Color.FromArgb(215, 215, 215))
                Dim v As Double = stp
                While v <= vmax + stp / 2
                    Dim vv As Double = v
                    g.DrawPolygon(gp, Enumerable.Range(0, nA).Select(Function(i) P(i, vv)).ToArray())
                    g.DrawString(Num(v), Font, Brushes.DimGray, P(0, v))
                    v += stp
                End While
                For a As Integer = 0 To nA - 1
                    g.DrawLine(gp, c, P(a, vmax))
                    Dim q As PointF = P(a, vmax * 1.08)
                    Dim sz As SizeF = g.MeasureString(cd.Args(a), Font)
                    g.DrawString(cd.Args(a), Font, Brushes.DimGray, q.X - sz.Width / 2, q.Y - sz.Height / 2)
                Next
            End Using
            For s As Integer = cd.Series.Count - 1 To 0 Step -1
                Dim col As Color = Palette(s Mod Palette.Length), si As Integer = s
                Dim pts As PointF() = Enumerable.Range(0, nA).Select(Function(i) P(i, If(Double.IsNaN(cd.V(si, i)), 0, Math.Max(0, cd.V(si, i))))).ToArray()
                Using pen As New Pen(col, 2), br As New SolidBrush(col), fb As New SolidBrush(Color.FromArgb(90, col))
                    If t.ToString().EndsWith("Area") Then g.FillPolygon(fb, pts)
                    If Not t.ToString().EndsWith("Point") Then g.DrawPolygon(pen, pts)
                    For a As Integer = 0 To nA - 1
                        g.FillEllipse(br, pts(a).X - 3, pts(a).Y - 3, 6, 6)
                        If SeriesTemplate.Label.Visible AndAlso Not Double.IsNaN(cd.V(s, a)) Then g.DrawString(Num(cd.V(s, a)), Font, Brushes.Black, pts(a).X + 3, pts(a).Y - Font.Height)
                    Next
                End Using
            Next
        End Sub
#End Region

#Region "3D mouse"
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            mMouse = e.Location
            Focus()
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim d3 As Diagram3D = TryCast(mDiagram, Diagram3D)
            If d3 Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            Dim ddx As Integer = e.X - mMouse.X, ddy As Integer = e.Y - mMouse.Y
            mMouse = e.Location
            If (ModifierKeys And Keys.Shift) <> 0 Then
                If d3.RuntimeScrolling Then d3.Pan = New Point(d3.Pan.X + ddx, d3.Pan.Y + ddy)
            ElseIf d3.RuntimeRotation Then
                d3.Angle = Math.Max(5, Math.Min(85, d3.Angle - ddy * 0.5))
                d3.DepthScale = Math.Max(0.3, Math.Min(3, d3.DepthScale + ddx * 0.01))
            End If
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim d3 As Diagram3D = TryCast(mDiagram, Diagram3D)
            If d3 Is Nothing OrElse Not d3.RuntimeZooming Then Return
            d3.Zoom = Math.Max(0.5, Math.Min(4, d3.Zoom * If(e.Delta > 0, 1.1, 1 / 1.1)))
            Invalidate()
        End Sub
#End Region

#Region "Export and print"
        Public Sub ExportToXls(ByVal filePath As String)
            Using bmp As Bitmap = CreatePicture()
                ExportTable.WriteImage(filePath, "xls", bmp)
            End Using
        End Sub

        Public Sub ExportToHtml(ByVal filePath As String)
            Using bmp As Bitmap = CreatePicture()
                ExportTable.WriteImage(filePath, "html", bmp)
            End Using
        End Sub

        Public Sub ExportToPdf(ByVal filePath As String)
            Using bmp As Bitmap = CreatePicture()
                ExportTable.WriteImage(filePath, "pdf", bmp)
            End Using
        End Sub

        Public Sub ExportToImage(ByVal filePath As String, ByVal format As ImageFormat)
            Using bmp As Bitmap = CreatePicture()
                bmp.Save(filePath, format)
            End Using
        End Sub

        Public Sub ShowPrintPreview()
            Dim lnk As New XtraPrintingLinks.PrintableComponentLink With {.Component = Me}
            lnk.ShowPreview()
        End Sub
#End Region
    End Class

End Namespace
