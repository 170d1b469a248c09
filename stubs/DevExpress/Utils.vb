' Stand-in for the DevExpress WinForms suite (part: DevExpress.Utils, DevExpress.Data), written
' from the program's callers and built on plain Windows Forms.
Imports System.Drawing.Imaging
Imports System.Globalization

Namespace DevExpress.Utils

    ''' <summary>
    ''' Supplies the format, appearance and image types that the other stub controls use. FormatInfo
    ''' turns a value into display text and raises Changed so that columns can redraw.
    ''' AppearanceObject copies a set colour and font onto a plain Windows Forms control.
    ''' ImageCollection keeps its images in a list, which ImageCollectionStreamer turns to and from
    ''' the resource string.
    ''' </summary>
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WinLogo
    End Enum

    ' A format (FormatType + FormatString) and the text it gives a value.
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormatInfo
        Friend Event Changed As EventHandler
        Private mType As FormatType = FormatType.None
        Private mString As String = ""

        Public Property FormatType As FormatType
            Get
                Return mType
            End Get
            Set(ByVal value As FormatType)
                mType = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FormatString As String
            Get
                Return mString
            End Get
            Set(ByVal value As String)
                mString = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ' The text shown for a value: Numeric formats numbers, DateTime dates, Custom either.
        Friend Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If mString = "" OrElse mType = FormatType.None Then Return Convert.ToString(value, CultureInfo.CurrentCulture)
            Try
                If mType = FormatType.Numeric AndAlso TypeOf value IsNot String AndAlso TypeOf value IsNot Date Then
                    Return Convert.ToDecimal(value).ToString(mString, CultureInfo.CurrentCulture)
                End If
                If mType = FormatType.DateTime AndAlso TypeOf value Is Date Then
                    Return CDate(value).ToString(mString, CultureInfo.CurrentCulture)
                End If
                If mType = FormatType.Custom AndAlso TypeOf value Is IFormattable Then
                    If mString.Contains("{") Then Return String.Format(CultureInfo.CurrentCulture, mString, value)
                    Return CType(value, IFormattable).ToString(mString, CultureInfo.CurrentCulture)
                End If
            Catch ex As Exception
            End Try
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property WordWrap As WordWrap = WordWrap.Default
    End Class

    ' Colours, font and text options of a control part; Changed lets the owner repaint.
    Public Class AppearanceObject
        Friend Event Changed As EventHandler
        Private mBack As Color = Color.Empty, mFont As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property BackColor As Color
            Get
                Return mBack
            End Get
            Set(ByVal value As Color)
                mBack = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(ByVal value As Font)
                mFont = value
                Options.UseFont = value IsNot Nothing
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ' Puts the set colours and font on a Windows Forms control.
        Friend Sub ApplyTo(ByVal c As Control)
            If Options.UseBackColor AndAlso Not mBack.IsEmpty Then
                If mBack.A < 255 AndAlso Not ControlAcceptsTransparent(c) Then c.BackColor = SystemColors.Control Else c.BackColor = mBack
            End If
            If Options.UseFont AndAlso mFont IsNot Nothing Then c.Font = mFont
        End Sub

        Private Shared Function ControlAcceptsTransparent(ByVal c As Control) As Boolean
            Return TypeOf c Is Label OrElse TypeOf c Is Panel OrElse TypeOf c Is PictureBox OrElse TypeOf c Is UserControl
        End Function
    End Class

    ' The images of an ImageCollection as the resources hold them. The resource value is a string:
    ' base64 PNG (or any GDI+ image) data, one image per entry, entries separated by ';'.
    <Serializable, TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer
        Friend ReadOnly Property Images As New List(Of Image)

        Friend Shared Function FromString(ByVal s As String) As ImageCollectionStreamer
            Dim r As New ImageCollectionStreamer
            For Each part As String In If(s, "").Split(New Char() {";"c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                part = part.Trim()
                If part = "" Then Continue For
                Dim ms As New IO.MemoryStream(Convert.FromBase64String(part))
                r.Images.Add(New Bitmap(Image.FromStream(ms)))
            Next
            Return r
        End Function

        Public Overrides Function ToString() As String
            Dim parts As New List(Of String)
            For Each img As Image In Images
                Using ms As New IO.MemoryStream
                    img.Save(ms, ImageFormat.Png)
                    parts.Add(Convert.ToBase64String(ms.ToArray()))
                End Using
            Next
            Return String.Join(";", parts)
        End Function
    End Class

    Friend Class ImageCollectionStreamerConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
            If TypeOf value Is String Then Return ImageCollectionStreamer.FromString(CStr(value))
            If TypeOf value Is Byte() Then Return ImageCollectionStreamer.FromString(Text.Encoding.ASCII.GetString(CType(value, Byte())))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
        Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            Return destinationType Is GetType(String) OrElse MyBase.CanConvertTo(context, destinationType)
        End Function
        Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
            If destinationType Is GetType(String) AndAlso TypeOf value Is ImageCollectionStreamer Then Return value.ToString()
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function
    End Class

    ' A component holding images by index (the ribbon's Images and LargeImages).
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly Property Images As New List(Of Image)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Dim s As New ImageCollectionStreamer
                s.Images.AddRange(Images)
                Return s
            End Get
            Set(ByVal value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        Friend Function GetImage(ByVal index As Integer) As Image
            If index < 0 OrElse index >= Images.Count Then Return Nothing
            Return Images(index)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

End Namespace
