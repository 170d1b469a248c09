' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraEditors forms and editors),
' written from the program's callers and built on plain Windows Forms.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum

    Public Enum NavigatorButtonsTextLocation
        None
        Center
        Begin
        [End]
    End Enum

    ' A form that follows the active skin (a tint of its background).
    Public Class XtraForm
        Inherits Form

        Public Sub New()
            AddHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
            ApplySkin()
        End Sub

        Private Sub SkinChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not IsDisposed Then ApplySkin()
        End Sub

        Private Sub ApplySkin()
            Dim c As Color = DevExpress.Skins.SkinManager.FormColor(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkinName)
            If c.IsEmpty Then ResetBackColor() Else BackColor = c
        End Sub

        ' Mono may leave a dialog without a control box shorter than its scaled content; the
        ' client area is grown so that every undocked control is inside it.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim need As Integer = 0
            For Each c As Control In Controls
                If c.Dock = DockStyle.None Then need = Math.Max(need, c.Bottom + 6)
            Next
            If need > ClientSize.Height AndAlso WindowState = FormWindowState.Normal Then ClientSize = New Size(ClientSize.Width, need)
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            RemoveHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf SkinChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A text editor: a Windows Forms box inside; EditValue is the value, Text what it shows.
    Public Class TextEdit
        Inherits Control
        Protected ReadOnly mProps As RepositoryItem
        Protected ReadOnly mInner As Control
        Private mEditValue As Object
        Private mSetting As Boolean

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            SetStyle(ControlStyles.Selectable, True)
            TabStop = False
            mProps = CreateProperties()
            mInner = CreateInner()
            mInner.Dock = DockStyle.Fill
            Controls.Add(mInner)
            AddHandler mInner.TextChanged, AddressOf InnerTextChanged
            AddHandler mInner.KeyDown, AddressOf InnerKeyDown
            AddHandler mProps.PropertiesChanged, Sub(s, e) ApplyProperties()
            Size = New Size(100, 20)
            ApplyProperties()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Protected Overridable Function CreateInner() As Control
            Return New TextBox
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(mProps, RepositoryItemTextEdit)
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                ' Setting EditValue stores the object as given and shows it through
                ' Convert.ToString, with Nothing and DBNull shown as an empty box; no
                ' EditValueChanging or EditValueChanged event is raised, although DevExpress
                ' editors raise both when the value is set.
                mEditValue = value
                mSetting = True
                Try
                    ShowValue(value)
                Finally
                    mSetting = False
                End Try
            End Set
        End Property

        Protected Overridable Sub ShowValue(ByVal value As Object)
            mInner.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value))
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                If mInner Is Nothing Then Return MyBase.Text
                Return mInner.Text
            End Get
            Set(ByVal value As String)
                If mInner Is Nothing Then
                    MyBase.Text = value
                Else
                    mInner.Text = value
                End If
            End Set
        End Property

        Private Sub InnerTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not mSetting Then mEditValue = mInner.Text
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub InnerKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If Not EnterMoveNextControl OrElse e.KeyCode <> Keys.Enter Then Return
            Dim cb As ComboBox = TryCast(mInner, ComboBox)
            If cb IsNot Nothing AndAlso cb.DroppedDown Then Return
            e.Handled = True
            e.SuppressKeyPress = True
            Dim f As Form = FindForm()
            If f IsNot Nothing Then f.SelectNextControl(mInner, True, True, True, True)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If mInner.CanFocus Then mInner.Focus()
        End Sub

        Protected Overridable Sub ApplyProperties()
            Dim tb As TextBox = TryCast(mInner, TextBox)
            If tb IsNot Nothing Then
                tb.PasswordChar = Properties.PasswordChar
                tb.ReadOnly = mProps.ReadOnly
                tb.BorderStyle = If(mProps.BorderStyle = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.Fixed3D)
            End If
            If mProps.Appearance.Options.UseBackColor AndAlso Not mProps.Appearance.BackColor.IsEmpty Then
                BackColor = mProps.Appearance.BackColor
                ' For a text box or combo box inside, a translucent colour is set only on the
                ' outer control, because those Windows Forms boxes reject a BackColor that is not
                ' fully opaque; the box keeps its own colour, where a DevExpress editor paints the
                ' translucent colour over its whole area.
                If mProps.Appearance.BackColor.A = 255 OrElse Not TypeOf mInner Is TextBoxBase AndAlso Not TypeOf mInner Is ComboBox Then mInner.BackColor = mProps.Appearance.BackColor
            End If
            If mProps.Appearance.Options.UseFont AndAlso mProps.Appearance.Font IsNot Nothing Then mInner.Font = mProps.Appearance.Font
        End Sub
    End Class

    ' A text editor with buttons (Properties.Buttons); pressing one raises ButtonClick.
    Public Class ButtonEdit
        Inherits TextEdit
        Public Event ButtonClick As ButtonPressedEventHandler
        Private mButtonControls As List(Of Button)

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(mProps, RepositoryItemButtonEdit)
            End Get
        End Property

        ' Buttons the inner editor draws itself (a combo box's arrow) get no button control.
        Protected Overridable Function HasOwnButton(ByVal b As EditorButton) As Boolean
            Return False
        End Function

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If mButtonControls Is Nothing Then mButtonControls = New List(Of Button)
            For Each bc As Button In mButtonControls
                Controls.Remove(bc)
                bc.Dispose()
            Next
            mButtonControls.Clear()
            Dim tb As TextBox = TryCast(mInner, TextBox)
            ' DisableTextEditor and HideTextEditor both only make the text box read-only here,
            ' while DevExpress HideTextEditor removes the text area and leaves just the buttons.
            If tb IsNot Nothing Then tb.ReadOnly = mProps.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
            For Each eb As EditorButton In Properties.Buttons
                If HasOwnButton(eb) Then Continue For
                ' Each button is a plain 22-pixel Windows Forms button docked right, labelled with
                ' a text symbol from DisplayText rather than the glyph a DevExpress skin draws.
                Dim bc As New Button With {.Text = eb.DisplayText, .Dock = DockStyle.Right, .Width = 22, .Tag = eb, .TabStop = False, .FlatStyle = FlatStyle.System}
                AddHandler bc.Click, Sub(s, e) OnButtonClick(CType(CType(s, Button).Tag, EditorButton))
                mButtonControls.Add(bc)
                Controls.Add(bc)
            Next
        End Sub

        Protected Sub OnButtonClick(ByVal b As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(b))
        End Sub
    End Class

    ' A drop-down editor over Properties.Items; typing is allowed unless TextEditStyle forbids it.
    Public Class ComboBoxEdit
        Inherits ButtonEdit
        Public Event SelectedIndexChanged As EventHandler
        Private mFilling As Boolean

        Public Sub New()
            Dim cb As ComboBox = CType(mInner, ComboBox)
            AddHandler cb.SelectedIndexChanged, Sub(s, e)
                                                    If Not mFilling Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                                                End Sub
            AddHandler cb.DropDown, Sub(s, e)
                                        For Each b As EditorButton In Properties.Buttons
                                            If HasOwnButton(b) Then OnButtonClick(b) : Exit For
                                        Next
                                    End Sub
            AddHandler Properties.Items.CollectionChanged, Sub(s, e) FillItems()
            FillItems()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .IntegralHeight = False, .MaxDropDownItems = 12}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(mProps, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overrides Function HasOwnButton(ByVal b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown OrElse b.Kind = ButtonPredefines.Down
        End Function

        Public Property SelectedIndex As Integer
            Get
                Return CType(mInner, ComboBox).SelectedIndex
            End Get
            Set(ByVal value As Integer)
                CType(mInner, ComboBox).SelectedIndex = value
            End Set
        End Property

        Private Sub FillItems()
            Dim cb As ComboBox = TryCast(mInner, ComboBox)
            If cb Is Nothing OrElse Properties Is Nothing Then Return
            Dim sText As String = cb.Text
            mFilling = True
            Try
                cb.BeginUpdate()
                cb.Items.Clear()
                For Each o As Object In Properties.Items
                    cb.Items.Add(o)
                Next
                cb.EndUpdate()
                If cb.DropDownStyle = ComboBoxStyle.DropDown Then cb.Text = sText
            Finally
                mFilling = False
            End Try
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim cb As ComboBox = TryCast(mInner, ComboBox)
            If cb Is Nothing Then Return
            ' A read-only editor becomes a DropDownList, which still lets the user pick another
            ' item from the list, whereas a read-only DevExpress editor keeps its value.
            Dim style As ComboBoxStyle = If(Properties.TextEditStyle = TextEditStyles.Standard AndAlso Not mProps.ReadOnly, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If cb.DropDownStyle <> style Then cb.DropDownStyle = style
        End Sub
    End Class

    ' A hyperlink: shows EditValue as a link and opens it when clicked.
    Public Class HyperLinkEdit
        Inherits TextEdit

        Public Sub New()
            AddHandler CType(mInner, LinkLabel).LinkClicked, Sub(s, e)
                                                                 Try
                                                                     ' Clicking starts the shown Text with Process.Start
                                                                     ' and drops any exception without a message;
                                                                     ' DevExpress HyperLinkEdit first raises its OpenLink
                                                                     ' event, which this stub does not have.
                                                                     Process.Start(Text)
                                                                 Catch ex As Exception
                                                                 End Try
                                                             End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function

        Protected Overrides Function CreateInner() As Control
            Return New LinkLabel With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = Color.Transparent}
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(mProps, RepositoryItemHyperLinkEdit)
            End Get
        End Property
    End Class

    ' A picture: EditValue is an Image (or the bytes of one).
    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Private mEditValue As Object

        Public Sub New()
            AddHandler Properties.PropertiesChanged, Sub(s, e) ApplyProperties()
            ApplyProperties()
        End Sub

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                mEditValue = value
                If TypeOf value Is Image Then
                    Image = CType(value, Image)
                ElseIf TypeOf value Is Byte() Then
                    Try
                        Image = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                    Catch ex As Exception
                        Image = Nothing
                    End Try
                Else
                    Image = Nothing
                End If
            End Set
        End Property

        Private Sub ApplyProperties()
            Select Case Properties.SizeMode
                ' StretchHorizontal and StretchVertical stretch on both axes here, and Squeeze
                ' maps to Zoom, so a small picture is enlarged; DevExpress Squeeze shows a picture
                ' that fits at its own size and only shrinks larger ones.
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical
                    SizeMode = PictureBoxSizeMode.StretchImage
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    SizeMode = PictureBoxSizeMode.Zoom
                Case Else
                    SizeMode = PictureBoxSizeMode.Normal
            End Select
            If Properties.Appearance.Options.UseBackColor AndAlso Not Properties.Appearance.BackColor.IsEmpty Then BackColor = Properties.Appearance.BackColor
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject

        Public Sub New()
            UseVisualStyleBackColor = True
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
            BackColor = Color.Transparent
        End Sub
    End Class

    ' A panel with an optional thin border.
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private mBorder As BorderStyles = BorderStyles.Default

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Padding = New Padding(2)
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorder
            End Get
            Set(ByVal value As BorderStyles)
                mBorder = value
                Padding = If(value = BorderStyles.NoBorder, New Padding(0), New Padding(2))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mBorder <> BorderStyles.NoBorder Then
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A panel with a caption bar showing its Text.
    Public Class GroupControl
        Inherits PanelControl
        Private Const CaptionHeight As Integer = 20

        Public Sub New()
            Padding = New Padding(2, CaptionHeight + 1, 2, 2)
        End Sub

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

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return MyBase.BorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                MyBase.BorderStyle = value
                Padding = New Padding(2, CaptionHeight + 1, 2, 2)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width, CaptionHeight)
            ' The caption is always painted as a fixed gradient from system colours, whatever the
            ' active skin, where a DevExpress GroupControl takes its caption look from the skin.
            Using b As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Math.Max(1, Width), CaptionHeight), ControlPaint.Light(SystemColors.ActiveCaption, 0.6F), SystemColors.ControlLight, 90.0F)
                e.Graphics.FillRectangle(b, r)
            End Using
            Using f As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(6, 0, Width - 8, CaptionHeight), SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, CaptionHeight, Width, CaptionHeight)
        End Sub
    End Class

    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Public Sub New()
            CheckOnClick = True
            IntegralHeight = False
        End Sub

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits PanelControl
    End Class

    ' Two panels with a movable splitter. Horizontal = True puts them side by side;
    ' SplitterPosition is Panel1's width (or height); PanelVisibility can show one panel only.
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private Const SplitterWidth As Integer = 5
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Private mHorizontal As Boolean = True
        Private mPosition As Integer = 100
        Private mVisibility As SplitPanelVisibility = SplitPanelVisibility.Both
        Private mDragging As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return mHorizontal
            End Get
            Set(ByVal value As Boolean)
                mHorizontal = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return mPosition
            End Get
            Set(ByVal value As Integer)
                mPosition = Math.Max(0, value)
                PerformLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return mVisibility
            End Get
            Set(ByVal value As SplitPanelVisibility)
                mVisibility = value
                PerformLayout()
            End Set
        End Property

        Private ReadOnly Property Extent As Integer
            Get
                Return If(mHorizontal, ClientSize.Width, ClientSize.Height)
            End Get
        End Property

        Private Function ClampedPosition() As Integer
            Return Math.Max(0, Math.Min(mPosition, Extent - SplitterWidth))
        End Function

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim cs As Size = ClientSize
            Panel1.Visible = mVisibility <> SplitPanelVisibility.Panel2
            Panel2.Visible = mVisibility <> SplitPanelVisibility.Panel1
            If mVisibility = SplitPanelVisibility.Panel1 Then
                Panel1.SetBounds(0, 0, cs.Width, cs.Height)
            ElseIf mVisibility = SplitPanelVisibility.Panel2 Then
                Panel2.SetBounds(0, 0, cs.Width, cs.Height)
            Else
                Dim p As Integer = ClampedPosition()
                If mHorizontal Then
                    Panel1.SetBounds(0, 0, p, cs.Height)
                    Panel2.SetBounds(p + SplitterWidth, 0, Math.Max(0, cs.Width - p - SplitterWidth), cs.Height)
                Else
                    Panel1.SetBounds(0, 0, cs.Width, p)
                    Panel2.SetBounds(0, p + SplitterWidth, cs.Width, Math.Max(0, cs.Height - p - SplitterWidth))
                End If
            End If
            Invalidate()
        End Sub

        Private Function OnSplitter(ByVal pt As Point) As Boolean
            If mVisibility <> SplitPanelVisibility.Both Then Return False
            Dim p As Integer = ClampedPosition()
            Dim v As Integer = If(mHorizontal, pt.X, pt.Y)
            Return v >= p AndAlso v < p + SplitterWidth
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left AndAlso OnSplitter(e.Location) Then
                mDragging = True
                Capture = True
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mDragging Then
                SplitterPosition = Math.Max(10, Math.Min(If(mHorizontal, e.X, e.Y), Extent - SplitterWidth - 10))
            End If
            Cursor = If(mDragging OrElse OnSplitter(e.Location), If(mHorizontal, Cursors.VSplit, Cursors.HSplit), Cursors.Default)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            mDragging = False
            Capture = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
