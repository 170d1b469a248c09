' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraGrid), written from the
' program's callers and built on a plain Windows Forms DataGridView.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ' The navigator's settings as the designer sets them; the stand-in shows no navigator.
    Public Class GridEmbeddedNavigator
        Public Property AccessibleDescription As String
        Public Property AccessibleName As String
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property Anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left
        Public Property BackgroundImage As Image
        Public Property BackgroundImageLayout As ImageLayout = ImageLayout.Tile
        Public Property ImeMode As ImeMode = ImeMode.NoControl
        Public Property TextLocation As DevExpress.XtraEditors.NavigatorButtonsTextLocation
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As DevExpress.Utils.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Public Property ToolTipTitle As String = ""
    End Class

    ' Shows the rows of DataSource through its MainView's columns in a DataGridView and edits them.
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ' The row handle of the row that AddNewRow started.
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1

        Friend ReadOnly Table As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.RowHeaderSelect, .BackgroundColor = SystemColors.Window}
        Private mDataSource As Object, mMainView As BaseView, mInit As Boolean
        Public ReadOnly Property EmbeddedNavigator As New GridEmbeddedNavigator
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Sub New()
            Controls.Add(Table)
            AddHandler Table.DataError, Sub(s, e) e.ThrowException = False
            ' Lookup cells show DisplayMember for the stored ValueMember and store the picked item's value.
            AddHandler Table.CellFormatting,
                Sub(s, e)
                    Dim c As GridColumn = ColumnAt(e.ColumnIndex)
                    If c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                        e.Value = c.ColumnEdit.GetDisplayText(e.Value)
                        e.FormattingApplied = True
                    End If
                End Sub
            AddHandler Table.CellParsing,
                Sub(s, e)
                    Dim c As GridColumn = ColumnAt(e.ColumnIndex)
                    If c Is Nothing OrElse Not TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then Return
                    For Each kv As KeyValuePair(Of Object, String) In CType(c.ColumnEdit, RepositoryItemLookUpEdit).GetListItems()
                        If kv.Value = Convert.ToString(e.Value) Then e.Value = kv.Key : e.ParsingApplied = True : Exit For
                    Next
                End Sub
            AddHandler Table.EditingControlShowing,
                Sub(s, e)
                    Dim c As GridColumn = ColumnAt(Table.CurrentCell.ColumnIndex)
                    If TypeOf e.Control Is ComboBox AndAlso c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                        Dim cb As ComboBox = CType(e.Control, ComboBox)
                        cb.DropDownStyle = ComboBoxStyle.DropDownList
                        cb.Text = c.ColumnEdit.GetDisplayText(Table.CurrentCell.Value)
                        RemoveHandler cb.SelectionChangeCommitted, AddressOf LookUpPicked
                        AddHandler cb.SelectionChangeCommitted, AddressOf LookUpPicked
                    End If
                End Sub
            ' Check cells are drawn here and toggled by a click or the space bar between ValueChecked and ValueUnchecked.
            AddHandler Table.CellPainting,
                Sub(s, e)
                    Dim ce As RepositoryItemCheckEdit = CheckEditAt(e.ColumnIndex)
                    If ce Is Nothing OrElse e.RowIndex < 0 Then Return
                    e.PaintBackground(e.CellBounds, (e.State And DataGridViewElementStates.Selected) <> 0)
                    Dim r As Rectangle = e.CellBounds
                    ControlPaint.DrawCheckBox(e.Graphics, New Rectangle(r.X + (r.Width - 13) \ 2, r.Y + (r.Height - 13) \ 2, 13, 13),
                                              If(ce.IsChecked(e.Value), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                    e.Handled = True
                End Sub
            AddHandler Table.CellMouseClick, Sub(s, e) If e.Button = MouseButtons.Left Then ToggleCheck(e.RowIndex, e.ColumnIndex)
            AddHandler Table.KeyDown,
                Sub(s, e)
                    If e.KeyCode = Keys.Space AndAlso Table.CurrentCell IsNot Nothing Then ToggleCheck(Table.CurrentCell.RowIndex, Table.CurrentCell.ColumnIndex)
                End Sub
            AddHandler Table.SelectionChanged, Sub(s, e) If TypeOf mMainView Is GridView Then CType(mMainView, GridView).SelectionFromTable()
            AddHandler Table.Leave, Sub(s, e) PostEdit()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(400, 200)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                Rebuild()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
                If value Is mMainView Then Return
                mMainView = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                End If
                Rebuild()
            End Set
        End Property

        ' The rows as the grid shows them (a BindingSource, or the list behind a DataTable).
        Friend ReadOnly Property List As IList
            Get
                If mDataSource Is Nothing Then Return New ArrayList
                If TypeOf mDataSource Is IList Then Return CType(mDataSource, IList)
                Return ListBindingHelper.GetList(mDataSource)
            End Get
        End Property

        Friend ReadOnly Property DataTable As DataTable
            Get
                Dim l As Object = List
                If TypeOf l Is BindingSource Then l = CType(l, BindingSource).List
                Return If(TypeOf l Is DataView, CType(l, DataView).Table, Nothing)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebuild()
        End Sub

        Private Function ColumnAt(ByVal index As Integer) As GridColumn
            If index < 0 OrElse index >= Table.Columns.Count Then Return Nothing
            Return TryCast(Table.Columns(index).Tag, GridColumn)
        End Function

        Private Function CheckEditAt(ByVal index As Integer) As RepositoryItemCheckEdit
            Dim c As GridColumn = ColumnAt(index)
            Return If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemCheckEdit))
        End Function

        ' The user picked an item of a lookup cell's list: its ValueMember value goes into the row.
        Private Sub LookUpPicked(ByVal sender As Object, ByVal e As EventArgs)
            Dim cb As ComboBox = CType(sender, ComboBox), cell As DataGridViewCell = Table.CurrentCell
            Dim c As GridColumn = If(cell Is Nothing, Nothing, ColumnAt(cell.ColumnIndex))
            If c Is Nothing OrElse Not TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit OrElse Not TypeOf mMainView Is GridView Then Return
            Dim sText As String = cb.GetItemText(cb.SelectedItem)
            For Each kv As KeyValuePair(Of Object, String) In CType(c.ColumnEdit, RepositoryItemLookUpEdit).GetListItems()
                If kv.Value = sText Then CType(mMainView, GridView).SetRowCellValue(cell.RowIndex, c.FieldName, kv.Key) : Exit For
            Next
        End Sub

        Private Sub ToggleCheck(ByVal row As Integer, ByVal col As Integer)
            Dim ce As RepositoryItemCheckEdit = CheckEditAt(col)
            Dim v As GridView = TryCast(mMainView, GridView)
            If ce Is Nothing OrElse v Is Nothing OrElse row < 0 OrElse Not ColumnAt(col).OptionsColumn.AllowEdit Then Return
            Dim field As String = ColumnAt(col).FieldName
            v.SetRowCellValue(row, field, ce.ValueOf(Not ce.IsChecked(v.GetRowCellValue(row, field))))
            Table.InvalidateCell(col, row)
            ce.RaiseCheckStateChanged(Me)
        End Sub

        ' Makes the DataGridView's columns from the view's visible columns and binds it again.
        Friend Sub Rebuild()
            If mInit Then Return
            Dim v As GridView = TryCast(mMainView, GridView)
            Table.DataSource = Nothing
            Table.Columns.Clear()
            If v IsNot Nothing Then
                Table.MultiSelect = v.OptionsSelection.MultiSelect
                ' Either the even-row or the odd-row option turns on one fixed alternating back
                ' colour. DevExpress instead paints even and odd rows separately, from the view's
                ' own EvenRow and OddRow appearances.
                Table.AlternatingRowsDefaultCellStyle.BackColor = If(v.OptionsView.EnableAppearanceOddRow OrElse v.OptionsView.EnableAppearanceEvenRow, Color.FromArgb(238, 242, 250), Color.Empty)
                For Each c As GridColumn In v.VisibleColumns
                    Dim dc As DataGridViewColumn
                    If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then
                        dc = New DataGridViewTextBoxColumn
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                        Dim le As RepositoryItemLookUpEdit = CType(c.ColumnEdit, RepositoryItemLookUpEdit)
                        dc = New DataGridViewComboBoxColumn With {.DataSource = le.DataSource, .DisplayMember = le.DisplayMember, .ValueMember = le.ValueMember}
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.Tag = c
                    dc.Name = c.Name
                    dc.DataPropertyName = c.FieldName
                    dc.HeaderText = c.Caption
                    dc.ReadOnly = Not c.OptionsColumn.AllowEdit OrElse TypeOf c.ColumnEdit Is RepositoryItemCheckEdit
                    If c.Width > 0 Then dc.Width = c.Width
                    Table.Columns.Add(dc)
                Next
            End If
            If mDataSource IsNot Nothing Then Table.DataSource = mDataSource
        End Sub

        ' Ends a cell edit and the row edit behind it, so that the data source holds what is shown.
        Friend Sub PostEdit()
            Try
                If Table.IsCurrentCellInEditMode Then Table.EndEdit()
                If TypeOf mDataSource Is BindingSource Then
                    CType(mDataSource, BindingSource).EndEdit()
                ElseIf mDataSource IsNot Nothing AndAlso BindingContext IsNot Nothing Then
                    BindingContext(mDataSource).EndCurrentEdit()
                End If
            Catch ex As Exception
            End Try
        End Sub

        Friend Function SelectedItems() As List(Of Object)
            Dim r As New List(Of Object)
            For Each cell As DataGridViewCell In Table.SelectedCells
                Dim item As Object = cell.OwningRow.DataBoundItem
                If item IsNot Nothing AndAlso Not r.Contains(item) Then r.Add(item)
            Next
            For Each row As DataGridViewRow In Table.SelectedRows
                If row.DataBoundItem IsNot Nothing AndAlso Not r.Contains(row.DataBoundItem) Then r.Add(row.DataBoundItem)
            Next
            Return r
        End Function

        ' The rows as texts: a header of the visible columns' captions, then one line per row.
        Private Function Rows() As IList(Of String())
            PostEdit()
            Dim v As GridView = TryCast(mMainView, GridView)
            Dim r As New List(Of String())
            If v Is Nothing Then Return r
            Dim cols As List(Of GridColumn) = v.VisibleColumns
            r.Add(cols.Select(Function(c) c.Caption).ToArray())
            For i As Integer = 0 To v.RowCount - 1
                Dim iRow As Integer = i
                r.Add(cols.Select(Function(c) v.GetRowCellDisplayText(iRow, c)).ToArray())
            Next
            Return r
        End Function

        ''' <summary>
        ''' Each export writes only the string table that Rows builds: captions, then the display
        ''' texts of visible columns. Formatting, appearances and grouping, which DevExpress exports
        ''' carry, cannot reach the file here.
        ''' </summary>
        Public Sub ExportToXls(ByVal filePath As String)
            DevExpress.XtraPrinting.ExportTable.Write(filePath, "xls", Rows())
        End Sub

        Public Sub ExportToHtml(ByVal filePath As String)
            DevExpress.XtraPrinting.ExportTable.Write(filePath, "html", Rows())
        End Sub

        Public Sub ExportToPdf(ByVal filePath As String)
            DevExpress.XtraPrinting.ExportTable.Write(filePath, "pdf", Rows())
        End Sub

        Public Sub ExportToText(ByVal filePath As String)
            DevExpress.XtraPrinting.ExportTable.Write(filePath, "txt", Rows())
        End Sub

        Public Sub ExportToRtf(ByVal filePath As String)
            DevExpress.XtraPrinting.ExportTable.Write(filePath, "rtf", Rows())
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Private mGrid As GridControl
        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(ByVal value As GridControl)
                If value Is mGrid Then Return
                mGrid = value
                If value IsNot Nothing Then value.MainView = Me
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
    End Class

    Public Class GridOptionsView
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        ''' <summary>
        ''' The value is stored but nothing reads it, so no group panel is ever shown. In
        ''' DevExpress, true (the default) shows the panel for dragging columns to group by above
        ''' the column headers.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ' The columns of a grid and the row operations; row handles are row positions as shown.
    Public Class GridView
        Inherits BaseView
        Implements ISupportInitialize

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Private mInit As Boolean, mSelected As List(Of Object), mNewRow As DataRow

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            ColumnsChanged()
        End Sub

        Friend Sub ColumnsChanged()
            If Not mInit AndAlso GridControl IsNot Nothing Then GridControl.Rebuild()
        End Sub

        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
        End Function

        Private ReadOnly Property List As IList
            Get
                Return If(GridControl Is Nothing, New ArrayList, GridControl.List)
            End Get
        End Property

        ''' <summary>
        ''' Counts every item of the bound list, because this stub has no filtering or grouping. In
        ''' DevExpress, RowCount leaves out rows hidden by a filter and counts group rows.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl IsNot Nothing Then GridControl.PostEdit()
                Return List.Count
            End Get
        End Property

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            If rowHandle = XtraGrid.GridControl.NewItemRowHandle Then
                If mNewRow Is Nothing OrElse mNewRow.RowState = DataRowState.Deleted Then Return Nothing
                Return mNewRow(fieldName)
            End If
            If GridControl IsNot Nothing Then GridControl.PostEdit()
            ' The row handle is used directly as an index into the bound list. In DevExpress,
            ' handles follow the view's sorted and grouped order, and group rows have negative
            ' handles.
            Dim l As IList = List
            If rowHandle < 0 OrElse rowHandle >= l.Count Then Return Nothing
            Dim item As Object = l(rowHandle)
            If TypeOf item Is DataRowView Then Return CType(item, DataRowView)(fieldName)
            Dim p As PropertyDescriptor = ListBindingHelper.GetListItemProperties(l).Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            If value Is Nothing Then value = DBNull.Value
            If rowHandle = XtraGrid.GridControl.NewItemRowHandle Then
                If mNewRow Is Nothing OrElse mNewRow.RowState = DataRowState.Deleted Then Return
                mNewRow(fieldName) = value
                ' The new row joins the table as soon as every column that needs a value has one.
                If mNewRow.RowState = DataRowState.Detached AndAlso mNewRow.Table.Columns.Cast(Of DataColumn)().All(Function(c) c.AllowDBNull OrElse c.AutoIncrement OrElse Not mNewRow.IsNull(c)) Then
                    mNewRow.Table.Rows.Add(mNewRow)
                End If
                Return
            End If
            Dim l As IList = List
            If rowHandle < 0 OrElse rowHandle >= l.Count Then Return
            Dim item As Object = l(rowHandle)
            If TypeOf item Is DataRowView Then
                CType(item, DataRowView).Row(fieldName) = value
            Else
                Dim p As PropertyDescriptor = ListBindingHelper.GetListItemProperties(l).Find(fieldName, True)
                If p IsNot Nothing Then p.SetValue(item, value)
            End If
        End Sub

        ' Starts a new row of the bound table; SetRowCellValue(NewItemRowHandle, ...) fills it.
        Public Sub AddNewRow()
            ' A new row is started only when the source resolves to a DataTable; for any other
            ' list nothing is added. DevExpress adds the row through the bound list itself and
            ' focuses the new-item row in the grid.
            If GridControl Is Nothing Then Return
            GridControl.PostEdit()
            Dim pending As DataRow = mNewRow
            mNewRow = Nothing
            If pending IsNot Nothing AndAlso pending.RowState = DataRowState.Detached Then pending.Table.Rows.Add(pending)
            Dim t As DataTable = GridControl.DataTable
            If t IsNot Nothing Then mNewRow = t.NewRow()
        End Sub

        Public Sub SelectAll()
            If GridControl Is Nothing Then Return
            GridControl.Table.SelectAll()
            mSelected = List.Cast(Of Object)().ToList()
        End Sub

        Friend Sub SelectionFromTable()
            mSelected = Nothing
        End Sub

        Public Sub DeleteSelectedRows()
            If GridControl Is Nothing Then Return
            GridControl.PostEdit()
            Dim items As List(Of Object) = If(mSelected, GridControl.SelectedItems())
            mSelected = Nothing
            Dim l As IList = List
            For Each item As Object In items
                If TypeOf item Is DataRowView Then
                    Dim row As DataRow = CType(item, DataRowView).Row
                    If row.RowState <> DataRowState.Deleted AndAlso row.RowState <> DataRowState.Detached Then row.Delete()
                ElseIf l.Contains(item) Then
                    l.Remove(item)
                End If
            Next
        End Sub

        ' The text a cell shows: the lookup's display text, the check state, or the value.
        Friend Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            Dim v As Object = GetRowCellValue(rowHandle, column.FieldName)
            If TypeOf column.ColumnEdit Is RepositoryItemLookUpEdit Then Return column.ColumnEdit.GetDisplayText(v)
            If TypeOf column.ColumnEdit Is RepositoryItemCheckEdit Then Return CType(column.ColumnEdit, RepositoryItemCheckEdit).IsChecked(v).ToString()
            Return If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class

    ' A column of a grid view: FieldName names the data column; ColumnEdit picks the cell editor.
    Public Class GridColumn
        Friend View As GridView
        Private mCaption As String = "", mVisibleIndex As Integer = -1, mWidth As Integer = 75, mEdit As RepositoryItem
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public ReadOnly Property OptionsColumn As New OptionsColumn

        Public Property Caption As String
            Get
                Return If(mCaption = "", FieldName, mCaption)
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(ByVal value As Integer)
                mVisibleIndex = Math.Max(-1, value)
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisibleIndex >= 0
            End Get
            Set(ByVal value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(Not value, -1, If(View Is Nothing, 0, View.Columns.Where(Function(c) c.Visible).Count()))
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return mEdit
            End Get
            Set(ByVal value As RepositoryItem)
                mEdit = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.ColumnsChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly mView As GridView

        Friend Sub New(ByVal view As GridView)
            mView = view
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = mView
            mView.ColumnsChanged()
        End Sub
    End Class

End Namespace
