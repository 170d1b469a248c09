' Stand-in for the DevExpress WinForms suite (part: XtraPivotGrid.Data), written from the
' program's callers: the pivot itself, computed from a DataTable and the fields' areas.
Imports System.Globalization
Imports DevExpress.XtraPivotGrid

Namespace DevExpress.XtraPivotGrid.Data

    ''' <summary>
    ''' Only Value, Total and GrandTotal exist in this stub; DevExpress's PivotGridValueType also
    ''' has CustomTotal, which nothing here ever produces.
    ''' </summary>
    Public Enum PivotGridValueType
        Value
        Total
        GrandTotal
    End Enum

    ' One row or column of the pivot: the values of its fields from the outermost in (fewer for a
    ' total, none for the grand total) and, for columns, which data field it shows.
    Public Class PivotAxisItem
        Friend Values As Object()
        Friend ValueType As PivotGridValueType
        Friend Key As String
        Friend DataIndex As Integer = -1
    End Class

    ' The distinct value combinations of the row and column fields, each data field summed for
    ' every pair of row and column (and their totals).
    Public Class PivotGridData
        Friend RowFields As New List(Of PivotGridField), ColumnFields As New List(Of PivotGridField), DataFields As New List(Of PivotGridField)
        Friend Rows As New List(Of PivotAxisItem), Columns As New List(Of PivotAxisItem)
        Private mSums As New Dictionary(Of String, Double)
        Private Const GrandTotalText As String = "Grand Total"

        Private Class Node
            Public Value As Object
            Public Key As String
            Public Children As New Dictionary(Of String, Node)
        End Class

        Friend Shared Function KeyPart(ByVal v As Object) As String
            Return ChrW(1) & If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v, CultureInfo.InvariantCulture))
        End Function

        Private Shared Function IsNumeric(ByVal t As Type) As Boolean
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Private Shared Function Compare(ByVal a As Object, ByVal b As Object) As Integer
            Dim an As Boolean = a Is Nothing OrElse TypeOf a Is DBNull, bn As Boolean = b Is Nothing OrElse TypeOf b Is DBNull
            If an OrElse bn Then Return If(an, 0, 1) - If(bn, 0, 1)
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function

        ' Fields are taken visible, area by area in AreaIndex order; fields without a column are left out.
        Friend Sub Calculate(ByVal oTable As DataTable, ByVal oFields As IEnumerable(Of PivotGridField), ByVal oView As PivotGridOptionsView)
            ' Filter area fields are picked by no call here and no record is ever left out, so
            ' every non-deleted row is counted; DevExpress first applies the filter values set on
            ' fields.
            Dim Pick = Function(a As PivotArea) oFields.Where(Function(f) f.Visible AndAlso f.Area = a AndAlso oTable IsNot Nothing AndAlso oTable.Columns.Contains(f.FieldName)).OrderBy(Function(f) f.AreaIndex).ToList()
            RowFields = Pick(PivotArea.RowArea)
            ColumnFields = Pick(PivotArea.ColumnArea)
            DataFields = Pick(PivotArea.DataArea)
            mSums.Clear()
            Dim rowRoot As New Node With {.Key = ""}, colRoot As New Node With {.Key = ""}
            If oTable IsNot Nothing Then
                Dim rc = RowFields.Select(Function(f) oTable.Columns(f.FieldName)).ToArray()
                Dim cc = ColumnFields.Select(Function(f) oTable.Columns(f.FieldName)).ToArray()
                Dim dc = DataFields.Select(Function(f) oTable.Columns(f.FieldName)).ToArray()
                For Each dr As DataRow In oTable.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    Dim rKeys = AddPath(rowRoot, dr, rc)
                    Dim cKeys = AddPath(colRoot, dr, cc)
                    For d As Integer = 0 To dc.Length - 1
                        Dim v As Object = dr(dc(d))
                        Dim x As Double = 0
                        ' Each data field is summed, or for a non-numeric column its non-null
                        ' records are counted, whatever its SummaryType; DevExpress computes the
                        ' summary that each data field's SummaryType names, such as Average, Min
                        ' or Max.
                        If IsNumeric(dc(d).DataType) Then
                            If Not TypeOf v Is DBNull Then x = Convert.ToDouble(v)
                        ElseIf Not TypeOf v Is DBNull Then
                            x = 1
                        End If
                        For Each rk As String In rKeys
                            For Each ck As String In cKeys
                                Dim k As String = rk & ChrW(2) & ck & ChrW(3) & d
                                Dim s As Double
                                mSums.TryGetValue(k, s)
                                mSums(k) = s + x
                            Next
                        Next
                    Next
                Next
            End If
            If oTable Is Nothing Then Return
            Rows = Flatten(rowRoot, RowFields.Count, oView.ShowRowTotals, oView.ShowRowGrandTotals, oView)
            Dim cols = Flatten(colRoot, ColumnFields.Count, oView.ShowColumnTotals, oView.ShowColumnGrandTotals, oView)
            Columns = New List(Of PivotAxisItem)
            For Each c As PivotAxisItem In cols
                If DataFields.Count <= 1 Then
                    c.DataIndex = If(DataFields.Count = 1, 0, -1)
                    Columns.Add(c)
                Else
                    For d As Integer = 0 To DataFields.Count - 1
                        Columns.Add(New PivotAxisItem With {.Values = c.Values, .ValueType = c.ValueType, .Key = c.Key, .DataIndex = d})
                    Next
                End If
            Next
        End Sub

        ' Adds the row's values to the tree; gives the keys of all its prefixes ("" is the grand total).
        Private Shared Function AddPath(ByVal root As Node, ByVal dr As DataRow, ByVal cols As DataColumn()) As String()
            Dim keys(cols.Length) As String
            keys(0) = ""
            Dim n As Node = root
            For i As Integer = 0 To cols.Length - 1
                Dim v As Object = dr(cols(i))
                Dim k As String = n.Key & KeyPart(v)
                Dim ch As Node = Nothing
                If Not n.Children.TryGetValue(k, ch) Then
                    ch = New Node With {.Value = v, .Key = k}
                    n.Children(k) = ch
                End If
                n = ch
                keys(i + 1) = k
            Next
            Return keys
        End Function

        Private Shared Function Flatten(ByVal root As Node, ByVal iFields As Integer, ByVal bTotals As Boolean, ByVal bGrand As Boolean, ByVal oView As PivotGridOptionsView) As List(Of PivotAxisItem)
            Dim lst As New List(Of PivotAxisItem)
            If iFields > 0 Then
                Walk(root, New List(Of Object), iFields, bTotals, oView.ShowTotalsForSingleValues, lst)
                If bGrand AndAlso (root.Children.Count > 1 OrElse oView.ShowGrandTotalsForSingleValues) AndAlso root.Children.Count > 0 Then
                    lst.Add(New PivotAxisItem With {.Values = New Object() {}, .ValueType = PivotGridValueType.GrandTotal, .Key = ""})
                End If
            Else
                lst.Add(New PivotAxisItem With {.Values = New Object() {}, .ValueType = PivotGridValueType.GrandTotal, .Key = ""})
            End If
            Return lst
        End Function

        Private Shared Sub Walk(ByVal n As Node, ByVal path As List(Of Object), ByVal iFields As Integer, ByVal bTotals As Boolean, ByVal bSingle As Boolean, ByVal lst As List(Of PivotAxisItem))
            Dim kids = n.Children.Values.ToList()
            ' Values are always sorted ascending with this stub's own comparison; DevExpress
            ' follows each field's SortOrder and can also sort descending.
            kids.Sort(Function(a, b) Compare(a.Value, b.Value))
            For Each ch As Node In kids
                path.Add(ch.Value)
                If path.Count = iFields Then
                    lst.Add(New PivotAxisItem With {.Values = path.ToArray(), .ValueType = PivotGridValueType.Value, .Key = ch.Key})
                Else
                    Walk(ch, path, iFields, bTotals, bSingle, lst)
                    If bTotals AndAlso (ch.Children.Count > 1 OrElse bSingle) Then
                        lst.Add(New PivotAxisItem With {.Values = path.ToArray(), .ValueType = PivotGridValueType.Total, .Key = ch.Key})
                    End If
                End If
                path.RemoveAt(path.Count - 1)
            Next
        End Sub

        ' The summed value of a data cell, or Nothing where no record falls.
        Friend Function GetValue(ByVal iRow As Integer, ByVal iCol As Integer) As Object
            If iRow < 0 OrElse iRow >= Rows.Count OrElse iCol < 0 OrElse iCol >= Columns.Count Then Return Nothing
            Dim c As PivotAxisItem = Columns(iCol)
            If c.DataIndex < 0 Then Return Nothing
            Dim s As Double
            If mSums.TryGetValue(Rows(iRow).Key & ChrW(2) & c.Key & ChrW(3) & c.DataIndex, s) Then Return s
            Return Nothing
        End Function

        ' The text of a data cell after the data field's cell, total or grand total format.
        Friend Function GetCellText(ByVal iRow As Integer, ByVal iCol As Integer) As String
            Dim v As Object = GetValue(iRow, iCol)
            If v Is Nothing Then Return ""
            Dim f As PivotGridField = DataFields(Columns(iCol).DataIndex)
            Dim rt = Rows(iRow).ValueType, ct = Columns(iCol).ValueType
            If rt = PivotGridValueType.GrandTotal OrElse ct = PivotGridValueType.GrandTotal Then Return f.GrandTotalCellFormat.GetDisplayText(v)
            If rt = PivotGridValueType.Total OrElse ct = PivotGridValueType.Total Then Return f.TotalCellFormat.GetDisplayText(v)
            Return f.CellFormat.GetDisplayText(v)
        End Function

        ' The text of an axis item at one field level, the value after the field's ValueFormat.
        Friend Function GetValueText(ByVal bRow As Boolean, ByVal item As PivotAxisItem, ByVal iLevel As Integer) As String
            If item.ValueType = PivotGridValueType.GrandTotal OrElse iLevel >= item.Values.Length Then Return GrandTotalText
            Dim f As PivotGridField = If(bRow, RowFields, ColumnFields)(iLevel)
            Dim s As String = f.ValueFormat.GetDisplayText(item.Values(iLevel))
            If item.ValueType = PivotGridValueType.Total AndAlso iLevel = item.Values.Length - 1 Then s &= " Total"
            Return s
        End Function

        ' The whole heading of a row or column (levels joined by " | "), as the chart names it.
        Friend Function GetItemText(ByVal bRow As Boolean, ByVal item As PivotAxisItem) As String
            Dim parts As New List(Of String)
            For i As Integer = 0 To item.Values.Length - 1
                parts.Add(GetValueText(bRow, item, i))
            Next
            ' A column with no column fields is named after its data field alone.
            Dim bDataOnly As Boolean = Not bRow AndAlso ColumnFields.Count = 0 AndAlso item.DataIndex >= 0
            If item.ValueType = PivotGridValueType.GrandTotal AndAlso Not bDataOnly Then parts.Add(GrandTotalText)
            If Not bRow AndAlso item.DataIndex >= 0 AndAlso (DataFields.Count > 1 OrElse bDataOnly) Then parts.Add(DataFields(item.DataIndex).HeaderText)
            Return String.Join(" | ", parts)
        End Function

        ' The heading cells of one axis: for each item and level the text and how far it spans.
        ' Cells of neighbouring items that belong to one group (or total) share an id and are merged.
        Friend Function GetHeaderSpans(ByVal bRow As Boolean) As List(Of HeaderSpan)
            Dim items = If(bRow, Rows, Columns)
            Dim f As Integer = If(bRow, RowFields, ColumnFields).Count
            Dim bData As Boolean = Not bRow AndAlso DataFields.Count > 1
            Dim levels As Integer = HeaderLevels(bRow)
            Dim ids(items.Count - 1, levels - 1) As String
            Dim cells(items.Count - 1, levels - 1) As HeaderSpan
            For i As Integer = 0 To items.Count - 1
                Dim it As PivotAxisItem = items(i)
                Dim d As Integer = it.Values.Length
                For L As Integer = 0 To levels - 1
                    Dim sp As New HeaderSpan With {.Start = i, .Count = 1, .Level = L, .Levels = 1, .ValueType = it.ValueType}
                    If bData AndAlso L = levels - 1 Then
                        sp.Text = DataFields(it.DataIndex).HeaderText
                        ids(i, L) = "#" & i
                    ElseIf it.ValueType = PivotGridValueType.GrandTotal Then
                        If L > 0 Then Continue For
                        sp.Text = If(Not bRow AndAlso f = 0 AndAlso DataFields.Count = 1, DataFields(0).HeaderText, GrandTotalText)
                        sp.Levels = Math.Max(1, f)
                        ids(i, L) = "G"
                    ElseIf it.ValueType = PivotGridValueType.Total AndAlso L >= d - 1 Then
                        If L > d - 1 Then Continue For
                        sp.Text = GetValueText(bRow, it, L)
                        sp.Levels = f - L
                        ids(i, L) = "T" & it.Key
                    Else
                        sp.Text = GetValueText(bRow, it, L)
                        ids(i, L) = String.Concat(it.Values.Take(L + 1).Select(Function(v) KeyPart(v)))
                        sp.ValueType = PivotGridValueType.Value
                    End If
                    cells(i, L) = sp
                Next
            Next
            Dim lst As New List(Of HeaderSpan)
            For L As Integer = 0 To levels - 1
                Dim i As Integer = 0
                While i < items.Count
                    If cells(i, L) Is Nothing Then
                        i += 1
                        Continue While
                    End If
                    Dim sp As HeaderSpan = cells(i, L)
                    Dim j As Integer = i + 1
                    While j < items.Count AndAlso cells(j, L) IsNot Nothing AndAlso ids(j, L) = ids(i, L)
                        j += 1
                    End While
                    sp.Count = j - i
                    lst.Add(sp)
                    i = j
                End While
            Next
            Return lst
        End Function

        Friend Function HeaderLevels(ByVal bRow As Boolean) As Integer
            If bRow Then Return Math.Max(1, RowFields.Count)
            Return Math.Max(1, ColumnFields.Count + If(DataFields.Count > 1, 1, 0))
        End Function
    End Class

    ' A heading cell: items Start..Start+Count-1, levels Level..Level+Levels-1.
    Public Class HeaderSpan
        Friend Start, Count, Level, Levels As Integer
        Friend Text As String
        Friend ValueType As PivotGridValueType
    End Class

End Namespace
