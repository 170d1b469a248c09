' Stand-in for the DevExpress WinForms suite (part: DevExpress.LookAndFeel, DevExpress.Skins,
' DevExpress.UserSkins), written from the program's callers and built on plain Windows Forms.
' A skin here is a name and a tint that XtraForm gives its background.

Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        Private Shared ReadOnly mSkins As New Dictionary(Of String, Color)(StringComparer.OrdinalIgnoreCase) From {
            {"Caramel", Color.FromArgb(240, 228, 205)}, {"Money Twins", Color.FromArgb(219, 231, 245)},
            {"Lilian", Color.FromArgb(236, 233, 240)}, {"The Asphalt World", Color.FromArgb(215, 215, 215)},
            {"iMaginary", Color.FromArgb(235, 240, 245)}, {"Black", Color.FromArgb(185, 185, 188)},
            {"Blue", Color.FromArgb(210, 225, 245)}}

        Private Sub New()
        End Sub

        Friend Shared Sub RegisterSkin(ByVal name As String, ByVal tint As Color)
            mSkins(name) = tint
        End Sub

        Friend Shared Function IsRegistered(ByVal name As String) As Boolean
            Return name IsNot Nothing AndAlso mSkins.ContainsKey(name)
        End Function

        ' The form tint of a registered skin; Color.Empty (the system colours) otherwise.
        Friend Shared Function FormColor(ByVal name As String) As Color
            Dim c As Color
            If name IsNot Nothing AndAlso mSkins.TryGetValue(name, c) Then Return c
            Return Color.Empty
        End Function
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub

        ' Registers the extra skins so that they can be chosen by name.
        Public Shared Sub Register()
            Dim extra As New Dictionary(Of String, Color) From {
                {"Coffee", Color.FromArgb(225, 210, 190)}, {"Liquid Sky", Color.FromArgb(215, 235, 250)},
                {"London Liquid Sky", Color.FromArgb(220, 230, 240)}, {"Glass Oceans", Color.FromArgb(205, 230, 240)},
                {"Stardust", Color.FromArgb(225, 225, 235)}, {"Xmas 2008 Blue", Color.FromArgb(200, 220, 240)},
                {"Valentine", Color.FromArgb(250, 222, 230)}, {"Mc Skin", Color.FromArgb(230, 230, 230)},
                {"Summer 2008", Color.FromArgb(245, 240, 210)}, {"Pumpkin", Color.FromArgb(250, 222, 185)},
                {"Dark Side", Color.FromArgb(165, 165, 175)}}
            For Each kv As KeyValuePair(Of String, Color) In extra
                DevExpress.Skins.SkinManager.RegisterSkin(kv.Key, kv.Value)
            Next
            DevExpress.LookAndFeel.UserLookAndFeel.Default.OnStyleChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ' The look and feel: the active skin's name. StyleChanged tells open forms to repaint.
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Event StyleChanged As EventHandler
        Private mSkinName As String = ""

        Public Property SkinName As String
            Get
                Return mSkinName
            End Get
            Set(ByVal value As String)
                mSkinName = If(value, "")
                OnStyleChanged()
            End Set
        End Property

        Public Sub SetSkinStyle(ByVal skinName As String)
            Me.SkinName = skinName
        End Sub

        ' The skin in effect: the named one once it is registered, none before.
        Friend ReadOnly Property ActiveSkinName As String
            Get
                Return If(DevExpress.Skins.SkinManager.IsRegistered(mSkinName), mSkinName, "")
            End Get
        End Property

        Friend Sub OnStyleChanged()
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ' A component that gives the application-wide look and feel to the designer.
    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace
