' Stand-in for DevExpress.Skins (SkinManager, SkinContainer) and DevExpress.UserSkins (OfficeSkins,
' BonusSkins): a skin is a named palette; SkinManager.Default.Skins lists the registered ones, and
' the Register calls add the Office and bonus palettes to that list.
Namespace DevExpress.Skins

    Public Class SkinContainer
        Public ReadOnly Property SkinName As String
        Friend ReadOnly BackColor, ForeColor, ButtonColor, BorderColor As Color

        Friend Sub New(ByVal name As String, ByVal back As Color, ByVal fore As Color, ByVal button As Color, ByVal border As Color)
            SkinName = name
            BackColor = back
            ForeColor = fore
            ButtonColor = button
            BorderColor = border
        End Sub

        ' Recolours a form or control and everything on it. Forms and buttons get the palette;
        ' other controls follow their parent's colours unless they have their own. A form whose
        ' Appearance sets its back colour, and a button with a skin of its own, keep theirs.
        Friend Sub ApplyTo(ByVal ctl As Control)
            Dim xf = TryCast(ctl, XtraEditors.XtraForm)
            If TypeOf ctl Is Form Then
                If xf Is Nothing OrElse Not xf.Appearance.Options.UseBackColor Then ctl.BackColor = BackColor
                ctl.ForeColor = ForeColor
            End If
            Dim btn = TryCast(ctl, XtraEditors.SimpleButton)
            If btn IsNot Nothing AndAlso Not btn.LookAndFeel.HasOwnSkin Then btn.BackColor = ButtonColor
            For Each child As Control In ctl.Controls
                ApplyTo(child)
            Next
        End Sub
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager

        Public ReadOnly Property Skins As New List(Of SkinContainer) From {
            New SkinContainer("Caramel", Color.FromArgb(239, 228, 206), Color.FromArgb(80, 50, 20), Color.FromArgb(214, 188, 140), Color.FromArgb(150, 115, 70)),
            New SkinContainer("Blue", Color.FromArgb(221, 234, 250), Color.FromArgb(21, 66, 139), Color.FromArgb(187, 211, 242), Color.FromArgb(101, 147, 207))}

        ' The registered skin of that name, or Nothing.
        Friend Function GetSkin(ByVal name As String) As SkinContainer
            Return Skins.Find(Function(s) String.Equals(s.SkinName, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Sub Register(ByVal skin As SkinContainer)
            If GetSkin(skin.SkinName) Is Nothing Then Skins.Add(skin)
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class OfficeSkins
        Public Shared Sub Register()
            With Skins.SkinManager.Default
                .Register(New Skins.SkinContainer("Office Blue", Color.FromArgb(213, 228, 242), Color.FromArgb(21, 66, 139), Color.FromArgb(190, 215, 245), Color.FromArgb(141, 178, 227)))
                .Register(New Skins.SkinContainer("Office Black", Color.FromArgb(83, 83, 83), Color.White, Color.FromArgb(110, 110, 110), Color.FromArgb(40, 40, 40)))
                .Register(New Skins.SkinContainer("Office Silver", Color.FromArgb(225, 228, 233), Color.FromArgb(60, 60, 60), Color.FromArgb(208, 212, 221), Color.FromArgb(150, 155, 165)))
            End With
        End Sub
    End Class

    Public Class BonusSkins
        Public Shared Sub Register()
            With Skins.SkinManager.Default
                .Register(New Skins.SkinContainer("Coffee", Color.FromArgb(237, 226, 211), Color.FromArgb(73, 50, 30), Color.FromArgb(204, 180, 150), Color.FromArgb(130, 100, 70)))
                .Register(New Skins.SkinContainer("Lilac", Color.FromArgb(232, 224, 242), Color.FromArgb(60, 40, 90), Color.FromArgb(210, 195, 232), Color.FromArgb(140, 120, 175)))
                .Register(New Skins.SkinContainer("Sea Green", Color.FromArgb(220, 238, 232), Color.FromArgb(20, 80, 60), Color.FromArgb(180, 220, 205), Color.FromArgb(90, 150, 130)))
            End With
        End Sub
    End Class

End Namespace
