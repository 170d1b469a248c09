' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraTab), written from the
' program's callers and built on plain Windows Forms.

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private mPending As XtraTabPage

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then
                    SelectedTab = value
                    mPending = Nothing
                Else
                    mPending = value
                End If
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If mPending IsNot Nothing AndAlso e.Control Is mPending Then SelectedTabPage = mPending
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mPending IsNot Nothing Then SelectedTabPage = mPending
        End Sub
    End Class

End Namespace
