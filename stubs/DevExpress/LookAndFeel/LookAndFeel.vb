' Stand-in for DevExpress.LookAndFeel: DefaultLookAndFeel is the component whose LookAndFeel sets
' the skin of every form (open ones at once, later ones as they load); a control's own
' LookAndFeel (SimpleButton) follows that skin until SetSkinStyle gives it one of its own. Painter
' draws a group panel, a border and a button in the active skin's colours.
Namespace DevExpress.LookAndFeel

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

    Public Class UserLookAndFeel
        ' The look and feel of the whole program.
        Friend Shared ReadOnly [Default] As New UserLookAndFeel(Nothing) With {._SkinName = "Caramel"}

        Private ReadOnly Owner As Control
        Private _SkinName As String

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Friend ReadOnly Property HasOwnSkin As Boolean
            Get
                Return _SkinName IsNot Nothing
            End Get
        End Property

        ' A name that is not registered leaves the skin as it was.
        Public Property SkinName As String
            Get
                If _SkinName Is Nothing Then Return [Default].SkinName
                Return _SkinName
            End Get
            Set(ByVal value As String)
                SetSkinStyle(value)
            End Set
        End Property

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return SkinName
            End Get
        End Property

        Public Sub SetSkinStyle(ByVal skinName As String)
            Dim skin = Skins.SkinManager.Default.GetSkin(skinName)
            If skin Is Nothing Then Return
            _SkinName = skin.SkinName
            If Owner IsNot Nothing Then
                ' Here a control with a skin of its own only takes the skin's button colour as its
                ' BackColor, whereas DevExpress paints such a control from the skin's elements and
                ' leaves BackColor alone.
                Owner.BackColor = skin.ButtonColor
            Else
                For Each f As Form In Application.OpenForms
                    skin.ApplyTo(f)
                Next
            End If
        End Sub

        Friend ReadOnly Property ActiveSkin As Skins.SkinContainer
            Get
                Return If(Skins.SkinManager.Default.GetSkin(SkinName), Skins.SkinManager.Default.Skins(0))
            End Get
        End Property

        Public ReadOnly Property Painter As New LookAndFeelPainters(Me)
    End Class

    Public Class LookAndFeelPainters
        Public ReadOnly Property GroupPanel As Utils.Drawing.ObjectPainter
        Public ReadOnly Property Border As Utils.Drawing.ObjectPainter
        Public ReadOnly Property Button As Utils.Drawing.ObjectPainter

        Friend Sub New(ByVal lookAndFeel As UserLookAndFeel)
            GroupPanel = New SkinPainter(lookAndFeel, SkinPainter.Part.GroupPanel)
            Border = New SkinPainter(lookAndFeel, SkinPainter.Part.Border)
            Button = New SkinPainter(lookAndFeel, SkinPainter.Part.Button)
        End Sub
    End Class

    Friend Class SkinPainter
        Inherits Utils.Drawing.ObjectPainter

        Friend Enum Part
            GroupPanel
            Border
            Button
        End Enum

        Private ReadOnly LookAndFeel As UserLookAndFeel
        Private ReadOnly What As Part

        Friend Sub New(ByVal lookAndFeel As UserLookAndFeel, ByVal what As Part)
            Me.LookAndFeel = lookAndFeel
            Me.What = what
        End Sub

        ''' <summary>
        ''' This stub paints each part with flat palette colours and a simple gradient, whereas a
        ''' DevExpress skin painter draws the element from the skin's images.
        ''' </summary>
        Public Overrides Sub DrawObject(ByVal e As Utils.Drawing.StyleObjectInfoArgs)
            Dim skin = LookAndFeel.ActiveSkin
            Dim g = e.Cache.Graphics
            Dim r = e.Bounds
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim edge As New Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1)
            Select Case What
                Case Part.GroupPanel
                    Using b As New SolidBrush(skin.BackColor)
                        g.FillRectangle(b, r)
                    End Using
                Case Part.Border
                    Using p As New Pen(skin.BorderColor)
                        g.DrawRectangle(p, edge)
                    End Using
                Case Part.Button
                    Using b As New Drawing2D.LinearGradientBrush(r, ControlPaint.LightLight(skin.ButtonColor), skin.ButtonColor, Drawing2D.LinearGradientMode.Vertical)
                        g.FillRectangle(b, r)
                    End Using
                    Using p As New Pen(skin.BorderColor)
                        g.DrawRectangle(p, edge)
                    End Using
            End Select
        End Sub
    End Class

End Namespace
