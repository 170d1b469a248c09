' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraWizard), written from the
' program's callers and built on plain Windows Forms. The wizard shows one page at a time with
' Back, Next (Finish on the last page) and Cancel buttons.

Namespace DevExpress.XtraWizard

    ''' <summary>
    ''' Each page is a hidden child panel of WizardControl, and selecting a page shows only that
    ''' one. Next raises the page's PageValidating event, then PageCommit, then moves to the
    ''' following page. On the last page, Next sets the form's DialogResult to OK, and Cancel sets
    ''' it to Cancel; either one also closes a form that is not modal. Back moves to the previous
    ''' page without raising either event.
    ''' </summary>
    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs
        Public Property Valid As Boolean = True
    End Class

    Public Delegate Sub WizardPageValidatingEventHandler(ByVal sender As Object, ByVal e As WizardPageValidatingEventArgs)

    Public Class BaseWizardPage
        Inherits Panel
        Public Event PageValidating As WizardPageValidatingEventHandler
        Public Event PageCommit As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Visible = False
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            Invalidate()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub

        ' True when the page may be left (no handler set e.Valid to False).
        Friend Function RaiseValidating() As Boolean
            Dim e As New WizardPageValidatingEventArgs
            RaiseEvent PageValidating(Me, e)
            Return e.Valid
        End Function

        Friend Sub RaiseCommit()
            RaiseEvent PageCommit(Me, EventArgs.Empty)
        End Sub

        ' Interior pages sit under the wizard's header; welcome and completion pages fill it.
        Friend Overridable ReadOnly Property HasHeader As Boolean
            Get
                Return True
            End Get
        End Property

        ' Draws an exterior page: a coloured stripe, the title, a text and the proceed text.
        Protected Sub PaintExterior(ByVal g As Graphics, ByVal mainText As String, ByVal proceedText As String)
            Dim stripe As Integer = Math.Min(164, Width \ 3)
            Using b As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, Math.Max(1, stripe), Math.Max(1, Height)), SystemColors.ActiveCaption, SystemColors.GradientActiveCaption, 90.0F)
                g.FillRectangle(b, 0, 0, stripe, Height)
            End Using
            Dim x As Integer = stripe + 16
            Dim w As Integer = Math.Max(10, Width - x - 16)
            Using f As New Font(Font.FontFamily, 14.0F, FontStyle.Bold)
                TextRenderer.DrawText(g, Text, f, New Rectangle(x, 16, w, 56), SystemColors.ControlText, TextFormatFlags.WordBreak Or TextFormatFlags.Left)
            End Using
            TextRenderer.DrawText(g, mainText, Font, New Rectangle(x, 80, w, Math.Max(10, Height - 120)), SystemColors.ControlText, TextFormatFlags.WordBreak Or TextFormatFlags.Left)
            TextRenderer.DrawText(g, proceedText, Font, New Rectangle(x, Height - 32, w, 24), SystemColors.ControlText, TextFormatFlags.WordBreak Or TextFormatFlags.Left)
        End Sub
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        Private mDescription As String = ""

        Public Property DescriptionText As String
            Get
                Return mDescription
            End Get
            Set(ByVal value As String)
                mDescription = If(value, "")
                Changed()
            End Set
        End Property
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Private mIntroduction As String = "", mProceed As String = "To continue, click Next."

        Public Property IntroductionText As String
            Get
                Return mIntroduction
            End Get
            Set(ByVal value As String)
                mIntroduction = If(value, "")
                Changed()
            End Set
        End Property

        Public Property ProceedText As String
            Get
                Return mProceed
            End Get
            Set(ByVal value As String)
                mProceed = If(value, "")
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property HasHeader As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintExterior(e.Graphics, mIntroduction, mProceed)
        End Sub
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Private mFinish As String = "", mProceed As String = "To close this wizard, click Finish."

        Public Property FinishText As String
            Get
                Return mFinish
            End Get
            Set(ByVal value As String)
                mFinish = If(value, "")
                Changed()
            End Set
        End Property

        Public Property ProceedText As String
            Get
                Return mProceed
            End Get
            Set(ByVal value As String)
                mProceed = If(value, "")
                Changed()
            End Set
        End Property

        Friend Overrides ReadOnly Property HasHeader As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintExterior(e.Graphics, mFinish, mProceed)
        End Sub
    End Class

    Public Class WizardPageCollection
        Inherits ObjectModel.ObservableCollection(Of BaseWizardPage)

        Public Sub AddRange(ByVal pages As BaseWizardPage())
            For Each p As BaseWizardPage In pages
                Add(p)
            Next
        End Sub

    End Class

    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize
        Private Const HeaderHeight As Integer = 64
        Private Const ButtonBarHeight As Integer = 46
        Public ReadOnly Property Pages As New WizardPageCollection
        Private ReadOnly mBack As New Button With {.Size = New Size(80, 25)}
        Private ReadOnly mNext As New Button With {.Size = New Size(80, 25)}
        Private ReadOnly mCancel As New Button With {.Size = New Size(80, 25)}
        Private mSelected As BaseWizardPage
        Private mPreviousText As String = "< Back", mNextText As String = "Next >", mFinishText As String = "Finish"
        Private mCancelText As String = "Cancel"
        Public Property HelpText As String = "Help"

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            Controls.Add(mBack)
            Controls.Add(mNext)
            Controls.Add(mCancel)
            AddHandler mBack.Click, Sub(s, e) GoBack()
            AddHandler mNext.Click, Sub(s, e) GoNext()
            AddHandler mCancel.Click, Sub(s, e) CloseForm(DialogResult.Cancel)
            AddHandler Pages.CollectionChanged, Sub(s, e)
                                                    For Each p As BaseWizardPage In Pages
                                                        If p.Parent IsNot Me Then Controls.Add(p)
                                                    Next
                                                    If mSelected Is Nothing OrElse Not Pages.Contains(mSelected) Then SelectPage(If(Pages.Count > 0, Pages(0), Nothing))
                                                    UpdateButtons()
                                                End Sub
            UpdateButtons()
        End Sub

        Public Property PreviousText As String
            Get
                Return mPreviousText
            End Get
            Set(ByVal value As String)
                mPreviousText = If(value, "")
                UpdateButtons()
            End Set
        End Property

        Public Property NextText As String
            Get
                Return mNextText
            End Get
            Set(ByVal value As String)
                mNextText = If(value, "")
                UpdateButtons()
            End Set
        End Property

        Public Property FinishText As String
            Get
                Return mFinishText
            End Get
            Set(ByVal value As String)
                mFinishText = If(value, "")
                UpdateButtons()
            End Set
        End Property

        Public Property CancelText As String
            Get
                Return mCancelText
            End Get
            Set(ByVal value As String)
                mCancelText = If(value, "")
                UpdateButtons()
            End Set
        End Property

        Private ReadOnly Property SelectedIndex As Integer
            Get
                Return If(mSelected Is Nothing, -1, Pages.IndexOf(mSelected))
            End Get
        End Property

        Private Sub SelectPage(ByVal page As BaseWizardPage)
            mSelected = page
            For Each p As BaseWizardPage In Pages
                p.Visible = p Is page
            Next
            PerformLayout()
            UpdateButtons()
            Invalidate()
            If page IsNot Nothing Then
                page.BringToFront()
                page.SelectNextControl(page, True, True, True, False)
            End If
        End Sub

        Private Sub UpdateButtons()
            Dim i As Integer = SelectedIndex
            mBack.Text = mPreviousText
            mCancel.Text = mCancelText
            mBack.Enabled = i > 0
            mNext.Enabled = i >= 0
            mNext.Text = If(i = Pages.Count - 1, mFinishText, mNextText)
        End Sub

        Private Sub GoBack()
            Dim i As Integer = SelectedIndex
            If i > 0 Then SelectPage(Pages(i - 1))
        End Sub

        ' Leaves the page only while its PageValidating handlers keep e.Valid; then PageCommit.
        Private Sub GoNext()
            Dim i As Integer = SelectedIndex
            If i < 0 Then Return
            Dim page As BaseWizardPage = mSelected
            If Not page.RaiseValidating() Then Return
            page.RaiseCommit()
            If i = Pages.Count - 1 Then
                CloseForm(DialogResult.OK)
            ElseIf mSelected Is page Then
                SelectPage(Pages(i + 1))
            End If
        End Sub

        Private Sub CloseForm(ByVal result As DialogResult)
            Dim f As Form = FindForm()
            If f Is Nothing Then Return
            f.DialogResult = result
            If Not f.Modal Then f.Close()
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = ClientSize.Width, h As Integer = ClientSize.Height
            Dim y As Integer = h - ButtonBarHeight + (ButtonBarHeight - 25) \ 2
            mCancel.Location = New Point(w - 92, y)
            mNext.Location = New Point(w - 182, y)
            mBack.Location = New Point(w - 266, y)
            If mSelected IsNot Nothing Then
                If mSelected.HasHeader Then
                    mSelected.SetBounds(0, HeaderHeight + 1, w, Math.Max(0, h - HeaderHeight - ButtonBarHeight - 2))
                Else
                    mSelected.SetBounds(0, 0, w, Math.Max(0, h - ButtonBarHeight - 1))
                End If
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim w As Integer = ClientSize.Width, h As Integer = ClientSize.Height
            g.DrawLine(SystemPens.ControlDark, 0, h - ButtonBarHeight, w, h - ButtonBarHeight)
            Dim wp As WizardPage = TryCast(mSelected, WizardPage)
            If wp IsNot Nothing Then
                g.FillRectangle(SystemBrushes.Window, 0, 0, w, HeaderHeight)
                g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight, w, HeaderHeight)
                Using f As New Font(Font, FontStyle.Bold)
                    TextRenderer.DrawText(g, wp.Text, f, New Rectangle(16, 10, w - 32, 18), SystemColors.WindowText, TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
                End Using
                TextRenderer.DrawText(g, wp.DescriptionText, Font, New Rectangle(32, 30, w - 48, HeaderHeight - 32), SystemColors.WindowText, TextFormatFlags.Left Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
