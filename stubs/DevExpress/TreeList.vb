' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraTreeList), written from the
' program's callers and built on a plain Windows Forms TreeView.
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList

    ''' <summary>
    ''' Binds a flat list to a TreeView. Each row's properties are read into a TreeListNode, and the
    ''' nodes are linked by their key and parent-key text. A node shows only the formatted value of
    ''' the first visible column. This differs from the DevExpress TreeList, which lays every
    ''' visible column out as a cell of a grid; here the other columns only give values through
    ''' GetValue. A change to the list marks the tree dirty, and the rebuild is posted to the
    ''' message loop; any read of FocusedNode, any search and ExpandAll rebuild first.
    ''' </summary>
    Public Delegate Sub FocusedNodeChangedEventHandler(ByVal sender As Object, ByVal e As FocusedNodeChangedEventArgs)

    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property OldNode As TreeListNode
        Public ReadOnly Property Node As TreeListNode
        Public Sub New(ByVal oldNode As TreeListNode, ByVal node As TreeListNode)
            Me.OldNode = oldNode
            Me.Node = node
        End Sub
    End Class

    ' A tree of the rows of DataSource: a row hangs under the row whose KeyFieldName value equals its
    ' ParentFieldName value; a row whose parent is not there is a root. Each node shows the text of the
    ' first visible column. The tree is built again whenever the bound list changes.
    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler

        Private ReadOnly mView As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .FullRowSelect = True}
        Private mDataSource As Object, mList As IBindingList
        Private mNodes As New List(Of TreeListNode), mFocused As TreeListNode
        Private mDirty As Boolean, mPosted As Boolean, mInit As Boolean, mBusy As Boolean
        Public Property KeyFieldName As String = "ID"
        Public Property ParentFieldName As String = "ParentID"
        Public ReadOnly Property Columns As TreeListColumnCollection

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            Controls.Add(mView)
            AddHandler mView.AfterSelect, Sub(s, e) If Not mBusy Then SetFocused(TryCast(e.Node?.Tag, TreeListNode))
            AddHandler mView.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(200, 200)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf ListChanged
                mDataSource = value
                mList = TryCast(If(TypeOf value Is IBindingList, value, If(value Is Nothing, Nothing, ListBindingHelper.GetList(value))), IBindingList)
                If mList IsNot Nothing Then AddHandler mList.ListChanged, AddressOf ListChanged
                ListChanged(Me, Nothing)
            End Set
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                EnsureBuilt()
                Return mFocused
            End Get
            Set(ByVal value As TreeListNode)
                EnsureBuilt()
                SetFocused(value)
            End Set
        End Property

        Public Sub ExpandAll()
            EnsureBuilt()
            mView.ExpandAll()
        End Sub

        ' The first node whose row has the value in the named field (values compared as text).
        Public Function FindNodeByFieldValue(ByVal fieldName As String, ByVal value As Object) As TreeListNode
            EnsureBuilt()
            Dim sValue As String = Convert.ToString(value)
            For Each n As TreeListNode In mNodes
                If n.Values.ContainsKey(fieldName) AndAlso Not IsDBNull(n.Values(fieldName)) AndAlso Convert.ToString(n.Values(fieldName)) = sValue Then Return n
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            ListChanged(Me, Nothing)
        End Sub

        Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            mDirty = True
            If Not mPosted AndAlso Not mInit AndAlso IsHandleCreated Then
                mPosted = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  mPosted = False
                                                  EnsureBuilt()
                                              End Sub))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            EnsureBuilt()
        End Sub

        ' Called by the columns when a caption, visibility or format changes.
        Friend Sub RefreshTexts()
            If mDirty Then Return
            For Each n As TreeListNode In mNodes
                n.TreeNode.Text = n.DisplayText
            Next
        End Sub

        ' The column whose text a node shows: the visible one with the lowest VisibleIndex.
        Friend Function TextColumn() As TreeListColumn
            Dim best As TreeListColumn = Nothing
            For Each c As TreeListColumn In Columns
                If c.Visible AndAlso (best Is Nothing OrElse c.VisibleIndex < best.VisibleIndex) Then best = c
            Next
            Return If(best, Columns.FirstOrDefault())
        End Function

        Private Sub EnsureBuilt()
            If Not mDirty OrElse mInit OrElse mBusy Then Return
            mDirty = False
            Dim oldKey As String = If(mFocused Is Nothing, Nothing, mFocused.Key)
            Dim byKey As New Dictionary(Of String, TreeListNode)
            mNodes = New List(Of TreeListNode)
            If mList IsNot Nothing Then
                Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(mList)
                For Each item As Object In mList
                    Dim n As New TreeListNode(Me)
                    For Each p As PropertyDescriptor In props
                        n.Values(p.Name) = p.GetValue(item)
                    Next
                    n.Key = KeyText(n, KeyFieldName)
                    n.ParentKey = KeyText(n, ParentFieldName)
                    mNodes.Add(n)
                    If n.Key IsNot Nothing AndAlso Not byKey.ContainsKey(n.Key) Then byKey(n.Key) = n
                Next
            End If
            mBusy = True
            Try
                mView.BeginUpdate()
                mView.Nodes.Clear()
                ' Roots first, then children under placed parents; rows left over (a loop of parents) become roots.
                Dim placed As New HashSet(Of TreeListNode)
                Dim pending As New List(Of TreeListNode)(mNodes)
                Do While pending.Count > 0
                    Dim rest As New List(Of TreeListNode), progress As Boolean = False
                    For Each n As TreeListNode In pending
                        Dim parent As TreeListNode = Nothing
                        Dim isRoot As Boolean = n.ParentKey Is Nothing OrElse Not byKey.TryGetValue(n.ParentKey, parent) OrElse parent Is n
                        If isRoot OrElse placed.Contains(parent) Then
                            n.ParentNode = If(isRoot, Nothing, parent)
                            If isRoot Then mView.Nodes.Add(n.TreeNode) Else parent.TreeNode.Nodes.Add(n.TreeNode)
                            placed.Add(n)
                            progress = True
                        Else
                            rest.Add(n)
                        End If
                    Next
                    If Not progress Then
                        mView.Nodes.Add(rest(0).TreeNode)
                        placed.Add(rest(0))
                        rest.RemoveAt(0)
                    End If
                    pending = rest
                Loop
                For Each n As TreeListNode In mNodes
                    n.TreeNode.Text = n.DisplayText
                Next
            Finally
                mView.EndUpdate()
                mBusy = False
            End Try
            Dim focus As TreeListNode = Nothing
            If oldKey IsNot Nothing Then byKey.TryGetValue(oldKey, focus)
            If focus Is Nothing AndAlso mView.Nodes.Count > 0 Then focus = CType(mView.Nodes(0).Tag, TreeListNode)
            mFocused = Nothing
            SetFocused(focus)
        End Sub

        Private Shared Function KeyText(ByVal n As TreeListNode, ByVal field As String) As String
            Dim v As Object = Nothing
            If field Is Nothing OrElse Not n.Values.TryGetValue(field, v) OrElse v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            Return Convert.ToString(v)
        End Function

        Private Sub SetFocused(ByVal node As TreeListNode)
            If node Is mFocused Then Return
            Dim old As TreeListNode = mFocused
            mFocused = node
            mBusy = True
            mView.SelectedNode = If(node Is Nothing, Nothing, node.TreeNode)
            mBusy = False
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(old, node))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Nodes

    ' One row of the tree's list; its values are taken when the tree is built.
    Public Class TreeListNode
        Friend ReadOnly Values As New Dictionary(Of String, Object)
        Friend ReadOnly TreeNode As New TreeNode
        Friend Key As String, ParentKey As String
        Private ReadOnly mTree As TreeList

        Friend Sub New(ByVal tree As TreeList)
            mTree = tree
            TreeNode.Tag = Me
        End Sub

        Public ReadOnly Property TreeList As TreeList
            Get
                Return mTree
            End Get
        End Property

        Public Property ParentNode As TreeListNode

        ' The row's value for Columns(column).FieldName (a column index, a column or a field name).
        Public Function GetValue(ByVal column As Object) As Object
            Dim field As String
            If TypeOf column Is TreeListColumn Then
                field = CType(column, TreeListColumn).FieldName
            ElseIf TypeOf column Is String Then
                field = CStr(column)
            Else
                field = mTree.Columns(CInt(column)).FieldName
            End If
            Dim v As Object = Nothing
            Values.TryGetValue(If(field, ""), v)
            Return v
        End Function

        Friend Function DisplayText() As String
            Dim c As TreeListColumn = mTree.TextColumn()
            If c Is Nothing Then Return ""
            Return c.Format.GetDisplayText(GetValue(c))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraTreeList.Columns

    Public Class TreeListOptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowMoveToCustomizationForm As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    ' A column of the tree: its FieldName names the value that GetValue gives; the first visible one
    ' (lowest VisibleIndex) is the text of the nodes.
    Public Class TreeListColumn
        Friend Tree As TreeList
        Private mCaption As String = "", mVisibleIndex As Integer = -1
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public ReadOnly Property Format As New DevExpress.Utils.FormatInfo
        Public ReadOnly Property OptionsColumn As New TreeListOptionsColumn

        Public Sub New()
            AddHandler Format.Changed, Sub(s, e) Changed()
        End Sub

        Public Property Caption As String
            Get
                Return If(mCaption = "", FieldName, mCaption)
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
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
                If Not value Then
                    VisibleIndex = -1
                ElseIf Tree Is Nothing Then
                    VisibleIndex = 0
                Else
                    VisibleIndex = Tree.Columns.Where(Function(c) c.Visible).Count()
                End If
            End Set
        End Property

        Private Sub Changed()
            If Tree IsNot Nothing Then Tree.RefreshTexts()
        End Sub

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class TreeListColumnCollection
        Inherits ObjectModel.Collection(Of TreeListColumn)
        Private ReadOnly mTree As TreeList

        Friend Sub New(ByVal tree As TreeList)
            mTree = tree
        End Sub

        Public Sub AddRange(ByVal columns As TreeListColumn())
            For Each c As TreeListColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As TreeListColumn)
            MyBase.InsertItem(index, item)
            item.Tree = mTree
            mTree.RefreshTexts()
        End Sub
    End Class

End Namespace
