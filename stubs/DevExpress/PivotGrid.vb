' Stand-in for the DevExpress WinForms suite (part: XtraPivotGrid), written from the program's
' callers: a pivot grid over a DataTable, drawn with GDI+, whose fields the user moves between
' areas from their headers (drag, or the right-click menu), with cell selection, chart data,
' layout saving and exports.
Imports System.IO
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.XtraPivotGrid.ViewInfo
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea = 1
        FilterArea = 2
        DataArea = 3
    End Enum

    Public Class PivotGridField
        Friend Owner As PivotGridControl
        Private mArea As PivotArea = PivotArea.FilterArea, mAreaIndex As Integer, mVisible As Boolean = True, mCaption As String = ""
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property TotalCellFormat As New FormatInfo
        Public ReadOnly Property GrandTotalCellFormat As New FormatInfo
        Public ReadOnly Property ValueFormat As New FormatInfo

        Public Sub New()
            For Each fi As FormatInfo In {CellFormat, TotalCellFormat, GrandTotalCellFormat, ValueFormat}
                AddHandler fi.Changed, Sub() Changed(True)
            Next
        End Sub

        Public Sub New(ByVal sFieldName As String)
            Me.New()
            FieldName = sFieldName
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Area As PivotArea
            Get
                Return mArea
            End Get
            Set(ByVal value As PivotArea)
                If value = mArea Then Return
                mArea = value
                mAreaIndex = Integer.MaxValue
                If Owner IsNot Nothing Then Owner.Fields.Renumber(Me)
                Changed()
            End Set
        End Property

        ' The place among the fields of its area.
        Public Property AreaIndex As Integer
            Get
                Return mAreaIndex
            End Get
            Set(ByVal value As Integer)
                mAreaIndex = value
                If Owner IsNot Nothing Then Owner.Fields.Renumber(Me)
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                If value = mVisible Then Return
                mVisible = value
                Changed()
            End Set
        End Property

        Friend Sub SetAreaIndex(ByVal i As Integer)
            mAreaIndex = i
        End Sub

        Friend ReadOnly Property HeaderText As String
            Get
                Return If(mCaption <> "", mCaption, FieldName)
            End Get
        End Property

        Private Sub Changed(Optional ByVal bKeepSelection As Boolean = False)
            If Owner IsNot Nothing Then Owner.LayoutChanged(bKeepSelection)
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Implements IEnumerable(Of PivotGridField)
        Private ReadOnly mOwner As PivotGridControl
        Private ReadOnly mList As New List(Of PivotGridField)

        Friend Sub New(ByVal owner As PivotGridControl)
            mOwner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As PivotGridField
            Get
                Return mList(index)
            End Get
        End Property

        ' The field with this FieldName (Nothing when there is none).
        Default Public ReadOnly Property Item(ByVal fieldName As String) As PivotGridField
            Get
                Return If(mList.FirstOrDefault(Function(f) f.FieldName = fieldName), mList.FirstOrDefault(Function(f) String.Equals(f.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property

        Public Sub Clear()
            For Each f As PivotGridField In mList
                f.Owner = Nothing
            Next
            mList.Clear()
            mOwner.LayoutChanged()
        End Sub

        Friend Sub Add(ByVal f As PivotGridField)
            f.Owner = mOwner
            mList.Add(f)
            f.SetAreaIndex(Integer.MaxValue)
            Renumber(f)
            mOwner.LayoutChanged()
        End Sub

        Friend Sub MoveToEnd(ByVal f As PivotGridField)
            mList.Remove(f)
            mList.Add(f)
        End Sub

        ' Numbers the fields of each area 0, 1, 2 ... keeping their order, f going before a field
        ' that had the same index.
        Friend Sub Renumber(ByVal f As PivotGridField)
            For Each grp In mList.GroupBy(Function(x) x.Area)
                Dim same = grp.OrderBy(Function(x) x.AreaIndex).ThenBy(Function(x) If(x Is f, 0, 1)).ToList()
                For i As Integer = 0 To same.Count - 1
                    same(i).SetAreaIndex(i)
                Next
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of PivotGridField) Implements IEnumerable(Of PivotGridField).GetEnumerator
            Return mList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class PivotGridOptionsView
        Friend Owner As PivotGridControl
        Private ReadOnly mFlags As New Dictionary(Of String, Boolean) From {
            {"ShowRowTotals", True}, {"ShowColumnTotals", True}, {"ShowRowGrandTotals", True}, {"ShowColumnGrandTotals", True},
            {"ShowTotalsForSingleValues", False}, {"ShowGrandTotalsForSingleValues", False}, {"ShowCustomTotalsForSingleValues", False}}

        Friend Property Flag(ByVal sName As String) As Boolean
            Get
                Return mFlags(sName)
            End Get
            Set(ByVal value As Boolean)
                If mFlags(sName) = value Then Return
                mFlags(sName) = value
                If Owner IsNot Nothing Then Owner.LayoutChanged()
            End Set
        End Property

        Friend ReadOnly Property Names As IEnumerable(Of String)
            Get
                Return mFlags.Keys.ToList()
            End Get
        End Property

        Public Property ShowRowTotals As Boolean
            Get
                Return Flag("ShowRowTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowRowTotals") = value
            End Set
        End Property
        Public Property ShowColumnTotals As Boolean
            Get
                Return Flag("ShowColumnTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowColumnTotals") = value
            End Set
        End Property
        Public Property ShowRowGrandTotals As Boolean
            Get
                Return Flag("ShowRowGrandTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowRowGrandTotals") = value
            End Set
        End Property
        Public Property ShowColumnGrandTotals As Boolean
            Get
                Return Flag("ShowColumnGrandTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowColumnGrandTotals") = value
            End Set
        End Property
        ' A total row (column) of a group holding a single value is shown only when this is set.
        Public Property ShowTotalsForSingleValues As Boolean
            Get
                Return Flag("ShowTotalsForSingleValues")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowTotalsForSingleValues") = value
            End Set
        End Property
        ' The grand total of an axis with a single outer value is shown only when this is set.
        Public Property ShowGrandTotalsForSingleValues As Boolean
            Get
                Return Flag("ShowGrandTotalsForSingleValues")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowGrandTotalsForSingleValues") = value
            End Set
        End Property
        ' Kept and saved; the grid has no custom totals, so it changes nothing shown.
        Public Property ShowCustomTotalsForSingleValues As Boolean
            Get
                Return Flag("ShowCustomTotalsForSingleValues")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowCustomTotalsForSingleValues") = value
            End Set
        End Property
    End Class

    ' Which cells a chart bound to the grid draws, and whether series follow columns or rows.
    Public Class PivotGridOptionsChartDataSource
        Friend Owner As PivotGridControl
        Private ReadOnly mFlags As New Dictionary(Of String, Boolean) From {
            {"ChartDataVertical", True}, {"SelectionOnly", False}, {"ShowRowTotals", True}, {"ShowColumnTotals", True}, {"ShowRowGrandTotals", True}, {"ShowColumnGrandTotals", True}}

        Friend Property Flag(ByVal sName As String) As Boolean
            Get
                Return mFlags(sName)
            End Get
            Set(ByVal value As Boolean)
                If mFlags(sName) = value Then Return
                mFlags(sName) = value
                If Owner IsNot Nothing Then Owner.ChartDataChanged()
            End Set
        End Property

        Friend ReadOnly Property Names As IEnumerable(Of String)
            Get
                Return mFlags.Keys.ToList()
            End Get
        End Property

        ' True: one series per pivot column, its points the rows; False: one series per row.
        Public Property ChartDataVertical As Boolean
            Get
                Return Flag("ChartDataVertical")
            End Get
            Set(ByVal value As Boolean)
                Flag("ChartDataVertical") = value
            End Set
        End Property
        ' Only the selected cells (all cells while nothing is selected).
        Public Property SelectionOnly As Boolean
            Get
                Return Flag("SelectionOnly")
            End Get
            Set(ByVal value As Boolean)
                Flag("SelectionOnly") = value
            End Set
        End Property
        Public Property ShowRowTotals As Boolean
            Get
                Return Flag("ShowRowTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowRowTotals") = value
            End Set
        End Property
        Public Property ShowColumnTotals As Boolean
            Get
                Return Flag("ShowColumnTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowColumnTotals") = value
            End Set
        End Property
        Public Property ShowRowGrandTotals As Boolean
            Get
                Return Flag("ShowRowGrandTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowRowGrandTotals") = value
            End Set
        End Property
        Public Property ShowColumnGrandTotals As Boolean
            Get
                Return Flag("ShowColumnGrandTotals")
            End Get
            Set(ByVal value As Boolean)
                Flag("ShowColumnGrandTotals") = value
            End Set
        End Property
    End Class

    ' The data cells: (column, row) points, X the column and Y the row, counted from 0.
    Public Class PivotGridCells
        Private ReadOnly mOwner As PivotGridControl
        Public ReadOnly Property MultiSelection As PivotGridMultiSelection

        Friend Sub New(ByVal owner As PivotGridControl)
            mOwner = owner
            MultiSelection = New PivotGridMultiSelection(owner)
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                mOwner.EnsureData()
                Return mOwner.Data.Rows.Count
            End Get
        End Property

        Public ReadOnly Property ColumnCount As Integer
            Get
                mOwner.EnsureData()
                Return mOwner.Data.Columns.Count
            End Get
        End Property
    End Class

    Public Class PivotGridMultiSelection
        Private ReadOnly mOwner As PivotGridControl
        Friend ReadOnly Cells As New HashSet(Of Point)

        Friend Sub New(ByVal owner As PivotGridControl)
            mOwner = owner
        End Sub

        ' Makes these cells (X column, Y row) the selection.
        Public Sub SetSelection(ByVal selection As Point())
            Cells.Clear()
            If selection IsNot Nothing Then Cells.UnionWith(selection)
            mOwner.SelectionChanged()
        End Sub
    End Class

    Public Class PivotGridControl
        Inherits ScrollableControl
        Implements ISupportInitialize, IListSource, IPrintable

        Private mDataSource As Object
        Private mDirty As Boolean = True, mPosted As Boolean, mUpdating As Integer
        Private ReadOnly mChartTable As New DataTable("Chart")
        Private ReadOnly mChartView As DataView
        Private mViewInfo As PivotGridViewInfo
        Private mDragField As PivotGridField, mDragStart As Point, mSelAnchor As Point?
        Friend Data As New PivotGridData

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        Public ReadOnly Property OptionsChartDataSource As New PivotGridOptionsChartDataSource
        Public ReadOnly Property Cells As PivotGridCells

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Cells = New PivotGridCells(Me)
            OptionsView.Owner = Me
            OptionsChartDataSource.Owner = Me
            mChartTable.Columns.Add("Series", GetType(String))
            mChartTable.Columns.Add("Arguments", GetType(String))
            mChartTable.Columns.Add("Values", GetType(Double))
            mChartView = New DataView(mChartTable)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            AutoScroll = True
            BackColor = Color.White
        End Sub

        ' A DataTable (or a DataView or DataSet holding one).
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                LayoutChanged()
            End Set
        End Property

        Private Function SourceTable() As DataTable
            If TypeOf mDataSource Is DataTable Then Return CType(mDataSource, DataTable)
            If TypeOf mDataSource Is DataView Then Return CType(mDataSource, DataView).ToTable()
            If TypeOf mDataSource Is DataSet AndAlso CType(mDataSource, DataSet).Tables.Count > 0 Then Return CType(mDataSource, DataSet).Tables(0)
            Return Nothing
        End Function

        ' One field per column of the data source, in the filter area, visible.
        Public Sub RetrieveFields()
            mUpdating += 1
            Fields.Clear()
            Dim t As DataTable = SourceTable()
            If t IsNot Nothing Then
                For Each c As DataColumn In t.Columns
                    Fields.Add(New PivotGridField(c.ColumnName) With {.Name = "field" & c.ColumnName})
                Next
            End If
            mUpdating -= 1
            LayoutChanged()
        End Sub

        Public Sub RefreshData()
            mDirty = True
            EnsureData()
        End Sub

        Public Overrides Sub Refresh()
            RefreshData()
            MyBase.Refresh()
        End Sub

        ''' <summary>
        ''' Both do nothing in this stub, so fields and options set during designer initialisation
        ''' are handled one by one as they are made. DevExpress's grid holds back its updates until
        ''' EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

#Region "Recalculation"
        ' A field, an option or the data source changed: the pivot is recomputed before it is
        ' next drawn or read, and soon after on the message loop so a bound chart follows.
        Friend Sub LayoutChanged(Optional ByVal bKeepSelection As Boolean = False)
            mDirty = True
            If Not bKeepSelection Then Cells.MultiSelection.Cells.Clear()
            mViewInfo = Nothing
            If mUpdating > 0 Then Return
            Invalidate()
            If IsHandleCreated AndAlso Not mPosted Then
                mPosted = True
                Try
                    BeginInvoke(New MethodInvoker(AddressOf EnsureData))
                Catch ex As Exception
                    mPosted = False
                End Try
            ElseIf Not IsHandleCreated Then
                EnsureData()
            End If
        End Sub

        Friend Sub EnsureData()
            mPosted = False
            If Not mDirty OrElse mUpdating > 0 Then Return
            mDirty = False
            Data = New PivotGridData()
            Data.Calculate(SourceTable(), Fields, OptionsView)
            Cells.MultiSelection.Cells.RemoveWhere(Function(p) p.X >= Data.Columns.Count OrElse p.Y >= Data.Rows.Count)
            mViewInfo = Nothing
            UpdateScrollSize()
            Invalidate()
            ChartDataChanged()
        End Sub

        Friend Sub SelectionChanged()
            Invalidate()
            If OptionsChartDataSource.SelectionOnly Then ChartDataChanged()
        End Sub

        ' Rebuilds the rows (Series, Arguments, Values) that a bound chart draws.
        Friend Sub ChartDataChanged()
            If mDirty Then
                LayoutChanged(True)
                Return
            End If
            Dim o As PivotGridOptionsChartDataSource = OptionsChartDataSource
            Dim sel As HashSet(Of Point) = Cells.MultiSelection.Cells
            Dim bSel As Boolean = o.SelectionOnly AndAlso sel.Count > 0
            mChartTable.BeginLoadData()
            mChartTable.Rows.Clear()
            For r As Integer = 0 To Data.Rows.Count - 1
                Dim ri As PivotAxisItem = Data.Rows(r)
                If ri.ValueType = PivotGridValueType.Total AndAlso Not o.ShowRowTotals Then Continue For
                If ri.ValueType = PivotGridValueType.GrandTotal AndAlso Not o.ShowRowGrandTotals AndAlso Data.RowFields.Count > 0 Then Continue For
                Dim sRow As String = Data.GetItemText(True, ri)
                For c As Integer = 0 To Data.Columns.Count - 1
                    Dim ci As PivotAxisItem = Data.Columns(c)
                    If ci.ValueType = PivotGridValueType.Total AndAlso Not o.ShowColumnTotals Then Continue For
                    If ci.ValueType = PivotGridValueType.GrandTotal AndAlso Not o.ShowColumnGrandTotals AndAlso Data.ColumnFields.Count > 0 Then Continue For
                    If bSel AndAlso Not sel.Contains(New Point(c, r)) Then Continue For
                    Dim v As Object = Data.GetValue(r, c)
                    If v Is Nothing Then Continue For
                    Dim sCol As String = Data.GetItemText(False, ci)
                    If o.ChartDataVertical Then
                        mChartTable.Rows.Add(sCol, sRow, v)
                    Else
                        mChartTable.Rows.Add(sRow, sCol, v)
                    End If
                Next
            Next
            mChartTable.EndLoadData()
            mChartTable.AcceptChanges()
        End Sub

        ' The chart rows: columns "Series", "Arguments" and "Values".
        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            EnsureData()
            Return mChartView
        End Function
#End Region

#Region "Drawing and mouse"
        Private Function ViewInfo() As PivotGridViewInfo
            EnsureData()
            If mViewInfo Is Nothing Then
                mViewInfo = New PivotGridViewInfo(Me)
                mViewInfo.Calc()
            End If
            Return mViewInfo
        End Function

        Private Sub UpdateScrollSize()
            Dim sz As Size = ViewInfo().Size
            If AutoScrollMinSize <> sz Then AutoScrollMinSize = sz
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim vi As PivotGridViewInfo = ViewInfo()
            If AutoScrollMinSize <> vi.Size Then AutoScrollMinSize = vi.Size
            e.Graphics.Clear(BackColor)
            e.Graphics.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            Dim clip As Rectangle = e.ClipRectangle
            clip.Offset(-AutoScrollPosition.X, -AutoScrollPosition.Y)
            vi.Paint(e.Graphics, clip, Cells.MultiSelection.Cells)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            mViewInfo = Nothing
            If Not mDirty Then UpdateScrollSize()
        End Sub

        Private Function ContentPoint(ByVal p As Point) As Point
            Return New Point(p.X - AutoScrollPosition.X, p.Y - AutoScrollPosition.Y)
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim hi As PivotGridHitInfo = ViewInfo().CalcHitInfo(ContentPoint(e.Location))
            If e.Button = MouseButtons.Left Then
                If hi.HitTest = PivotGridHitTest.HeaderField Then
                    mDragField = hi.Field
                    mDragStart = e.Location
                ElseIf hi.HitTest = PivotGridHitTest.Cell Then
                    If (ModifierKeys And Keys.Shift) <> 0 AndAlso mSelAnchor.HasValue Then
                        SelectRange(mSelAnchor.Value, hi.CellPoint)
                    Else
                        mSelAnchor = hi.CellPoint
                        If (ModifierKeys And Keys.Control) = 0 Then Cells.MultiSelection.Cells.Clear()
                        Cells.MultiSelection.Cells.Add(hi.CellPoint)
                        Invalidate()
                    End If
                End If
            ElseIf e.Button = MouseButtons.Right Then
                ShowMenu(hi.Field, e.Location)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left Then Return
            If mDragField IsNot Nothing Then
                Cursor = If(Math.Abs(e.X - mDragStart.X) + Math.Abs(e.Y - mDragStart.Y) > 4, Cursors.Hand, Cursors.Default)
            ElseIf mSelAnchor.HasValue Then
                Dim hi As PivotGridHitInfo = ViewInfo().CalcHitInfo(ContentPoint(e.Location))
                If hi.HitTest = PivotGridHitTest.Cell Then SelectRange(mSelAnchor.Value, hi.CellPoint, False)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Return
            If mDragField IsNot Nothing Then
                Dim f As PivotGridField = mDragField
                mDragField = Nothing
                Cursor = Cursors.Default
                If Math.Abs(e.X - mDragStart.X) + Math.Abs(e.Y - mDragStart.Y) > 4 AndAlso ClientRectangle.Contains(e.Location) Then
                    Dim hi As PivotGridHitInfo = ViewInfo().CalcHitInfo(ContentPoint(e.Location))
                    If hi.DropArea.HasValue Then
                        ' The drop place counts f's own header when f sits left of (above) it in the same area.
                        Dim iOwn As Integer = Fields.Where(Function(x) x.Area = f.Area AndAlso x.Visible AndAlso x.AreaIndex < f.AreaIndex).Count()
                        MoveField(f, hi.DropArea.Value, hi.DropIndex - If(f.Area = hi.DropArea.Value AndAlso f.Visible AndAlso iOwn < hi.DropIndex, 1, 0))
                    End If
                End If
            ElseIf mSelAnchor.HasValue Then
                SelectionChanged()
            End If
        End Sub

        Private Sub SelectRange(ByVal a As Point, ByVal b As Point, Optional ByVal bNotify As Boolean = True)
            Dim s As HashSet(Of Point) = Cells.MultiSelection.Cells
            s.Clear()
            For x As Integer = Math.Min(a.X, b.X) To Math.Max(a.X, b.X)
                For y As Integer = Math.Min(a.Y, b.Y) To Math.Max(a.Y, b.Y)
                    s.Add(New Point(x, y))
                Next
            Next
            If bNotify Then SelectionChanged() Else Invalidate()
        End Sub

        ' Puts a field into an area at a place (its index among that area's shown fields).
        Friend Sub MoveField(ByVal f As PivotGridField, ByVal area As PivotArea, ByVal index As Integer)
            mUpdating += 1
            Dim shown = Fields.Where(Function(x) x.Area = area AndAlso x.Visible AndAlso x IsNot f).OrderBy(Function(x) x.AreaIndex).ToList()
            f.Area = area
            f.AreaIndex = If(index < shown.Count, shown(Math.Max(0, index)).AreaIndex, Integer.MaxValue)
            f.Visible = True
            mUpdating -= 1
            LayoutChanged()
        End Sub

        ' The header menu: move the field to another area or place, hide it, or show a hidden one.
        Private Sub ShowMenu(ByVal f As PivotGridField, ByVal p As Point)
            Dim m As New ContextMenuStrip()
            If f IsNot Nothing Then
                For Each a As PivotArea In {PivotArea.RowArea, PivotArea.ColumnArea, PivotArea.FilterArea, PivotArea.DataArea}
                    Dim target As PivotArea = a
                    Dim it As New ToolStripMenuItem("Move to " & a.ToString().Replace("Area", " Area"), Nothing, Sub() MoveField(f, target, Integer.MaxValue)) With {.Checked = (f.Area = a)}
                    m.Items.Add(it)
                Next
                m.Items.Add(New ToolStripSeparator())
                m.Items.Add(New ToolStripMenuItem("Move Left", Nothing, Sub() f.AreaIndex = Math.Max(0, f.AreaIndex - 1)))
                m.Items.Add(New ToolStripMenuItem("Move Right", Nothing, Sub() f.AreaIndex = f.AreaIndex + 2))
                m.Items.Add(New ToolStripMenuItem("Hide", Nothing, Sub() f.Visible = False))
                m.Items.Add(New ToolStripSeparator())
            End If
            Dim show As New ToolStripMenuItem("Show Field")
            For Each h As PivotGridField In Fields.Where(Function(x) Not x.Visible)
                Dim hf As PivotGridField = h
                show.DropDownItems.Add(New ToolStripMenuItem(h.HeaderText & " (" & h.Area.ToString().Replace("Area", "") & ")", Nothing, Sub() hf.Visible = True))
            Next
            show.Enabled = show.DropDownItems.Count > 0
            m.Items.Add(show)
            m.Show(Me, p)
        End Sub
#End Region

#Region "Layout"
        ' Writes the fields (name, area, place, visibility, formats) and the view options as XML.
        Public Sub SaveLayoutToStream(ByVal stream As Stream)
            Dim doc As New XmlDocument()
            Dim root As XmlElement = doc.CreateElement("PivotGridLayout")
            doc.AppendChild(root)
            Dim ov As XmlElement = doc.CreateElement("OptionsView")
            For Each n As String In OptionsView.Names
                ov.SetAttribute(n, XmlConvert.ToString(OptionsView.Flag(n)))
            Next
            root.AppendChild(ov)
            Dim oc As XmlElement = doc.CreateElement("OptionsChartDataSource")
            For Each n As String In OptionsChartDataSource.Names
                oc.SetAttribute(n, XmlConvert.ToString(OptionsChartDataSource.Flag(n)))
            Next
            root.AppendChild(oc)
            For Each f As PivotGridField In Fields
                Dim fe As XmlElement = doc.CreateElement("Field")
                fe.SetAttribute("Name", f.Name)
                fe.SetAttribute("FieldName", f.FieldName)
                fe.SetAttribute("Caption", f.Caption)
                fe.SetAttribute("Area", f.Area.ToString())
                fe.SetAttribute("AreaIndex", XmlConvert.ToString(f.AreaIndex))
                fe.SetAttribute("Visible", XmlConvert.ToString(f.Visible))
                For Each p In {Tuple.Create("CellFormat", f.CellFormat), Tuple.Create("TotalCellFormat", f.TotalCellFormat), Tuple.Create("GrandTotalCellFormat", f.GrandTotalCellFormat), Tuple.Create("ValueFormat", f.ValueFormat)}
                    Dim x As XmlElement = doc.CreateElement(p.Item1)
                    x.SetAttribute("FormatType", p.Item2.FormatType.ToString())
                    x.SetAttribute("FormatString", p.Item2.FormatString)
                    fe.AppendChild(x)
                Next
                root.AppendChild(fe)
            Next
            Dim ws As New XmlWriterSettings With {.Indent = True, .CloseOutput = False}
            Using w As XmlWriter = XmlWriter.Create(stream, ws)
                doc.Save(w)
            End Using
        End Sub

        Public Sub RestoreLayoutFromStream(ByVal stream As Stream)
            Dim doc As New XmlDocument()
            doc.Load(stream)
            Dim root As XmlElement = doc.DocumentElement
            mUpdating += 1
            Try
                For Each pair In {Tuple.Create("OptionsView", CType(AddressOf SetViewFlag, Action(Of String, Boolean))), Tuple.Create("OptionsChartDataSource", CType(AddressOf SetChartFlag, Action(Of String, Boolean)))}
                    Dim el As XmlElement = TryCast(root.SelectSingleNode(pair.Item1), XmlElement)
                    If el Is Nothing Then Continue For
                    For Each at As XmlAttribute In el.Attributes
                        pair.Item2.Invoke(at.Name, XmlConvert.ToBoolean(at.Value))
                    Next
                Next
                Dim entries As New List(Of Tuple(Of PivotGridField, PivotArea, Integer))
                For Each fe As XmlElement In root.SelectNodes("Field")
                    Dim f As PivotGridField = Fields(fe.GetAttribute("FieldName"))
                    If f Is Nothing Then
                        f = New PivotGridField(fe.GetAttribute("FieldName"))
                        Fields.Add(f)
                    End If
                    Fields.MoveToEnd(f)
                    f.Name = fe.GetAttribute("Name")
                    f.Caption = fe.GetAttribute("Caption")
                    f.Visible = XmlConvert.ToBoolean(fe.GetAttribute("Visible"))
                    entries.Add(Tuple.Create(f, CType([Enum].Parse(GetType(PivotArea), fe.GetAttribute("Area")), PivotArea), XmlConvert.ToInt32(fe.GetAttribute("AreaIndex"))))
                    For Each p In {Tuple.Create("CellFormat", f.CellFormat), Tuple.Create("TotalCellFormat", f.TotalCellFormat), Tuple.Create("GrandTotalCellFormat", f.GrandTotalCellFormat), Tuple.Create("ValueFormat", f.ValueFormat)}
                        Dim x As XmlElement = TryCast(fe.SelectSingleNode(p.Item1), XmlElement)
                        If x Is Nothing Then Continue For
                        p.Item2.FormatType = CType([Enum].Parse(GetType(FormatType), x.GetAttribute("FormatType")), FormatType)
                        p.Item2.FormatString = x.GetAttribute("FormatString")
                    Next
                Next
                ' Areas first, then the places in saved order, so the saved indexes come back as they were.
                For Each en In entries
                    en.Item1.Area = en.Item2
                Next
                For Each en In entries.OrderBy(Function(x) x.Item3)
                    en.Item1.AreaIndex = en.Item3
                Next
            Finally
                mUpdating -= 1
            End Try
            LayoutChanged()
        End Sub

        Private Sub SetViewFlag(ByVal n As String, ByVal b As Boolean)
            If OptionsView.Names.Contains(n) Then OptionsView.Flag(n) = b
        End Sub

        Private Sub SetChartFlag(ByVal n As String, ByVal b As Boolean)
            If OptionsChartDataSource.Names.Contains(n) Then OptionsChartDataSource.Flag(n) = b
        End Sub
#End Region

#Region "Export and print"
        ' The grid as shown: the column heading rows (the last one naming the row fields), then
        ' one line per pivot row with its headings and cell texts.
        Private Function ShownRows(ByRef iHeaderRows As Integer) As List(Of String())
            EnsureData()
            Dim d As PivotGridData = Data
            Dim W As Integer = d.HeaderLevels(True), H As Integer = d.HeaderLevels(False)
            Dim rows As New List(Of String())
            For i As Integer = 0 To H + d.Rows.Count - 1
                rows.Add(Enumerable.Repeat("", W + d.Columns.Count).ToArray())
            Next
            For Each sp As HeaderSpan In d.GetHeaderSpans(False)
                rows(sp.Level)(W + sp.Start) = sp.Text
            Next
            For L As Integer = 0 To d.RowFields.Count - 1
                rows(H - 1)(L) = d.RowFields(L).HeaderText
            Next
            For Each sp As HeaderSpan In d.GetHeaderSpans(True)
                rows(H + sp.Start)(sp.Level) = sp.Text
            Next
            For r As Integer = 0 To d.Rows.Count - 1
                For c As Integer = 0 To d.Columns.Count - 1
                    rows(H + r)(W + c) = d.GetCellText(r, c)
                Next
            Next
            iHeaderRows = H
            Return rows
        End Function

        Private Sub Export(ByVal sFile As String, ByVal sFormat As String)
            Dim h As Integer
            Dim rows = ShownRows(h)
            ExportTable.Write(sFile, sFormat, rows, h)
        End Sub

        Public Sub ExportToXls(ByVal filePath As String)
            Export(filePath, "xls")
        End Sub
        Public Sub ExportToHtml(ByVal filePath As String)
            Export(filePath, "html")
        End Sub
        Public Sub ExportToPdf(ByVal filePath As String)
            Export(filePath, "pdf")
        End Sub
        Public Sub ExportToText(ByVal filePath As String)
            Export(filePath, "txt")
        End Sub
        Public Sub ExportToRtf(ByVal filePath As String)
            Export(filePath, "rtf")
        End Sub
        Public Sub ExportToCsv(ByVal filePath As String)
            Export(filePath, "csv")
        End Sub

        ' The whole grid as a picture; the format follows the file's extension (PNG otherwise).
        Public Sub ExportToImage(ByVal filePath As String)
            Using bmp As Bitmap = CreatePicture()
                ExportTable.WriteImage(filePath, ExportTable.FormatOf(filePath, "png"), bmp)
            End Using
        End Sub

        Public Function CreatePicture() As Bitmap Implements IPrintable.CreatePicture
            Dim vi As PivotGridViewInfo = ViewInfo()
            Dim bmp As New Bitmap(Math.Max(1, vi.Size.Width), Math.Max(1, vi.Size.Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                vi.Paint(g, New Rectangle(Point.Empty, bmp.Size), New HashSet(Of Point))
            End Using
            Return bmp
        End Function

        Public Sub ShowPrintPreview()
            Dim lnk As New XtraPrintingLinks.PrintableComponentLink With {.Component = Me}
            lnk.ShowPreview()
        End Sub
#End Region
    End Class

End Namespace
