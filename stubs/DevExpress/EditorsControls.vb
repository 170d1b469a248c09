' Stand-in for the DevExpress WinForms suite (part: DevExpress.XtraEditors.Controls and .Mask),
' written from the program's callers and built on plain Windows Forms.

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Redo
        Undo
        Ellipsis
        Combo
        Delete
        DropDown
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    ' One button of a button editor; New EditorButton() is an ellipsis ("...") button.
    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ' The text drawn on the button.
        Friend ReadOnly Property DisplayText As String
            Get
                Select Case Kind
                    Case ButtonPredefines.Ellipsis : Return "..."
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "▼"
                    Case ButtonPredefines.Up : Return "▲"
                    Case ButtonPredefines.Left : Return "◄"
                    Case ButtonPredefines.Right : Return "►"
                    Case ButtonPredefines.Close, ButtonPredefines.Delete : Return "×"
                    Case ButtonPredefines.Plus : Return "+"
                    Case ButtonPredefines.Minus : Return "-"
                    Case ButtonPredefines.OK : Return "OK"
                    ' Glyph, Redo and Undo buttons get no text and so show blank, where DevExpress
                    ' draws the button's image or a built-in icon for them.
                    Case Else : Return ""
                End Select
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits ObjectModel.ObservableCollection(Of EditorButton)

        Public Sub AddRange(ByVal buttons As EditorButton())
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub

    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    ' The items of a combo box editor; CollectionChanged lets open editors refill their lists.
    Public Class ComboBoxItemCollection
        Inherits ObjectModel.ObservableCollection(Of Object)

        Public Sub AddRange(ByVal items As Object())
            For Each o As Object In items
                Add(o)
            Next
        End Sub

    End Class

    ' A column of a look-up editor's drop-down list.
    Public Class LookUpColumnInfo
        Friend Property FieldName As String = ""
        Friend Property Caption As String = ""
        Friend Property Width As Integer = 20
        Friend Property FormatType As DevExpress.Utils.FormatType
        Friend Property FormatString As String = ""
        Friend Property Visible As Boolean = True
        Friend Property Alignment As DevExpress.Utils.HorzAlignment
        Friend Property SortOrder As DevExpress.Data.ColumnSortOrder

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As DevExpress.Utils.FormatType, ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As DevExpress.Utils.HorzAlignment)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment, DevExpress.Data.ColumnSortOrder.None)
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As DevExpress.Utils.FormatType, ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As DevExpress.Utils.HorzAlignment, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits ObjectModel.Collection(Of LookUpColumnInfo)
        Public Sub AddRange(ByVal columns As LookUpColumnInfo())
            For Each c As LookUpColumnInfo In columns
                Add(c)
            Next
        End Sub
    End Class

    ' One choice of a radio group editor.
    Public Class RadioGroupItem
        Friend Property Value As Object
        Friend Property Description As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class

    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)
        Public Sub AddRange(ByVal items As RadioGroupItem())
            For Each i As RadioGroupItem In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum

    ' The mask settings of a text editor, kept as set (the editors do not enforce them).
    Public Class MaskProperties
        Public Property MaskType As MaskType = MaskType.None
        Public Property EditMask As String = ""
        Public Property AutoComplete As AutoCompleteType = AutoCompleteType.Default
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

End Namespace
