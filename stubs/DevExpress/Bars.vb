' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraBars items and links,
' DevExpress.XtraBars.Alerter), written from the program's callers and built on plain Windows
' Forms. The ribbon and status bar (Ribbon.vb) draw the items' links.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class ItemCancelEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
    End Class

    Public Delegate Sub ItemCancelEventHandler(ByVal sender As Object, ByVal e As ItemCancelEventArgs)

    ' A command of the ribbon or a bar; its links show it. Changed tells the links to redraw.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component
        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler
        Private mCaption As String = ""
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mEnabled As Boolean = True
        Private mImageIndex As Integer = -1, mLargeImageIndex As Integer = -1

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property PaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
        Public Property Alignment As BarItemLinkAlignment = BarItemLinkAlignment.Default
        Public Property RibbonStyle As RibbonItemStyles = RibbonItemStyles.All
        Friend Property Ribbon As RibbonControl

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = If(value, "")
                NotifyChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As BarItemVisibility)
                mVisibility = value
                NotifyChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                NotifyChanged()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return mImageIndex
            End Get
            Set(ByVal value As Integer)
                mImageIndex = value
                NotifyChanged()
            End Set
        End Property

        Public Property LargeImageIndex As Integer
            Get
                Return mLargeImageIndex
            End Get
            Set(ByVal value As Integer)
                mLargeImageIndex = value
                NotifyChanged()
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return mVisibility = BarItemVisibility.Always OrElse mVisibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Friend Sub NotifyChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ' A link of this item was clicked.
        Friend Overridable Sub OnLinkClick(ByVal link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
        Public Property MenuBarWidth As Integer
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment = StringAlignment.Near
    End Class

    ' A button that stays pressed while Checked; items with the same GroupIndex (not 0) uncheck
    ' each other. CheckedChanged is raised on every change of Checked.
    Public Class BarCheckItem
        Inherits BarItem
        Public Event CheckedChanged As ItemClickEventHandler
        Private mChecked As Boolean
        Public Property GroupIndex As Integer

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                If value = mChecked Then Return
                If value AndAlso GroupIndex <> 0 AndAlso Ribbon IsNot Nothing Then
                    For Each other As BarItem In Ribbon.Items
                        Dim ci As BarCheckItem = TryCast(other, BarCheckItem)
                        If ci IsNot Nothing AndAlso ci IsNot Me AndAlso ci.GroupIndex = GroupIndex AndAlso ci.Checked Then ci.Checked = False
                    Next
                End If
                mChecked = value
                NotifyChanged()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property

        Friend Overrides Sub OnLinkClick(ByVal link As BarItemLink)
            If Not (mChecked AndAlso GroupIndex <> 0) Then Checked = Not mChecked
            MyBase.OnLinkClick(link)
        End Sub
    End Class

    ' An item that shows an editor (Edit) and keeps its value in EditValue.
    Public Class BarEditItem
        Inherits BarItem
        Public Event EditValueChanged As EventHandler
        Public Event ShowingEditor As ItemCancelEventHandler
        Private mEdit As RepositoryItem
        Private mEditValue As Object
        Private mWidth As Integer = 100
        Public Property CaptionAlignment As DevExpress.Utils.HorzAlignment = DevExpress.Utils.HorzAlignment.Default

        Public Property Edit As RepositoryItem
            Get
                Return mEdit
            End Get
            Set(ByVal value As RepositoryItem)
                mEdit = value
                NotifyChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                NotifyChanged()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(value, mEditValue) Then Return
                mEditValue = value
                NotifyChanged()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The editor is about to open; False when a handler cancels it.
        Friend Function OnShowingEditor(ByVal link As BarItemLink) As Boolean
            Dim e As New ItemCancelEventArgs(Me, link)
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        ' The user changed the value in an editor of a link.
        Friend Sub OnEditorValue(ByVal value As Object, ByVal editor As Object)
            EditValue = value
            Dim ce As RepositoryItemCheckEdit = TryCast(mEdit, RepositoryItemCheckEdit)
            If ce IsNot Nothing Then ce.RaiseCheckStateChanged(editor)
        End Sub
    End Class

    Public Class BarItemCollection
        Inherits ObjectModel.Collection(Of BarItem)
        Private ReadOnly mRibbon As RibbonControl

        Friend Sub New(ByVal ribbon As RibbonControl)
            mRibbon = ribbon
        End Sub

        Public Sub AddRange(ByVal items As BarItem())
            For Each i As BarItem In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BarItem)
            MyBase.InsertItem(index, item)
            item.Ribbon = mRibbon
        End Sub
    End Class

    ' One appearance of an item in a page group, the quick access toolbar or the status bar.
    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean

        Friend Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits ObjectModel.ObservableCollection(Of BarItemLink)

        Public Overloads Function Add(ByVal item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item, beginGroup)
            Add(l)
            Return l
        End Function

    End Class

End Namespace

Namespace DevExpress.XtraBars.Alerter

    ' A component for pop-up alerts; the program only places one on its form.
    Public Class AlertControl
        Inherits Component

        ''' <summary>
        ''' Both constructors leave the component idle. This stub has no Show method and never
        ''' displays an alert, unlike the real AlertControl, which shows pop-up alert windows.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

End Namespace
