' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraEditors.Repository), written
' from the program's callers and built on plain Windows Forms. A repository item holds an
' editor's settings; editors, bar edit items and grid columns read them.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        ' Raised when a setting that changes what an editor shows is changed.
        Friend Event PropertiesChanged As EventHandler

        Public Property Name As String = ""
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode = EditValueChangedFiringMode.Default
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Private mReadOnly As Boolean, mNullText As String = ""

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property NullText As String
            Get
                Return mNullText
            End Get
            Set(ByVal value As String)
                mNullText = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub

        Protected Friend Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        ' The text an editor with these settings shows for a value.
        Friend Overridable Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return mNullText
            Return Convert.ToString(value)
        End Function

        ''' <summary>
        ''' BeginInit does nothing in this stub, so each setting changed before EndInit raises
        ''' PropertiesChanged at once, whereas DevExpress holds change notifications from BeginInit
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private mPasswordChar As Char = ChrW(0)
        Public ReadOnly Property Mask As New MaskProperties

        Public Property PasswordChar As Char
            Get
                Return mPasswordChar
            End Get
            Set(ByVal value As Char)
                mPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Private mStyle As TextEditStyles = TextEditStyles.Standard

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub

        Public Property TextEditStyle As TextEditStyles
            Get
                Return mStyle
            End Get
            Set(ByVal value As TextEditStyles)
                mStyle = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
    End Class

    ''' <summary>
    ''' This stub adds nothing to the button-edit settings, unlike DevExpress, whose checked combo
    ''' box settings carry their own list of checkable items.
    ''' </summary>
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private mSizeMode As PictureSizeMode = PictureSizeMode.Clip

        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(ByVal value As PictureSizeMode)
                mSizeMode = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    ' A check box editor: EditValue is ValueChecked or ValueUnchecked (True/False by default).
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Event CheckStateChanged As EventHandler
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property Caption As String = ""

        ' Raised by whichever editor (bar item, grid cell) the user toggled; sender is that editor.
        Protected Friend Sub RaiseCheckStateChanged(ByVal sender As Object)
            RaiseEvent CheckStateChanged(sender, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' There are only two states: a value that matches neither ValueChecked nor ValueUnchecked
        ''' and does not parse as a Boolean counts as unchecked. DevExpress check edits also have a
        ''' third, grayed state with its own ValueGrayed.
        ''' </summary>
        Friend Function IsChecked(ByVal value As Object) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If Object.Equals(value, ValueChecked) OrElse String.Equals(Convert.ToString(value), Convert.ToString(ValueChecked), StringComparison.OrdinalIgnoreCase) Then Return True
            If Object.Equals(value, ValueUnchecked) OrElse String.Equals(Convert.ToString(value), Convert.ToString(ValueUnchecked), StringComparison.OrdinalIgnoreCase) Then Return False
            Dim b As Boolean
            If Boolean.TryParse(Convert.ToString(value), b) Then Return b
            Return False
        End Function

        ' The value stored for a check state, converted to the type of ValueChecked/ValueUnchecked.
        Friend Function ValueOf(ByVal isChecked As Boolean) As Object
            Return If(isChecked, ValueChecked, ValueUnchecked)
        End Function

        Friend Overrides Function GetDisplayText(ByVal value As Object) As String
            Return If(IsChecked(value), "☑", "☐")
        End Function
    End Class

    ' A drop-down list from DataSource: shows DisplayMember, stores ValueMember.
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Private mDataSource As Object, mDisplay As String = "", mValue As String = ""

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return mDisplay
            End Get
            Set(ByVal value As String)
                mDisplay = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mValue
            End Get
            Set(ByVal value As String)
                mValue = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        ' (value, display text) of each row of the data source.
        Friend Function GetListItems() As List(Of KeyValuePair(Of Object, String))
            Dim r As New List(Of KeyValuePair(Of Object, String))
            Dim list As IList = Nothing
            If TypeOf mDataSource Is IListSource Then
                list = CType(mDataSource, IListSource).GetList()
            ElseIf TypeOf mDataSource Is IList Then
                list = CType(mDataSource, IList)
            End If
            If list Is Nothing Then Return r
            For Each row As Object In list
                Dim props As PropertyDescriptorCollection = TypeDescriptor.GetProperties(row)
                Dim pv As PropertyDescriptor = If(mValue <> "", props.Find(mValue, True), Nothing)
                Dim pd As PropertyDescriptor = If(mDisplay <> "", props.Find(mDisplay, True), Nothing)
                Dim v As Object = If(pv IsNot Nothing, pv.GetValue(row), row)
                Dim d As Object = If(pd IsNot Nothing, pd.GetValue(row), v)
                r.Add(New KeyValuePair(Of Object, String)(v, Convert.ToString(d)))
            Next
            Return r
        End Function

        Friend Overrides Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullText
            For Each kv As KeyValuePair(Of Object, String) In GetListItems()
                If Object.Equals(kv.Key, value) OrElse Convert.ToString(kv.Key) = Convert.ToString(value) Then Return kv.Value
            Next
            Return NullText
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Property Columns As Integer
        Public ReadOnly Property Items As New RadioGroupItemCollection
    End Class

    ''' <summary>
    ''' This class is empty in this stub, unlike DevExpress, whose track bar settings include the
    ''' minimum, the maximum and the tick options.
    ''' </summary>
    Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemCollection
        Inherits ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(ByVal items As RepositoryItem())
            For Each i As RepositoryItem In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace
