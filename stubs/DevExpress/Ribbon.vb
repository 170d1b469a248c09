' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraBars.Ribbon), written from the
' program's callers and built on plain Windows Forms. The ribbon draws its quick access toolbar
' and page tabs and shows the selected page's groups with one view per item link.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Class RibbonPageGroup
        Inherits Component
        Friend Event Changed As EventHandler
        Private mText As String = ""
        Public Property Name As String = ""
        Public Property KeyTip As String = ""
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Public Sub New()
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RibbonPageGroupCollection
        Inherits ObjectModel.ObservableCollection(Of RibbonPageGroup)

        Public Sub AddRange(ByVal groups As RibbonPageGroup())
            For Each g As RibbonPageGroup In groups
                Add(g)
            Next
        End Sub

    End Class

    ' A tab of the ribbon; Text is its caption, Groups its content.
    Public Class RibbonPage
        Inherits Component
        Friend Event Changed As EventHandler
        Private mText As String = "", mVisible As Boolean = True
        Public Property Name As String = ""
        Public Property KeyTip As String = ""
        Public ReadOnly Property Groups As New RibbonPageGroupCollection

        Public Sub New()
            AddHandler Groups.CollectionChanged, Sub(s, e)
                                                     For Each g As RibbonPageGroup In Groups
                                                         RemoveHandler g.Changed, AddressOf GroupChanged
                                                         AddHandler g.Changed, AddressOf GroupChanged
                                                     Next
                                                     RaiseEvent Changed(Me, EventArgs.Empty)
                                                 End Sub
        End Sub

        Private Sub GroupChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RibbonPageCollection
        Inherits ObjectModel.ObservableCollection(Of RibbonPage)

        Public Sub AddRange(ByVal pages As RibbonPage())
            For Each p As RibbonPage In pages
                Add(p)
            Next
        End Sub

    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>
    ''' Only the background follows the active skin in this stub, through Back. Tabs, group
    ''' captions, borders and hot or pressed states keep these fixed colors, while a DevExpress
    ''' ribbon paints all of its parts from the skin.
    ''' </summary>
    Friend Module RibbonPaint
        Friend ReadOnly BackColor As Color = Color.FromArgb(223, 233, 245)
        Friend ReadOnly TabRowColor As Color = Color.FromArgb(191, 214, 242)
        Friend ReadOnly BorderColor As Color = Color.FromArgb(141, 178, 227)
        Friend ReadOnly CaptionColor As Color = Color.FromArgb(193, 217, 241)
        Friend ReadOnly TextColor As Color = Color.FromArgb(21, 66, 139)
        Friend ReadOnly HotColor As Color = Color.FromArgb(255, 231, 162)
        Friend ReadOnly HotBorder As Color = Color.FromArgb(194, 169, 120)
        Friend ReadOnly DownColor As Color = Color.FromArgb(251, 200, 120)
        Friend ReadOnly DownBorder As Color = Color.FromArgb(194, 139, 72)

        ' The skin's tint when a skin is active, else the ribbon's own blue.
        Friend Function Back() As Color
            Dim c As Color = DevExpress.Skins.SkinManager.FormColor(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName)
            Return If(c.IsEmpty, BackColor, c)
        End Function

        Friend Function GetImage(ByVal images As Object, ByVal index As Integer) As Image
            If index < 0 Then Return Nothing
            Dim ic As DevExpress.Utils.ImageCollection = TryCast(images, DevExpress.Utils.ImageCollection)
            If ic IsNot Nothing Then Return ic.GetImage(index)
            Dim il As ImageList = TryCast(images, ImageList)
            If il IsNot Nothing AndAlso index < il.Images.Count Then Return il.Images(index)
            Return Nothing
        End Function
    End Module

    Friend Enum LinkViewKind
        Small
        Large
        Status
    End Enum

    ' The view of one item link: a button, a check button, a text, or a caption and an editor.
    Friend Class BarLinkView
        Inherits Control
        Friend ReadOnly Link As BarItemLink
        Private ReadOnly mKind As LinkViewKind
        Private ReadOnly mRibbon As RibbonControl
        Private ReadOnly mRelayout As Action
        Private mHot As Boolean, mDown As Boolean, mUpdating As Boolean, mInShowing As Boolean
        Private mEditor As Control
        Private mEditorItem As RepositoryItem

        Friend Sub New(ByVal link As BarItemLink, ByVal kind As LinkViewKind, ByVal ribbon As RibbonControl, ByVal relayout As Action)
            Me.Link = link
            mKind = kind
            mRibbon = ribbon
            mRelayout = relayout
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            TabStop = False
            AddHandler link.Item.Changed, AddressOf ItemChanged
            CreateEditor()
            UpdateFromItem()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                RemoveHandler Link.Item.Changed, AddressOf ItemChanged
                If mEditorItem IsNot Nothing Then RemoveHandler mEditorItem.PropertiesChanged, AddressOf EditorPropertiesChanged
            End If
            MyBase.Dispose(disposing)
        End Sub

        Friend ReadOnly Property IsLarge As Boolean
            Get
                Return mKind = LinkViewKind.Large
            End Get
        End Property

        Friend ReadOnly Property ShownInLayout As Boolean
            Get
                Return Link.Item.IsShown AndAlso Not TypeOf Link.Item Is BarButtonGroup
            End Get
        End Property

        Private ReadOnly Property SmallImage As Image
            Get
                If mRibbon Is Nothing Then Return Nothing
                Return If(GetImage(mRibbon.Images, Link.Item.ImageIndex), GetImage(mRibbon.LargeImages, Link.Item.LargeImageIndex))
            End Get
        End Property

        Private ReadOnly Property LargeImage As Image
            Get
                If mRibbon Is Nothing Then Return Nothing
                Return If(GetImage(mRibbon.LargeImages, Link.Item.LargeImageIndex), GetImage(mRibbon.Images, Link.Item.ImageIndex))
            End Get
        End Property

        Private Sub CreateEditor()
            Dim bei As BarEditItem = TryCast(Link.Item, BarEditItem)
            If bei Is Nothing OrElse bei.Edit Is Nothing Then Return
            mEditorItem = bei.Edit
            AddHandler mEditorItem.PropertiesChanged, AddressOf EditorPropertiesChanged
            If TypeOf bei.Edit Is RepositoryItemCheckEdit Then
                Dim cb As New CheckBox With {.AutoSize = False, .Size = New Size(16, 16), .Text = "", .BackColor = Color.Transparent}
                AddHandler cb.CheckedChanged, Sub(s, e)
                                                  If mUpdating Then Return
                                                  bei.OnEditorValue(CType(bei.Edit, RepositoryItemCheckEdit).ValueOf(cb.Checked), cb)
                                              End Sub
                mEditor = cb
            ElseIf TypeOf bei.Edit Is RepositoryItemComboBox Then
                Dim cmb As New ComboBox With {.IntegralHeight = False, .MaxDropDownItems = 16}
                ' ShowingEditor is raised when the box is entered and again when its list opens;
                ' the list is refilled only when a handler changed the items.
                AddHandler cmb.Enter, Sub(s, e) RaiseShowingEditor()
                AddHandler cmb.DropDown, Sub(s, e)
                                             If Not RaiseShowingEditor() Then cmb.DroppedDown = False
                                         End Sub
                AddHandler cmb.SelectedIndexChanged, Sub(s, e)
                                                         If mUpdating OrElse cmb.SelectedIndex < 0 Then Return
                                                         bei.OnEditorValue(cmb.SelectedItem, cmb)
                                                     End Sub
                AddHandler cmb.TextChanged, Sub(s, e)
                                                If mUpdating OrElse cmb.DropDownStyle <> ComboBoxStyle.DropDown OrElse cmb.SelectedIndex >= 0 Then Return
                                                bei.OnEditorValue(cmb.Text, cmb)
                                            End Sub
                mEditor = cmb
            Else
                ' Any repository item other than a check edit or a combo box gets a plain text box
                ' in this stub. So a look-up list, edit buttons, a picture, a mask or a password
                ' character is not shown, and the typed text goes to EditValue as a string.
                ' DevExpress shows the editor that matches the repository item.
                Dim tb As New TextBox
                AddHandler tb.TextChanged, Sub(s, e)
                                               If Not mUpdating Then bei.OnEditorValue(tb.Text, tb)
                                           End Sub
                mEditor = tb
            End If
            Controls.Add(mEditor)
            FillEditor()
        End Sub

        Private Sub EditorPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not mInShowing Then FillEditor()
        End Sub

        Private Function RaiseShowingEditor() As Boolean
            Dim ok As Boolean
            mInShowing = True
            Try
                ok = CType(Link.Item, BarEditItem).OnShowingEditor(Link)
            Finally
                mInShowing = False
            End Try
            FillEditor()
            Return ok
        End Function

        ' Puts the repository item's settings and the item's EditValue into the editor.
        Private Sub FillEditor()
            If mEditor Is Nothing Then Return
            Dim bei As BarEditItem = CType(Link.Item, BarEditItem)
            mUpdating = True
            Try
                If TypeOf mEditor Is CheckBox Then
                    CType(mEditor, CheckBox).Checked = CType(mEditorItem, RepositoryItemCheckEdit).IsChecked(bei.EditValue)
                ElseIf TypeOf mEditor Is ComboBox Then
                    Dim cmb As ComboBox = CType(mEditor, ComboBox)
                    Dim rc As RepositoryItemComboBox = CType(mEditorItem, RepositoryItemComboBox)
                    Dim style As ComboBoxStyle = If(rc.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard AndAlso Not rc.ReadOnly, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                    If cmb.DropDownStyle <> style Then cmb.DropDownStyle = style
                    Dim same As Boolean = cmb.Items.Count = rc.Items.Count
                    If same Then
                        For i As Integer = 0 To rc.Items.Count - 1
                            If Not Object.Equals(cmb.Items(i), rc.Items(i)) Then same = False : Exit For
                        Next
                    End If
                    If Not same Then
                        cmb.BeginUpdate()
                        cmb.Items.Clear()
                        For Each o As Object In rc.Items
                            cmb.Items.Add(o)
                        Next
                        cmb.EndUpdate()
                    End If
                    Dim idx As Integer = -1
                    For i As Integer = 0 To cmb.Items.Count - 1
                        If Object.Equals(cmb.Items(i), bei.EditValue) Then idx = i : Exit For
                    Next
                    If cmb.SelectedIndex <> idx Then cmb.SelectedIndex = idx
                    If idx < 0 AndAlso style = ComboBoxStyle.DropDown Then cmb.Text = If(bei.EditValue Is Nothing, "", Convert.ToString(bei.EditValue))
                Else
                    mEditor.Text = If(bei.EditValue Is Nothing, "", Convert.ToString(bei.EditValue))
                End If
            Finally
                mUpdating = False
            End Try
        End Sub

        Private Sub ItemChanged(ByVal sender As Object, ByVal e As EventArgs)
            UpdateFromItem()
            If mRelayout IsNot Nothing Then mRelayout()
            Invalidate()
        End Sub

        Private Sub UpdateFromItem()
            Enabled = Link.Item.Enabled
            If mEditorItem IsNot CType(If(TryCast(Link.Item, BarEditItem)?.Edit, Nothing), RepositoryItem) Then
                If mEditor IsNot Nothing Then
                    Controls.Remove(mEditor)
                    mEditor.Dispose()
                    mEditor = Nothing
                End If
                If mEditorItem IsNot Nothing Then RemoveHandler mEditorItem.PropertiesChanged, AddressOf EditorPropertiesChanged
                mEditorItem = Nothing
                CreateEditor()
            End If
            FillEditor()
        End Sub

        Private ReadOnly Property CaptionWidth As Integer
            Get
                If Link.Item.Caption = "" Then Return 0
                Return TextRenderer.MeasureText(Link.Item.Caption, Font).Width
            End Get
        End Property

        ' The size this view wants; the group may widen small views to a common column width.
        Friend Function Measure() As Size
            Dim item As BarItem = Link.Item
            If TypeOf item Is BarEditItem Then
                Dim bei As BarEditItem = CType(item, BarEditItem)
                Dim ew As Integer = If(TypeOf mEditor Is CheckBox, 18, bei.Width)
                Return New Size(CaptionWidth + If(CaptionWidth > 0, 8, 0) + ew + 4, 22)
            End If
            If mKind = LinkViewKind.Status Then Return New Size(CaptionWidth + 14, 20)
            If mKind = LinkViewKind.Large Then
                Dim tw As Integer = CaptionWidth
                Return New Size(Math.Max(44, Math.Min(tw + 10, 84)), 66)
            End If
            Dim w As Integer = CaptionWidth + 10
            If SmallImage IsNot Nothing OrElse TypeOf item Is BarCheckItem Then w += 20
            Return New Size(w, 22)
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mEditor Is Nothing Then Return
            Dim bei As BarEditItem = CType(Link.Item, BarEditItem)
            If TypeOf mEditor Is CheckBox Then
                mEditor.SetBounds(Width - 18, (Height - 16) \ 2, 16, 16)
            Else
                Dim ew As Integer = Math.Min(bei.Width, Math.Max(20, Width - 4))
                mEditor.SetBounds(Width - ew - 2, Math.Max(0, (Height - mEditor.Height) \ 2), ew, mEditor.Height)
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim item As BarItem = Link.Item
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Dim textColor As Color = If(Enabled, RibbonPaint.TextColor, SystemColors.GrayText)
            If TypeOf item Is BarEditItem OrElse TypeOf item Is BarStaticItem OrElse mKind = LinkViewKind.Status Then
                If mKind = LinkViewKind.Status Then g.DrawLine(Pens.SteelBlue, Width - 2, 3, Width - 2, Height - 4)
                Dim tr As New Rectangle(2, 0, Width - 4 - If(mEditor IsNot Nothing, mEditor.Width + 4, 0), Height)
                TextRenderer.DrawText(g, item.Caption, Font, tr, If(mKind = LinkViewKind.Status, Color.Black, textColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                Return
            End If
            Dim isChecked As Boolean = TypeOf item Is BarCheckItem AndAlso CType(item, BarCheckItem).Checked
            If mDown OrElse isChecked OrElse mHot Then
                Using b As New SolidBrush(If(mDown OrElse (isChecked AndAlso Not mHot), RibbonPaint.DownColor, RibbonPaint.HotColor))
                    g.FillRectangle(b, r)
                End Using
                Using p As New Pen(If(mDown OrElse isChecked, RibbonPaint.DownBorder, RibbonPaint.HotBorder))
                    g.DrawRectangle(p, r)
                End Using
            End If
            If mKind = LinkViewKind.Large Then
                Dim img As Image = LargeImage
                If img IsNot Nothing Then g.DrawImage(img, New Rectangle((Width - 32) \ 2, 3, 32, 32))
                TextRenderer.DrawText(g, item.Caption, Font, New Rectangle(2, 36, Width - 4, Height - 37), textColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.Top Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
            Else
                Dim x As Integer = 4
                Dim img As Image = SmallImage
                If img IsNot Nothing Then
                    g.DrawImage(img, New Rectangle(x, (Height - 16) \ 2, 16, 16))
                    x += 20
                ElseIf TypeOf item Is BarCheckItem Then
                    ControlPaint.DrawCheckBox(g, New Rectangle(x + 1, (Height - 13) \ 2, 13, 13), If(isChecked, ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
                    x += 20
                End If
                TextRenderer.DrawText(g, item.Caption, Font, New Rectangle(x, 0, Width - x - 2, Height), textColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End If
        End Sub

        Private ReadOnly Property Clickable As Boolean
            Get
                Return Enabled AndAlso (TypeOf Link.Item Is BarButtonItem OrElse TypeOf Link.Item Is BarCheckItem)
            End Get
        End Property

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            MyBase.OnMouseEnter(e)
            mHot = Clickable
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            mHot = False
            mDown = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso Clickable Then
                mDown = True
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim wasDown As Boolean = mDown
            mDown = False
            Invalidate()
            If wasDown AndAlso e.Button = MouseButtons.Left AndAlso ClientRectangle.Contains(e.Location) Then
                mHot = False
                Link.Item.OnLinkClick(Link)
            ElseIf Link.Item.IsShown AndAlso TypeOf Link.Item Is BarEditItem AndAlso TypeOf mEditor Is CheckBox AndAlso e.Button = MouseButtons.Left Then
                ' A click on the caption toggles the check box as well.
                CType(mEditor, CheckBox).Checked = Not CType(mEditor, CheckBox).Checked
            End If
        End Sub
    End Class

    ' The view of one page group: its links in columns (large buttons full height, small ones
    ' three to a column) above its caption.
    Friend Class RibbonGroupView
        Inherits Control
        Friend Const ContentHeight As Integer = 66
        Friend Const CaptionHeight As Integer = 17
        Friend ReadOnly Group As RibbonPageGroup
        Private ReadOnly mViews As New List(Of BarLinkView)
        Friend PreferredWidth As Integer

        Friend Sub New(ByVal group As RibbonPageGroup, ByVal ribbon As RibbonControl, ByVal relayout As Action)
            Me.Group = group
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Font = ribbon.Font
            For Each l As BarItemLink In group.ItemLinks
                Dim large As Boolean = (l.Item.RibbonStyle And RibbonItemStyles.Large) <> 0 AndAlso
                                       (TypeOf l.Item Is BarButtonItem OrElse TypeOf l.Item Is BarCheckItem) AndAlso
                                       GetImage(ribbon.LargeImages, l.Item.LargeImageIndex) IsNot Nothing
                Dim v As New BarLinkView(l, If(large, LinkViewKind.Large, LinkViewKind.Small), ribbon, relayout) With {.Font = Font}
                mViews.Add(v)
                Controls.Add(v)
            Next
            Height = ContentHeight + CaptionHeight + 6
            LayoutViews()
        End Sub

        ' Places the views and returns the width the group needs.
        Friend Sub LayoutViews()
            Dim x As Integer = 4
            Dim column As New List(Of BarLinkView)
            Dim flush = Sub()
                            If column.Count = 0 Then Return
                            Dim w As Integer = column.Max(Function(v) v.Measure().Width)
                            For i As Integer = 0 To column.Count - 1
                                column(i).SetBounds(x, 3 + i * 22, w, 22)
                            Next
                            x += w + 3
                            column.Clear()
                        End Sub
            For Each v As BarLinkView In mViews
                v.Visible = v.ShownInLayout
                If Not v.Visible Then Continue For
                If v.Link.BeginGroup Then flush() : x += 4
                If v.IsLarge Then
                    flush()
                    Dim sz As Size = v.Measure()
                    v.SetBounds(x, 3, sz.Width, ContentHeight)
                    x += sz.Width + 3
                Else
                    If column.Count = 3 Then flush()
                    column.Add(v)
                End If
            Next
            flush()
            Dim captionW As Integer = TextRenderer.MeasureText(Group.Text, Font).Width + 12
            PreferredWidth = Math.Max(x + 2, Math.Max(captionW, 40))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(RibbonPaint.Back())
            Dim cr As New Rectangle(0, Height - CaptionHeight - 1, Width - 1, CaptionHeight)
            Using b As New SolidBrush(RibbonPaint.CaptionColor)
                g.FillRectangle(b, cr)
            End Using
            TextRenderer.DrawText(g, Group.Text, Font, cr, RibbonPaint.TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Using p As New Pen(RibbonPaint.BorderColor)
                g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End Sub
    End Class

    ' The ribbon: quick access toolbar, page tabs and the selected page's groups.
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Private Const TabHeight As Integer = 24
        Private Const ToolbarHeight As Integer = 24
        Public ReadOnly Property Items As BarItemCollection
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property ApplicationButtonKeyTip As String = ""
        Public Property ApplicationIcon As Bitmap
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Private mImages As Object, mLargeImages As Object
        Private mSelected As RibbonPage
        Private ReadOnly mGroupViews As New List(Of RibbonGroupView)
        Private ReadOnly mToolbarViews As New List(Of BarLinkView)
        Private ReadOnly mTabRects As New List(Of KeyValuePair(Of RibbonPage, Rectangle))
        Private mRebuildQueued As Boolean

        Public Sub New()
            Items = New BarItemCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Dock = DockStyle.Top
            AddHandler Pages.CollectionChanged, Sub(s, e)
                                                    For Each p As RibbonPage In Pages
                                                        RemoveHandler p.Changed, AddressOf PageChanged
                                                        AddHandler p.Changed, AddressOf PageChanged
                                                    Next
                                                    If mSelected Is Nothing OrElse Not Pages.Contains(mSelected) Then mSelected = FirstVisiblePage()
                                                    QueueRebuild()
                                                End Sub
            AddHandler Toolbar.ItemLinks.CollectionChanged, Sub(s, e) QueueRebuild()
            AddHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
            Height = DesiredHeight
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then RemoveHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
            MyBase.Dispose(disposing)
        End Sub

        Private Sub SkinChanged(ByVal sender As Object, ByVal e As EventArgs)
            Invalidate(True)
            If StatusBar IsNot Nothing Then StatusBar.Invalidate(True)
        End Sub

        Public Property Images As Object
            Get
                Return mImages
            End Get
            Set(ByVal value As Object)
                mImages = value
                QueueRebuild()
            End Set
        End Property

        Public Property LargeImages As Object
            Get
                Return mLargeImages
            End Get
            Set(ByVal value As Object)
                mLargeImages = value
                QueueRebuild()
            End Set
        End Property

        Public Property SelectedPage As RibbonPage
            Get
                Return mSelected
            End Get
            Set(ByVal value As RibbonPage)
                If value Is mSelected Then Return
                mSelected = value
                QueueRebuild()
            End Set
        End Property

        Private Function FirstVisiblePage() As RibbonPage
            For Each p As RibbonPage In Pages
                If p.Visible Then Return p
            Next
            Return Nothing
        End Function

        Private Sub PageChanged(ByVal sender As Object, ByVal e As EventArgs)
            QueueRebuild()
        End Sub

        Private ReadOnly Property HasToolbar As Boolean
            Get
                Return Toolbar.ItemLinks.Count > 0
            End Get
        End Property

        Private ReadOnly Property DesiredHeight As Integer
            Get
                Return If(HasToolbar, ToolbarHeight, 0) + TabHeight + RibbonGroupView.ContentHeight + RibbonGroupView.CaptionHeight + 6 + 6
            End Get
        End Property

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, DesiredHeight, specified)
        End Sub

        ' Rebuilds the views after the current event, so a click handler may change pages safely.
        Private Sub QueueRebuild()
            If Not IsHandleCreated Then Return
            If mRebuildQueued Then Return
            mRebuildQueued = True
            BeginInvoke(New MethodInvoker(AddressOf Rebuild))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            mRebuildQueued = False
            If IsDisposed Then Return
            SuspendLayout()
            For Each v As Control In mGroupViews.Cast(Of Control)().Concat(mToolbarViews)
                Controls.Remove(v)
                v.Dispose()
            Next
            mGroupViews.Clear()
            mToolbarViews.Clear()
            If mSelected IsNot Nothing AndAlso Not mSelected.Visible Then mSelected = FirstVisiblePage()
            For Each l As BarItemLink In Toolbar.ItemLinks
                Dim v As New BarLinkView(l, LinkViewKind.Small, Me, AddressOf LayoutViews) With {.Font = Font}
                mToolbarViews.Add(v)
                Controls.Add(v)
            Next
            If mSelected IsNot Nothing Then
                For Each g As RibbonPageGroup In mSelected.Groups
                    Dim gv As New RibbonGroupView(g, Me, AddressOf LayoutViews)
                    mGroupViews.Add(gv)
                    Controls.Add(gv)
                Next
            End If
            Height = DesiredHeight
            ResumeLayout(False)
            LayoutViews()
        End Sub

        Private Sub LayoutViews()
            If IsDisposed Then Return
            Dim x As Integer = 4
            For Each v As BarLinkView In mToolbarViews
                v.Visible = v.ShownInLayout
                If Not v.Visible Then Continue For
                Dim sz As Size = v.Measure()
                v.SetBounds(x, 1, sz.Width, 22)
                x += sz.Width + 2
            Next
            Dim top As Integer = If(HasToolbar, ToolbarHeight, 0) + TabHeight + 3
            x = 3
            ' Groups sit side by side at their preferred widths, and any that pass the ribbon's
            ' right edge are clipped. A DevExpress ribbon shrinks groups as the window narrows,
            ' down to a single drop-down button per group.
            For Each gv As RibbonGroupView In mGroupViews
                gv.LayoutViews()
                gv.SetBounds(x, top, gv.PreferredWidth, RibbonGroupView.ContentHeight + RibbonGroupView.CaptionHeight + 6)
                x += gv.PreferredWidth + 3
            Next
            ComputeTabs()
            Invalidate()
        End Sub

        Private Sub ComputeTabs()
            mTabRects.Clear()
            Dim x As Integer = 6
            Dim y As Integer = If(HasToolbar, ToolbarHeight, 0)
            For Each p As RibbonPage In Pages
                If Not p.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(If(p.Text = "", " ", p.Text), Font).Width + 20
                mTabRects.Add(New KeyValuePair(Of RibbonPage, Rectangle)(p, New Rectangle(x, y + 2, w, TabHeight - 2)))
                x += w + 2
            Next
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            ComputeTabs()
        End Sub

        ''' <summary>
        ''' Only the tab row and the body are drawn in this stub. There is no application button, so
        ''' ApplicationIcon is not shown, and KeyTip texts are never displayed, unlike DevExpress,
        ''' which shows key tips when Alt is pressed.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim tabTop As Integer = If(HasToolbar, ToolbarHeight, 0)
            Using b As New SolidBrush(RibbonPaint.TabRowColor)
                g.FillRectangle(b, 0, 0, Width, tabTop + TabHeight)
            End Using
            Using b As New SolidBrush(RibbonPaint.Back())
                g.FillRectangle(b, 0, tabTop + TabHeight, Width, Height - tabTop - TabHeight)
            End Using
            Using p As New Pen(RibbonPaint.BorderColor)
                g.DrawLine(p, 0, tabTop + TabHeight, Width, tabTop + TabHeight)
                g.DrawLine(p, 0, Height - 1, Width, Height - 1)
                For Each kv As KeyValuePair(Of RibbonPage, Rectangle) In mTabRects
                    Dim r As Rectangle = kv.Value
                    If kv.Key Is mSelected Then
                        Using sb As New SolidBrush(RibbonPaint.Back())
                            g.FillRectangle(sb, r.X, r.Y, r.Width, r.Height + 1)
                        End Using
                        g.DrawLine(p, r.Left, r.Bottom, r.Left, r.Top)
                        g.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                        g.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom)
                    End If
                    Using f As New Font(Font, If(kv.Key Is mSelected, FontStyle.Bold, FontStyle.Regular))
                        TextRenderer.DrawText(g, kv.Key.Text, f, r, RibbonPaint.TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>
        ''' A press on a tab only selects its page in this stub. A DevExpress ribbon also minimizes
        ''' or restores itself when a tab is double-clicked.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv As KeyValuePair(Of RibbonPage, Rectangle) In mTabRects
                If kv.Value.Contains(e.Location) Then
                    SelectedPage = kv.Key
                    Exit For
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' The status bar under the form: its links' captions side by side.
    Public Class RibbonStatusBar
        Inherits Control
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Private mRibbon As RibbonControl
        Private ReadOnly mViews As New List(Of BarLinkView)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Dock = DockStyle.Bottom
            Height = 24
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) Rebuild()
        End Sub

        Public Property Ribbon As RibbonControl
            Get
                Return mRibbon
            End Get
            Set(ByVal value As RibbonControl)
                mRibbon = value
                If value IsNot Nothing Then value.StatusBar = Me
                Rebuild()
            End Set
        End Property

        Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, 24, specified)
        End Sub

        Private Sub Rebuild()
            For Each v As BarLinkView In mViews
                Controls.Remove(v)
                v.Dispose()
            Next
            mViews.Clear()
            For Each l As BarItemLink In ItemLinks
                Dim v As New BarLinkView(l, LinkViewKind.Status, mRibbon, AddressOf LayoutViews) With {.Font = Font}
                mViews.Add(v)
                Controls.Add(v)
            Next
            LayoutViews()
        End Sub

        ''' <summary>
        ''' Every visible link is placed left to right from the left edge in this stub. A DevExpress
        ''' status bar can also align links to its right side.
        ''' </summary>
        Private Sub LayoutViews()
            Dim x As Integer = 4
            For Each v As BarLinkView In mViews
                v.Visible = v.ShownInLayout
                If Not v.Visible Then Continue For
                Dim sz As Size = v.Measure()
                v.SetBounds(x, 2, sz.Width, 20)
                x += sz.Width + 2
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using b As New SolidBrush(RibbonPaint.TabRowColor)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            Using p As New Pen(RibbonPaint.BorderColor)
                e.Graphics.DrawLine(p, 0, 0, Width, 0)
            End Using
        End Sub
    End Class

End Namespace
