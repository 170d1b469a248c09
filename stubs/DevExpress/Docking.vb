' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraBars.Docking), written from the
' program's callers and built on plain Windows Forms. A dock panel is a captioned panel docked
' to a side of its form; its inner edge can be dragged to resize it.

Namespace DevExpress.XtraBars.Docking

    ''' <summary>
    ''' Imitates DevExpress docking with plain WinForms panels: a DockPanel maps its DockingStyle
    ''' onto DockStyle, pads itself for a caption strip and a drag edge, and can be resized by
    ''' dragging with a 40-pixel minimum, while DockManager.EndInit adds each root panel that has no
    ''' parent to Form.
    ''' </summary>
    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    ' The client area of a dock panel.
    Public Class ControlContainer
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel
        Private Const CaptionHeight As Integer = 20
        Private Const EdgeWidth As Integer = 5
        Private mDock As DockingStyle = DockingStyle.Float
        Private mDragging As Boolean
        Private mDragStart As Point, mSizeStart As Size
        Public Property ID As Guid

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            UpdatePadding()
        End Sub

        Public Shadows Property Dock As DockingStyle
            Get
                Return mDock
            End Get
            Set(ByVal value As DockingStyle)
                mDock = value
                Select Case value
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    ' Float gives DockStyle.None, so the panel stays inside its parent at its own
                    ' bounds, whereas DevExpress shows a floating panel in a separate window.
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
                UpdatePadding()
            End Set
        End Property

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Private Sub UpdatePadding()
            Dim l As Integer = If(mDock = DockingStyle.Right, EdgeWidth, 1)
            Dim r As Integer = If(mDock = DockingStyle.Left, EdgeWidth, 1)
            Dim b As Integer = If(mDock = DockingStyle.Top, EdgeWidth, 1)
            Dim t As Integer = CaptionHeight + If(mDock = DockingStyle.Bottom, EdgeWidth, 1)
            Padding = New Padding(l, t, r, b)
        End Sub

        Private ReadOnly Property CaptionRect As Rectangle
            Get
                Return New Rectangle(Padding.Left, Padding.Top - CaptionHeight, Width - Padding.Left - Padding.Right, CaptionHeight)
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = CaptionRect
            Using br As New Drawing2D.LinearGradientBrush(New Rectangle(r.X, r.Y, Math.Max(1, r.Width), r.Height), ControlPaint.Light(SystemColors.ActiveCaption, 0.3F), SystemColors.ActiveCaption, 90.0F)
                e.Graphics.FillRectangle(br, r)
            End Using
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(r.X + 4, r.Y, r.Width - 6, r.Height), SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub

        Private Function OnEdge(ByVal p As Point) As Boolean
            Select Case mDock
                Case DockingStyle.Left : Return p.X >= Width - EdgeWidth
                Case DockingStyle.Right : Return p.X < EdgeWidth
                Case DockingStyle.Top : Return p.Y >= Height - EdgeWidth
                Case DockingStyle.Bottom : Return p.Y < EdgeWidth
            End Select
            Return False
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso OnEdge(e.Location) Then
                mDragging = True
                mDragStart = Control.MousePosition
                mSizeStart = Size
                Capture = True
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mDragging Then
                Dim d As Point = Control.MousePosition - New Size(mDragStart)
                Select Case mDock
                    Case DockingStyle.Left : Width = Math.Max(40, mSizeStart.Width + d.X)
                    Case DockingStyle.Right : Width = Math.Max(40, mSizeStart.Width - d.X)
                    Case DockingStyle.Top : Height = Math.Max(40, mSizeStart.Height + d.Y)
                    Case DockingStyle.Bottom : Height = Math.Max(40, mSizeStart.Height - d.Y)
                End Select
            End If
            Dim horiz As Boolean = mDock = DockingStyle.Left OrElse mDock = DockingStyle.Right
            Cursor = If(mDragging OrElse OnEdge(e.Location), If(horiz, Cursors.VSplit, Cursors.HSplit), Cursors.Default)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            mDragging = False
            Capture = False
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits ObjectModel.Collection(Of DockPanel)
        Public Sub AddRange(ByVal panels As DockPanel())
            For Each p As DockPanel In panels
                Add(p)
            Next
        End Sub
    End Class

    ' Holds the dock panels of a form.
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As ContainerControl
        Public ReadOnly Property RootPanels As New DockPanelCollection
        ''' <summary>
        ''' Nothing reads this in the stub, whereas DevExpress keeps the named controls above the
        ''' dock panels in z-order.
        ''' </summary>
        Public ReadOnly Property TopZIndexControls As New Specialized.StringCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Root panels not yet on the form are put there.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Form Is Nothing Then Return
            For Each p As DockPanel In RootPanels
                If p.Parent Is Nothing Then Form.Controls.Add(p)
            Next
        End Sub
    End Class

End Namespace
