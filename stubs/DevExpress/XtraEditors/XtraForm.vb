' Stand-in for DevExpress.XtraEditors.XtraForm: a Form whose Appearance paints it, and which the
' look-and-feel stand-in recolours when a skin is applied.
Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Private _Appearance As Utils.AppearanceObject

        Public ReadOnly Property Appearance As Utils.AppearanceObject
            Get
                If _Appearance Is Nothing Then _Appearance = New Utils.AppearanceObject(Me)
                Return _Appearance
            End Get
        End Property

        ' A form opened after a skin was chosen takes that skin as it loads.
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Global.DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSkin.ApplyTo(Me)
            MyBase.OnLoad(e)
        End Sub
    End Class

End Namespace
